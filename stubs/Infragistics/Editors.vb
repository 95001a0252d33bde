' Stand-in for Infragistics.Win.UltraWinEditors (Infragistics NetAdvantage for Windows Forms): the editors as
' plain WinForms controls. UltraTextEditor hosts a TextBox with its editor buttons, UltraComboEditor a ComboBox
' over its value list, UltraNumericEditor a NumericUpDown, UltraDateTimeEditor a DateTimePicker, UltraOptionSet
' a radio button per item; UltraCheckEditor is a CheckBox and UltraTrackBar a TrackBar. Value, Checked,
' CheckedValue, CheckedIndex and Text raise their <name>Changed events, so data bindings work both ways.

Namespace Infragistics.Win.UltraWinEditors

    Public Enum TrackBarButtonLocation
        [Default]
        Both
        BottomRight
    End Enum

    ''' <summary>The shared part of the editors that host a WinForms control filling them.</summary>
    Public MustInherit Class EditorHostBase
        Inherits Control
        Implements ISupportInitialize

        Private _Appearance As Appearance
        Protected Initializing As Boolean

        Protected Sub New()
            SetStyle(ControlStyles.Selectable, False)
        End Sub

        ''' <summary>The hosted control, which takes the focus (Nothing when there is none yet).</summary>
        Protected MustOverride ReadOnly Property Inner As Control

        ''' <summary>
        ''' Appearance is only kept here. None of the hosting editors reads it, so assigning one
        ''' changes nothing on screen. In Infragistics, the appearance sets the editor's colours,
        ''' font and image.
        ''' </summary>
        Public Property Appearance As Appearance
            Get
                If _Appearance Is Nothing Then _Appearance = New Appearance()
                Return _Appearance
            End Get
            Set(value As Appearance)
                _Appearance = value
            End Set
        End Property

        ''' <summary>
        ''' BorderStyle is only stored. Its one use is UltraTextEditor.EndInit, which removes the
        ''' TextBox border when it is None. Infragistics draws each border style.
        ''' </summary>
        Public Property BorderStyle As UIElementBorderStyle

        Protected Overrides Sub OnGotFocus(e As EventArgs)
            MyBase.OnGotFocus(e)
            If Inner IsNot Nothing Then Inner.Focus()
        End Sub

        Protected Overrides Sub OnTabStopChanged(e As EventArgs)
            MyBase.OnTabStopChanged(e)
            If Inner IsNot Nothing Then Inner.TabStop = TabStop
        End Sub

        Public Overridable Sub BeginInit() Implements ISupportInitialize.BeginInit
            Initializing = True
        End Sub

        Public Overridable Sub EndInit() Implements ISupportInitialize.EndInit
            Initializing = False
        End Sub
    End Class

    Public Class EditorButton
        Private _Visible As Boolean = True
        Private _Text As String
        Private _Appearance As Appearance
        Friend Host As Button

        Public Sub New()
        End Sub

        Public Sub New(key As String)
            Me.Key = key
        End Sub

        Public Property Key As String
        ''' <summary>
        ''' ButtonStyle is stored but Refresh never reads it, so every editor button is a plain
        ''' system-style Button whatever the style. Infragistics draws the chosen button style.
        ''' </summary>
        Public Property ButtonStyle As UIElementButtonStyle

        Public Property Appearance As Appearance
            Get
                If _Appearance Is Nothing Then _Appearance = New Appearance()
                Return _Appearance
            End Get
            Set(value As Appearance)
                _Appearance = value
                Refresh()
            End Set
        End Property

        Public Property Text As String
            Get
                Return _Text
            End Get
            Set(value As String)
                _Text = value
                Refresh()
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return _Visible
            End Get
            Set(value As Boolean)
                _Visible = value
                Refresh()
            End Set
        End Property

        Friend Sub Refresh()
            If Host Is Nothing Then Return
            Host.Visible = _Visible
            Host.Image = If(_Appearance IsNot Nothing, TryCast(_Appearance.Image, Image), Nothing)
            Host.Text = If(_Text, If(Host.Image Is Nothing, "...", ""))
            Host.Width = Math.Max(22, TextRenderer.MeasureText(Host.Text, Host.Font).Width + 10 + If(Host.Image IsNot Nothing, Host.Image.Width, 0))
        End Sub
    End Class

    Public Class EditorButtonEventArgs
        Inherits EventArgs

        Public Sub New(button As EditorButton)
            Me.Button = button
        End Sub

        Public ReadOnly Property Button As EditorButton
    End Class

    Public Class EditorButtonsCollection
        Implements IEnumerable

        Private ReadOnly Buttons As New List(Of EditorButton)
        Friend Event Added As EventHandler(Of EditorButtonEventArgs)

        Public Sub Add(button As EditorButton)
            Buttons.Add(button)
            RaiseEvent Added(Me, New EditorButtonEventArgs(button))
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return Buttons.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(key As String) As EditorButton
            Get
                For Each Button In Buttons
                    If String.Equals(Button.Key, key, StringComparison.OrdinalIgnoreCase) Then Return Button
                Next
                Throw New KeyNotFoundException("No editor button with key '" & key & "'.")
            End Get
        End Property

        Default Public ReadOnly Property Item(index As Integer) As EditorButton
            Get
                Return Buttons(index)
            End Get
        End Property

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return Buttons.GetEnumerator()
        End Function
    End Class

    ''' <summary>A TextBox with editor buttons on its right; a click raises EditorButtonClick with the button.</summary>
    Public Class UltraTextEditor
        Inherits EditorHostBase

        Private WithEvents Box As New TextBox()
        Private WithEvents _ButtonsRight As New EditorButtonsCollection()
        Private LastText As String = ""

        Public Event EditorButtonClick As EventHandler(Of EditorButtonEventArgs)
        Public Event ValueChanged As EventHandler

        Public Sub New()
            Box.Dock = DockStyle.Fill
            Controls.Add(Box)
            Size = New Size(100, 21)
        End Sub

        Protected Overrides ReadOnly Property Inner As Control
            Get
                Return Box
            End Get
        End Property

        Public ReadOnly Property ButtonsRight As EditorButtonsCollection
            Get
                Return _ButtonsRight
            End Get
        End Property

        Public Overrides Property Text As String
            Get
                Return Box.Text
            End Get
            Set(value As String)
                Box.Text = value
            End Set
        End Property

        ''' <summary>The text; set from any value (Nothing and DBNull give an empty box).</summary>
        Public Property Value As Object
            Get
                Return Box.Text
            End Get
            Set(value As Object)
                Box.Text = If(value Is Nothing OrElse TypeOf value Is DBNull, "", value.ToString())
            End Set
        End Property

        ''' <summary>
        ''' AlwaysInEditMode is stored and never read. The hosted TextBox is always a live text box,
        ''' so the setting has no effect here, unlike in Infragistics.
        ''' </summary>
        Public Property AlwaysInEditMode As Boolean

        Public Property Multiline As Boolean
            Get
                Return Box.Multiline
            End Get
            Set(value As Boolean)
                Box.Multiline = value
            End Set
        End Property

        Public Property PasswordChar As Char
            Get
                Return Box.PasswordChar
            End Get
            Set(value As Char)
                Box.PasswordChar = value
            End Set
        End Property

        Public Property [ReadOnly] As Boolean
            Get
                Return Box.ReadOnly
            End Get
            Set(value As Boolean)
                Box.ReadOnly = value
            End Set
        End Property

        Public Property Scrollbars As ScrollBars
            Get
                Return Box.ScrollBars
            End Get
            Set(value As ScrollBars)
                Box.ScrollBars = value
            End Set
        End Property

        Public Property WordWrap As Boolean
            Get
                Return Box.WordWrap
            End Get
            Set(value As Boolean)
                Box.WordWrap = value
            End Set
        End Property

        Public Property SelectionStart As Integer
            Get
                Return Box.SelectionStart
            End Get
            Set(value As Integer)
                Box.SelectionStart = value
            End Set
        End Property

        Public Property SelectionLength As Integer
            Get
                Return Box.SelectionLength
            End Get
            Set(value As Integer)
                Box.SelectionLength = value
            End Set
        End Property

        Public Overloads Sub [Select](start As Integer, length As Integer)
            Box.Select(start, length)
        End Sub

        Private Sub Box_TextChanged(sender As Object, e As EventArgs) Handles Box.TextChanged
            If Box.Text = LastText Then Return
            LastText = Box.Text
            OnTextChanged(EventArgs.Empty)
            RaiseEvent ValueChanged(Me, EventArgs.Empty)
        End Sub

        Private Sub ButtonAdded(sender As Object, e As EditorButtonEventArgs) Handles _ButtonsRight.Added
            Dim Editor = e.Button
            Dim Host As New Button() With {.Dock = DockStyle.Right, .FlatStyle = FlatStyle.System, .TabStop = False}
            Editor.Host = Host
            Editor.Refresh()
            AddHandler Host.Click, Sub() RaiseEvent EditorButtonClick(Me, New EditorButtonEventArgs(Editor))
            Controls.Add(Host)
            Box.BringToFront()
        End Sub

        Protected Overrides Sub OnForeColorChanged(e As EventArgs)
            MyBase.OnForeColorChanged(e)
            Box.ForeColor = ForeColor
        End Sub

        Protected Overrides Sub OnBackColorChanged(e As EventArgs)
            MyBase.OnBackColorChanged(e)
            Box.BackColor = BackColor
        End Sub

        Public Overrides Sub EndInit()
            MyBase.EndInit()
            If BorderStyle = UIElementBorderStyle.None Then Box.BorderStyle = Windows.Forms.BorderStyle.None
        End Sub
    End Class

    ''' <summary>
    ''' A ComboBox over a value list: Items, or the rows of DataSource (DisplayMember/ValueMember). Value is the
    ''' selected item's DataValue; setting it selects the matching item (or keeps the value until a matching
    ''' item arrives, so a binding may come before the list).
    ''' </summary>
    Public Class UltraComboEditor
        Inherits EditorHostBase

        Private WithEvents Combo As New ComboBox()
        Private WithEvents _Items As New ValueListItemsCollection()
        Private WithEvents BoundList As IBindingList
        Private _Value As Object
        Private _DataSource As Object
        Private _DataMember As String = ""
        Private _DisplayMember As String = ""
        Private _ValueMember As String = ""
        Private _DropDownStyle As DropDownStyle = DropDownStyle.DropDown
        Private _SortStyle As ValueListSortStyle
        Private _ReadOnly As Boolean
        Private Updating As Boolean
        Private FromDataSource As Boolean

        Public Event ValueChanged As EventHandler
        Public Event BeforeDropDown As CancelEventHandler
        Public Event SelectionChangeCommitted As EventHandler
        Public Event InitializeDataItem As EventHandler(Of InitializeDataItemEventArgs)

        Public Sub New()
            Combo.Dock = DockStyle.Fill
            Combo.DropDownStyle = ComboBoxStyle.DropDown
            Controls.Add(Combo)
            Size = New Size(144, 21)
        End Sub

        Protected Overrides ReadOnly Property Inner As Control
            Get
                Return Combo
            End Get
        End Property

        Public ReadOnly Property Items As ValueListItemsCollection
            Get
                Return _Items
            End Get
        End Property

        Public Property DataSource As Object
            Get
                Return _DataSource
            End Get
            Set(value As Object)
                _DataSource = value
                LoadDataSource()
            End Set
        End Property

        Public Property DataMember As String
            Get
                Return _DataMember
            End Get
            Set(value As String)
                _DataMember = If(value, "")
                LoadDataSource()
            End Set
        End Property

        Public Property DisplayMember As String
            Get
                Return _DisplayMember
            End Get
            Set(value As String)
                _DisplayMember = If(value, "")
                LoadDataSource()
            End Set
        End Property

        Public Property ValueMember As String
            Get
                Return _ValueMember
            End Get
            Set(value As String)
                _ValueMember = If(value, "")
                LoadDataSource()
            End Set
        End Property

        Public Property DropDownStyle As DropDownStyle
            Get
                Return _DropDownStyle
            End Get
            Set(value As DropDownStyle)
                _DropDownStyle = value
                Updating = True
                Combo.DropDownStyle = If(value = DropDownStyle.DropDownList, ComboBoxStyle.DropDownList, ComboBoxStyle.DropDown)
                Updating = False
                ShowValue()
            End Set
        End Property

        Public Property SortStyle As ValueListSortStyle
            Get
                Return _SortStyle
            End Get
            Set(value As ValueListSortStyle)
                _SortStyle = value
                FillCombo()
            End Set
        End Property

        ''' <summary>
        ''' AutoCompleteMode and DropDownButtonDisplayStyle are stored and never read. The inner
        ''' ComboBox does no completion, and its drop-down button always shows, whatever these say.
        ''' In Infragistics, both change the editor's behaviour.
        ''' </summary>
        Public Property AutoCompleteMode As AutoCompleteMode
        Public Property DropDownButtonDisplayStyle As ButtonDisplayStyle
        Public Property LimitToList As Boolean

        Public Property DropDownListWidth As Integer
            Get
                Return Combo.DropDownWidth
            End Get
            Set(value As Integer)
                If value > 0 Then Combo.DropDownWidth = value
            End Set
        End Property

        Public Property MaxLength As Integer
            Get
                Return Combo.MaxLength
            End Get
            Set(value As Integer)
                Combo.MaxLength = value
            End Set
        End Property

        ''' <summary>A read-only editor keeps its value; the list cannot be opened.</summary>
        Public Property [ReadOnly] As Boolean
            Get
                Return _ReadOnly
            End Get
            Set(value As Boolean)
                _ReadOnly = value
                Combo.Enabled = Not value
            End Set
        End Property

        Public Property Value As Object
            Get
                Return _Value
            End Get
            Set(value As Object)
                SetValue(value, True)
            End Set
        End Property

        Public Property SelectedIndex As Integer
            Get
                Return If(Combo.SelectedItem Is Nothing, -1, _Items.IndexOf(CType(Combo.SelectedItem, ValueListItem)))
            End Get
            Set(value As Integer)
                If value < 0 Then
                    SetValue(Nothing, True)
                Else
                    SetValue(_Items(value).DataValue, True)
                End If
            End Set
        End Property

        Public ReadOnly Property SelectedItem As ValueListItem
            Get
                Return TryCast(Combo.SelectedItem, ValueListItem)
            End Get
        End Property

        ''' <summary>The shown text; setting it selects the item with that text, or (editable) takes the text as value.</summary>
        Public Overrides Property Text As String
            Get
                Return Combo.Text
            End Get
            Set(value As String)
                Dim Index = _Items.IndexOfText(If(value, ""))
                If Index >= 0 Then
                    SetValue(_Items(Index).DataValue, True)
                ElseIf _DropDownStyle = DropDownStyle.DropDownList OrElse String.IsNullOrEmpty(value) Then
                    SetValue(Nothing, True)
                Else
                    SetValue(value, True)
                End If
            End Set
        End Property

        ''' <summary>Takes the value; Show shows it first, so a ValueChanged handler reads it in SelectedItem and Text.</summary>
        Private Sub SetValue(value As Object, Optional Show As Boolean = False)
            Dim Changed As Boolean = Not ValueListItem.ValuesEqual(_Value, value)
            _Value = value
            If Show Then ShowValue()
            If Changed Then RaiseEvent ValueChanged(Me, EventArgs.Empty)
        End Sub

        ''' <summary>Selects the item of the current value, or shows the value as text when no item has it.</summary>
        Private Sub ShowValue()
            Updating = True
            Try
                Dim Index = _Items.IndexOfValue(_Value)
                If Index >= 0 Then
                    Combo.SelectedItem = _Items(Index)
                Else
                    Combo.SelectedIndex = -1
                    If Combo.DropDownStyle = ComboBoxStyle.DropDown Then
                        Combo.Text = If(_Value Is Nothing OrElse TypeOf _Value Is DBNull, "", _Value.ToString())
                    End If
                End If
            Finally
                Updating = False
            End Try
            OnTextChanged(EventArgs.Empty)
        End Sub

        ''' <summary>Rebuilds the items from the bound list (each item's value from ValueMember, text from DisplayMember).</summary>
        Private Sub LoadDataSource()
            If Initializing Then Return
            BoundList = Nothing
            If _DataSource Is Nothing Then
                If FromDataSource Then
                    FromDataSource = False
                    _Items.Clear()
                End If
                Return
            End If
            Dim List = ListBindingHelper.GetList(_DataSource, _DataMember)
            BoundList = TryCast(List, IBindingList)
            Dim Props = ListBindingHelper.GetListItemProperties(List)
            Dim ValueProp = If(_ValueMember = "", Nothing, Props.Find(_ValueMember, True))
            Dim TextProp = If(_DisplayMember = "", Nothing, Props.Find(_DisplayMember, True))
            Dim NewItems As New List(Of ValueListItem)
            If TypeOf List Is IEnumerable Then
                For Each Row In CType(List, IEnumerable)
                    Dim DataValue = If(ValueProp Is Nothing, Row, ValueProp.GetValue(Row))
                    Dim Text = If(TextProp Is Nothing, If(ValueProp Is Nothing, Row, DataValue), TextProp.GetValue(Row))
                    Dim Item As New ValueListItem(DataValue, If(Text Is Nothing OrElse TypeOf Text Is DBNull, "", Text.ToString()))
                    RaiseEvent InitializeDataItem(Me, New InitializeDataItemEventArgs(Item))
                    NewItems.Add(Item)
                Next
            End If
            FromDataSource = True
            Updating = True
            _Items.Clear()
            _Items.AddRange(NewItems.ToArray())
            Updating = False
            FillCombo()
        End Sub

        Private Sub BoundList_ListChanged(sender As Object, e As ListChangedEventArgs) Handles BoundList.ListChanged
            If e.ListChangedType <> ListChangedType.ItemChanged OrElse e.PropertyDescriptor Is Nothing OrElse
                e.PropertyDescriptor.Name = _ValueMember OrElse e.PropertyDescriptor.Name = _DisplayMember Then
                LoadDataSource()
            End If
        End Sub

        Private Sub Items_Changed(sender As Object, e As EventArgs) Handles _Items.Changed
            If Not Updating Then FillCombo()
        End Sub

        Private Sub FillCombo()
            Updating = True
            Try
                Combo.BeginUpdate()
                Combo.Items.Clear()
                Dim List As IEnumerable(Of ValueListItem) = _Items.ToList()
                If _SortStyle = ValueListSortStyle.Ascending Then List = List.OrderBy(Function(I) I.DisplayText, StringComparer.CurrentCultureIgnoreCase)
                If _SortStyle = ValueListSortStyle.Descending Then List = List.OrderByDescending(Function(I) I.DisplayText, StringComparer.CurrentCultureIgnoreCase)
                For Each Item In List
                    Combo.Items.Add(Item)
                Next
                Combo.EndUpdate()
            Finally
                Updating = False
            End Try
            ShowValue()
        End Sub

        Private Sub Combo_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Combo.SelectedIndexChanged
            If Updating OrElse Combo.SelectedItem Is Nothing Then Return
            SetValue(CType(Combo.SelectedItem, ValueListItem).DataValue)
            OnTextChanged(EventArgs.Empty)
        End Sub

        Private Sub Combo_TextChanged(sender As Object, e As EventArgs) Handles Combo.TextChanged
            If Updating OrElse Combo.DropDownStyle <> ComboBoxStyle.DropDown Then Return
            If Combo.SelectedItem IsNot Nothing AndAlso Combo.SelectedItem.ToString() = Combo.Text Then Return
            Dim Index = _Items.IndexOfText(Combo.Text)
            SetValue(If(Index >= 0, _Items(Index).DataValue, If(Combo.Text = "", Nothing, CObj(Combo.Text))))
            OnTextChanged(EventArgs.Empty)
        End Sub

        Private Sub Combo_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles Combo.SelectionChangeCommitted
            If Combo.SelectedItem IsNot Nothing Then SetValue(CType(Combo.SelectedItem, ValueListItem).DataValue)
            RaiseEvent SelectionChangeCommitted(Me, EventArgs.Empty)
        End Sub

        Private Sub Combo_DropDown(sender As Object, e As EventArgs) Handles Combo.DropDown
            Dim Args As New CancelEventArgs()
            RaiseEvent BeforeDropDown(Me, Args)
            If Args.Cancel Then Combo.DroppedDown = False
        End Sub

        Private Sub Combo_Validating(sender As Object, e As CancelEventArgs) Handles Combo.Validating
            ' LimitToList: text that names no item goes back to the selected item's text.
            If LimitToList AndAlso Combo.DropDownStyle = ComboBoxStyle.DropDown AndAlso Combo.Text <> "" AndAlso _Items.IndexOfText(Combo.Text) < 0 Then
                SetValue(If(Combo.SelectedItem Is Nothing, Nothing, CType(Combo.SelectedItem, ValueListItem).DataValue), True)
            End If
        End Sub

        Protected Overrides Sub OnBackColorChanged(e As EventArgs)
            MyBase.OnBackColorChanged(e)
            Combo.BackColor = BackColor
        End Sub

        Public Overrides Sub EndInit()
            MyBase.EndInit()
            If _DataSource IsNot Nothing Then LoadDataSource()
        End Sub
    End Class

    Public Class UltraCheckEditor
        Inherits CheckBox
        Implements ISupportInitialize

        ''' <summary>Raised before a click changes the check state; Cancel keeps it.</summary>
        Public Event BeforeCheckStateChanged As CancelEventHandler
        Public Event CheckedValueChanged As EventHandler

        ''' <summary>The check state as a value: True/False, DBNull when indeterminate; Nothing or DBNull unchecks.</summary>
        Public Property CheckedValue As Object
            Get
                If CheckState = CheckState.Indeterminate Then Return DBNull.Value
                Return Checked
            End Get
            Set(value As Object)
                If value Is Nothing OrElse TypeOf value Is DBNull Then
                    Checked = False
                Else
                    Checked = CBool(value)
                End If
            End Set
        End Property

        Protected Overrides Sub OnClick(e As EventArgs)
            Dim Args As New CancelEventArgs()
            RaiseEvent BeforeCheckStateChanged(Me, Args)
            If Args.Cancel Then Return
            MyBase.OnClick(e)
        End Sub

        Protected Overrides Sub OnCheckedChanged(e As EventArgs)
            MyBase.OnCheckedChanged(e)
            RaiseEvent CheckedValueChanged(Me, EventArgs.Empty)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>A NumericUpDown; Value is an Integer (a Decimal when it has a fraction), DBNull while null.</summary>
    Public Class UltraNumericEditor
        Inherits EditorHostBase

        Private WithEvents Spin As New NumericUpDown()
        Private IsNull As Boolean
        Private Setting As Boolean

        Public Event ValueChanged As EventHandler

        Public Sub New()
            Spin.Dock = DockStyle.Fill
            Spin.Minimum = Integer.MinValue
            Spin.Maximum = Integer.MaxValue
            Spin.Value = 0
            Controls.Add(Spin)
            Size = New Size(100, 21)
        End Sub

        Protected Overrides ReadOnly Property Inner As Control
            Get
                Return Spin
            End Get
        End Property

        Public Property Value As Object
            Get
                If IsNull Then Return DBNull.Value
                If Spin.Value = Decimal.Truncate(Spin.Value) AndAlso Math.Abs(Spin.Value) <= Integer.MaxValue Then Return CInt(Spin.Value)
                Return Spin.Value
            End Get
            Set(value As Object)
                Setting = True
                Dim WasNull = IsNull
                Dim Old = Spin.Value
                Try
                    IsNull = value Is Nothing OrElse TypeOf value Is DBNull OrElse CStr(value) = ""
                    Dim NewValue = If(IsNull, 0D, CDec(value))
                    Spin.Value = Math.Min(Spin.Maximum, Math.Max(Spin.Minimum, NewValue))
                Finally
                    Setting = False
                End Try
                If WasNull <> IsNull OrElse Old <> Spin.Value Then RaiseEvent ValueChanged(Me, EventArgs.Empty)
            End Set
        End Property

        Public Property MinValue As Object
            Get
                Return Spin.Minimum
            End Get
            Set(value As Object)
                Spin.Minimum = CDec(value)
            End Set
        End Property

        Public Property MaxValue As Object
            Get
                Return Spin.Maximum
            End Get
            Set(value As Object)
                Spin.Maximum = CDec(value)
            End Set
        End Property

        Public Property SpinIncrement As Object
            Get
                Return Spin.Increment
            End Get
            Set(value As Object)
                Spin.Increment = CDec(value)
            End Set
        End Property

        ''' <summary>
        ''' These five are stored and never read, so no input mask or prompt character is applied,
        ''' and the spin buttons always show. SpinWrap does not carry the value from the maximum
        ''' round to the minimum, as it does in Infragistics.
        ''' </summary>
        Public Property MaskClipMode As UltraWinMaskedEdit.MaskMode
        Public Property MaskDisplayMode As UltraWinMaskedEdit.MaskMode
        Public Property PromptChar As Char
        Public Property SpinButtonDisplayStyle As ButtonDisplayStyle
        Public Property SpinWrap As Boolean

        Private Sub Spin_ValueChanged(sender As Object, e As EventArgs) Handles Spin.ValueChanged
            If Setting Then Return
            IsNull = False
            RaiseEvent ValueChanged(Me, EventArgs.Empty)
        End Sub
    End Class

    ''' <summary>A DateTimePicker; MaskInput "{date} {time}" shows the time as well.</summary>
    Public Class UltraDateTimeEditor
        Inherits EditorHostBase

        Private ReadOnly Picker As New DateTimePicker()
        Private _MaskInput As String

        Public Sub New()
            Picker.Dock = DockStyle.Fill
            Controls.Add(Picker)
            Size = New Size(144, 21)
        End Sub

        Protected Overrides ReadOnly Property Inner As Control
            Get
                Return Picker
            End Get
        End Property

        Public Property DateTime As Date
            Get
                Return Picker.Value
            End Get
            Set(value As Date)
                Picker.Value = If(value < Picker.MinDate, Picker.MinDate, If(value > Picker.MaxDate, Picker.MaxDate, value))
            End Set
        End Property

        Public Property MaskInput As String
            Get
                Return _MaskInput
            End Get
            Set(value As String)
                _MaskInput = value
                ' Only a mask containing "{time}" changes the display: the picker switches to a
                ' custom format of the culture's long time pattern, with the short date pattern
                ' and a space first when "{date}" is also present. In en-US, "{date} {time}" gives
                ' "M/d/yyyy h:mm:ss tt", and "{time}" alone gives "h:mm:ss tt". Any other mask
                ' leaves the picker's format as it was, whereas Infragistics builds its input mask
                ' from the whole string.
                If value IsNot Nothing AndAlso value.Contains("{time}") Then
                    Dim Formats = Globalization.CultureInfo.CurrentCulture.DateTimeFormat
                    Picker.Format = DateTimePickerFormat.Custom
                    Picker.CustomFormat = If(value.Contains("{date}"), Formats.ShortDatePattern & " ", "") & Formats.LongTimePattern
                End If
            End Set
        End Property

        ''' <summary>
        ''' SpinButtonDisplayStyle and SpinWrap are stored and ignored. The DateTimePicker keeps its
        ''' own drop-down calendar button whatever they hold.
        ''' </summary>
        Public Property SpinButtonDisplayStyle As ButtonDisplayStyle
        Public Property SpinWrap As Boolean

    End Class

    ''' <summary>A radio button per item; CheckedIndex and Value (the checked item's DataValue) are linked.</summary>
    Public Class UltraOptionSet
        Inherits EditorHostBase

        Private WithEvents _Items As New ValueListItemsCollection()
        Private ReadOnly Buttons As New List(Of RadioButton)
        Private _CheckedIndex As Integer = -1
        Private _ItemOrigin As Point
        Private _ItemSpacingVertical As Integer
        Private Filling As Boolean

        Public Event ValueChanged As EventHandler
        Public Event CheckedIndexChanged As EventHandler

        Public Sub New()
            SetStyle(ControlStyles.SupportsTransparentBackColor, True)
        End Sub

        Protected Overrides ReadOnly Property Inner As Control
            Get
                If Buttons.Count = 0 Then Return Nothing
                Return Buttons(Math.Min(Buttons.Count - 1, Math.Max(0, _CheckedIndex)))
            End Get
        End Property

        Public ReadOnly Property Items As ValueListItemsCollection
            Get
                Return _Items
            End Get
        End Property

        Public Property ItemOrigin As Point
            Get
                Return _ItemOrigin
            End Get
            Set(value As Point)
                _ItemOrigin = value
                PlaceButtons()
            End Set
        End Property

        Public Property ItemSpacingVertical As Integer
            Get
                Return _ItemSpacingVertical
            End Get
            Set(value As Integer)
                _ItemSpacingVertical = value
                PlaceButtons()
            End Set
        End Property

        Public Property CheckedIndex As Integer
            Get
                Return _CheckedIndex
            End Get
            Set(value As Integer)
                If value = _CheckedIndex Then Return
                _CheckedIndex = value
                CheckButton()
                RaiseEvent CheckedIndexChanged(Me, EventArgs.Empty)
                RaiseEvent ValueChanged(Me, EventArgs.Empty)
            End Set
        End Property

        Public Property Value As Object
            Get
                If _CheckedIndex < 0 OrElse _CheckedIndex >= _Items.Count Then Return Nothing
                Return _Items(_CheckedIndex).DataValue
            End Get
            Set(value As Object)
                CheckedIndex = _Items.IndexOfValue(value)
            End Set
        End Property

        Private Sub Items_Changed(sender As Object, e As EventArgs) Handles _Items.Changed
            For Each Button In Buttons
                Controls.Remove(Button)
                Button.Dispose()
            Next
            Buttons.Clear()
            For Each Item As ValueListItem In _Items
                Dim Button As New RadioButton() With {.Text = Item.DisplayText, .AutoSize = True, .Tag = Item}
                AddHandler Button.CheckedChanged, AddressOf Button_CheckedChanged
                Buttons.Add(Button)
                Controls.Add(Button)
            Next
            PlaceButtons()
            CheckButton()
        End Sub

        Private Sub PlaceButtons()
            Dim Y = Math.Max(0, _ItemOrigin.Y)
            For Each Button In Buttons
                Button.Location = New Point(Math.Max(0, _ItemOrigin.X), Y)
                Y += Button.Height + _ItemSpacingVertical
            Next
        End Sub

        Private Sub CheckButton()
            Filling = True
            For i = 0 To Buttons.Count - 1
                Buttons(i).Checked = (i = _CheckedIndex)
            Next
            Filling = False
        End Sub

        Private Sub Button_CheckedChanged(sender As Object, e As EventArgs)
            Dim Button = CType(sender, RadioButton)
            If Filling OrElse Not Button.Checked Then Return
            CheckedIndex = Buttons.IndexOf(Button)
        End Sub
    End Class

    Public Class TrackBarButtonSettings
        Public Property ButtonLocation As TrackBarButtonLocation
        Public Property ShowIncrementButtons As DefaultableBoolean
        Public Property ShowMinMaxButtons As DefaultableBoolean
    End Class

    Public Class UltraTrackBar
        Inherits TrackBar

        ''' <summary>
        ''' ButtonSettings, and the Appearance below, are only stored. The WinForms TrackBar draws
        ''' no increment or min/max buttons, whatever ShowIncrementButtons, ShowMinMaxButtons or
        ''' ButtonLocation say. In Infragistics, those settings add and place such buttons.
        ''' </summary>
        Private ReadOnly _ButtonSettings As New TrackBarButtonSettings()

        Public Property Appearance As Appearance

        Public ReadOnly Property ButtonSettings As TrackBarButtonSettings
            Get
                Return _ButtonSettings
            End Get
        End Property

        Public Property MinValue As Integer
            Get
                Return Minimum
            End Get
            Set(value As Integer)
                Minimum = value
            End Set
        End Property

        Public Property MaxValue As Integer
            Get
                Return Maximum
            End Get
            Set(value As Integer)
                Maximum = value
            End Set
        End Property

        Public Property ValueObject As Object
            Get
                Return Value
            End Get
            Set(value As Object)
                If value Is Nothing OrElse TypeOf value Is DBNull Then Return
                Me.Value = CInt(value)
            End Set
        End Property
    End Class

End Namespace
