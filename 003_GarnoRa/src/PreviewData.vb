Imports Infragistics.Win.UltraWinGrid

''' <summary>
''' Shows the data an exporter has read, one tab per table of its SageData. OK lets the export go
''' on; Cancel (or closing the window) stops it.
''' </summary>
Public Class PreviewData

    Private ReadOnly Exporter As Exporters.BaseExporter

    Public Sub New(ByVal Exporter As Exporters.BaseExporter)
        InitializeComponent()
        Me.Exporter = Exporter
    End Sub

    Private Sub PreviewData_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Me.Text = Me.Text & ": " & Exporter.Job.JobName
        For Each Table As DataTable In Exporter.SageData.Tables
            Dim Page As New TabPage(Table.TableName & " (" & Table.Rows.Count & ")")
            Dim Grid As New UltraGrid()
            Grid.Dock = DockStyle.Fill
            Page.Controls.Add(Grid)
            TabControl1.TabPages.Add(Page)
            Grid.DataSource = Table
            Grid.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.False
        Next
    End Sub

End Class
