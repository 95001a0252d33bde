Namespace Exporters
    Public Class PreviewExporter : Inherits BaseExporter
        Dim TableCount As Integer = 0
        Dim Count As Integer = 0

        Public Sub New(ByVal CurrentJob As DataDataSet.JobsRow, ByVal UIForm As Form1)
            MyBase.New(CurrentJob, UIForm)
        End Sub
        ''' <summary>
        ''' Preview just runs Export, which in this class shows the data rather than writing it.
        ''' </summary>
        Public Sub Preview()
            Export()
        End Sub
        Public Overrides Sub Export()
            ' An expired licence stops the preview before any fetch. It returns without calling
            ' CleanUp.
            If DateTime.Now > applicense.License.Expires Then
                MsgBox("Cannot export from sage, product subscription has expired!", MsgBoxStyle.Exclamation, "Subscription Expired")
                Return
            End If
            ' Order importer jobs use the same fetch as SOIExporter.
            If Job.ExportTo = ExportTo.OrderImporter Then
                GetSageDataSOI()
            Else
                GetSageData()
            End If
            Dim ShowDataForm As New PreviewData(Me)
            ShowDataForm.ShowDialog()
            ShowDataForm.Close()
            ShowDataForm.Dispose()
            ' CleanUp gets False here, and no log is written, unlike the exporting classes.
            CleanUp(False)
        End Sub

    End Class
End Namespace
