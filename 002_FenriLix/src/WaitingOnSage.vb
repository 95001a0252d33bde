' A progress form that pulls data from Sage into a cache entry keyed by the company path. The
' constructor only stores the connector, a map of table names to ODBC column lists, and a flag for
' lookup data. The owner must call GetData. It sizes the progress bar, optionally caches five
' lookup sets, then caches each requested table with typed columns, and finally closes the form.
Imports SharedCode
Imports System.Threading.Thread
Imports DataStreams


Public Class WaitingOnSage
    ''' <summary>
    ''' Supplies the ODBC queries, and its CompanyPath keys the cache entry.
    ''' </summary>
    Dim Sage As SageSDOObjects.Sage.SageConnector

    ''' <summary>
    ''' Table name to the ODBC column names to fetch; Nothing means no tables.
    ''' </summary>
    Dim Tables As Dictionary(Of String, String()) = Nothing
    Dim GetFieldChooserData As Boolean = False

    Public Sub New(ByVal SageConn As SageSDOObjects.Sage.SageConnector, ByVal ColumnsToCache As Dictionary(Of String, String()), ByVal FieldChooserData As Boolean)
        MyBase.New()

        Sage = SageConn
        Tables = ColumnsToCache
        GetFieldChooserData = FieldChooserData

        InitializeComponent()
    End Sub

    Private Sub WaitingOnSage_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    End Sub


    Public Sub GetData()
        UltraProgressBar1.Value = 0
        UltraProgressBar1.Maximum = 100

        'Always create this table..
        If SageDataCache.Contains(Sage.CompanyPath) = False Then SageDataCache.Add(Sage.CompanyPath)

        ' One step per unit of work, e.g. lookup data on plus three tables gives 5 + 3 = 8.
        UltraProgressBar1.Maximum = 0
        If GetFieldChooserData = True Then UltraProgressBar1.Maximum += 5
        If Tables IsNot Nothing Then
            For Each i As String In Tables.Keys
                UltraProgressBar1.Maximum += 1
            Next
        End If


        If GetFieldChooserData = True Then
            Label1.Text = "Loading Nominal Code data from Sage..."
            ' Refresh repaints immediately because the loads run one after another inside this
            ' method without returning to the message loop.
            Label1.Refresh()
            SageDataCache(Sage.CompanyPath).CacheData("NominalRecord", Sage.GetNominalCodesODBC(True))
            UltraProgressBar1.PerformStep()
            PictureBox1.Refresh()

            Label1.Text = "Loading Stock Category Data from Sage..."
            Label1.Refresh()
            SageDataCache(Sage.CompanyPath).CacheData("StockCategory", Sage.GetStockCategoriesODBC(True))
            UltraProgressBar1.PerformStep()
            PictureBox1.Refresh()

            Label1.Text = "Loading Department Data from Sage..."
            Label1.Refresh()
            SageDataCache(Sage.CompanyPath).CacheData("DepartmentData", Sage.GetDepartmentsODBC(True))
            UltraProgressBar1.PerformStep()
            PictureBox1.Refresh()

            Label1.Text = "Loading Suppler Data from Sage..."
            Label1.Refresh()
            SageDataCache(Sage.CompanyPath).CacheData("PurchaseRecord", Sage.GetSuppliersODBC(True))
            UltraProgressBar1.PerformStep()
            PictureBox1.Refresh()

            Label1.Text = "Loading Tax Codes from Sage..."
            Label1.Refresh()
            SageDataCache(Sage.CompanyPath).CacheData("TaxCodes", Sage.GetTaxCodesODBC(True))
            UltraProgressBar1.PerformStep()
            PictureBox1.Refresh()
        End If

        If Tables IsNot Nothing Then
            For Each i As String In Tables.Keys
                Label1.Text = "Loading " & i & " data from Sage..."
                Label1.Refresh()
                Dim Types As New List(Of String)
                For Each ii As String In Tables(i)
                    ' The column's type comes from the product field whose NameOdbc matches; an
                    ' unknown column falls back to "String", keeping Types aligned with Tables(i).
                    Dim row As SageFields.ProductsRow = (From Rows In SageProductFields.Products Where Rows.NameOdbc = ii).FirstOrDefault
                    If row IsNot Nothing Then
                        Types.Add(row.DataType)
                    Else
                        Types.Add("String")
                    End If
                Next


                Dim dt As DataTable = SageDataCache.CacheDataODBC(Sage, i, Tables(i), Types.ToArray)
                ' Every "T" is removed from each tax code, e.g. "T1" becomes "1"; a null value
                ' becomes "" through the concatenation.
                If dt.Columns.Contains("TAX_CODE") Then
                    For Each r As DataRow In dt.Rows
                        r("TAX_CODE") = CStr("" & r("TAX_CODE")).Replace("T", "")
                    Next
                End If
                UltraProgressBar1.PerformStep()
                PictureBox1.Refresh()
            Next
        End If


        Me.Close()
    End Sub


    ''' <summary>
    ''' Advances one step per call and ignores both arguments.
    ''' </summary>
    Public Sub RowAdded(ByVal RowCount As Integer, ByVal Current As Integer)
        UltraProgressBar1.PerformStep()
        PictureBox1.Refresh()
    End Sub

End Class
