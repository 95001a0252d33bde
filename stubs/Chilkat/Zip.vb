' Stand-in for the Chilkat library's Zip and ZipEntry classes, written from the calls that
' 003_GarnoRa makes (backup/restore in Form1, the zipped FTP and HTTP exports). The archive is
' written and read with System.IO.Compression.
Imports System.IO.Compression

Namespace Chilkat

    Public Class Zip
        Implements IDisposable

        ' Entries waiting for WriteZipAndClose: the name in the archive and either the path of a
        ' file on disk (String) or the bytes themselves (Byte()).
        Private ReadOnly Pending As New List(Of KeyValuePair(Of String, Object))
        Private Archive As ZipArchive

        ''' <summary>The path of the archive that WriteZipAndClose writes or OpenZip opened.</summary>
        Public Property FileName As String

        Private ErrorText As String = ""

        Public ReadOnly Property LastErrorText As String
            Get
                Return ErrorText
            End Get
        End Property

        Public ReadOnly Property LastErrorHtml As String
            Get
                Return "<html><body><p>" & Net.WebUtility.HtmlEncode(LastErrorText) & "</p></body></html>"
            End Get
        End Property

        ''' <summary>The stand-in holds no key, so it never unlocks. No method depends on it.</summary>
        Public Function UnlockComponent(ByVal unlockCode As String) As Boolean
            Return False
        End Function

        ''' <summary>Starts an empty archive that WriteZipAndClose will write to zipPath.</summary>
        Public Function NewZip(ByVal zipPath As String) As Boolean
            CloseZip()
            Pending.Clear()
            FileName = zipPath
            Return True
        End Function

        ''' <summary>
        ''' Adds a file, or a folder with everything below it. Without saveExtraPath a file is stored
        ''' under its name alone and a folder under its own name; with it the full path (less the
        ''' root) is kept.
        ''' </summary>
        Public Function AppendOneFileOrDir(ByVal fileOrDirPath As String, ByVal saveExtraPath As Boolean) As Boolean
            Dim fullPath = Path.GetFullPath(fileOrDirPath)
            Dim baseName = If(saveExtraPath, fullPath.Substring(Path.GetPathRoot(fullPath).Length), Path.GetFileName(fullPath.TrimEnd(Path.DirectorySeparatorChar)))
            If File.Exists(fullPath) Then
                Pending.Add(New KeyValuePair(Of String, Object)(baseName.Replace("\", "/"), fullPath))
                Return True
            End If
            If Directory.Exists(fullPath) Then
                Dim dirPath = fullPath.TrimEnd(Path.DirectorySeparatorChar)
                For Each f In Directory.GetFiles(dirPath, "*", SearchOption.AllDirectories)
                    Dim name = baseName.TrimEnd(Path.DirectorySeparatorChar) & f.Substring(dirPath.Length)
                    Pending.Add(New KeyValuePair(Of String, Object)(name.Replace("\", "/"), f))
                Next
                Return True
            End If
            ErrorText = "File or directory not found: " & fileOrDirPath
            Return False
        End Function

        ''' <summary>Adds an entry named fileName holding data.</summary>
        Public Function AppendData(ByVal fileName As String, ByVal data As Byte()) As Boolean
            Pending.Add(New KeyValuePair(Of String, Object)(fileName.Replace("\", "/"), data))
            Return True
        End Function

        ''' <summary>Writes the added entries to FileName. False with LastErrorText on failure.</summary>
        Public Function WriteZipAndClose() As Boolean
            Try
                Using fs As New FileStream(FileName, FileMode.Create, FileAccess.Write),
                      zipOut As New ZipArchive(fs, ZipArchiveMode.Create)
                    For Each item In Pending
                        Using es = zipOut.CreateEntry(item.Key, CompressionLevel.Optimal).Open()
                            If TypeOf item.Value Is Byte() Then
                                Dim data = DirectCast(item.Value, Byte())
                                es.Write(data, 0, data.Length)
                            Else
                                Using src = File.OpenRead(CStr(item.Value))
                                    src.CopyTo(es)
                                End Using
                            End If
                        End Using
                    Next
                End Using
                Pending.Clear()
                Return True
            Catch ex As Exception
                ErrorText = ex.Message
                Return False
            End Try
        End Function

        ''' <summary>Opens an existing archive for reading its entries.</summary>
        Public Function OpenZip(ByVal zipPath As String) As Boolean
            CloseZip()
            Try
                Archive = ZipFile.OpenRead(zipPath)
                FileName = zipPath
                Return True
            Catch ex As Exception
                ErrorText = ex.Message
                Return False
            End Try
        End Function

        Public ReadOnly Property NumEntries As Integer
            Get
                If Archive Is Nothing Then Return 0
                Return Archive.Entries.Count
            End Get
        End Property

        Public Function GetEntryByIndex(ByVal index As Integer) As ZipEntry
            If Archive Is Nothing OrElse index < 0 OrElse index >= Archive.Entries.Count Then Return Nothing
            Return New ZipEntry(Archive.Entries(index))
        End Function

        Public Sub CloseZip()
            If Archive IsNot Nothing Then
                Archive.Dispose()
                Archive = Nothing
            End If
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            CloseZip()
        End Sub
    End Class

    Public Class ZipEntry
        Private ReadOnly Entry As ZipArchiveEntry

        Friend Sub New(ByVal archiveEntry As ZipArchiveEntry)
            Entry = archiveEntry
        End Sub

        ''' <summary>The entry's path inside the archive, with "/" between folders.</summary>
        Public ReadOnly Property FileName As String
            Get
                Return Entry.FullName
            End Get
        End Property

        Public ReadOnly Property IsDirectory As Boolean
            Get
                Return Entry.FullName.EndsWith("/")
            End Get
        End Property

        ''' <summary>Writes the entry below dirPath, keeping its path inside the archive.</summary>
        Public Function Extract(ByVal dirPath As String) As Boolean
            Try
                Dim target = Path.Combine(dirPath, Entry.FullName.Replace("/", Path.DirectorySeparatorChar))
                If IsDirectory Then
                    Directory.CreateDirectory(target)
                Else
                    Directory.CreateDirectory(Path.GetDirectoryName(target))
                    Entry.ExtractToFile(target, True)
                End If
                Return True
            Catch ex As Exception
                Return False
            End Try
        End Function
    End Class

End Namespace
