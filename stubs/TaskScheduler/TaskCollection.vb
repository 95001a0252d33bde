' Stand-in for Edanmo.TaskScheduler, a wrapper of the Windows Task Scheduler, which Linux has
' not. This plain stand-in keeps each task as a text file "<task name>.job" in the folder
' "Scheduled Tasks" under the user's local application data (under Mono: $XDG_DATA_HOME, by
' default ~/.local/share). It lists, adds, edits and removes tasks; it runs none of them.
Namespace Edanmo.TaskScheduler

    ''' <summary>The scheduled tasks; enumerating gives their names.</summary>
    Public Class TaskCollection
        Implements IEnumerable

        Friend Shared ReadOnly Property Folder() As String
            Get
                Dim Path As String = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData), "Scheduled Tasks")
                Directory.CreateDirectory(Path)
                Return Path
            End Get
        End Property

        Friend Shared Function TaskFile(ByVal Name As String) As String
            If Name.Trim = "" OrElse Name.IndexOfAny(Path.GetInvalidFileNameChars) >= 0 OrElse Name.Contains("\") Then
                Throw New ArgumentException("""" & Name & """ is not a valid task name.")
            End If
            Return Path.Combine(Folder, Name & ".job")
        End Function

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Dim Names As New List(Of String)
            For Each FileName As String In Directory.GetFiles(Folder, "*.job")
                Names.Add(Path.GetFileNameWithoutExtension(FileName))
            Next
            Names.Sort(StringComparer.OrdinalIgnoreCase)
            Return Names.GetEnumerator()
        End Function

        ''' <summary>Loads the task; throws if there is none of that name.</summary>
        Default Public ReadOnly Property Item(ByVal Name As String) As Task
            Get
                If Not File.Exists(TaskFile(Name)) Then Throw New ArgumentException("There is no task called """ & Name & """.")
                Return Task.Load(Name)
            End Get
        End Property

        ''' <summary>A new task, written only by its Save; throws if the name is taken.</summary>
        Public Function Add(ByVal Name As String, ByVal Comment As String) As Task
            If File.Exists(TaskFile(Name)) Then Throw New ArgumentException("A task called """ & Name & """ already exists.")
            Return New Task(Name) With {.Comment = Comment}
        End Function

        Public Sub Remove(ByVal Name As String)
            File.Delete(TaskFile(Name))
        End Sub

    End Class

End Namespace
