Partial Class JobWizard
    Inherits System.Windows.Forms.Form

    Friend WithEvents Button1 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton2 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ChkUseHttpErrorResponse As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents UltraGroupBox7 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents UltraGroupBox6 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents UltraGroupBox9 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents UltraGroupBox8 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents UltraGroupBox10 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents UltraGroupBox12 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents UltraGroupBox11 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents UltraGroupBox13 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents UltraGroupBox16 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents UltraGroupBox15 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents UltraGroupBox14 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents UltraGroupBox17 As Infragistics.Win.Misc.UltraGroupBox

    Friend WithEvents BsFTPConnections As System.Windows.Forms.BindingSource
    Friend WithEvents UltraLabel4 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraButton4 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents LstFtpConnection As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents UltraCheckEditor3 As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents FileNameExpressionUltraTextEditor As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents LblFileExtension As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ChkSeparateFilesXML As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents _JobWizard_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents UltraToolbarsManager1 As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    Friend WithEvents _JobWizard_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _JobWizard_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _JobWizard_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents HttpReadTimeOutUltraNumericEditor As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents TxtDescription As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel14 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraComboEditor4 As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents LblHttpPostModeDescription As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraGroupBox18 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents UltraCheckEditor11 As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents GridSorter1 As GarnoRa.GridSorter
    Friend WithEvents UltraButton5 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents LblWordSaveIn As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents BtnSOIDataSource As Infragistics.Win.Misc.UltraButton
    Private WithEvents GridSelectedSageFields As Infragistics.Win.UltraWinGrid.UltraGrid
    Private WithEvents GridDbFieldMap As Infragistics.Win.UltraWinGrid.UltraGrid
    Private WithEvents GridWord As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents UltraLabel7 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraTextEditor1 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents GrpCsvOptionsEmail As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents UltraComboEditor5 As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents UltraLabel25 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel26 As Infragistics.Win.Misc.UltraLabel
End Class
