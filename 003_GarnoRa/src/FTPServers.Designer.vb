<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FTPServers
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim UsernameLabel As System.Windows.Forms.Label
        Dim PasswordLabel As System.Windows.Forms.Label
        Dim ServerLabel As System.Windows.Forms.Label
        Dim Label1 As System.Windows.Forms.Label
        Dim Label2 As System.Windows.Forms.Label
        Dim Label3 As System.Windows.Forms.Label
        Dim Label4 As System.Windows.Forms.Label
        Dim ValueListItem1 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem2 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim EditorButton1 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("Browse")
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("FTPServers", -1)
        Dim UltraGridColumn4 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("FTPConnectionID")
        Dim UltraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Name")
        Dim UltraGridColumn2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Server")
        Dim UltraGridColumn5 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("User")
        Dim UltraGridColumn3 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Password")
        Dim UltraGridColumn6 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Passive")
        Dim UltraGridColumn7 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("FtpType")
        Dim UltraGridColumn8 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("AuthKey")
        Dim UltraGridColumn9 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Port")
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.GrpSagePath = New Infragistics.Win.Misc.UltraGroupBox()
        Me.LstType = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.BsFTPServers = New System.Windows.Forms.BindingSource(Me.components)
        Me.DataDataSet = New GarnoRa.DataDataSet()
        Me.SftpKeyFile = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraTextEditor1 = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.ChkPassive = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.UsernameUltraTextEditor = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.PasswordUltraTextEditor = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.ServerUltraTextEditor = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraGrid1 = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.Button3 = New Infragistics.Win.Misc.UltraButton()
        Me.Button2 = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton1 = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton2 = New Infragistics.Win.Misc.UltraButton()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.UltraLabel12 = New Infragistics.Win.Misc.UltraLabel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.FtpPort = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.GroupBox1 = New Infragistics.Win.Misc.UltraGroupBox()
        UsernameLabel = New System.Windows.Forms.Label()
        PasswordLabel = New System.Windows.Forms.Label()
        ServerLabel = New System.Windows.Forms.Label()
        Label1 = New System.Windows.Forms.Label()
        Label2 = New System.Windows.Forms.Label()
        Label3 = New System.Windows.Forms.Label()
        Label4 = New System.Windows.Forms.Label()
        CType(Me.GrpSagePath, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpSagePath.SuspendLayout()
        CType(Me.LstType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BsFTPServers, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SftpKeyFile, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraTextEditor1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkPassive, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UsernameUltraTextEditor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PasswordUltraTextEditor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ServerUltraTextEditor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.FtpPort, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'UsernameLabel
        '
        UsernameLabel.AutoSize = True
        UsernameLabel.Location = New System.Drawing.Point(25, 137)
        UsernameLabel.Name = "UsernameLabel"
        UsernameLabel.Size = New System.Drawing.Size(58, 13)
        UsernameLabel.TabIndex = 6
        UsernameLabel.Text = "Username:"
        '
        'PasswordLabel
        '
        PasswordLabel.AutoSize = True
        PasswordLabel.Location = New System.Drawing.Point(27, 164)
        PasswordLabel.Name = "PasswordLabel"
        PasswordLabel.Size = New System.Drawing.Size(56, 13)
        PasswordLabel.TabIndex = 8
        PasswordLabel.Text = "Password:"
        '
        'ServerLabel
        '
        ServerLabel.AutoSize = True
        ServerLabel.Location = New System.Drawing.Point(42, 83)
        ServerLabel.Name = "ServerLabel"
        ServerLabel.Size = New System.Drawing.Size(41, 13)
        ServerLabel.TabIndex = 10
        ServerLabel.Text = "Server:"
        '
        'Label1
        '
        Label1.AutoSize = True
        Label1.Location = New System.Drawing.Point(45, 29)
        Label1.Name = "Label1"
        Label1.Size = New System.Drawing.Size(38, 13)
        Label1.TabIndex = 34
        Label1.Text = "Name:"
        '
        'Label2
        '
        Label2.AutoSize = True
        Label2.Location = New System.Drawing.Point(4, 24)
        Label2.Name = "Label2"
        Label2.Size = New System.Drawing.Size(72, 13)
        Label2.TabIndex = 36
        Label2.Text = "Auth Key File:"
        '
        'Label3
        '
        Label3.AutoSize = True
        Label3.Location = New System.Drawing.Point(49, 56)
        Label3.Name = "Label3"
        Label3.Size = New System.Drawing.Size(34, 13)
        Label3.TabIndex = 40
        Label3.Text = "Type:"
        '
        'Label4
        '
        Label4.AutoSize = True
        Label4.Location = New System.Drawing.Point(54, 110)
        Label4.Name = "Label4"
        Label4.Size = New System.Drawing.Size(29, 13)
        Label4.TabIndex = 44
        Label4.Text = "Port:"
        '
        'GrpSagePath
        '
        Me.GrpSagePath.Controls.Add(Label4)
        Me.GrpSagePath.Controls.Add(Me.FtpPort)
        Me.GrpSagePath.Controls.Add(Me.Panel1)
        Me.GrpSagePath.Controls.Add(Label3)
        Me.GrpSagePath.Controls.Add(Me.LstType)
        Me.GrpSagePath.Controls.Add(Label1)
        Me.GrpSagePath.Controls.Add(Me.UltraTextEditor1)
        Me.GrpSagePath.Controls.Add(Me.ChkPassive)
        Me.GrpSagePath.Controls.Add(UsernameLabel)
        Me.GrpSagePath.Controls.Add(Me.UsernameUltraTextEditor)
        Me.GrpSagePath.Controls.Add(PasswordLabel)
        Me.GrpSagePath.Controls.Add(Me.PasswordUltraTextEditor)
        Me.GrpSagePath.Controls.Add(ServerLabel)
        Me.GrpSagePath.Controls.Add(Me.ServerUltraTextEditor)
        Me.GrpSagePath.Enabled = False
        Me.GrpSagePath.Location = New System.Drawing.Point(289, 12)
        Me.GrpSagePath.Name = "GrpSagePath"
        Me.GrpSagePath.Size = New System.Drawing.Size(492, 279)
        Me.GrpSagePath.TabIndex = 12
        Me.GrpSagePath.Text = "Connection Details"
        '
        'LstType
        '
        Me.LstType.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.BsFTPServers, "FtpType", True))
        Me.LstType.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        ValueListItem1.DataValue = "FTP"
        ValueListItem1.DisplayText = "FTP"
        ValueListItem2.DataValue = "SFTP"
        ValueListItem2.DisplayText = "SFTP"
        Me.LstType.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem1, ValueListItem2})
        Me.LstType.Location = New System.Drawing.Point(89, 52)
        Me.LstType.Name = "LstType"
        Me.LstType.Size = New System.Drawing.Size(104, 21)
        Me.LstType.TabIndex = 39
        '
        'BsFTPServers
        '
        Me.BsFTPServers.DataMember = "FTPServers"
        Me.BsFTPServers.DataSource = Me.DataDataSet
        '
        'DataDataSet
        '
        Me.DataDataSet.DataSetName = "DataDataSet"
        Me.DataDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'SftpKeyFile
        '
        EditorButton1.Key = "Browse"
        EditorButton1.Text = "..."
        Me.SftpKeyFile.ButtonsRight.Add(EditorButton1)
        Me.SftpKeyFile.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.BsFTPServers, "AuthKey", True))
        Me.SftpKeyFile.Location = New System.Drawing.Point(82, 19)
        Me.SftpKeyFile.Name = "SftpKeyFile"
        Me.SftpKeyFile.Size = New System.Drawing.Size(385, 21)
        Me.SftpKeyFile.TabIndex = 38
        '
        'UltraTextEditor1
        '
        Me.UltraTextEditor1.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.BsFTPServers, "Name", True))
        Me.UltraTextEditor1.Location = New System.Drawing.Point(89, 25)
        Me.UltraTextEditor1.Name = "UltraTextEditor1"
        Me.UltraTextEditor1.Size = New System.Drawing.Size(385, 21)
        Me.UltraTextEditor1.TabIndex = 35
        '
        'ChkPassive
        '
        Me.ChkPassive.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.BsFTPServers, "Passive", True))
        Me.ChkPassive.Location = New System.Drawing.Point(184, 107)
        Me.ChkPassive.Name = "ChkPassive"
        Me.ChkPassive.Size = New System.Drawing.Size(120, 20)
        Me.ChkPassive.TabIndex = 33
        Me.ChkPassive.Text = "Passive FTP"
        '
        'UsernameUltraTextEditor
        '
        Me.UsernameUltraTextEditor.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.BsFTPServers, "User", True))
        Me.UsernameUltraTextEditor.Location = New System.Drawing.Point(89, 133)
        Me.UsernameUltraTextEditor.Name = "UsernameUltraTextEditor"
        Me.UsernameUltraTextEditor.Size = New System.Drawing.Size(183, 21)
        Me.UsernameUltraTextEditor.TabIndex = 7
        '
        'PasswordUltraTextEditor
        '
        Me.PasswordUltraTextEditor.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.BsFTPServers, "Password", True))
        Me.PasswordUltraTextEditor.Location = New System.Drawing.Point(89, 160)
        Me.PasswordUltraTextEditor.Name = "PasswordUltraTextEditor"
        Me.PasswordUltraTextEditor.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.PasswordUltraTextEditor.Size = New System.Drawing.Size(183, 21)
        Me.PasswordUltraTextEditor.TabIndex = 9
        '
        'ServerUltraTextEditor
        '
        Me.ServerUltraTextEditor.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.BsFTPServers, "Server", True))
        Me.ServerUltraTextEditor.Location = New System.Drawing.Point(89, 79)
        Me.ServerUltraTextEditor.Name = "ServerUltraTextEditor"
        Me.ServerUltraTextEditor.Size = New System.Drawing.Size(385, 21)
        Me.ServerUltraTextEditor.TabIndex = 11
        '
        'UltraGrid1
        '
        Me.UltraGrid1.DataSource = Me.BsFTPServers
        Me.UltraGrid1.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn
        UltraGridBand1.ColHeadersVisible = False
        UltraGridColumn4.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn4.Header.VisiblePosition = 0
        UltraGridColumn4.Hidden = True
        UltraGridColumn1.Header.VisiblePosition = 1
        UltraGridColumn2.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.None
        UltraGridColumn2.Header.VisiblePosition = 4
        UltraGridColumn5.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn5.Header.VisiblePosition = 2
        UltraGridColumn5.Hidden = True
        UltraGridColumn3.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.None
        UltraGridColumn3.Header.VisiblePosition = 5
        UltraGridColumn3.Hidden = True
        UltraGridColumn6.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn6.Header.VisiblePosition = 3
        UltraGridColumn6.Hidden = True
        UltraGridColumn7.Header.VisiblePosition = 6
        UltraGridColumn7.Hidden = True
        UltraGridColumn8.Header.VisiblePosition = 7
        UltraGridColumn8.Hidden = True
        UltraGridColumn9.Header.VisiblePosition = 8
        UltraGridColumn9.Hidden = True
        UltraGridBand1.Columns.AddRange(New Object() {UltraGridColumn4, UltraGridColumn1, UltraGridColumn2, UltraGridColumn5, UltraGridColumn3, UltraGridColumn6, UltraGridColumn7, UltraGridColumn8, UltraGridColumn9})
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
        Me.UltraGrid1.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.[Single]
        Me.UltraGrid1.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToLastItem
        Me.UltraGrid1.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.UltraGrid1.DisplayLayout.TabNavigation = Infragistics.Win.UltraWinGrid.TabNavigation.NextControl
        Me.UltraGrid1.DisplayLayout.ViewStyle = Infragistics.Win.UltraWinGrid.ViewStyle.SingleBand
        Me.UltraGrid1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraGrid1.Location = New System.Drawing.Point(15, 25)
        Me.UltraGrid1.Name = "UltraGrid1"
        Me.UltraGrid1.Size = New System.Drawing.Size(241, 209)
        Me.UltraGrid1.TabIndex = 13
        Me.UltraGrid1.Text = "UltraGrid1"
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(693, 297)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(88, 25)
        Me.Button3.TabIndex = 15
        Me.Button3.Text = "Cancel"
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(599, 297)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(88, 25)
        Me.Button2.TabIndex = 14
        Me.Button2.Text = "OK"
        '
        'UltraButton1
        '
        Me.UltraButton1.Location = New System.Drawing.Point(15, 242)
        Me.UltraButton1.Name = "UltraButton1"
        Me.UltraButton1.Size = New System.Drawing.Size(88, 25)
        Me.UltraButton1.TabIndex = 16
        Me.UltraButton1.Text = "New"
        '
        'UltraButton2
        '
        Me.UltraButton2.Location = New System.Drawing.Point(166, 242)
        Me.UltraButton2.Name = "UltraButton2"
        Me.UltraButton2.Size = New System.Drawing.Size(88, 25)
        Me.UltraButton2.TabIndex = 17
        Me.UltraButton2.Text = "Delete"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'UltraLabel12
        '
        Appearance9.TextVAlignAsString = "Middle"
        Me.UltraLabel12.Appearance = Appearance9
        Me.UltraLabel12.AutoSize = True
        Me.UltraLabel12.Location = New System.Drawing.Point(82, 2)
        Me.UltraLabel12.Name = "UltraLabel12"
        Me.UltraLabel12.Size = New System.Drawing.Size(21, 14)
        Me.UltraLabel12.TabIndex = 41
        Me.UltraLabel12.Text = "OR"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.SftpKeyFile)
        Me.Panel1.Controls.Add(Me.UltraLabel12)
        Me.Panel1.Controls.Add(Label2)
        Me.Panel1.Location = New System.Drawing.Point(7, 182)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(480, 46)
        Me.Panel1.TabIndex = 42
        '
        'FtpPort
        '
        Me.FtpPort.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.BsFTPServers, "Port", True))
        Me.FtpPort.Location = New System.Drawing.Point(89, 106)
        Me.FtpPort.Name = "FtpPort"
        Me.FtpPort.Size = New System.Drawing.Size(67, 21)
        Me.FtpPort.TabIndex = 43
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.UltraGrid1)
        Me.GroupBox1.Controls.Add(Me.UltraButton2)
        Me.GroupBox1.Controls.Add(Me.UltraButton1)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(271, 279)
        Me.GroupBox1.TabIndex = 18
        Me.GroupBox1.Text = "Connections"
        '
        'FTPServers
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(793, 329)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.GrpSagePath)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FTPServers"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "FTP Connections"
        CType(Me.GrpSagePath, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpSagePath.ResumeLayout(False)
        Me.GrpSagePath.PerformLayout()
        CType(Me.LstType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BsFTPServers, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SftpKeyFile, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraTextEditor1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkPassive, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UsernameUltraTextEditor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PasswordUltraTextEditor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ServerUltraTextEditor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.FtpPort, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GrpSagePath As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents UltraGrid1 As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents BsFTPServers As System.Windows.Forms.BindingSource
    Friend WithEvents DataDataSet As DataDataSet
    Friend WithEvents Button3 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents Button2 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton1 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton2 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UsernameUltraTextEditor As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents PasswordUltraTextEditor As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents ServerUltraTextEditor As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents ChkPassive As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents UltraTextEditor1 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents SftpKeyFile As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents LstType As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents FtpPort As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel12 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents GroupBox1 As Infragistics.Win.Misc.UltraGroupBox
End Class
