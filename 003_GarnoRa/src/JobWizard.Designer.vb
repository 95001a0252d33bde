Partial Class JobWizard
    Inherits System.Windows.Forms.Form

    Friend WithEvents JobName As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents DataDataSet As GarnoRa.DataDataSet
    Friend WithEvents JobsBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents Label14 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraValidator1 As Infragistics.Win.Misc.UltraValidator
    Friend WithEvents UltraButton1 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents LstSageConnections As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents BsSageConnections As System.Windows.Forms.BindingSource
    Friend WithEvents Wizard1 As NorvatorUI.Wizard.Wizard
    Friend WithEvents WizardStart As NorvatorUI.Wizard.WizardPage
    Friend WithEvents WizardFinish As NorvatorUI.Wizard.WizardPage
    Friend WithEvents UltraLabel2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Header1 As NorvatorUI.Wizard.Header
    Friend WithEvents Header4 As NorvatorUI.Wizard.Header
    Friend WithEvents UltraGroupBox1 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents UltraGroupBox2 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents UltraLabel3 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents WizardExportSelections As NorvatorUI.Wizard.WizardPage
    Friend WithEvents Header2 As NorvatorUI.Wizard.Header
    Friend WithEvents BsDatabaseConnections As System.Windows.Forms.BindingSource
    Friend WithEvents SageTableUltraComboEditor As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents BsSageTables As System.Windows.Forms.BindingSource
    Friend WithEvents ExportToComboEditor As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents WizardXml As NorvatorUI.Wizard.WizardPage
    Friend WithEvents Header3 As NorvatorUI.Wizard.Header
    Friend WithEvents BsSageFields As System.Windows.Forms.BindingSource
    Friend WithEvents BsJobCategories As System.Windows.Forms.BindingSource
    Friend WithEvents JobCategoryUltraComboEditor As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents BtnCategories As Infragistics.Win.Misc.UltraButton
    Friend WithEvents SageSchema1 As SageSchema
    Friend WithEvents WizardWordMailMerge As NorvatorUI.Wizard.WizardPage
    Friend WithEvents WizardDatabase As NorvatorUI.Wizard.WizardPage
    Friend WithEvents WizardExcel As NorvatorUI.Wizard.WizardPage
    Friend WithEvents WizardCsv As NorvatorUI.Wizard.WizardPage
    Friend WithEvents WizardURL As NorvatorUI.Wizard.WizardPage
    Friend WithEvents Header5 As NorvatorUI.Wizard.Header
    Friend WithEvents Header6 As NorvatorUI.Wizard.Header
    Friend WithEvents Header7 As NorvatorUI.Wizard.Header
    Friend WithEvents Header8 As NorvatorUI.Wizard.Header
    Friend WithEvents Header9 As NorvatorUI.Wizard.Header
    Friend WithEvents UltraLabel6 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents HttpPassword As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel5 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents HttpUsername As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents HttpUrl As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents WizardEmail As NorvatorUI.Wizard.WizardPage
    Friend WithEvents Header10 As NorvatorUI.Wizard.Header
    Friend WithEvents UltraLabel8 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtXmlSaveIn As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel11 As Infragistics.Win.Misc.UltraLabel
    Private SageSchema As SageSchema
End Class
