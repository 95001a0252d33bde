Imports System.Collections.Generic
Imports System.Windows.Forms

''' <summary>
''' Test helper: ProgramRunner.exe Program.exe [arguments] runs the program's Main as its own start
''' would, from a copy of this runner in the program's folder (so that Application.StartupPath is that
''' folder) and with the program's .exe.config; it answers each message box with OK and writes the
''' box's text to standard output, one line a box.
''' </summary>
Public Class ProgramRunner
    Inherits MarshalByRefObject

    Public Shared Sub Main(ByVal Args() As String)
        Dim ExePath As String = IO.Path.GetFullPath(Args(0))
        Dim Setup As New AppDomainSetup With {.ApplicationBase = IO.Path.GetDirectoryName(ExePath), .ConfigurationFile = ExePath & ".config"}
        Dim Domain As AppDomain = AppDomain.CreateDomain("Program", Nothing, Setup)
        Dim Runner As ProgramRunner = Domain.CreateInstanceFromAndUnwrap(GetType(ProgramRunner).Assembly.Location, GetType(ProgramRunner).FullName)
        Runner.Run(ExePath, Args.Skip(1).ToArray)
    End Sub

    Public Sub Run(ByVal ExePath As String, ByVal Args() As String)
        Dim Answered As New List(Of Form)
        Dim Closer As New Threading.Thread(
            Sub()
                Do
                    Threading.Thread.Sleep(200)
                    For Each OpenForm As Form In Application.OpenForms.Cast(Of Form).ToArray
                        If OpenForm.GetType.Name = "MessageBoxForm" AndAlso Not Answered.Contains(OpenForm) Then
                            Answered.Add(OpenForm)
                            Dim Text As String = OpenForm.GetType.GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(OpenForm)
                            Console.WriteLine(Text.Replace(vbCr, " ").Replace(vbLf, " "))
                            OpenForm.BeginInvoke(New Action(AddressOf OpenForm.Close))
                        End If
                    Next
                Loop
            End Sub)
        Closer.IsBackground = True
        Closer.Start()
        AppDomain.CurrentDomain.ExecuteAssembly(ExePath, Args)
    End Sub

End Class
