' Stand-in for Infragistics.Win.Misc (Infragistics NetAdvantage for Windows Forms): UltraButton, UltraLabel and
' UltraGroupBox over the WinForms Button, Label and GroupBox, and UltraValidator, which checks the controls
' registered in a validation group (required, empty-value criteria, data type) and reports the ones that fail.

Namespace Infragistics.Win.Misc

    Public Enum EmptyValueCriteria
        NullOrEmptyString
        OnlyNull
        NotAllowEmptyOrWhiteSpace
    End Enum

    Public Enum NotificationAction
        [Default]
        Image
        IconWithPopup
    End Enum

    Public Enum ValidationTrigger
        [Default]
        OnPropertyValueChanged
    End Enum

    Public Class UltraButton
        Inherits Button
    End Class

    Public Class UltraLabel
        Inherits Label

        Private _Appearance As Appearance

        ''' <summary>Colours, alignment and image are applied when the appearance is set.</summary>
        Public Property Appearance As Appearance
            Get
                ' Changes made later to the Appearance returned here are not copied onto the
                ' label, because colours and alignment are applied only in the setter. In
                ' Infragistics, changing the properties of a control's Appearance restyles the
                ' control.
                If _Appearance Is Nothing Then _Appearance = New Appearance()
                Return _Appearance
            End Get
            Set(value As Appearance)
                _Appearance = value
                If value Is Nothing Then Return
                If Not value.ForeColor.IsEmpty Then ForeColor = value.ForeColor
                If Not value.BackColor.IsEmpty Then BackColor = value.BackColor
                If TypeOf value.Image Is Image Then
                    Image = CType(value.Image, Image)
                    ImageAlign = ContentAlignment.MiddleLeft
                    TextAlign = ContentAlignment.MiddleRight
                End If
                Dim Row = If(value.TextVAlign = VAlign.Middle, 1, If(value.TextVAlign = VAlign.Bottom, 2, 0))
                Dim Col = If(value.TextHAlign = HAlign.Center, 1, If(value.TextHAlign = HAlign.Right, 2, 0))
                If Row > 0 OrElse Col > 0 Then TextAlign = CType(1 << (Row * 4 + Col), ContentAlignment)
            End Set
        End Property

        Public Property BackColorInternal As Color
            Get
                Return BackColor
            End Get
            Set(value As Color)
                BackColor = value
            End Set
        End Property

        ''' <summary>
        ''' This value is stored but never read, so it has no effect on how the label is drawn. In
        ''' Infragistics, it decides whether application styling applies to the control.
        ''' </summary>
        Public Property UseAppStyling As Boolean = True
        Public Property UseOsThemes As DefaultableBoolean
    End Class

    Public Class GroupBoxContentPadding
        Public Property Left As Integer
        Public Property Top As Integer
        Public Property Right As Integer
        Public Property Bottom As Integer
    End Class

    Public Class UltraGroupBox
        Inherits GroupBox
        Implements ISupportInitialize

        ''' <summary>
        ''' The padding values are kept but never used for layout. In Infragistics, they space the
        ''' group box's contents.
        ''' </summary>
        Private ReadOnly _ContentPadding As New GroupBoxContentPadding()

        Public Property BackColorInternal As Color
            Get
                Return BackColor
            End Get
            Set(value As Color)
                BackColor = value
            End Set
        End Property

        Public ReadOnly Property ContentPadding As GroupBoxContentPadding
            Get
                Return _ContentPadding
            End Get
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class NotificationSettings
        Public Property Action As NotificationAction
        Public Property Caption As String
        Public Property Image As Image
        Public Property Text As String
    End Class

    Public Class ValidationSettings
        Private ReadOnly _NotificationSettings As New NotificationSettings()

        Public Property DataType As Type
        Public Property EmptyValueCriteria As EmptyValueCriteria
        Public Property IsRequired As Boolean
        Public Property ValidationGroupKey As String

        Public ReadOnly Property NotificationSettings As NotificationSettings
            Get
                Return _NotificationSettings
            End Get
        End Property
    End Class

    Public Class ValidationGroup
        Public Sub New()
        End Sub

        Public Sub New(key As String)
            Me.Key = key
        End Sub

        Public Property Key As String
    End Class

    Public Class ValidationGroupsCollection
        Private ReadOnly Groups As New List(Of ValidationGroup)

        Public Sub Add(group As ValidationGroup)
            Groups.Add(group)
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return Groups.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(key As String) As ValidationGroup
            Get
                For Each Group In Groups
                    If String.Equals(Group.Key, key, StringComparison.OrdinalIgnoreCase) Then Return Group
                Next
                Throw New KeyNotFoundException("No validation group with key '" & key & "'.")
            End Get
        End Property

        Default Public ReadOnly Property Item(index As Integer) As ValidationGroup
            Get
                Return Groups(index)
            End Get
        End Property
    End Class

    Public Class ValidationResult
        Private ReadOnly _InvalidControls As New List(Of Control)

        ''' <summary>The controls that failed, in the order they were registered.</summary>
        Public ReadOnly Property InvalidControls As List(Of Control)
            Get
                Return _InvalidControls
            End Get
        End Property

        Public ReadOnly Property IsValid As Boolean
            Get
                Return _InvalidControls.Count = 0
            End Get
        End Property
    End Class

    Public Class UltraValidator
        Inherits Component
        Implements ISupportInitialize

        Private ReadOnly Settings As New List(Of KeyValuePair(Of Control, ValidationSettings))
        Private ReadOnly _ValidationGroups As New ValidationGroupsCollection()
        Private ReadOnly _NotificationSettings As New NotificationSettings()
        Private Errors As ErrorProvider

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        Public Property ErrorImageBlinkRate As Integer = 250
        Public Property MessageBoxIcon As MessageBoxIcon = MessageBoxIcon.Exclamation
        ''' <summary>
        ''' This stub never reads this value, so controls are checked only when Validate is called.
        ''' The Infragistics validator also checks controls on its own as their values change or
        ''' they lose focus.
        ''' </summary>
        Public Property ValidationTrigger As ValidationTrigger

        Public ReadOnly Property NotificationSettings As NotificationSettings
            Get
                Return _NotificationSettings
            End Get
        End Property

        Public ReadOnly Property ValidationGroups As ValidationGroupsCollection
            Get
                Return _ValidationGroups
            End Get
        End Property

        ''' <summary>The settings of a control, made on first use.</summary>
        Public Function GetValidationSettings(control As Object) As ValidationSettings
            For Each Pair In Settings
                If Pair.Key Is control Then Return Pair.Value
            Next
            Dim NewSettings As New ValidationSettings()
            Settings.Add(New KeyValuePair(Of Control, ValidationSettings)(CType(control, Control), NewSettings))
            Return NewSettings
        End Function

        Public Function Validate(group As ValidationGroup, showMessageBox As Boolean) As ValidationResult
            Return Validate(group, showMessageBox, True)
        End Function

        ''' <summary>
        ''' Checks every control registered in the group: a required control must not be empty (by its
        ''' EmptyValueCriteria) and a value must convert to the DataType when one is set.
        ''' </summary>
        Public Function Validate(group As ValidationGroup, showMessageBox As Boolean, showNotifications As Boolean) As ValidationResult
            Dim Result As New ValidationResult()
            Dim Messages As New List(Of String)
            For Each Pair In Settings
                Dim Setting = Pair.Value
                If group IsNot Nothing AndAlso Not String.Equals(Setting.ValidationGroupKey, group.Key, StringComparison.OrdinalIgnoreCase) Then Continue For
                Dim Message = CheckControl(Pair.Key, Setting)
                If showNotifications Then SetError(Pair.Key, If(Message Is Nothing, "", If(Setting.NotificationSettings.Text, Message)))
                If Message IsNot Nothing Then
                    Result.InvalidControls.Add(Pair.Key)
                    Messages.Add(If(Setting.NotificationSettings.Caption, Pair.Key.Name) & ": " & Message)
                End If
            Next
            If showMessageBox AndAlso Not Result.IsValid Then
                MessageBox.Show("The following values are not valid:" & vbCrLf & vbCrLf & String.Join(vbCrLf, Messages),
                                If(NotificationSettings.Caption, "Validation"), MessageBoxButtons.OK, MessageBoxIcon)
            End If
            If Not Result.IsValid AndAlso Result.InvalidControls(0).CanFocus Then Result.InvalidControls(0).Focus()
            Return Result
        End Function

        ''' <summary>Nothing when the control's value passes, else why it fails.</summary>
        Private Shared Function CheckControl(control As Control, setting As ValidationSettings) As String
            Dim Value = GetValue(control)
            Dim IsEmpty As Boolean
            If Value Is Nothing OrElse TypeOf Value Is DBNull Then
                IsEmpty = True
            ElseIf TypeOf Value Is String Then
                Select Case setting.EmptyValueCriteria
                    Case EmptyValueCriteria.NullOrEmptyString
                        IsEmpty = CStr(Value).Length = 0
                    Case EmptyValueCriteria.NotAllowEmptyOrWhiteSpace
                        IsEmpty = CStr(Value).Trim().Length = 0
                End Select
            End If
            If IsEmpty Then Return If(setting.IsRequired, "a value is required", Nothing)
            If setting.DataType IsNot Nothing AndAlso Not setting.DataType.IsInstanceOfType(Value) Then
                Try
                    Convert.ChangeType(Value, setting.DataType)
                Catch ex As Exception
                    Return "not a valid " & setting.DataType.Name
                End Try
            End If
            Return Nothing
        End Function

        ''' <summary>The control's Value property where it has one (the editors), else its Text.</summary>
        Private Shared Function GetValue(control As Control) As Object
            Dim Prop = TypeDescriptor.GetProperties(control)("Value")
            If Prop IsNot Nothing Then Return Prop.GetValue(control)
            Return control.Text
        End Function

        Private Sub SetError(control As Control, message As String)
            If Errors Is Nothing Then
                If message = "" Then Return
                Errors = New ErrorProvider() With {.BlinkRate = ErrorImageBlinkRate}
            End If
            Errors.SetError(control, message)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing AndAlso Errors IsNot Nothing Then Errors.Dispose()
            MyBase.Dispose(disposing)
        End Sub
    End Class

End Namespace
