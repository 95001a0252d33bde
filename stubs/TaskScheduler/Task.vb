' Stand-in for Edanmo.TaskScheduler.Task (Windows Task Scheduler wrapper): one task, kept as
' "Key=Value" lines in its .job file (see TaskCollection.vb). The account's password is never
' written; it is only held while the object lives.
Imports System.Globalization

Namespace Edanmo.TaskScheduler

    Public Class Task
        Implements IDisposable

        Private ReadOnly _name As String
        Private ReadOnly _triggers As New TriggerCollection
        Private Account As String = ""
        Private Password As String

        Friend Sub New(ByVal Name As String)
            _name = Name
        End Sub

        Public ReadOnly Property Name() As String
            Get
                Return _name
            End Get
        End Property

        ''' <summary>The program the task runs.</summary>
        Public Property ApplicationName() As String = ""
        ''' <summary>The arguments given to the program.</summary>
        Public Property CommandLine() As String = ""
        Public Property Comment() As String = ""

        Public ReadOnly Property Triggers() As TriggerCollection
            Get
                Return _triggers
            End Get
        End Property

        Public Sub SetAccountInfo(ByVal User As String, ByVal Password As String)
            Account = User
            Me.Password = Password
        End Sub

        ''' <summary>The account the task runs as.</summary>
        Public Function GetAccountInfo() As String
            Return Account
        End Function

        Public Sub Save()
            Dim Lines As New List(Of String) From {
                "ApplicationName=" & ApplicationName,
                "CommandLine=" & CommandLine,
                "Comment=" & Comment,
                "Account=" & Account}
            For Each T As Trigger In _triggers.Items
                Lines.Add("Trigger=" & T.TriggerType.ToString & "|" & T.BeginDay.ToString("o") & "|" & T.StartTime.ToString("o") & "|" & T.Flags)
            Next
            File.WriteAllLines(TaskCollection.TaskFile(_name), Lines)
        End Sub

        Friend Shared Function Load(ByVal Name As String) As Task
            Dim Loaded As New Task(Name)
            For Each Line As String In File.ReadAllLines(TaskCollection.TaskFile(Name))
                Dim Pos As Integer = Line.IndexOf("="c)
                If Pos < 0 Then Continue For
                Dim Value As String = Line.Substring(Pos + 1)
                Select Case Line.Substring(0, Pos)
                    Case "ApplicationName" : Loaded.ApplicationName = Value
                    Case "CommandLine" : Loaded.CommandLine = Value
                    Case "Comment" : Loaded.Comment = Value
                    Case "Account" : Loaded.Account = Value
                    Case "Trigger"
                        Dim Parts() As String = Value.Split("|"c)
                        With Loaded._triggers.Add()
                            .TriggerType = CType([Enum].Parse(GetType(Trigger.Types), Parts(0)), Trigger.Types)
                            .BeginDay = Date.Parse(Parts(1), CultureInfo.InvariantCulture, DateTimeStyles.RoundtripKind)
                            .StartTime = Date.Parse(Parts(2), CultureInfo.InvariantCulture, DateTimeStyles.RoundtripKind)
                            .Flags = Integer.Parse(Parts(3), CultureInfo.InvariantCulture)
                        End With
                End Select
            Next
            Return Loaded
        End Function

        ''' <summary>Shows the task's fields; OK applies and saves them. True on OK.</summary>
        Public Function ShowProperties() As Boolean
            Return ShowProperties(Nothing)
        End Function

        Public Function ShowProperties(ByVal Owner As IWin32Window) As Boolean
            Using Dialog As New TaskProperties(Me)
                If Dialog.ShowDialog(Owner) <> DialogResult.OK Then Return False
            End Using
            Save()
            Return True
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
            Password = Nothing
        End Sub

    End Class

    Public Class TriggerCollection

        Friend ReadOnly Items As New List(Of Trigger)

        Public Function Add() As Trigger
            Dim NewTrigger As New Trigger
            Items.Add(NewTrigger)
            Return NewTrigger
        End Function

    End Class

    ''' <summary>When the task runs.</summary>
    Public Class Trigger

        ''' <summary>
        ''' Only Daily exists in this stub, while Windows Task Scheduler also offers one-time,
        ''' weekly, monthly and logon triggers. A .job line naming any other type makes Enum.Parse
        ''' in Load throw.
        ''' </summary>
        Public Enum Types
            Daily
        End Enum

        Public Property TriggerType() As Types
        ''' <summary>The first day it runs.</summary>
        Public Property BeginDay() As Date
        ''' <summary>The time of day it runs.</summary>
        Public Property StartTime() As Date
        Public Property Flags() As Integer

    End Class

End Namespace
