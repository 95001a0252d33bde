' Handles wizard events that enable the FTP and email CSV option groups only when their format
' combo shows "Csv", rebuild the CSV preview when the hierarchical or related-column options
' change, and keep the separate-files and hierarchical-format checkboxes from both being checked.
Imports System.Data.OleDb
Imports System.IO
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinEditors
Imports System.Net.Mail

Partial Public Class JobWizard
    Inherits System.Windows.Forms.Form

    Private Sub UltraComboEditor1_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles UltraComboEditor1.ValueChanged
        ' The comparison uses the displayed text with the default case-sensitive string compare,
        ' so any other text disables the group.
        GrpCsvOptionsFtp.Enabled = (UltraComboEditor1.Text = "Csv")
    End Sub

    Private Sub UltraComboEditor2_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles UltraComboEditor2.ValueChanged
        GrpCsvOptionsEmail.Enabled = (UltraComboEditor2.Text = "Csv")
    End Sub

    Private Sub ChkHierarchalFileFormat_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ChkHierarchalFileFormat.CheckedChanged
        ' Regenerates the preview so it reflects the new setting immediately.
        PreviewCsv()
    End Sub
    Private Sub ChkExcludeRelatedColumn_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ChkExcludeRelatedColumn.CheckedChanged
        PreviewCsv()
    End Sub
    Private Sub ChkCSVSeparateFiles_BeforeCheckStateChanged(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles ChkCSVSeparateFiles.BeforeCheckStateChanged
        If ChkHierarchalFileFormat.Checked = True Then
            MsgBox("You cannot create separate files and have a hierarchal file format!", MsgBoxStyle.Exclamation, "Separate Files")
            ' Cancelling in the Before event leaves the checkbox unchanged, so the two options are
            ' never on together.
            e.Cancel = True
        End If
    End Sub
    Private Sub ChkHierarchalFileFormat_BeforeCheckStateChanged(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles ChkHierarchalFileFormat.BeforeCheckStateChanged
        ' Mirrors the separate-files rule from the other side.
        If ChkCSVSeparateFiles.Checked = True Then
            MsgBox("You cannot create separate files and have a hierarchal file format!", MsgBoxStyle.Exclamation, "Hierarchal File Format")
            e.Cancel = True
        End If
    End Sub

    End Class
