''' <summary>
''' A small add-in for 003 (GarnoRa)'s Extension jobs, as its tests use it: the program hands it the
''' Sage data the job read and the job's settings, and writes the text it returns.
''' </summary>
Public Class SampleExport

    ''' <summary>The name the job wizard lists the add-in under.</summary>
    Public ReadOnly Property AddinName As String
        Get
            Return "Sample export"
        End Get
    End Property

    ''' <summary>
    ''' One element per table the job read, with one element per row holding the row's values as
    ''' attributes; the job's name on the root.
    ''' </summary>
    Public Function CreateExportData(ByVal SageData As DataSet, ByVal Parameters As Dictionary(Of String, Object)) As String
        Dim Document As New Xml.XmlDocument
        Dim Root = Document.AppendChild(Document.CreateElement("SampleExport"))
        Root.Attributes.Append(Document.CreateAttribute("Job")).Value = Parameters("JobSettings").JobName
        For Each Table As DataTable In SageData.Tables
            Dim TableElement = Root.AppendChild(Document.CreateElement(Table.TableName))
            For Each Row As DataRow In Table.Rows
                Dim RowElement = TableElement.AppendChild(Document.CreateElement("Row"))
                For Each Column As DataColumn In Table.Columns
                    RowElement.Attributes.Append(Document.CreateAttribute(Column.ColumnName)).Value = Convert.ToString(Row(Column))
                Next
            Next
        Next
        Return Document.OuterXml
    End Function

End Class
