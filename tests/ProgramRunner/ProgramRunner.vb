Imports System.Collections.Generic
Imports System.Windows.Forms

''' <summary>
''' Test helper: ProgramRunner.exe [options] Program.exe [arguments] runs the program's Main as its own
''' start would, from a copy of this runner in the program's folder (so that Application.StartupPath is
''' that folder) and with the program's .exe.config; it answers each message box with OK and writes the
''' box's text to standard output, one line a box. Options:
'''   --trial-license   hands a trial licence object to the program's SharedCode.Applicense before Main
'''                     (the licensing stand-in grants none; only a test may build one)
'''   --setting=Name=Value  sets the program's My.Settings value once its first window shows (Mono
'''                     reads no user-scoped setting from the .exe.config)
'''   --click=Name      clicks the menu item or control of that name, in the order given, as soon as
'''                     an open window that takes input (none under a modal dialog) shows it, also
'''                     on tool strips inside the window's panels
'''   --answer=Text     answers the message boxes that have a button of that text with it
''' </summary>
Public Class ProgramRunner
    Inherits MarshalByRefObject

    Public Shared Sub Main(ByVal Args() As String)
        Dim Options() As String = Args.TakeWhile(Function(Arg) Arg.StartsWith("--")).ToArray
        Dim ExePath As String = IO.Path.GetFullPath(Args(Options.Length))
        Dim Setup As New AppDomainSetup With {.ApplicationBase = IO.Path.GetDirectoryName(ExePath), .ConfigurationFile = ExePath & ".config"}
        Dim Domain As AppDomain = AppDomain.CreateDomain("Program", Nothing, Setup)
        Dim Runner As ProgramRunner = Domain.CreateInstanceFromAndUnwrap(GetType(ProgramRunner).Assembly.Location, GetType(ProgramRunner).FullName)
        Runner.Run(ExePath, Args.Skip(Options.Length + 1).ToArray, Options)
    End Sub

    Public Sub Run(ByVal ExePath As String, ByVal Args() As String, ByVal Options() As String)
        Dim Program As Reflection.Assembly = Reflection.Assembly.LoadFrom(ExePath)
        If Options.Contains("--trial-license") Then
            Dim License As Object = Activator.CreateInstance(Reflection.Assembly.LoadFrom(IO.Path.Combine(IO.Path.GetDirectoryName(ExePath), "NorvatorLicensing.dll")).GetType("NorvatorLicensing.NorvatorLicense"), "TRIAL-TEST", "Test User", "Test Company", True, Date.Today.AddDays(30))
            Dim Applicense As Object = Program.GetTypes.First(Function(T) T.Name = "SharedCode").GetField("Applicense").GetValue(Nothing)
            Applicense.GetType.GetProperty("License").SetValue(Applicense, License)
        End If
        Dim Settings As String()() = Options.Where(Function(O) O.StartsWith("--setting=")).Select(Function(O) O.Substring(10).Split({"="c}, 2)).ToArray
        Dim Clicks As New Queue(Of String)(Options.Where(Function(O) O.StartsWith("--click=")).Select(Function(O) O.Substring(8)))
        Dim Answers() As String = Options.Where(Function(O) O.StartsWith("--answer=")).Select(Function(O) O.Substring(9)).ToArray
        Dim Answered As New List(Of Form)
        Dim Closer As New Threading.Thread(
            Sub()
                Do
                    Threading.Thread.Sleep(200)
                    For Each OpenForm As Form In Application.OpenForms.Cast(Of Form).Reverse.ToArray
                        If Clicks.Count > 0 AndAlso OpenForm.Visible AndAlso OpenForm.Enabled Then
                            Dim Item As Object = OpenForm.Controls.Find(Clicks.Peek, True).FirstOrDefault
                            For Each Strip As ToolStrip In Strips(OpenForm)
                                If Item Is Nothing Then Item = FindItem(Strip.Items, Clicks.Peek)
                            Next
                            If If(TryCast(Item, ToolStripItem)?.Available, TryCast(Item, Control)?.Visible) Then
                                Clicks.Dequeue()
                                OpenForm.BeginInvoke(New Action(Sub() Item.PerformClick()))
                            End If
                        End If
                        If OpenForm.GetType.Name = "MessageBoxForm" AndAlso Not Answered.Contains(OpenForm) Then
                            Answered.Add(OpenForm)
                            Dim Text As String = OpenForm.GetType.GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(OpenForm)
                            Console.WriteLine(Text.Replace(vbCr, " ").Replace(vbLf, " "))
                            Dim Button As Button = OpenForm.Controls.OfType(Of Button).FirstOrDefault(Function(B) Answers.Contains(B.Text.Replace("&", "")))
                            OpenForm.BeginInvoke(New Action(Sub() If Button IsNot Nothing Then Button.PerformClick() Else OpenForm.Close()))
                        End If
                    Next
                Loop
            End Sub)
        Closer.IsBackground = True
        Closer.Start()
        ' Settings are set once the program runs (its first idle moment, after its main window has
        ' loaded and before its timers tick), so that they load from its own .exe.config.
        Dim SetSettings As EventHandler = Nothing
        SetSettings =
            Sub()
                RemoveHandler Application.Idle, SetSettings
                Dim ProgramSettings = CType(Program.GetTypes.First(Function(T) T.Name = "MySettings").GetProperty("Default").GetValue(Nothing), Configuration.SettingsBase)
                For Each Setting As String() In Settings
                    ProgramSettings(Setting(0)) = Convert.ChangeType(Setting(1), ProgramSettings.Properties(Setting(0)).PropertyType)
                Next
            End Sub
        If Settings.Length > 0 Then AddHandler Application.Idle, SetSettings
        AppDomain.CurrentDomain.ExecuteAssembly(ExePath, Args)
    End Sub

    ''' <summary>The tool strips on a window, in its panels too.</summary>
    Private Shared Function Strips(ByVal Parent As Control) As IEnumerable(Of ToolStrip)
        Return Parent.Controls.Cast(Of Control).SelectMany(Function(C) If(TypeOf C Is ToolStrip, {CType(C, ToolStrip)}, Strips(C)))
    End Function

    ''' <summary>The menu or tool item of that name, in the items or their drop-downs; Nothing when none.</summary>
    Private Shared Function FindItem(ByVal Items As ToolStripItemCollection, ByVal Name As String) As ToolStripItem
        For Each Item As ToolStripItem In Items
            Dim Found As ToolStripItem = If(Item.Name = Name, Item, If(TypeOf Item Is ToolStripDropDownItem, FindItem(CType(Item, ToolStripDropDownItem).DropDownItems, Name), Nothing))
            If Found IsNot Nothing Then Return Found
        Next
        Return Nothing
    End Function

End Class
