' A Windows Forms dialog whose designer-generated fields hold Infragistics controls: labels, text
' editors, option sets, check editors, combo editors and group boxes. Private fields keep a
' DataView and typed rows from DataDataSet's Jobs and SageConnections tables, plus an ExportTo
' value, as shared state for the form's methods. The attribute marks the class for the Windows
' Forms designer.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class JobWizard
  Inherits System.Windows.Forms.Form

  'Required by the Windows Form Designer
  Private components As System.ComponentModel.IContainer

  ''' <summary>
  ''' Because these controls are declared WithEvents, methods can bind to their events with Handles
  ''' clauses, and assigning a different control to a field moves those handlers to the new control.
  ''' </summary>
  Friend WithEvents UltraLabel27 As Infragistics.Win.Misc.UltraLabel
  Friend WithEvents UltraTextEditor3 As Infragistics.Win.UltraWinEditors.UltraTextEditor
  Friend WithEvents UltraOptionSet2 As Infragistics.Win.UltraWinEditors.UltraOptionSet
  Friend WithEvents UltraCheckEditor9 As Infragistics.Win.UltraWinEditors.UltraCheckEditor
  Friend WithEvents GrpCsvOptionsFtp As Infragistics.Win.Misc.UltraGroupBox
  Friend WithEvents UltraComboEditor3 As Infragistics.Win.UltraWinEditors.UltraComboEditor
  Friend WithEvents UltraLabel21 As Infragistics.Win.Misc.UltraLabel
  Friend WithEvents UltraLabel23 As Infragistics.Win.Misc.UltraLabel
  Friend WithEvents UltraLabel24 As Infragistics.Win.Misc.UltraLabel
  Friend WithEvents UltraTextEditor2 As Infragistics.Win.UltraWinEditors.UltraTextEditor
  Friend WithEvents UltraOptionSet1 As Infragistics.Win.UltraWinEditors.UltraOptionSet
  Friend WithEvents UltraCheckEditor4 As Infragistics.Win.UltraWinEditors.UltraCheckEditor
  Friend WithEvents UltraGroupBox19 As Infragistics.Win.Misc.UltraGroupBox
  Friend WithEvents UltraGroupBox20 As Infragistics.Win.Misc.UltraGroupBox
  Friend WithEvents UltraCheckEditor10 As Infragistics.Win.UltraWinEditors.UltraCheckEditor
  Friend WithEvents ChkUseCompactXml As Infragistics.Win.UltraWinEditors.UltraCheckEditor
  Friend WithEvents ChkCSVSeparateFiles As Infragistics.Win.UltraWinEditors.UltraCheckEditor
  Friend WithEvents ChkHierarchalFileFormat As Infragistics.Win.UltraWinEditors.UltraCheckEditor
  Friend WithEvents ChkExcludeRelatedColumn As Infragistics.Win.UltraWinEditors.UltraCheckEditor
  Friend WithEvents LstExtension As Infragistics.Win.UltraWinEditors.UltraComboEditor
  Friend WithEvents UltraTextEditor5 As Infragistics.Win.UltraWinEditors.UltraTextEditor
  Friend WithEvents UltraLabel30 As Infragistics.Win.Misc.UltraLabel
  Friend WithEvents UltraTextEditor4 As Infragistics.Win.UltraWinEditors.UltraTextEditor
  Friend WithEvents UltraLabel28 As Infragistics.Win.Misc.UltraLabel
  Friend WithEvents UltraCheckEditor12 As Infragistics.Win.UltraWinEditors.UltraCheckEditor

#Region "Private class members"

  ''' <summary>
  ''' A DataView can filter and sort the rows of an underlying table without copying them.
  ''' </summary>
  Dim JobRecord As DataView
  ''' <summary>
  ''' Typed rows expose each column as a property, so columns are read by name rather than by index.
  ''' </summary>
  Dim Job As DataDataSet.JobsRow
  Dim SageConnection As DataDataSet.SageConnectionsRow
  ''' <summary>
  ''' Until it is assigned, this field holds the default value of ExportTo.
  ''' </summary>
  Dim CurrentExportTo As ExportTo

#End Region

End Class
