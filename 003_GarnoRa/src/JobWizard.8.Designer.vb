Partial Class JobWizard
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'NOTE: The following procedure is required by the Windows Form Designer
    'It creates the controls, sets up the data components and the wizard, and lays out each page
    'in its own procedure (JobWizard.9 to JobWizard.17.Designer.vb).
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.DataDataSet = New GarnoRa.DataDataSet()
        Me.SageSchema1 = New SageSchema()
        Me.JobsBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.BsSageConnections = New System.Windows.Forms.BindingSource(Me.components)
        Me.BsDatabaseConnections = New System.Windows.Forms.BindingSource(Me.components)
        Me.BsFTPConnections = New System.Windows.Forms.BindingSource(Me.components)
        Me.BsJobCategories = New System.Windows.Forms.BindingSource(Me.components)
        Me.BsSageTables = New System.Windows.Forms.BindingSource(Me.components)
        Me.BsSageFields = New System.Windows.Forms.BindingSource(Me.components)
        Me.BsGridSageTables = New System.Windows.Forms.BindingSource(Me.components)
        Me.BsTableMapping = New System.Windows.Forms.BindingSource(Me.components)
        Me.BsDbTables = New System.Windows.Forms.BindingSource(Me.components)
        Me.UltraValidator1 = New Infragistics.Win.Misc.UltraValidator(Me.components)
        Me.ErrorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.UltraToolbarsManager1 = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me._JobWizard_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._JobWizard_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._JobWizard_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._JobWizard_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.Wizard1 = New NorvatorUI.Wizard.Wizard()
        'WizardStart
        Me.WizardStart = New NorvatorUI.Wizard.WizardPage()
        Me.Header1 = New NorvatorUI.Wizard.Header()
        Me.UltraGroupBox1 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.Label14 = New Infragistics.Win.Misc.UltraLabel()
        Me.JobName = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel()
        Me.JobCategoryUltraComboEditor = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.BtnCategories = New Infragistics.Win.Misc.UltraButton()
        Me.UltraLabel14 = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtDescription = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraCheckEditor3 = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.UltraCheckEditor10 = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.UltraGroupBox2 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel()
        Me.LstSageConnections = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.UltraButton1 = New Infragistics.Win.Misc.UltraButton()
        Me.UltraGroupBox4 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.ExportToComboEditor = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.LstExtension = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.UltraCheckEditor8 = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.UltraGroupBox9 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.FileNameExpressionUltraTextEditor = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.LblFileExtension = New Infragistics.Win.Misc.UltraLabel()
        'WizardExportSelections
        Me.WizardExportSelections = New NorvatorUI.Wizard.WizardPage()
        Me.Header2 = New NorvatorUI.Wizard.Header()
        Me.UltraGroupBox10 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.GridSelectedSageFields = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.GridSorter1 = New GarnoRa.GridSorter()
        Me.SageTableUltraComboEditor = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.Button1 = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton5 = New Infragistics.Win.Misc.UltraButton()
        Me.BtnSOIDataSource = New Infragistics.Win.Misc.UltraButton()
        Me.UltraCheckEditor12 = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        'WizardXml
        Me.WizardXml = New NorvatorUI.Wizard.WizardPage()
        Me.Header3 = New NorvatorUI.Wizard.Header()
        Me.UltraGroupBox8 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.UltraLabel8 = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtXmlSaveIn = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraGroupBox19 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.ChkSeparateFilesXML = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.ChkUseCompactXml = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.UltraCheckEditor1 = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        'WizardCsv
        Me.WizardCsv = New NorvatorUI.Wizard.WizardPage()
        Me.Header9 = New NorvatorUI.Wizard.Header()
        Me.UltraGroupBox11 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.UltraLabel10 = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtCsvSaveIn = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraGroupBox12 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.UltraLabel9 = New Infragistics.Win.Misc.UltraLabel()
        Me.LstCsvDelimChar = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.UltraLabel12 = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtCsvQualifier = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.ChkCsvForceQualifier = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.UltraLabel13 = New Infragistics.Win.Misc.UltraLabel()
        Me.OptCsvEscapeMode = New Infragistics.Win.UltraWinEditors.UltraOptionSet()
        Me.UltraGroupBox20 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.ChkCSVSeparateFiles = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.ChkHierarchalFileFormat = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.ChkExcludeRelatedColumn = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.UltraCheckEditor2 = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.UltraGroupBox3 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.TxtCSVPreview = New System.Windows.Forms.RichTextBox()
        'WizardExcel
        Me.WizardExcel = New NorvatorUI.Wizard.WizardPage()
        Me.Header8 = New NorvatorUI.Wizard.Header()
        Me.UltraGroupBox13 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.UltraLabel11 = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtExcelSaveIn = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.ChkSeparateFilesExcel = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.UltraCheckEditor6 = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        'WizardDatabase
        Me.WizardDatabase = New NorvatorUI.Wizard.WizardPage()
        Me.Header7 = New NorvatorUI.Wizard.Header()
        Me.UltraGroupBox14 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.LstDbConnections = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.UltraButton3 = New Infragistics.Win.Misc.UltraButton()
        Me.UltraGroupBox15 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.GridDbFieldMap = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.LstDbTables = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.BtnMoveUpDB = New Infragistics.Win.Misc.UltraButton()
        Me.BtnMoveDownDB = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton2 = New Infragistics.Win.Misc.UltraButton()
        'WizardWordMailMerge
        Me.WizardWordMailMerge = New NorvatorUI.Wizard.WizardPage()
        Me.Header6 = New NorvatorUI.Wizard.Header()
        Me.UltraGroupBox16 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.LblWordSaveIn = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtWordPath = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.GridWord = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.ChkOpenDocsWord = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        'WizardURL
        Me.WizardURL = New NorvatorUI.Wizard.WizardPage()
        Me.Header5 = New NorvatorUI.Wizard.Header()
        Me.UltraGroupBox6 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.HttpUrl = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraGroupBox5 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.UltraLabel22 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel5 = New Infragistics.Win.Misc.UltraLabel()
        Me.HttpUsername = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraLabel6 = New Infragistics.Win.Misc.UltraLabel()
        Me.HttpPassword = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.HttpNTLM = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.UltraGroupBox18 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.UltraComboEditor4 = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.LblHttpPostModeDescription = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraCheckEditor11 = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.UltraGroupBox7 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.ChkUseHttpErrorResponse = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.UltraGroupBox17 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.HttpReadTimeOutUltraNumericEditor = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        'WizardEmail
        Me.WizardEmail = New NorvatorUI.Wizard.WizardPage()
        Me.Header10 = New NorvatorUI.Wizard.Header()
        Me.UltraLabel15 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraTextEditor9 = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraLabel16 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraTextEditor10 = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraLabel17 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraTextEditor11 = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraLabel18 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraTextEditor12 = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraLabel19 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraTextEditor13 = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraLabel28 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraTextEditor4 = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraLabel30 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraTextEditor5 = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraLabel20 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraComboEditor2 = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.UltraCheckEditor5 = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.GrpCsvOptionsEmail = New Infragistics.Win.Misc.UltraGroupBox()
        Me.UltraLabel25 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraComboEditor5 = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.UltraLabel26 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraTextEditor2 = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraCheckEditor4 = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.UltraLabel21 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraOptionSet1 = New Infragistics.Win.UltraWinEditors.UltraOptionSet()
        'WizardFTP
        Me.WizardFTP = New NorvatorUI.Wizard.WizardPage()
        Me.Header11 = New NorvatorUI.Wizard.Header()
        Me.UltraLabel4 = New Infragistics.Win.Misc.UltraLabel()
        Me.LstFtpConnection = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.UltraButton4 = New Infragistics.Win.Misc.UltraButton()
        Me.UltraLabel7 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraTextEditor1 = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraLabel29 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraComboEditor1 = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.UltraCheckEditor7 = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.GrpCsvOptionsFtp = New Infragistics.Win.Misc.UltraGroupBox()
        Me.UltraLabel27 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraComboEditor3 = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.UltraLabel23 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraTextEditor3 = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraCheckEditor9 = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.UltraLabel24 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraOptionSet2 = New Infragistics.Win.UltraWinEditors.UltraOptionSet()
        'WizardFinish
        Me.WizardFinish = New NorvatorUI.Wizard.WizardPage()
        Me.Header4 = New NorvatorUI.Wizard.Header()
        Me.UltraLabel3 = New Infragistics.Win.Misc.UltraLabel()
        Dim Initializing() As System.ComponentModel.ISupportInitialize = {Me.DataDataSet, Me.SageSchema1, Me.JobsBindingSource, Me.BsSageConnections, Me.BsDatabaseConnections, Me.BsFTPConnections, Me.BsJobCategories, Me.BsSageTables, Me.BsSageFields, Me.BsGridSageTables, Me.BsTableMapping, Me.BsDbTables, Me.UltraValidator1, Me.ErrorProvider1, Me.JobCategoryUltraComboEditor, Me.LstSageConnections, Me.ExportToComboEditor, Me.LstExtension, Me.SageTableUltraComboEditor, Me.LstCsvDelimChar, Me.LstDbConnections, Me.LstDbTables, Me.LstFtpConnection, Me.UltraComboEditor1, Me.UltraComboEditor2, Me.UltraComboEditor3, Me.UltraComboEditor4, Me.UltraComboEditor5, Me.GridSelectedSageFields, Me.GridDbFieldMap, Me.GridWord, Me.UltraToolbarsManager1}
        For Each Item As System.ComponentModel.ISupportInitialize In Initializing
            Item.BeginInit()
        Next
        Me.Wizard1.SuspendLayout()
        Me.SuspendLayout()
        '
        'DataDataSet
        '
        Me.DataDataSet.DataSetName = "DataDataSet"
        Me.DataDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'SageSchema1
        '
        Me.SageSchema1.DataSetName = "SageSchema"
        Me.SageSchema1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'Binding sources (Load points the connection, category and mapping lists at AppDataSet and
        'the job at its own row; WizardStart points the Sage tables at the connection's schema)
        '
        Me.JobsBindingSource.DataMember = "Jobs"
        Me.JobsBindingSource.DataSource = Me.DataDataSet
        Me.BsSageConnections.DataMember = "SageConnections"
        Me.BsSageConnections.DataSource = Me.DataDataSet
        Me.BsDatabaseConnections.DataMember = "DatabaseConnections"
        Me.BsDatabaseConnections.DataSource = Me.DataDataSet
        Me.BsFTPConnections.DataMember = "FTPServers"
        Me.BsFTPConnections.DataSource = Me.DataDataSet
        Me.BsJobCategories.DataMember = "JobCategories"
        Me.BsJobCategories.DataSource = Me.DataDataSet
        Me.BsTableMapping.DataMember = "TableMapping"
        Me.BsTableMapping.DataSource = Me.DataDataSet
        Me.BsSageTables.DataMember = "SageTables"
        Me.BsSageTables.DataSource = Me.SageSchema1
        Me.BsSageFields.DataMember = "SageFields"
        Me.BsSageFields.DataSource = Me.SageSchema1
        Me.BsGridSageTables.DataMember = "SageTables"
        Me.BsGridSageTables.DataSource = Me.SageSchema1
        '
        'UltraValidator1 (each page adds its required fields to its group)
        '
        Me.UltraValidator1.ErrorImageBlinkRate = 500
        Me.UltraValidator1.MessageBoxIcon = System.Windows.Forms.MessageBoxIcon.None
        Me.UltraValidator1.NotificationSettings.Action = Infragistics.Win.Misc.NotificationAction.IconWithPopup
        Me.UltraValidator1.NotificationSettings.Image = My.Resources.Resources._Error
        Me.UltraValidator1.ValidationGroups.Add(New Infragistics.Win.Misc.ValidationGroup("General"))
        Me.UltraValidator1.ValidationGroups.Add(New Infragistics.Win.Misc.ValidationGroup("Xml"))
        Me.UltraValidator1.ValidationGroups.Add(New Infragistics.Win.Misc.ValidationGroup("Url"))
        Me.UltraValidator1.ValidationGroups.Add(New Infragistics.Win.Misc.ValidationGroup("Csv"))
        Me.UltraValidator1.ValidationGroups.Add(New Infragistics.Win.Misc.ValidationGroup("Database"))
        Me.UltraValidator1.ValidationGroups.Add(New Infragistics.Win.Misc.ValidationGroup("Word"))
        Me.UltraValidator1.ValidationGroups.Add(New Infragistics.Win.Misc.ValidationGroup("Excel"))
        '
        'ErrorProvider1
        '
        Me.ErrorProvider1.BlinkStyle = System.Windows.Forms.ErrorBlinkStyle.NeverBlink
        Me.ErrorProvider1.ContainerControl = Me
        '
        'SaveFileDialog1
        '
        Me.SaveFileDialog1.DefaultExt = "doc"
        '
        'The pages
        '
        LayoutWizardStart()
        LayoutWizardExportSelections()
        LayoutWizardXml()
        LayoutWizardCsv()
        LayoutWizardExcel()
        LayoutWizardDatabase()
        LayoutWizardWordMailMerge()
        LayoutWizardURL()
        LayoutWizardEmail()
        LayoutWizardFTP()
        LayoutWizardFinish()
        '
        'Wizard1
        '
        Me.Wizard1.Controls.Add(Me.WizardFinish)
        Me.Wizard1.Controls.Add(Me.WizardFTP)
        Me.Wizard1.Controls.Add(Me.WizardEmail)
        Me.Wizard1.Controls.Add(Me.WizardURL)
        Me.Wizard1.Controls.Add(Me.WizardWordMailMerge)
        Me.Wizard1.Controls.Add(Me.WizardDatabase)
        Me.Wizard1.Controls.Add(Me.WizardExcel)
        Me.Wizard1.Controls.Add(Me.WizardCsv)
        Me.Wizard1.Controls.Add(Me.WizardXml)
        Me.Wizard1.Controls.Add(Me.WizardExportSelections)
        Me.Wizard1.Controls.Add(Me.WizardStart)
        Me.Wizard1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Wizard1.Location = New System.Drawing.Point(0, 0)
        Me.Wizard1.Name = "Wizard1"
        Me.Wizard1.Pages.AddRange(New NorvatorUI.Wizard.WizardPage() {Me.WizardStart, Me.WizardExportSelections, Me.WizardXml, Me.WizardCsv, Me.WizardExcel, Me.WizardDatabase, Me.WizardWordMailMerge, Me.WizardURL, Me.WizardEmail, Me.WizardFTP, Me.WizardFinish})
        Me.Wizard1.Size = New System.Drawing.Size(700, 560)
        Me.Wizard1.TabIndex = 0
        '
        'UltraToolbarsManager1 (the file name builder menu) and its dock areas
        '
        LayoutToolbars()
        '
        'JobWizard
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(700, 560)
        Me.Controls.Add(Me.Wizard1)
        Me.Controls.Add(Me._JobWizard_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._JobWizard_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._JobWizard_Toolbars_Dock_Area_Bottom)
        Me.Controls.Add(Me._JobWizard_Toolbars_Dock_Area_Top)
        Me.HelpButton = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "JobWizard"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Export Data"
        For Each Item As System.ComponentModel.ISupportInitialize In Initializing
            Item.EndInit()
        Next
        Me.Wizard1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
