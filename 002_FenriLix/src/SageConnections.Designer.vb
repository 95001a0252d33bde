<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SageConnections
    Inherits System.Windows.Forms.Form

    'Form 覆寫 Dispose 以清除元件清單。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    '為 Windows Form 設計工具的必要項
    Private components As System.ComponentModel.IContainer

    '注意: 以下為 Windows Form 設計工具所需的程序
    '可以使用 Windows Form 設計工具進行修改。
    '請不要使用程式碼編輯器進行修改。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim SelectButton1 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("Select")
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim SearchButton1 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("Search")
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("SageConnections", -1)
        Dim UltraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("SageConnectionID")
        Dim UltraGridColumn2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("SagePath")
        Dim UltraGridColumn3 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("SageAccDataPath")
        Dim UltraGridColumn4 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("SageCompany")
        Dim UltraGridColumn5 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("UserName")
        Dim UltraGridColumn6 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Password")
        Me.GrpSagePath = New Infragistics.Win.Misc.UltraGroupBox
        Me.SagePath = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.BsSageConnections = New System.Windows.Forms.BindingSource(Me.components)
        Me.DataDataSet = New FenriLix.DataDataSet
        Me.GrpCompany = New Infragistics.Win.Misc.UltraGroupBox
        Me.TxtSagePath = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.LstSageCompanys = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.GrpLogin = New Infragistics.Win.Misc.UltraGroupBox
        Me.TxtUserName = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.Label2 = New Infragistics.Win.Misc.UltraLabel
        Me.TxtPassword = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.Label1 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraGrid1 = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.Button3 = New Infragistics.Win.Misc.UltraButton
        Me.Button2 = New Infragistics.Win.Misc.UltraButton
        Me.UltraButton1 = New Infragistics.Win.Misc.UltraButton
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog
        Me.UltraButton2 = New Infragistics.Win.Misc.UltraButton
        CType(Me.GrpSagePath, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpSagePath.SuspendLayout()
        CType(Me.SagePath, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BsSageConnections, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrpCompany, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpCompany.SuspendLayout()
        CType(Me.TxtSagePath, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LstSageCompanys, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrpLogin, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpLogin.SuspendLayout()
        CType(Me.TxtUserName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtPassword, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GrpSagePath
        '
        Me.GrpSagePath.Controls.Add(Me.SagePath)
        Me.GrpSagePath.Enabled = False
        Me.GrpSagePath.Location = New System.Drawing.Point(244, 15)
        Me.GrpSagePath.Name = "GrpSagePath"
        Me.GrpSagePath.Size = New System.Drawing.Size(528, 60)
        Me.GrpSagePath.TabIndex = 12
        Me.GrpSagePath.Text = "Sage Accounts Data Path"
        '
        'SagePath
        '
        Appearance22.TextHAlignAsString = "Center"
        SelectButton1.Appearance = Appearance22
        SelectButton1.ButtonStyle = Infragistics.Win.UIElementButtonStyle.ButtonSoft
        SelectButton1.Key = "Select"
        SelectButton1.Text = "Select"
        Appearance18.TextHAlignAsString = "Center"
        SearchButton1.Appearance = Appearance18
        SearchButton1.ButtonStyle = Infragistics.Win.UIElementButtonStyle.ButtonSoft
        SearchButton1.Key = "Search"
        SearchButton1.Text = "Search"
        Me.SagePath.ButtonsRight.Add(SelectButton1)
        Me.SagePath.ButtonsRight.Add(SearchButton1)
        Me.SagePath.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.BsSageConnections, "SagePath", True))
        Me.SagePath.Location = New System.Drawing.Point(17, 22)
        Me.SagePath.Name = "SagePath"
        Me.SagePath.Size = New System.Drawing.Size(491, 21)
        Me.SagePath.TabIndex = 0
        '
        'BsSageConnections
        '
        Me.BsSageConnections.DataMember = "SageConnections"
        Me.BsSageConnections.DataSource = Me.DataDataSet
        '
        'DataDataSet
        '
        Me.DataDataSet.DataSetName = "DataDataSet"
        Me.DataDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'GrpCompany
        '
        Me.GrpCompany.BackColorInternal = System.Drawing.Color.Transparent
        Me.GrpCompany.Controls.Add(Me.TxtSagePath)
        Me.GrpCompany.Controls.Add(Me.LstSageCompanys)
        Me.GrpCompany.Enabled = False
        Me.GrpCompany.Location = New System.Drawing.Point(244, 81)
        Me.GrpCompany.Name = "GrpCompany"
        Me.GrpCompany.Size = New System.Drawing.Size(528, 77)
        Me.GrpCompany.TabIndex = 10
        Me.GrpCompany.Text = "Select Company"
        '
        'TxtSagePath
        '
        Appearance27.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Me.TxtSagePath.Appearance = Appearance27
        Me.TxtSagePath.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.TxtSagePath.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.BsSageConnections, "SageAccDataPath", True))
        Me.TxtSagePath.Location = New System.Drawing.Point(18, 48)
        Me.TxtSagePath.Name = "TxtSagePath"
        Me.TxtSagePath.ReadOnly = True
        Me.TxtSagePath.Size = New System.Drawing.Size(490, 17)
        Me.TxtSagePath.TabIndex = 1
        Me.TxtSagePath.TabStop = False
        '
        'LstSageCompanys
        '
        Me.LstSageCompanys.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.BsSageConnections, "SageCompany", True))
        Me.LstSageCompanys.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.LstSageCompanys.Location = New System.Drawing.Point(17, 21)
        Me.LstSageCompanys.Name = "LstSageCompanys"
        Me.LstSageCompanys.Size = New System.Drawing.Size(491, 21)
        Me.LstSageCompanys.TabIndex = 0
        '
        'GrpLogin
        '
        Me.GrpLogin.BackColorInternal = System.Drawing.Color.Transparent
        Me.GrpLogin.Controls.Add(Me.TxtUserName)
        Me.GrpLogin.Controls.Add(Me.Label2)
        Me.GrpLogin.Controls.Add(Me.TxtPassword)
        Me.GrpLogin.Controls.Add(Me.Label1)
        Me.GrpLogin.Enabled = False
        Me.GrpLogin.Location = New System.Drawing.Point(244, 164)
        Me.GrpLogin.Name = "GrpLogin"
        Me.GrpLogin.Size = New System.Drawing.Size(260, 94)
        Me.GrpLogin.TabIndex = 11
        Me.GrpLogin.Text = "Sage Username && Password"
        '
        'TxtUserName
        '
        Me.TxtUserName.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.BsSageConnections, "UserName", True))
        Me.TxtUserName.Location = New System.Drawing.Point(75, 28)
        Me.TxtUserName.Name = "TxtUserName"
        Me.TxtUserName.Size = New System.Drawing.Size(166, 21)
        Me.TxtUserName.TabIndex = 0
        '
        'Label2
        '
        Appearance25.TextHAlignAsString = "Right"
        Appearance25.TextVAlignAsString = "Middle"
        Me.Label2.Appearance = Appearance25
        Me.Label2.AutoSize = True
        Me.Label2.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(10, 31)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(61, 14)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "User Name"
        '
        'TxtPassword
        '
        Me.TxtPassword.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.BsSageConnections, "Password", True))
        Me.TxtPassword.Location = New System.Drawing.Point(75, 55)
        Me.TxtPassword.Name = "TxtPassword"
        Me.TxtPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TxtPassword.Size = New System.Drawing.Size(166, 21)
        Me.TxtPassword.TabIndex = 1
        '
        'Label1
        '
        Appearance26.TextHAlignAsString = "Right"
        Appearance26.TextVAlignAsString = "Middle"
        Me.Label1.Appearance = Appearance26
        Me.Label1.AutoSize = True
        Me.Label1.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(18, 58)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(54, 14)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Password"
        '
        'UltraGrid1
        '
        Me.UltraGrid1.DataSource = Me.BsSageConnections
        Me.UltraGrid1.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn
        UltraGridColumn1.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.None
        UltraGridColumn1.Header.VisiblePosition = 0
        UltraGridColumn1.Hidden = True
        UltraGridColumn2.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.None
        UltraGridColumn2.Header.VisiblePosition = 1
        UltraGridColumn2.Hidden = True
        UltraGridColumn3.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.None
        UltraGridColumn3.Header.VisiblePosition = 2
        UltraGridColumn3.Hidden = True
        UltraGridColumn4.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.None
        UltraGridColumn4.Header.Caption = "Sage Company"
        UltraGridColumn4.Header.VisiblePosition = 3
        UltraGridColumn5.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.None
        UltraGridColumn5.Header.VisiblePosition = 4
        UltraGridColumn5.Hidden = True
        UltraGridColumn6.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.None
        UltraGridColumn6.Header.VisiblePosition = 5
        UltraGridColumn6.Hidden = True
        UltraGridBand1.Columns.AddRange(New Object() {UltraGridColumn1, UltraGridColumn2, UltraGridColumn3, UltraGridColumn4, UltraGridColumn5, UltraGridColumn6})
        Me.UltraGrid1.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.UltraGrid1.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraGrid1.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.UltraGrid1.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraGrid1.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraGrid1.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.UltraGrid1.DisplayLayout.Override.ColumnAutoSizeMode = Infragistics.Win.UltraWinGrid.ColumnAutoSizeMode.AllRowsInBand
        Me.UltraGrid1.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.UltraGrid1.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraGrid1.DisplayLayout.Override.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.UltraGrid1.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.UltraGrid1.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Single
        Me.UltraGrid1.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToLastItem
        Me.UltraGrid1.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.UltraGrid1.DisplayLayout.TabNavigation = Infragistics.Win.UltraWinGrid.TabNavigation.NextControl
        Me.UltraGrid1.DisplayLayout.ViewStyle = Infragistics.Win.UltraWinGrid.ViewStyle.SingleBand
        Me.UltraGrid1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraGrid1.Location = New System.Drawing.Point(12, 15)
        Me.UltraGrid1.Name = "UltraGrid1"
        Me.UltraGrid1.Size = New System.Drawing.Size(214, 293)
        Me.UltraGrid1.TabIndex = 13
        Me.UltraGrid1.Text = "UltraGrid1"
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(684, 283)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(88, 25)
        Me.Button3.TabIndex = 15
        Me.Button3.Text = "Cancel"
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(590, 283)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(88, 25)
        Me.Button2.TabIndex = 14
        Me.Button2.Text = "OK"
        '
        'UltraButton1
        '
        Me.UltraButton1.Location = New System.Drawing.Point(244, 283)
        Me.UltraButton1.Name = "UltraButton1"
        Me.UltraButton1.Size = New System.Drawing.Size(88, 25)
        Me.UltraButton1.TabIndex = 16
        Me.UltraButton1.Text = "New"
        '
        'UltraButton2
        '
        Me.UltraButton2.Location = New System.Drawing.Point(338, 283)
        Me.UltraButton2.Name = "UltraButton2"
        Me.UltraButton2.Size = New System.Drawing.Size(88, 25)
        Me.UltraButton2.TabIndex = 17
        Me.UltraButton2.Text = "Delete"
        '
        'SageConnections
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(784, 325)
        Me.Controls.Add(Me.UltraButton2)
        Me.Controls.Add(Me.UltraButton1)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.UltraGrid1)
        Me.Controls.Add(Me.GrpSagePath)
        Me.Controls.Add(Me.GrpCompany)
        Me.Controls.Add(Me.GrpLogin)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "SageConnections"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Sage Connections"
        CType(Me.GrpSagePath, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpSagePath.ResumeLayout(False)
        Me.GrpSagePath.PerformLayout()
        CType(Me.SagePath, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BsSageConnections, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrpCompany, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpCompany.ResumeLayout(False)
        Me.GrpCompany.PerformLayout()
        CType(Me.TxtSagePath, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LstSageCompanys, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrpLogin, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpLogin.ResumeLayout(False)
        Me.GrpLogin.PerformLayout()
        CType(Me.TxtUserName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtPassword, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GrpSagePath As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents SagePath As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents GrpCompany As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents TxtSagePath As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents LstSageCompanys As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents GrpLogin As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents TxtUserName As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents Label2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtPassword As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents Label1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraGrid1 As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents BsSageConnections As System.Windows.Forms.BindingSource
    Friend WithEvents DataDataSet As FenriLix.DataDataSet
    Friend WithEvents Button3 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents Button2 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton1 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents UltraButton2 As Infragistics.Win.Misc.UltraButton
End Class
