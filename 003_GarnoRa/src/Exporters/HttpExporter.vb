' Sends the data gathered for an export job to a web server with the Chilkat Http component, in a
' post mode chosen by the job. Export loads the data, may show a preview that can cancel the run,
' and sets up connection, proxy and credentials. It then sends one request per record, one form
' post holding every record as numbered fields, or one upload of the whole data set as XML, zip or
' gzip. Each reply can be read back as an XML error list and reported. Progress and cancel share a
' lock-guarded progress row, and every path ends at FinishUp.
Imports System.Data.SqlClient
Imports GarnoRa.SharedCode
Imports System.IO
Imports System.Web
Imports System.Xml
Imports System.Text
Imports GarnoRa.DataDataSet
Imports Chilkat
Imports System.Collections.Generic

Namespace Exporters
''' <summary>
''' Exporter that delivers the job's data to the address in Job.HttpUrl; Export does all the
''' sending, and the helper and two event handlers below support it.
''' </summary>
Public Class HttpExporter
    Inherits BaseExporter

    ''' <summary>
    ''' Passes the job row and the form straight to the base constructor; no HTTP setup happens
    ''' until Export runs.
    ''' </summary>
    Sub New(CurrentJob As JobsRow, UIForm As Form1)
        MyBase.New(CurrentJob, UIForm)
    End Sub
    ''' <summary>
    ''' Runs the whole export on the calling thread and returns only after every request has
    ''' finished or the run was cancelled; the Http object is built only once there is data to send.
    ''' </summary>
    Public Overrides Sub Export()
        LogBuilder.AppendLine("Job """ & Job.JobName & """ HttpExporter Export()")
        Dim http As Chilkat.Http = Nothing
        ' Cancel is checked both before and after loading the data, so a cancel set while loading
        ' takes effect before anything is sent; either way control falls through to FinishUp.
        If Not ProgressRow.Cancel Then
            GetSageData()
            If Not ProgressRow.Cancel Then
                Dim HasRecords = False
                ' Looks for any table with at least one row; if every table is empty no request is
                ' made and control falls through to FinishUp.
                For Each tbl As DataTable In SageData.Tables
                    If tbl.Rows.Count > 0 Then
                        HasRecords = True
                        Exit For
                    End If
                Next
                If HasRecords Then
                    ' The preview is shown only when the job runs with a form and asks for it; any
                    ' dialog result other than OK counts as a cancel.
                    If HasUI AndAlso Job.ShowExportPreview Then
                        Dim prev As New PreviewData(Me)
                        Dim result = prev.ShowDialog
                        prev.Close()
                        prev.Dispose()
                        If result <> Windows.Forms.DialogResult.OK Then
                            ' ProgressRow is written under a lock on JobMonitor.Progress, the same
                            ' object every progress update in this method and in UploadProgress
                            ' locks.
                            SyncLock JobMonitor.Progress
                                ProgressRow.Cancel = True
                            End SyncLock
                            ' Pumps pending window messages before jumping to FinishUp, which then
                            ' disposes nothing because http is still Nothing at this point.
                            Windows.Forms.Application.DoEvents()
                            GoTo FinishUp
                        End If
                    End If
                    ' The total is counted before the PrimaryKeys table is added below, so that
                    ' table never counts toward progress. For example, tables of 5 and 3 rows give
                    ' 8, and after 3 records Value is Math.Round(3 / 8 * 100, 2) = 37.5.
                    Dim TotalRecordCount As Integer = 0
                    For Each tbl As System.Data.DataTable In SageData.Tables
                        TotalRecordCount += tbl.Rows.Count
                    Next
                    Dim Tables As Integer = 0
                    Dim RecordsDone As Integer = 0

                    ' The Http object lives in a variable declared outside all branches, so
                    ' FinishUp can dispose it on whichever path reaches it.
                    http = New Chilkat.Http()
                    Dim success As Boolean = http.UnlockComponent("YOUR_CHILKAT_HTTP_UNLOCK_CODE")
                    http.EnableEvents = True
                    Dim req = New Chilkat.HttpRequest
                    ' The request takes its path from the full URL, while the host, port and
                    ' scheme passed to every SynchronousRequest come from this Uri; a URL with
                    ' scheme https and no explicit port yields port 443 and a True TLS flag.
                    req.SetFromUrl(Me.Job.HttpUrl)
                    Dim uri = New System.Uri(Me.Job.HttpUrl)

                    ' Cookies are kept in memory on this Http object and both saved and sent, so a
                    ' cookie set by one response goes out with later requests of the same run,
                    ' such as the following records in per-record mode.
                    http.CookieDir = "memory"
                    http.SendCookies = True
                    http.SaveCookies = True
                    ' The read timeout is set per job; when it expires SynchronousRequest fails
                    ' and the Nothing branch logs LastErrorHtml.
                    http.ReadTimeout = Me.Job.HttpReadTimeOut

                    http.UserAgent = My.Settings.HttpUserAgent
                    ' Proxy settings are application-wide: UseIEProxySettings wins over an
                    ' explicit proxy, and proxy credentials are set only when a proxy user name is
                    ' configured.
                    If My.Settings.UseIEProxySettings Then
                        http.UseIEProxy = True
                    ElseIf My.Settings.UseProxy Then
                        http.ProxyDomain = My.Settings.ProxyDomain
                        http.ProxyPort = My.Settings.ProxyPort
                        If My.Settings.ProxyUserName <> "" Then
                            http.ProxyLogin = My.Settings.ProxyUserName
                            http.ProxyPassword = My.Settings.ProxyPassword
                        End If
                    End If

                    ' With a user name set, the credentials are used twice: as HTTP authentication
                    ' on the connection, optionally NTLM, and as PageUsername and PagePassword
                    ' form fields. With no user name neither is sent and NtlmAuth keeps its
                    ' default.
                    If Job.HttpUsername <> "" Then
                        http.Login = Job.HttpUsername
                        http.Password = Job.HttpPassword
                        req.AddParam("PageUsername", Job.HttpUsername)
                        req.AddParam("PagePassword", Job.HttpPassword)
                        http.NtlmAuth = Job.HttpNtlmAuth
                    End If

                    ' Only UploadXmlFile and Zipped add a PrimaryKeys table to SageData, so their
                    ' XML carries one Table and KeyColumn row per entry in PrimaryKeys; the
                    ' form-post modes send key columns as fields instead.
                    Select Case CType(Job.HttpPostMode, HttpPostMode)
                        Case HttpPostMode.UploadXmlFile, HttpPostMode.Zipped
                            'add primary keys to xml data
                            Dim PkTable As New DataTable("PrimaryKeys")
                            PkTable.Columns.Add("Table")
                            PkTable.Columns.Add("KeyColumn")
                            For Each key As String In PrimaryKeys.Keys
                                Dim NewKeyRw = PkTable.NewRow
                                NewKeyRw("Table") = key
                                NewKeyRw("KeyColumn") = PrimaryKeys.Item(key)
                                PkTable.Rows.Add(NewKeyRw)
                            Next
                            ' Added after TotalRecordCount was taken, so these rows stay out of
                            ' the progress total.
                            SageData.Tables.Add(PkTable)
                    End Select

                    ' The mode decides the wire format and the PostMode value the server receives:
                    ' 2 for one request per record, 4 for all records in one form post, 1 for the
                    ' three upload modes.
                    Select Case CType(Job.HttpPostMode, HttpPostMode)
                        Case HttpPostMode.Individual
                            ' Form fields go in a POST body; the same request object, its fields
                            ' edited in place, is sent once per record.
                            req.UsePost()
                            ' With joins the export is the single JoinedData table and no
                            ' KeyColumn field is sent; without them each mapped table is posted in
                            ' turn along with its key column.
                            If Job.UseJoins Then
                                Tables += 1
                                Dim RecCount As Integer = 0
                                For Each row As DataRow In SageData.Tables("JoinedData").Rows
                                    RecCount += 1
                                    SyncLock JobMonitor.Progress
                                        ' Progress text counts records from 1, so the first record
                                        ' reads "(1 of N)".
                                        ProgressRow.Text = "Posting Record (" & RecCount & " of " & SageData.Tables("JoinedData").Rows.Count & ")"
                                    End SyncLock
                                    ' Pumps window messages between records so the form can
                                    ' repaint and a cancel can take effect during a long run.
                                    Application.DoEvents()
                                    For Each col As DataColumn In SageData.Tables("JoinedData").Columns
                                        ' The same request object is reused for every record, so
                                        ' each column is removed before it is re-added. Without
                                        ' that, a parameter would hold values from earlier rows.
                                        ' Columns of an earlier table are removed once that table
                                        ' is done. PageUsername and PagePassword stay on
                                        ' every request.
                                        req.RemoveParam(col.ColumnName)
                                        req.AddParam(col.ColumnName, "" & row(col.ColumnName))
                                    Next
                                    ' SageTable and PostMode are removed and re-added on every
                                    ' record so no earlier copy of either stays on the request.
                                    req.RemoveParam("SageTable")
                                    req.RemoveParam("PostMode")
                                    req.AddParam("SageTable", "JoinedData")
                                    req.AddParam("PostMode", 2)
                                    ' Blocks until the reply arrives; returns Nothing when the
                                    ' connection or request fails, in which case LastErrorHtml
                                    ' describes the failure.
                                    Dim resp = http.SynchronousRequest(uri.Host, uri.Port, uri.Scheme.ToLower = "https", req)
                                    ' A failed request is logged with the row it was posting, and
                                    ' the loop moves on to the next record rather than stopping
                                    ' the export.
                                    If resp Is Nothing Then
                                        LogReportHtmlError("Http Error", http.LastErrorHtml, "Joined Data", row, False)
                                    ElseIf resp.StatusCode >= 300 Then
                                        LogReportHtmlError(resp.StatusCode & ":" & resp.StatusLine, resp.BodyStr, "", Nothing, False)
                                    ElseIf Job.UseHttpErrorResponse Then
                                        Try
                                            'fix ampersands
                                            If Not resp.BodyStr.StartsWith("<?xml version=""1.0"" standalone=""yes""?>", StringComparison.CurrentCultureIgnoreCase) Then Throw New System.Exception("Invalid XML")
                                            ' Together with the check above, the reply must begin
                                            ' with this exact XML declaration, ignoring case, and
                                            ' contain an ExportErrors element; otherwise the Throw
                                            ' lands in the Catch below and the reply is reported
                                            ' as unreadable.
                                            If resp.BodyStr.IndexOf("<ExportErrors", StringComparison.CurrentCultureIgnoreCase) = -1 Then Throw New System.Exception("Invalid XML")
                                            ' Only an "&" that does not already start an XML
                                            ' entity is escaped, so text already written
                                            ' as "&amp;" survives once. For example, "A & B &amp;
                                            ' C" becomes "A &amp; B &amp; C". Other entities such
                                            ' as "&lt;" are kept and read back as the characters
                                            ' they stand for.
                                            Dim strXml = EscapeBareAmpersands(resp.BodyStr)
                                            ' The XmlDocument is loaded only as a well-formedness
                                            ' check; it is not read afterwards, but a malformed
                                            ' reply throws here before the data set is touched.
                                            Dim doc As New System.Xml.XmlDocument
                                            doc.LoadXml(strXml)
                                            Dim errorLogs = New ExportErrors
                                            ' A separate reader feeds the typed ExportErrors data
                                            ' set; with XmlResolver set to Nothing, no external
                                            ' resources the reply refers to are fetched while
                                            ' reading.
                                            Dim xtr = New XmlTextReader(strXml, XmlNodeType.Document, Nothing)
                                            xtr.XmlResolver = Nothing
                                            errorLogs.ReadXml(xtr, XmlReadMode.InferTypedSchema)
                                            xtr.Close()
                                            If errorLogs.ErrorLogs.Rows.Count > 0 Then
                                                For Each eLog As ExportErrors.ErrorLogsRow In errorLogs.ErrorLogs.Rows
                                                    ' Each server-side error keeps its own text but gets
                                                    ' a prefix on its title, so the log tells it apart
                                                    ' from errors raised locally.
                                                    eLog.ErrorTitle = "Remote Http Error: " & eLog.ErrorTitle
                                                    LogReportError(eLog, False)
                                                Next
                                            End If
                                        Catch ex As Exception
                                            ' Any failure in the checks or parsing above becomes
                                            ' one reported error carrying the exception message
                                            ' and stack trace; the run continues with the next
                                            ' record.
                                            LogReportError("Http XML Error Response failed", "The job is set to request details on errors in XML format but the returned response caused and error, most likely the returned data is not compatible XML" & vbCrLf & vbCrLf & "Error Details:" & vbCrLf & vbCrLf & ex.Message & vbCrLf & vbCrLf & ex.StackTrace, False)
                                        End Try
                                    End If
                                    ' Cancel is checked only after the record's request completes,
                                    ' so the record in flight is posted but not counted in
                                    ' RecordsDone.
                                    If ProgressRow.Cancel Then GoTo FinishUp
                                    RecordsDone += 1
                                    SyncLock JobMonitor.Progress
                                        ' Progress is a percentage of all records across the
                                        ' tables, rounded to two decimals; for example, 1 of 3
                                        ' records gives 33.33.
                                        ProgressRow.Value = Math.Round(RecordsDone / TotalRecordCount * 100, 2)
                                    End SyncLock
                                    Application.DoEvents()
                                Next
                            Else
                                ' Without joins, each mapped table is posted in the order
                                ' ExportTables yields it, every row as its own request.
                                For Each Table As DataDataSet.TableMappingRow In ExportTables
                                    ' The schema row is looked up by TableID; Select returns an
                                    ' array and element 0 is taken, so a mapping with no matching
                                    ' schema row throws here.
                                    Dim SageTblProps As SageSchema.SageTablesRow = Me.SageSchema.SageTables.Select("TableID=" & Table.TableID)(0)
                                    ' A non-empty export alias replaces the ODBC name, and the
                                    ' result must match a table name in SageData for the lookups
                                    ' below to succeed.
                                    Dim TableName As String = IIf(Table.ExportAlias <> "", Table.ExportAlias, SageTblProps.NameOdbc)
                                    Tables += 1
                                    Dim RecCount As Integer = 0
                                    For Each row As DataRow In SageData.Tables(TableName).Rows
                                        RecCount += 1
                                        SyncLock JobMonitor.Progress
                                            ' Progress text uses the schema description of the
                                            ' table, for example "Customers Record (2 of 10)".
                                            ProgressRow.Text = SageTblProps.Description & " Record (" & RecCount & " of " & SageData.Tables(TableName).Rows.Count & ")"
                                        End SyncLock
                                        Application.DoEvents()
                                        For Each col As DataColumn In SageData.Tables(TableName).Columns
                                            req.RemoveParam(col.ColumnName)
                                            req.AddParam(col.ColumnName, "" & row(col.ColumnName))
                                        Next
                                        ' KeyColumn is re-added on each record, with an empty
                                        ' value when PrimaryKeys has no entry for this table.
                                        req.RemoveParam("KeyColumn")
                                        If PrimaryKeys.ContainsKey(TableName) Then
                                            req.AddParam("KeyColumn", PrimaryKeys(TableName))
                                        Else
                                            req.AddParam("KeyColumn", "")
                                        End If
                                        req.RemoveParam("SageTable")
                                        req.RemoveParam("PostMode")
                                        ' SageTable carries the table's export name, the same name
                                        ' used to look up PrimaryKeys.
                                        req.AddParam("SageTable", TableName)
                                        req.AddParam("PostMode", 2)
                                        Dim resp = http.SynchronousRequest(uri.Host, uri.Port, uri.Scheme.ToLower = "https", req)
                                        If resp Is Nothing Then
                                            ' The table description identifies the failed record's
                                            ' source in the log.
                                            LogReportHtmlError("Http Error", http.LastErrorHtml, SageTblProps.Description, row, False)
                                        ElseIf resp.StatusCode >= 300 Then
                                            LogReportHtmlError(resp.StatusCode & ":" & resp.StatusLine, resp.BodyStr, "", Nothing, False)
                                        ElseIf Job.UseHttpErrorResponse Then
                                            Try
                                                'fix ampersands
                                                If Not resp.BodyStr.StartsWith("<?xml version=""1.0"" standalone=""yes""?>", StringComparison.CurrentCultureIgnoreCase) Then Throw New System.Exception("Invalid XML")
                                                If resp.BodyStr.IndexOf("<ExportErrors", StringComparison.CurrentCultureIgnoreCase) = -1 Then Throw New System.Exception("Invalid XML")
                                                Dim strXml = EscapeBareAmpersands(resp.BodyStr)
                                                Dim doc As New System.Xml.XmlDocument
                                                doc.LoadXml(strXml)
                                                Dim errorLogs = New ExportErrors
                                                Dim xtr = New XmlTextReader(strXml, XmlNodeType.Document, Nothing)
                                                xtr.XmlResolver = Nothing
                                                errorLogs.ReadXml(xtr, XmlReadMode.InferTypedSchema)
                                                xtr.Close()
                                                If errorLogs.ErrorLogs.Rows.Count > 0 Then
                                                    For Each eLog As ExportErrors.ErrorLogsRow In errorLogs.ErrorLogs.Rows
                                                        eLog.ErrorTitle = "Remote Http Error: " & eLog.ErrorTitle
                                                        LogReportError(eLog, False)
                                                    Next
                                                End If
                                            Catch ex As Exception
                                                LogReportError("Http XML Error Response failed", "The job is set to request details on errors in XML format but the returned response caused and error, most likely the returned data is not compatible XML" & vbCrLf & vbCrLf & "Error Details:" & vbCrLf & vbCrLf & ex.Message & vbCrLf & vbCrLf & ex.StackTrace, False)
                                            End Try
                                        End If
                                        If ProgressRow.Cancel Then GoTo FinishUp
                                        RecordsDone += 1
                                        SyncLock JobMonitor.Progress
                                            ProgressRow.Value = Math.Round(RecordsDone / TotalRecordCount * 100, 2)
                                        End SyncLock
                                        Application.DoEvents()
                                    Next
                                    ' Once a table's rows are done its column fields are removed,
                                    ' so the next table's requests do not carry columns it lacks.
                                    For Each col As DataColumn In SageData.Tables(TableName).Columns
                                        req.RemoveParam(col.ColumnName)
                                    Next
                                Next
                            End If
                        ' All records travel in one form post under a naming scheme: a table
                        ' Customers with columns ID and Name and two rows gives
                        ' Customers_RecordCount=2, Customers_ColumnNames="ID,Name",
                        ' Customers_KeyColumn, Customers_ID_0, Customers_Name_0, Customers_ID_1,
                        ' Customers_Name_1, and finally TableNames="Customers".
                        Case HttpPostMode.PostAllRecordsInOneHttpPost
                            req.UsePost()
                            req.AddParam("PostMode", 4)
                            ' Collects the posted table names for the TableNames field, which is
                            ' added only after all rows.
                            Dim postedTables As New List(Of String)
                            If Job.UseJoins Then
                                postedTables.Add("JoinedData")
                                req.AddParam("JoinedData_RecordCount", SageData.Tables("JoinedData").Rows.Count)
                                Dim colNames As New List(Of String)
                                For Each col As DataColumn In SageData.Tables("JoinedData").Columns
                                    colNames.Add(col.ColumnName)
                                Next
                                req.AddParam("JoinedData_ColumnNames", String.Join(",", colNames.ToArray))
                                If PrimaryKeys.ContainsKey("JoinedData") Then
                                    req.AddParam("JoinedData_KeyColumn", PrimaryKeys("JoinedData"))
                                Else
                                    req.AddParam("JoinedData_KeyColumn", "")
                                End If
                                ' Starting at -1 makes the first row's index 0 in the field
                                ' suffix; the progress text shows the same zero-based index, so
                                ' the first row reads "(0 of N)".
                                Dim RecCount As Integer = -1
                                For Each row As DataRow In SageData.Tables("JoinedData").Rows
                                    RecCount += 1
                                    SyncLock JobMonitor.Progress
                                        ProgressRow.Text = "Posting Record (" & RecCount & " of " & SageData.Tables("JoinedData").Rows.Count & ")"
                                    End SyncLock
                                    Application.DoEvents()
                                    For Each col As DataColumn In SageData.Tables("JoinedData").Columns
                                        ' Each value gets a field name built from table, column
                                        ' and row index, so fields never collide and nothing is
                                        ' removed between rows.
                                        req.AddParam("JoinedData_" & col.ColumnName & "_" & RecCount, "" & row(col.ColumnName))
                                    Next
                                    ' A cancel while the fields are being built leaves before any
                                    ' request is sent, so nothing reaches the server.
                                    If ProgressRow.Cancel Then GoTo FinishUp
                                    RecordsDone += 1
                                    SyncLock JobMonitor.Progress
                                        ProgressRow.Value = Math.Round(RecordsDone / TotalRecordCount * 100, 2)
                                    End SyncLock
                                    Application.DoEvents()
                                Next
                                req.AddParam("TableNames", String.Join(",", postedTables.ToArray))
                                SyncLock JobMonitor.Progress
                                    ProgressRow.Text = "Posting Data..."
                                End SyncLock
                                Application.DoEvents()
                                ' The single request is sent only once every row is in it; its
                                ' failure is reported with True as the last LogReportHtmlError
                                ' argument, where per-record failures pass False.
                                Dim resp = http.SynchronousRequest(uri.Host, uri.Port, uri.Scheme.ToLower = "https", req)
                                If resp Is Nothing Then
                                    LogReportHtmlError("Http Error", http.LastErrorHtml, "", Nothing, True)
                                Else
                                    If resp.StatusCode >= 300 Then
                                        LogReportHtmlError(resp.StatusCode & ":" & resp.StatusLine, resp.BodyStr, "", Nothing, True)
                                    ElseIf Job.UseHttpErrorResponse Then
                                        Try
                                            'fix ampersands
                                            If Not resp.BodyStr.StartsWith("<?xml version=""1.0"" standalone=""yes""?>", StringComparison.CurrentCultureIgnoreCase) Then Throw New System.Exception("Invalid XML")
                                            If resp.BodyStr.IndexOf("<ExportErrors", StringComparison.CurrentCultureIgnoreCase) = -1 Then Throw New System.Exception("Invalid XML")
                                            Dim strXml = EscapeBareAmpersands(resp.BodyStr)
                                            Dim doc As New System.Xml.XmlDocument
                                            doc.LoadXml(strXml)
                                            Dim errorLogs = New ExportErrors
                                            Dim xtr = New XmlTextReader(strXml, XmlNodeType.Document, Nothing)
                                            xtr.XmlResolver = Nothing
                                            errorLogs.ReadXml(xtr, XmlReadMode.InferTypedSchema)
                                            xtr.Close()
                                            If errorLogs.ErrorLogs.Rows.Count > 0 Then
                                                For Each eLog As ExportErrors.ErrorLogsRow In errorLogs.ErrorLogs.Rows
                                                    eLog.ErrorTitle = "Remote Http Error: " & eLog.ErrorTitle
                                                    LogReportError(eLog, False)
                                                Next
                                            End If
                                        Catch ex As Exception
                                            LogReportError("Http XML Error Response failed", "The job is set to request details on errors in XML format but the returned response caused and error, most likely the returned data is not compatible XML" & vbCrLf & vbCrLf & "Error Details:" & vbCrLf & vbCrLf & ex.Message & vbCrLf & vbCrLf & ex.StackTrace, False)
                                        End Try
                                    End If
                                    ' The reply body is shown whenever a response came back,
                                    ' whatever its status, because this check sits outside the
                                    ' status branches.
                                    If Job.HttpDisplayResponse Then
                                        ShowHtmlResponse(resp.BodyStr)
                                    End If
                                End If
                            Else
                                ' Without joins every mapped table is added to the same request
                                ' before it is sent, so TableNames lists them in ExportTables
                                ' order.
                                For Each Table As DataDataSet.TableMappingRow In ExportTables
                                    Dim SageTblProps As SageSchema.SageTablesRow = Me.SageSchema.SageTables.Select("TableID=" & Table.TableID)(0)
                                    Dim TableName As String = IIf(Table.ExportAlias <> "", Table.ExportAlias, SageTblProps.NameOdbc)
                                    postedTables.Add(TableName)
                                    req.AddParam(TableName & "_RecordCount", SageData.Tables(TableName).Rows.Count)
                                    Dim colNames As New List(Of String)
                                    For Each col As DataColumn In SageData.Tables(TableName).Columns
                                        colNames.Add(col.ColumnName)
                                    Next
                                    req.AddParam(TableName & "_ColumnNames", String.Join(",", colNames.ToArray))
                                    If PrimaryKeys.ContainsKey(TableName) Then
                                        req.AddParam(TableName & "_KeyColumn", PrimaryKeys(TableName))
                                    Else
                                        req.AddParam(TableName & "_KeyColumn", "")
                                    End If
                                    Dim RecCount As Integer = -1
                                    For Each row As DataRow In SageData.Tables(TableName).Rows
                                        RecCount += 1
                                        SyncLock JobMonitor.Progress
                                            ProgressRow.Text = SageTblProps.Description & " Record (" & RecCount & " of " & SageData.Tables(TableName).Rows.Count & ")"
                                        End SyncLock
                                        Application.DoEvents()
                                        For Each col As DataColumn In SageData.Tables(TableName).Columns
                                            req.AddParam(TableName & "_" & col.ColumnName & "_" & RecCount, "" & row(col.ColumnName))
                                        Next
                                        If ProgressRow.Cancel Then GoTo FinishUp
                                        RecordsDone += 1
                                        SyncLock JobMonitor.Progress
                                            ProgressRow.Value = Math.Round(RecordsDone / TotalRecordCount * 100, 2)
                                        End SyncLock
                                        Application.DoEvents()
                                    Next
                                Next
                                ' TableNames is added last, after every table's fields.
                                req.AddParam("TableNames", String.Join(",", postedTables.ToArray))
                                SyncLock JobMonitor.Progress
                                    ProgressRow.Text = "Posting Data..."
                                End SyncLock
                                Application.DoEvents()
                                Dim resp = http.SynchronousRequest(uri.Host, uri.Port, uri.Scheme.ToLower = "https", req)
                                If resp Is Nothing Then
                                    LogReportHtmlError("Http Error", http.LastErrorHtml, "", Nothing, True)
                                Else
                                    If resp.StatusCode >= 300 Then
                                        LogReportHtmlError(resp.StatusCode & ":" & resp.StatusLine, resp.BodyStr, "", Nothing, True)
                                    ElseIf Job.UseHttpErrorResponse Then
                                        Try
                                            'fix ampersands
                                            If Not resp.BodyStr.StartsWith("<?xml version=""1.0"" standalone=""yes""?>", StringComparison.CurrentCultureIgnoreCase) Then Throw New System.Exception("Invalid XML")
                                            If resp.BodyStr.IndexOf("<ExportErrors", StringComparison.CurrentCultureIgnoreCase) = -1 Then Throw New System.Exception("Invalid XML")
                                            Dim strXml = EscapeBareAmpersands(resp.BodyStr)
                                            Dim doc As New System.Xml.XmlDocument
                                            doc.LoadXml(strXml)
                                            Dim errorLogs = New ExportErrors
                                            Dim xtr = New XmlTextReader(strXml, XmlNodeType.Document, Nothing)
                                            xtr.XmlResolver = Nothing
                                            errorLogs.ReadXml(xtr, XmlReadMode.InferTypedSchema)
                                            xtr.Close()
                                            If errorLogs.ErrorLogs.Rows.Count > 0 Then
                                                For Each eLog As ExportErrors.ErrorLogsRow In errorLogs.ErrorLogs.Rows
                                                    eLog.ErrorTitle = "Remote Http Error: " & eLog.ErrorTitle
                                                    LogReportError(eLog, False)
                                                Next
                                            End If
                                        Catch ex As Exception
                                            LogReportError("Http XML Error Response failed", "The job is set to request details on errors in XML format but the returned response caused and error, most likely the returned data is not compatible XML" & vbCrLf & vbCrLf & "Error Details:" & vbCrLf & vbCrLf & ex.Message & vbCrLf & vbCrLf & ex.StackTrace, False)
                                        End Try
                                    End If
                                    If Job.HttpDisplayResponse Then
                                        ShowHtmlResponse(resp.BodyStr)
                                    End If
                                End If
                            End If
                        ' The whole data set, PrimaryKeys table included, is sent as one XML file
                        ' in a multipart upload. The handlers attached here let Chilkat's percent
                        ' events drive the progress value and let a cancel abort the transfer.
                        Case HttpPostMode.UploadXmlFile
                            SyncLock JobMonitor.Progress
                                ProgressRow.Text = "Posting Data..."
                            End SyncLock
                            Application.DoEvents()
                            AddHandler http.OnHttpEndSend, AddressOf UploadComplete
                            AddHandler http.OnPercentDone, AddressOf UploadProgress
                            Dim ms As New System.IO.MemoryStream()
                            ' WriteXml serialises every table of SageData into the memory stream;
                            ' the bytes are then decoded as UTF-8 and uploaded as text.
                            SageData.WriteXml(ms)
                            ' The upload is named from the base file name with .xml added and is
                            ' sent under the field name SageData.
                            Dim postFilename As String = GetBaseFileName(Nothing) & ".xml"
                            req.UseUpload()
                            req.AddStringForUpload("SageData", postFilename, System.Text.Encoding.UTF8.GetString(ms.ToArray), "utf-8")
                            ' PostMode 1 goes along as an ordinary field beside the file.
                            req.AddParam("PostMode", 1)

                            Dim resp = http.SynchronousRequest(uri.Host, uri.Port, uri.Scheme.ToLower = "https", req)
                            ' The cancel check follows the request directly because UploadProgress
                            ' sets Abort on cancel; the aborted request's result is then skipped
                            ' and not logged.
                            If ProgressRow.Cancel Then GoTo FinishUp
                            If resp Is Nothing Then
                                LogReportHtmlError("Http Error", http.LastErrorHtml, "", Nothing, True)
                            Else
                                If resp.StatusCode >= 300 Then
                                    LogReportHtmlError(resp.StatusCode & ":" & resp.StatusLine, resp.BodyStr, "", Nothing, True)
                                ElseIf Job.UseHttpErrorResponse Then
                                    Try
                                        'fix ampersands
                                        If Not resp.BodyStr.StartsWith("<?xml version=""1.0"" standalone=""yes""?>", StringComparison.CurrentCultureIgnoreCase) Then Throw New System.Exception("Invalid XML")
                                        If resp.BodyStr.IndexOf("<ExportErrors", StringComparison.CurrentCultureIgnoreCase) = -1 Then Throw New System.Exception("Invalid XML")
                                        Dim strXml = EscapeBareAmpersands(resp.BodyStr)
                                        Dim doc As New System.Xml.XmlDocument
                                        doc.LoadXml(strXml)
                                        Dim errorLogs = New ExportErrors
                                        Dim xtr = New XmlTextReader(strXml, XmlNodeType.Document, Nothing)
                                        xtr.XmlResolver = Nothing
                                        errorLogs.ReadXml(xtr, XmlReadMode.InferTypedSchema)
                                        xtr.Close()
                                        ' Unlike the form-post modes, the error rows are not
                                        ' logged one by one here; the prefixed set replaces
                                        ' ThisSessionErrors as a whole.
                                        For Each eLog As ExportErrors.ErrorLogsRow In errorLogs.ErrorLogs.Rows
                                            eLog.ErrorTitle = "Remote Http Error: " & eLog.ErrorTitle
                                        Next
                                        ThisSessionErrors = errorLogs
                                    Catch ex As Exception
                                        ' In the upload modes the final LogReportError argument is
                                        ' True, where the per-record and one-post modes pass
                                        ' False.
                                        LogReportError("Http XML Error Response failed", "The job is set to request details on errors in XML format but the returned response caused and error, most likely the returned data is not compatible XML" & vbCrLf & vbCrLf & "Error Details:" & vbCrLf & vbCrLf & ex.Message & vbCrLf & vbCrLf & ex.StackTrace, True)
                                    End Try
                                End If
                                If Job.HttpDisplayResponse Then
                                    ShowHtmlResponse(resp.BodyStr)
                                End If
                            End If

                            ' FinishUp later calls Dispose on the same http object as well.
                            ms.Close()
                            http.Dispose()
                        ' The XML is written into a zip archive in the temp folder and that file
                        ' is uploaded. For a base name of Job1 the archive is Job1.zip in the temp
                        ' path and holds one entry, Job1.xml.
                        Case HttpPostMode.Zipped
                            SyncLock JobMonitor.Progress
                                ProgressRow.Text = "Posting Data..."
                            End SyncLock
                            Application.DoEvents()
                            AddHandler http.OnHttpEndSend, AddressOf UploadComplete
                            AddHandler http.OnPercentDone, AddressOf UploadProgress
                            Dim ms As New System.IO.MemoryStream()
                            SageData.WriteXml(ms)
                            ' MemoryStream.ToArray still returns the written bytes after Close, so
                            ' closing first does not lose the XML.
                            ms.Close()
                            Dim XmlFile As String = GetBaseFileName(Nothing) & ".xml"
                            Dim ZipFile As String = XmlFile.Replace(".xml", ".zip")
                            Dim zipPath As String = IO.Path.Combine(System.IO.Path.GetTempPath(), ZipFile)
                            Dim zip As New Chilkat.Zip
                            Dim zsuccess As Boolean = zip.UnlockComponent("YOUR_CHILKAT_ZIP_UNLOCK_CODE")
                            ' NewZip starts an archive for zipPath, AppendData adds the XML bytes
                            ' as an entry, and WriteZipAndClose writes the file to disk, which
                            ' must happen before AddFileForUpload reads it.
                            zip.NewZip(zipPath)
                            zip.AppendData(XmlFile, ms.ToArray)

                            zip.WriteZipAndClose()
                            req.UseUpload()
                            req.AddFileForUpload("SageData", zipPath)
                            req.AddParam("PostMode", 1)

                            Dim resp = http.SynchronousRequest(uri.Host, uri.Port, uri.Scheme.ToLower = "https", req)
                            ' The temp archive is deleted right after the request, whatever the
                            ' outcome, cancel or failure included.
                            IO.File.Delete(zipPath)
                            If ProgressRow.Cancel Then GoTo FinishUp
                            If resp Is Nothing Then
                                LogReportHtmlError("Http Error", http.LastErrorHtml, "", Nothing, True)
                            Else
                                If resp.StatusCode >= 300 Then
                                    LogReportHtmlError(resp.StatusCode & ":" & resp.StatusLine, resp.BodyStr, "", Nothing, True)
                                ElseIf Job.UseHttpErrorResponse Then
                                    Try
                                        'fix ampersands
                                        If Not resp.BodyStr.StartsWith("<?xml version=""1.0"" standalone=""yes""?>", StringComparison.CurrentCultureIgnoreCase) Then Throw New System.Exception("Invalid XML")
                                        If resp.BodyStr.IndexOf("<ExportErrors", StringComparison.CurrentCultureIgnoreCase) = -1 Then Throw New System.Exception("Invalid XML")
                                        Dim strXml = EscapeBareAmpersands(resp.BodyStr)
                                        Dim doc As New System.Xml.XmlDocument
                                        doc.LoadXml(strXml)
                                        Dim errorLogs = New ExportErrors
                                        Dim xtr = New XmlTextReader(strXml, XmlNodeType.Document, Nothing)
                                        xtr.XmlResolver = Nothing
                                        errorLogs.ReadXml(xtr, XmlReadMode.InferTypedSchema)
                                        xtr.Close()
                                        For Each eLog As ExportErrors.ErrorLogsRow In errorLogs.ErrorLogs.Rows
                                            eLog.ErrorTitle = "Remote Http Error: " & eLog.ErrorTitle
                                        Next
                                        ThisSessionErrors = errorLogs
                                    Catch ex As Exception
                                        LogReportError("Http XML Error Response failed", "The job is set to request details on errors in XML format but the returned response caused and error, most likely the returned data is not compatible XML" & vbCrLf & vbCrLf & "Error Details:" & vbCrLf & vbCrLf & ex.Message & vbCrLf & vbCrLf & ex.StackTrace, True)
                                    End Try
                                End If
                                If Job.HttpDisplayResponse Then
                                    ShowHtmlResponse(resp.BodyStr)
                                End If
                            End If
                            http.Dispose()
                        ' The XML is gzip-compressed with the .NET GZipStream into a temp file,
                        ' which is then uploaded; no PrimaryKeys table was added for this mode.
                        Case HttpPostMode.DotNetComppressed
                            SyncLock JobMonitor.Progress
                                ProgressRow.Text = "Posting Data..."
                            End SyncLock
                            Application.DoEvents()
                            AddHandler http.OnHttpEndSend, AddressOf UploadComplete
                            AddHandler http.OnPercentDone, AddressOf UploadProgress
                            Dim ms As New System.IO.MemoryStream()
                            SageData.WriteXml(ms)
                            ms.Close()

                            ' The .xml suffix is added and then replaced, so for a base name of
                            ' Job1 the file is Job1.gz in the temp path.
                            Dim XmlZipFile As String = (GetBaseFileName(Nothing) & ".xml").Replace(".xml", ".gz")
                            Dim XmlZipPath = System.IO.Path.Combine(System.IO.Path.GetTempPath(), XmlZipFile)

                            SageData.WriteXml(XmlZipPath)
                            ' ChangeExtension to .gz leaves a path already ending in .gz
                            ' unchanged, so File.Create truncates the file just written and it
                            ' ends up holding only the gzip stream of the bytes in ms.
                            Dim fs As FileStream = File.Create(Path.ChangeExtension(XmlZipPath, ".gz"))
                            Dim bytes = ms.ToArray
                            Dim gzs As IO.Compression.GZipStream = New IO.Compression.GZipStream(fs, IO.Compression.CompressionMode.Compress)
                            gzs.Write(bytes, 0, bytes.Length)
                            ' Closing the GZipStream flushes the compressed data and closes the
                            ' FileStream, releasing the file before the upload opens it.
                            gzs.Close()

                            req.UseUpload()
                            req.AddFileForUpload("SageData", XmlZipPath)
                            req.AddParam("PostMode", 1)

                            Dim resp = http.SynchronousRequest(uri.Host, uri.Port, uri.Scheme.ToLower = "https", req)
                            ' The gzip file is deleted as soon as the request returns, whatever
                            ' its outcome.
                            IO.File.Delete(XmlZipPath)
                            ' Here a cancel skips the logging by nesting it under this check
                            ' rather than jumping to FinishUp; either way FinishUp runs next.
                            If Not ProgressRow.Cancel Then
                                If resp Is Nothing Then
                                    LogReportHtmlError("Http Error", http.LastErrorHtml, "", Nothing, True)
                                Else
                                    If resp.StatusCode >= 300 Then
                                        LogReportHtmlError(resp.StatusCode & ":" & resp.StatusLine, resp.BodyStr, "", Nothing, True)
                                    ElseIf Job.UseHttpErrorResponse Then
                                        Try
                                            'fix ampersands
                                            If Not resp.BodyStr.StartsWith("<?xml version=""1.0"" standalone=""yes""?>", StringComparison.CurrentCultureIgnoreCase) Then Throw New System.Exception("Invalid XML")
                                            If resp.BodyStr.IndexOf("<ExportErrors", StringComparison.CurrentCultureIgnoreCase) = -1 Then Throw New System.Exception("Invalid XML")
                                            Dim strXml = EscapeBareAmpersands(resp.BodyStr)
                                            Dim doc As New System.Xml.XmlDocument
                                            doc.LoadXml(strXml)
                                            Dim errorLogs = New ExportErrors
                                            Dim xtr = New XmlTextReader(strXml, XmlNodeType.Document, Nothing)
                                            xtr.XmlResolver = Nothing
                                            errorLogs.ReadXml(xtr, XmlReadMode.InferTypedSchema)
                                            xtr.Close()
                                            For Each eLog As ExportErrors.ErrorLogsRow In errorLogs.ErrorLogs.Rows
                                                eLog.ErrorTitle = "Remote Http Error: " & eLog.ErrorTitle
                                            Next
                                            ThisSessionErrors = errorLogs
                                        Catch ex As Exception
                                            LogReportError("Http XML Error Response failed", "The job is set to request details on errors in XML format but the returned response caused and error, most likely the returned data is not compatible XML" & vbCrLf & vbCrLf & "Error Details:" & vbCrLf & vbCrLf & ex.Message & vbCrLf & vbCrLf & ex.StackTrace, True)
                                        End Try
                                    End If
                                    If Job.HttpDisplayResponse Then
                                        ShowHtmlResponse(resp.BodyStr)
                                    End If
                                End If

                                http.Dispose()
                            End If
                    End Select
                End If
            End If
        End If
' Reached by every path: normal completion, a cancel, a rejected preview or no data; http is
' Nothing when no request was ever prepared.
FinishUp:
        If http IsNot Nothing Then http.Dispose()
        ' Cleanup and the log write run whatever happened above, so the lines appended to
        ' LogBuilder reach WriteLog on every path.
        CleanUp(True)
        WriteLog()
    End Sub

    ''' <summary>The server's response with each "&" that does not start an XML entity escaped.</summary>
    Private Shared Function EscapeBareAmpersands(ByVal Text As String) As String
        ' The lookahead leaves the five named XML entities and decimal or hex character references
        ' alone; any other & is escaped, so "&#65;" is kept but "&nbsp;" becomes "&amp;nbsp;" and
        ' is read back as literal text.
        Return System.Text.RegularExpressions.Regex.Replace(Text, "&(?!(?:amp|lt|gt|quot|apos|#[0-9]+|#x[0-9a-fA-F]+);)", "&amp;")
    End Function

    ''' <summary>
    ''' Registered for OnHttpEndSend in the upload modes; it takes no action.
    ''' </summary>
    Private Sub UploadComplete(sender As Object, e As StatusEventArgs)
    End Sub

    ''' <summary>
    ''' Runs for each Chilkat percent-done event during an upload. A cancel sets Abort, which stops
    ''' the transfer and ends SynchronousRequest; otherwise PercentDone, 0 to 100, becomes the
    ''' progress value directly.
    ''' </summary>
    Private Sub UploadProgress(sender As Object, e As PercentDoneEventArgs)
        If ProgressRow.Cancel Then
            e.Abort = True
            Exit Sub
        End If
        SyncLock JobMonitor.Progress
            ProgressRow.Value = e.PercentDone
        End SyncLock
        Application.DoEvents()
    End Sub
End Class
End Namespace
