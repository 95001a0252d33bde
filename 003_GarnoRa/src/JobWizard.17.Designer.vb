Partial Class JobWizard
    Inherits System.Windows.Forms.Form

    'Called by InitializeComponent: the FTP page (server, remote folder, file format and the CSV
    'options used for CSV files).
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub LayoutWizardFTP()
        '
        'WizardFTP
        '
        Me.WizardFTP.Controls.Add(Me.GrpCsvOptionsFtp)
        Me.WizardFTP.Controls.Add(Me.UltraCheckEditor7)
        Me.WizardFTP.Controls.Add(Me.UltraComboEditor1)
        Me.WizardFTP.Controls.Add(Me.UltraLabel29)
        Me.WizardFTP.Controls.Add(Me.UltraTextEditor1)
        Me.WizardFTP.Controls.Add(Me.UltraLabel7)
        Me.WizardFTP.Controls.Add(Me.UltraButton4)
        Me.WizardFTP.Controls.Add(Me.LstFtpConnection)
        Me.WizardFTP.Controls.Add(Me.UltraLabel4)
        Me.WizardFTP.Controls.Add(Me.Header11)
        Me.WizardFTP.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WizardFTP.HelpTopic = ""
        Me.WizardFTP.IsFinishPage = False
        Me.WizardFTP.Name = "WizardFTP"
        '
        'Header11
        '
        Me.Header11.CausesValidation = False
        Me.Header11.Description = "Choose an FTP connection and set the upload path"
        Me.Header11.Dock = System.Windows.Forms.DockStyle.Top
        Me.Header11.Image = My.Resources.Resources.SE48
        Me.Header11.Name = "Header11"
        Me.Header11.Size = New System.Drawing.Size(700, 60)
        Me.Header11.Title = "Export to FTP"
        '
        'UltraLabel4
        '
        Me.UltraLabel4.Location = New System.Drawing.Point(12, 69)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(90, 17)
        Me.UltraLabel4.Text = "FTP Connection"
        '
        'LstFtpConnection
        '
        Me.LstFtpConnection.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.JobsBindingSource, "FTPConnectionID", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.LstFtpConnection.DataSource = Me.BsFTPConnections
        Me.LstFtpConnection.DisplayMember = "Server"
        Me.LstFtpConnection.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.LstFtpConnection.Location = New System.Drawing.Point(110, 66)
        Me.LstFtpConnection.Name = "LstFtpConnection"
        Me.LstFtpConnection.Size = New System.Drawing.Size(300, 21)
        Me.LstFtpConnection.ValueMember = "FTPConnectionID"
        '
        'UltraButton4
        '
        Me.UltraButton4.Location = New System.Drawing.Point(416, 65)
        Me.UltraButton4.Name = "UltraButton4"
        Me.UltraButton4.Size = New System.Drawing.Size(75, 23)
        Me.UltraButton4.Text = "Add/Edit"
        '
        'UltraLabel7
        '
        Me.UltraLabel7.Location = New System.Drawing.Point(12, 95)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.Size = New System.Drawing.Size(90, 17)
        Me.UltraLabel7.Text = "Upload Path"
        '
        'UltraTextEditor1 (the remote folder; "Check" looks for it on the chosen server)
        '
        Me.UltraTextEditor1.ButtonsRight.Add(New Infragistics.Win.UltraWinEditors.EditorButton("Check") With {.Text = "Check"})
        Me.UltraTextEditor1.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.JobsBindingSource, "FtpDirectory", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.UltraTextEditor1.Location = New System.Drawing.Point(110, 92)
        Me.UltraTextEditor1.Name = "UltraTextEditor1"
        Me.UltraTextEditor1.Size = New System.Drawing.Size(381, 21)
        '
        'UltraLabel29
        '
        Me.UltraLabel29.Location = New System.Drawing.Point(12, 121)
        Me.UltraLabel29.Name = "UltraLabel29"
        Me.UltraLabel29.Size = New System.Drawing.Size(90, 17)
        Me.UltraLabel29.Text = "Upload As"
        '
        'UltraComboEditor1 (UltraComboEditor1_ValueChanged enables the CSV options for Csv)
        '
        Me.UltraComboEditor1.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.JobsBindingSource, "FileFormat", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.UltraComboEditor1.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.UltraComboEditor1.Items.AddRange(New Infragistics.Win.ValueListItem() {New Infragistics.Win.ValueListItem("Csv", "Csv"), New Infragistics.Win.ValueListItem("Xml", "Xml"), New Infragistics.Win.ValueListItem("Excel", "Excel")})
        Me.UltraComboEditor1.Location = New System.Drawing.Point(110, 118)
        Me.UltraComboEditor1.Name = "UltraComboEditor1"
        Me.UltraComboEditor1.Size = New System.Drawing.Size(120, 21)
        '
        'UltraCheckEditor7
        '
        Me.UltraCheckEditor7.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.JobsBindingSource, "UploadAsZip", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.UltraCheckEditor7.Location = New System.Drawing.Point(250, 119)
        Me.UltraCheckEditor7.Name = "UltraCheckEditor7"
        Me.UltraCheckEditor7.Size = New System.Drawing.Size(250, 20)
        Me.UltraCheckEditor7.Text = "Zip the files into one upload"
        '
        'GrpCsvOptionsFtp
        '
        Me.GrpCsvOptionsFtp.Controls.Add(Me.UltraLabel27)
        Me.GrpCsvOptionsFtp.Controls.Add(Me.UltraComboEditor3)
        Me.GrpCsvOptionsFtp.Controls.Add(Me.UltraLabel23)
        Me.GrpCsvOptionsFtp.Controls.Add(Me.UltraTextEditor3)
        Me.GrpCsvOptionsFtp.Controls.Add(Me.UltraCheckEditor9)
        Me.GrpCsvOptionsFtp.Controls.Add(Me.UltraLabel24)
        Me.GrpCsvOptionsFtp.Controls.Add(Me.UltraOptionSet2)
        Me.GrpCsvOptionsFtp.Location = New System.Drawing.Point(12, 148)
        Me.GrpCsvOptionsFtp.Name = "GrpCsvOptionsFtp"
        Me.GrpCsvOptionsFtp.Size = New System.Drawing.Size(676, 100)
        Me.GrpCsvOptionsFtp.Text = "CSV Options"
        Me.UltraLabel27.Name = "UltraLabel27"
        Me.UltraComboEditor3.Name = "UltraComboEditor3"
        Me.UltraLabel23.Name = "UltraLabel23"
        Me.UltraTextEditor3.Name = "UltraTextEditor3"
        Me.UltraCheckEditor9.Name = "UltraCheckEditor9"
        Me.UltraLabel24.Name = "UltraLabel24"
        Me.UltraOptionSet2.Name = "UltraOptionSet2"
        LayoutCsvOptions(Me.UltraLabel27, Me.UltraComboEditor3, Me.UltraLabel23, Me.UltraTextEditor3, Me.UltraCheckEditor9, Me.UltraLabel24, Me.UltraOptionSet2)
    End Sub

    'Called by InitializeComponent: UltraToolbarsManager1 holds the popup menu "FileNameBuilder"
    'that FileNameExpressionUltraTextEditor shows; each tool's key is a placeholder that
    'BaseExporter.GetBaseFileName expands, and UltraToolbarsManager1_ToolClick inserts the key.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub LayoutToolbars()
        Dim Placeholders() As String = {"{jobname}", "{jobid}", "{category}", "{categoryid}", "{table}", "{tableid}", "{date}", "{time}", "{datetime}"}
        Dim Captions() As String = {"Job Name", "Job ID", "Category Name", "Category ID", "Table Name", "Table ID", "Date (dd-MM-yyyy)", "Time (hh-mm)", "Date and Time (dd-MM-yyyy hh-mm)"}
        Dim FileNameBuilder As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("FileNameBuilder")
        Dim MenuItems As New List(Of Infragistics.Win.UltraWinToolbars.ToolBase)
        Dim Tools As New List(Of Infragistics.Win.UltraWinToolbars.ToolBase) From {FileNameBuilder}
        For Index As Integer = 0 To Placeholders.Length - 1
            MenuItems.Add(New Infragistics.Win.UltraWinToolbars.ButtonTool(Placeholders(Index)))
            Dim Tool As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool(Placeholders(Index))
            Tool.SharedPropsInternal.Caption = Captions(Index) & "   " & Placeholders(Index)
            Tools.Add(Tool)
        Next
        FileNameBuilder.SharedPropsInternal.Caption = "FileNameBuilder"
        FileNameBuilder.Tools.AddRange(MenuItems.ToArray())
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me
        Me.UltraToolbarsManager1.DockWithinContainerBaseType = GetType(System.Windows.Forms.Form)
        Me.UltraToolbarsManager1.RuntimeCustomizationOptions = Infragistics.Win.UltraWinToolbars.RuntimeCustomizationOptions.None
        Me.UltraToolbarsManager1.ShowQuickCustomizeButton = False
        Me.UltraToolbarsManager1.Tools.AddRange(Tools.ToArray())
        '
        'The dock areas (no toolbar is docked; the manager only shows the popup menu)
        '
        Me._JobWizard_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._JobWizard_Toolbars_Dock_Area_Left.Name = "_JobWizard_Toolbars_Dock_Area_Left"
        Me._JobWizard_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 560)
        Me._JobWizard_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        Me._JobWizard_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._JobWizard_Toolbars_Dock_Area_Right.Name = "_JobWizard_Toolbars_Dock_Area_Right"
        Me._JobWizard_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 560)
        Me._JobWizard_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        Me._JobWizard_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._JobWizard_Toolbars_Dock_Area_Top.Name = "_JobWizard_Toolbars_Dock_Area_Top"
        Me._JobWizard_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(700, 0)
        Me._JobWizard_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        Me._JobWizard_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._JobWizard_Toolbars_Dock_Area_Bottom.Name = "_JobWizard_Toolbars_Dock_Area_Bottom"
        Me._JobWizard_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(700, 0)
        Me._JobWizard_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
    End Sub

End Class
