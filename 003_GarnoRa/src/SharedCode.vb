' Holds the application's shared state and helpers. A single in-memory DataDataSet of jobs,
' connections and mappings is read from an XML file by LoadData, which decrypts stored passwords,
' and written back by SaveData, which encrypts them only for the write. LoadData calls UpgradeData
' to fit older files to the current schema. Export runs a job: it checks the licence, adds a
' progress row to JobMonitor under a lock, and hands the job to the exporter picked by job type
' and destination. The other members look up rows by ID, connect to Sage, read database column
' schemas, manage per-job error-log files and do small conversions.
Imports Infragistics.Win.UltraWinTree
Imports SageSDOObjects.Sage
Imports System.Xml
Imports System.Xml.XPath
Imports System.Xml.Xsl
Imports System.IO
Imports System.Reflection
Imports System.Data.OleDb
Imports System.Text
Imports System.Data.SqlClient
Imports MySql.Data.MySqlClient
Imports System.Data.Odbc
Imports Microsoft.Win32
Imports System.Drawing.Imaging
Imports GarnoRa.Exporters

''' <summary>
''' Members of a VB Module are shared and reachable across the project without qualification, so the
''' fields below act as process-wide state for every form and exporter.
''' </summary>
Module SharedCode

    Public ActiveJob As DataDataSet.JobsRow
    ''' <summary>
    ''' Export compares the current time against License.Expires on this object before running any
    ''' job.
    ''' </summary>
    Public Applicense As New SharedLicense
    Public ServerExpires As String = ""

    ''' <summary>
    ''' The one store of all configuration: filled by LoadData, persisted by SaveData, and queried
    ''' by every lookup function below through Select filter strings.
    ''' </summary>
    Public AppDataSet As New DataDataSet

    Public CancelTask As Boolean = False
    ''' <summary>
    ''' Progress rows keyed by JobID; Export adds and removes rows only inside SyncLock on the
    ''' Progress table, and a row's presence marks that job as already running.
    ''' </summary>
    Public JobMonitor As New JobStatus

    ''' <summary>
    ''' Does nothing when the data file is missing, leaving AppDataSet empty. InferSchema keeps the
    ''' typed schema and extends it with any tables or columns the file holds that the schema lacks;
    ''' UpgradeData later strips those out again.
    ''' </summary>
    Public Sub LoadData()
        If My.Computer.FileSystem.FileExists(My.Settings.DataFilePath) Then
            AppDataSet.ReadXml(My.Settings.DataFilePath, XmlReadMode.InferSchema)

            Dim Crypt As New WxlCrypto

            For Each Conn As DataDataSet.SageConnectionsRow In AppDataSet.SageConnections.Rows
                ' Empty passwords are skipped. A value that fails to decrypt stays exactly as
                ' read, so a file holding plain text still loads.
                If Conn.Password <> "" Then
                    Try
                        Conn.Password = Crypt.DeCrypt(Conn.Password, "CHANGE_ME_DATA_KEY")
                    Catch ex As Exception
                        ' Ignore due to check is encrypted
                    End Try
                End If
            Next Conn

            For Each DbConn As DataDataSet.DatabaseConnectionsRow In AppDataSet.DatabaseConnections.Rows
                ' Same rule as for Sage connections: blank values are left alone and decryption
                ' failures keep the stored text.
                If DbConn.Password <> "" Then
                    Try
                        DbConn.Password = Crypt.DeCrypt(DbConn.Password, "CHANGE_ME_DATA_KEY")
                    Catch ex As Exception
                        ' Ignore due to check is encrypted
                    End Try
                End If
            Next DbConn

            ' Ensure default values for new fields
            For Each Tbl As DataTable In AppDataSet.Tables
                ' Rows written before a column existed load with DBNull there; any column with a
                ' default gets that default filled in.
                For Each Col As DataColumn In Tbl.Columns
                    If Col.DefaultValue IsNot DBNull.Value Then
                        For Each Row As DataRow In Tbl.Rows
                            If Row(Col.ColumnName) Is DBNull.Value Then Row(Col.ColumnName) = Col.DefaultValue
                        Next Row
                    End If
                Next Col
            Next Tbl
            ' Makes the decrypted passwords and filled defaults the accepted baseline. Without
            ' this, HasChanges would be true right after loading, and UpgradeData would write the
            ' file back on every start.
            AppDataSet.AcceptChanges()

            UpgradeData()

            ' Writes one event-log entry per load with the file path and job count, only when
            ' logging is enabled in settings.
            If My.Settings.EnableLogging Then EventLog.WriteEntry("NorvaTor Exporter", "Loaded job list from """ & My.Settings.DataFilePath & """, " & AppDataSet.Jobs.Rows.Count & " jobs defined.")
        End If
    End Sub

    ''' <summary>
    ''' Writes only when rows have pending changes or Force is True.
    ''' </summary>
    Public Sub SaveData(Optional ByVal Force As Boolean = False)
        If AppDataSet.HasChanges Or Force Then
            ' Accepting first fixes the plain-text passwords as the baseline. The passwords are
            ' then encrypted in place and written, and the RejectChanges in Finally rolls every
            ' row back to that baseline. Memory keeps plain text and HasChanges ends false, even
            ' when the write throws.
            AppDataSet.AcceptChanges()

            Dim Crypt As New WxlCrypto

            For Each Conn As DataDataSet.SageConnectionsRow In AppDataSet.SageConnections.Rows

                If Conn.Password <> "" Then Conn.Password = Crypt.EnCrypt(Conn.Password, "CHANGE_ME_DATA_KEY")
            Next Conn

            For Each DbConn As DataDataSet.DatabaseConnectionsRow In AppDataSet.DatabaseConnections.Rows
                If DbConn.Password <> "" Then DbConn.Password = Crypt.EnCrypt(DbConn.Password, "CHANGE_ME_DATA_KEY")
            Next DbConn

            Try
                Dim DataFile As New FileInfo(My.Settings.DataFilePath)
                ' Creates the data file's folder if needed, so a first save to a new location
                ' succeeds.
                If Not Directory.Exists(DataFile.Directory.FullName) Then Directory.CreateDirectory(DataFile.Directory.FullName)
                AppDataSet.WriteXml(My.Settings.DataFilePath)
            Finally
                AppDataSet.RejectChanges()
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Checks that a table mapping for an order-importer export carries its key fields, and changes
    ''' mappings as it goes. The key field is forced to a fixed export alias, and any other row in
    ''' the same table mapping holding that alias is cleared, so one row per mapping carries it.
    ''' Missing fields set IsValid False and append a line to Message, so several problems can be
    ''' reported together.
    ''' </summary>
    Public Function SOIFieldMappingIsValid(ByVal TableMapping As DataDataSet.TableMappingRow) As ValidationResult
        Dim Result As New ValidationResult

        Dim FieldMapping As DataDataSet.FieldMappingRow

        ' The numeric TableID is cast to the SageTableIDs enum to choose which key fields are
        ' required.
        Select Case CType(TableMapping.TableID, SageTableIDs)
            Case SageTableIDs.Customers, SageTableIDs.Suppliers
                ' Only non-deleted FieldMapping rows of this table mapping are searched;
                ' FirstOrDefault gives Nothing when ACCOUNT_REF is not mapped.
                FieldMapping = AppDataSet.FieldMapping.Where(Function(Rows As DataDataSet.FieldMappingRow) Rows.RowState <> DataRowState.Deleted AndAlso (Rows.TableMappingID = TableMapping.TableMappingID And Rows.FieldName = "ACCOUNT_REF")).FirstOrDefault
                If FieldMapping Is Nothing Then
                    Result.IsValid = False
                    Result.Message += "The ACCOUNT_REF field is required" & vbNewLine
                Else
                    ' Check if the field used for relation to customer in orders has been changed, if so then reset to blank
                    If FieldMapping.ExportAlias <> "CustomerID" Then
                        ' ToArray snapshots the matches before their ExportAlias is edited.
                        ' Example: ACCOUNT_REF aliased "Ref" and NAME aliased "CustomerID" ends
                        ' with NAME blank and ACCOUNT_REF as "CustomerID".
                        For Each Row As DataDataSet.FieldMappingRow In AppDataSet.FieldMapping.Where(Function(Rows As DataDataSet.FieldMappingRow) Rows.RowState <> DataRowState.Deleted AndAlso (Rows.TableMappingID = TableMapping.TableMappingID And Rows.ExportAlias = "CustomerID")).ToArray
                            Row.ExportAlias = ""
                        Next
                    End If
                    FieldMapping.ExportAlias = "CustomerID"
                End If

            ' Order headers need two keys: ACCOUNT_REF aliased "CustomerID" and the order number
            ' aliased "OrderID". Each key is checked on its own, so both can be reported missing.
            Case SageTableIDs.Invoices, SageTableIDs.PurchaseOrders, SageTableIDs.SalesOrders
                Dim OrderField = "ORDER_NUMBER"
                ' Invoices number their rows by INVOICE_NUMBER; purchase and sales orders use
                ' ORDER_NUMBER.
                If CType(TableMapping.TableID, SageTableIDs) = SageTableIDs.Invoices Then OrderField = "INVOICE_NUMBER"
                FieldMapping = AppDataSet.FieldMapping.Where(Function(Rows As DataDataSet.FieldMappingRow) Rows.RowState <> DataRowState.Deleted AndAlso (Rows.TableMappingID = TableMapping.TableMappingID And Rows.FieldName = "ACCOUNT_REF")).FirstOrDefault
                If FieldMapping Is Nothing Then
                    Result.IsValid = False
                    Result.Message += "The ACCOUNT_REF field is required" & vbNewLine
                ElseIf FieldMapping.ExportAlias <> "CustomerID" Then
                    If FieldMapping.ExportAlias <> "CustomerID" Then
                        For Each Row As DataDataSet.FieldMappingRow In AppDataSet.FieldMapping.Where(Function(Rows As DataDataSet.FieldMappingRow) Rows.RowState <> DataRowState.Deleted AndAlso (Rows.TableMappingID = TableMapping.TableMappingID And Rows.ExportAlias = "CustomerID")).ToArray
                            Row.ExportAlias = ""
                        Next
                    End If
                    FieldMapping.ExportAlias = "CustomerID"
                End If
                ' Same clear-then-assign step for the order number, claiming the "OrderID" alias.
                FieldMapping = AppDataSet.FieldMapping.Where(Function(Rows As DataDataSet.FieldMappingRow) Rows.RowState <> DataRowState.Deleted AndAlso (Rows.TableMappingID = TableMapping.TableMappingID And Rows.FieldName = OrderField)).FirstOrDefault
                If FieldMapping Is Nothing Then
                    Result.IsValid = False
                    Result.Message += "The " & OrderField & " field is required" & vbNewLine
                ElseIf FieldMapping.ExportAlias <> "OrderID" Then
                    If FieldMapping.ExportAlias <> "OrderID" Then
                        For Each Row As DataDataSet.FieldMappingRow In AppDataSet.FieldMapping.Where(Function(Rows As DataDataSet.FieldMappingRow) Rows.RowState <> DataRowState.Deleted AndAlso (Rows.TableMappingID = TableMapping.TableMappingID And Rows.ExportAlias = "OrderID")).ToArray
                            Row.ExportAlias = ""
                        Next
                    End If
                    FieldMapping.ExportAlias = "OrderID"
                End If

            ' Line-item tables only need the order or invoice number, tying each item to its
            ' header through "OrderID".
            Case SageTableIDs.InvoiceItems, SageTableIDs.PurchaseOrderItems, SageTableIDs.SalesOrderItems
                Dim OrderField = "ORDER_NUMBER"
                If CType(TableMapping.TableID, SageTableIDs) = SageTableIDs.InvoiceItems Then OrderField = "INVOICE_NUMBER"

                FieldMapping = AppDataSet.FieldMapping.Where(Function(Rows As DataDataSet.FieldMappingRow) Rows.RowState <> DataRowState.Deleted AndAlso (Rows.TableMappingID = TableMapping.TableMappingID And Rows.FieldName = OrderField)).FirstOrDefault
                If FieldMapping Is Nothing Then
                    Result.IsValid = False
                    Result.Message += "The " & OrderField & " field is required" & vbNewLine
                ElseIf FieldMapping.ExportAlias <> "OrderID" Then
                    If FieldMapping.ExportAlias <> "OrderID" Then
                        For Each Row As DataDataSet.FieldMappingRow In AppDataSet.FieldMapping.Where(Function(Rows As DataDataSet.FieldMappingRow) Rows.RowState <> DataRowState.Deleted AndAlso (Rows.TableMappingID = TableMapping.TableMappingID And Rows.ExportAlias = "OrderID")).ToArray
                            Row.ExportAlias = ""
                        Next
                    End If
                    FieldMapping.ExportAlias = "OrderID"
                End If

            ' Any other table type is rejected outright.
            Case Else
                Result.IsValid = False
                Result.Message += "This table is not valid for an order importer export"
        End Select

        Return Result
    End Function

    ''' <summary>
    ''' Fits loaded data to the current DataDataSet schema. Tables and columns the schema lacks are
    ''' removed, and DBNull cells are filled with column defaults. The file is saved only when a row
    ''' value actually changed here.
    ''' </summary>
    Public Sub UpgradeData()
        ' Remove any tables from the dataset that no longer exist in the current version
        Dim CurrentSet As New DataDataSet
        ' Walks backwards so RemoveAt does not shift the indexes still to be visited; the column
        ' loop below does the same.
        For TblIdx As Integer = AppDataSet.Tables.Count - 1 To 0 Step -1
            If Not CurrentSet.Tables.Contains(AppDataSet.Tables(TblIdx).TableName) Then AppDataSet.Tables.RemoveAt(TblIdx)
        Next TblIdx

        For Each Tbl As DataTable In AppDataSet.Tables
            ' Every remaining table passed the check above, so this lookup always finds a match.
            Dim CurrentTbl = CurrentSet.Tables(Tbl.TableName)

            ' Remove any columns from the table that no longer exist in the current version
            For ColIdx As Integer = Tbl.Columns.Count - 1 To 0 Step -1
                If Not CurrentTbl.Columns.Contains(Tbl.Columns(ColIdx).ColumnName) Then Tbl.Columns.RemoveAt(ColIdx)
            Next ColIdx

            For Each Row As DataRow In Tbl.Rows
                For Each Col As DataColumn In Tbl.Columns
                    ' Auto-increment columns are skipped; their values come from the table, not
                    ' from a default.
                    If Not Col.AutoIncrement Then
                        If Row(Col.ColumnName) Is DBNull.Value Then
                            If Col.DefaultValue IsNot DBNull.Value Then Row(Col.ColumnName) = Col.DefaultValue
                        End If
                    End If
                Next Col
            Next Row
        Next Tbl
        ' LoadData accepted all changes before calling this, so HasChanges here reflects only
        ' defaults filled in this method.
        If AppDataSet.HasChanges Then SaveData()
    End Sub

    ''' <summary>
    ''' Finds the job row by ID. With no matching job, indexing the empty result array throws.
    ''' </summary>
    Public Function LoadErrorLog(ByVal JobID As Integer) As ExportErrors
        Return LoadErrorLog(AppDataSet.Jobs.Select("JobID=" & JobID)(0))
    End Function

    Public Function LoadErrorLog(ByVal Job As DataDataSet.JobsRow) As ExportErrors
        Dim ErrorLog As New ExportErrors

        ' One XML file per job, named by its ID under the user's local application data. Example:
        ' job 7 reads "…\Error Logs\7.xml".
        Dim LogFile As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData), "NorvaTor\Sage Exporter\Error Logs\" & Job.JobID & ".xml")

        ' A missing file gives an empty log. Accepting changes after reading lets later edits show
        ' up as changes.
        If My.Computer.FileSystem.FileExists(LogFile) Then
            ErrorLog.ReadXml(LogFile, XmlReadMode.InferSchema)
            ErrorLog.AcceptChanges()
        End If

        Return ErrorLog
    End Function

    ''' <summary>
    ''' Creates the log folder on first use, then writes or overwrites the job's file.
    ''' </summary>
    Public Sub SaveErrorLog(ByVal JobID As Integer, ByVal ErrorLog As ExportErrors)
        Dim LogFolder As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData), "NorvaTor\Sage Exporter\Error Logs")
        If Not Directory.Exists(LogFolder) Then Directory.CreateDirectory(LogFolder)

        ErrorLog.WriteXml(Path.Combine(LogFolder, JobID & ".xml"))
    End Sub

    Public Sub SaveErrorLog(ByVal Job As DataDataSet.JobsRow, ByVal ErrorLog As ExportErrors)
        SaveErrorLog(Job.JobID, ErrorLog)
    End Sub

    Public Sub DeleteErrorLog(ByVal Job As DataDataSet.JobsRow)
        DeleteErrorLog(Job.JobID)
    End Sub

    Public Sub DeleteErrorLog(ByVal JobID As Integer)
        ' File.Delete raises no error when the file itself does not exist, so deleting a job that
        ' never logged is harmless.
        File.Delete(Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData), "NorvaTor\Sage Exporter\Error Logs\" & JobID & ".xml"))
    End Sub

    Public Function IsCompatibleWithSage(ByVal SageConn As SageSDOObjects.Sage.SageConnector) As Boolean
        ' Connector versions above 30 are refused with a message naming the data's version; 30 and
        ' below pass.
        If SageConn.Version > 30 Then
            ' beyond the Sage 2024 version
            MsgBox("This version of Sage Exporter is only compatible with versions of sage up to and including Sage Accounts 2024, the version of the data you are trying to connect to is:" & SageConn.VersionName, MsgBoxStyle.Critical, "Cannot Connect To Sage")
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' Points a Sage connection at the newest installed demo company it can find under the common
    ''' application-data folder.
    ''' </summary>
    Public Sub AutoSetSageSettings(ByVal ConnectionSettings As DataDataSet.SageConnectionsRow)
        ' Attempt to auto set sage folders and data folders
        Dim ProgramData = Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData)

        Dim SagePath As String = ""

        ' Tries two-digit versions from 24 down to 8, padded with "00" (8 becomes "08"). The first
        ' folder found, so the highest version, wins. If none exists, the row is left as it was.
        For Ver As Integer = 24 To 8 Step -1
            Dim SageDataPath As String = Path.Combine(ProgramData, "Sage\Accounts\20" & Ver.ToString("00") & "\Demodata\Accdata")
            If Directory.Exists(SageDataPath) Then
                SagePath = Path.Combine(ProgramData, "Sage\Accounts\20" & Ver.ToString("00"))
                ConnectionSettings.SagePath = SagePath
                ConnectionSettings.SageAccDataPath = SageDataPath
                ' Also resets the login to "manager" with a blank password whenever a folder is
                ' found.
                ConnectionSettings.UserName = "manager"
                ConnectionSettings.Password = ""
                Return
            End If
        Next Ver

    End Sub

    ''' <summary>
    ''' The ID is concatenated into a DataTable filter, so it must be numeric text. Returns the
    ''' first match, or Nothing when there is none.
    ''' </summary>
    Public Function GetFtpConnectionInfo(ByVal FTPConnectionID As String) As DataDataSet.FTPServersRow
        Dim Result As DataDataSet.FTPServersRow

        Dim ConnRows As DataDataSet.FTPServersRow() = AppDataSet.FTPServers.Select("FTPConnectionID=" & FTPConnectionID)
        If ConnRows.Length > 0 Then
            Result = ConnRows(0)
        Else
            Result = Nothing
        End If

        Return Result
    End Function
    ''' <summary>
    ''' Same lookup pattern as the FTP one: first row matching the numeric ID text, or Nothing.
    ''' </summary>
    Public Function GetSageConnectionInfo(ByVal SageConnectionID As String) As DataDataSet.SageConnectionsRow
        Dim Result As DataDataSet.SageConnectionsRow

        Dim ConnRows As DataDataSet.SageConnectionsRow() = AppDataSet.SageConnections.Select("SageConnectionID=" & SageConnectionID)
        If ConnRows.Length > 0 Then
            Result = ConnRows(0)
        Else
            Result = Nothing
        End If

        Return Result
    End Function

    ''' <summary>
    ''' First category matching the ID text, or Nothing; callers must check before use.
    ''' </summary>
    Public Function GetJobCategoryInfo(ByVal CategoryID As String) As DataDataSet.JobCategoriesRow
        Dim Result As DataDataSet.JobCategoriesRow

        Dim ConnRows As DataDataSet.JobCategoriesRow() = AppDataSet.JobCategories.Select("CategoryID=" & CategoryID)
        If ConnRows.Length > 0 Then
            Result = ConnRows(0)
        Else
            Result = Nothing
        End If

        Return Result
    End Function

    ''' <summary>
    ''' Runs the steps in a fixed order: validate stored settings, apply path and credentials, check
    ''' the version, register the integration, then connect. Every failure shows a message box and
    ''' returns False, so callers only test the result.
    ''' </summary>
    Public Function ConnectToSage(ByVal SageConnetion As SageConnector, ByVal ConnectionID As String) As Boolean

        ' A Nothing result means the ID matched no SageConnections row, which is reported as no
        ' connection on the job.
        Dim ConnectionSettings = GetSageConnectionInfo(ConnectionID)

        If ConnectionSettings Is Nothing Then
            MsgBox("No Sage connection assigned to the current job.", MsgBoxStyle.Exclamation, "Sage Connection")
            Return False
        ElseIf ConnectionSettings.SageAccDataPath = "" Then
            MsgBox("The path to Sage Accounts data is not defined, Please edit the preferences and correct the problem.", MsgBoxStyle.Exclamation, "Sage Accounts Path")
            Return False
        ElseIf Not Directory.Exists(ConnectionSettings.SageAccDataPath) Then
            MsgBox("The path to Sage Accounts data does not exist, Please edit the preferences and correct the problem.", MsgBoxStyle.Exclamation, "Sage Accounts Path")
            Return False
        End If

        Try
            SageConnetion.CompanyPath = ConnectionSettings.SageAccDataPath
            SageConnetion.UserName = ConnectionSettings.UserName
            SageConnetion.Password = ConnectionSettings.Password

            ' The version check comes after the company path and credentials are set on the
            ' connector.
            If Not IsCompatibleWithSage(SageConnetion) Then
                Return False
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Cannot connect to Sage")
            Return False
        End Try

        Try
            ' Registration is tried only when the connector reports it is not yet registered; a
            ' False result is treated like an error.
            If Not SageConnetion.IsRegistered Then
                If Not SageConnetion.Register() Then
                    MsgBox("Failed to register Sage Third party intigration, see application help for more details", MsgBoxStyle.Exclamation, "Cannot connect to Sage")
                    Return False
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Cannot connect to Sage")
            Return False
        End Try

        Try
            If Not SageConnetion.Connect() Then
                MsgBox("Cannot connect to Sage", MsgBoxStyle.Exclamation, "Sage Connection Failed")
                Return False
            End If

            Return True
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Cannot connect to Sage")
            Try
                SageConnetion.Disconnect()
            Catch ex1 As Exception
            End Try
        End Try

    End Function

    ''' <summary>
    ''' Finds the system information tool's path. It first reads the MSInfo "Path" value, and
    ''' otherwise builds the path from the "Shared Tools Location" folder plus MSInfo32.exe. It
    ''' returns whether that file exists; strPath holds the candidate path either way.
    ''' </summary>
    Public Function GetMsinfo32Path(ByRef strPath As String) As Boolean
        strPath = String.Empty
        Dim objResult As Object = Nothing
        Dim objRegKey As RegistryKey = Registry.LocalMachine
        If Not (objRegKey Is Nothing) Then
            objRegKey = objRegKey.OpenSubKey("Software\Microsoft\Shared Tools\MSInfo")
            If Not (objRegKey Is Nothing) Then
                objResult = objRegKey.GetValue("Path")
                objRegKey.Close()
            End If
            If (objResult Is Nothing) Then
                objRegKey = Registry.LocalMachine.OpenSubKey("Software\Microsoft\Shared Tools Location")
                If Not (objRegKey Is Nothing) Then
                    objResult = objRegKey.GetValue("MSInfo")
                    objRegKey.Close()
                    If Not (objResult Is Nothing) Then
                        strPath = Path.Combine(objResult.ToString, "MSInfo32.exe")
                    End If
                End If
            Else
                strPath = objResult.ToString
            End If
            ' When neither key yields a value, strPath is empty and FileInfo throws on it. The
            ' catch then leaves strPath empty and the function returns False.
            Try
                Return (New FileInfo(strPath)).Exists
            Catch
                strPath = String.Empty
            End Try
        End If
        Return False
    End Function

    ''' <summary>
    ''' Loads the Sage table and field catalogue from an embedded XML resource. The default of -1
    ''' keeps every row.
    ''' </summary>
    Public Function GetSageSchemaData(Optional ByVal SageVersion As Integer = -1) As SageSchema
        Dim Result As New SageSchema

        Dim oIn As New StringReader(My.Resources.SageSchemaData)
        Result.ReadXml(oIn)
        oIn.Close()

        ' Rows tagged with a SageVersion above the requested one are deleted. Example: asking for
        ' 20 drops rows marked 21 or higher and keeps the rest.
        If SageVersion > -1 Then
            ' Index loops run backwards so deletions never disturb indexes still to be read.
            For Idx As Integer = Result.SageTables.Rows.Count - 1 To 0 Step -1
                Dim Tbl As SageSchema.SageTablesRow = CType(Result.SageTables.Rows(Idx), SageSchema.SageTablesRow)
                If Tbl.SageVersion > SageVersion Then
                    Tbl.Delete()
                End If
            Next Idx

            For Idx As Integer = Result.SageFields.Rows.Count - 1 To 0 Step -1
                Dim Fld As SageSchema.SageFieldsRow = CType(Result.SageFields.Rows(Idx), SageSchema.SageFieldsRow)
                If Fld.SageVersion > SageVersion Then
                    Fld.Delete()
                End If
            Next Idx
        End If

        ' Accepting changes removes the deleted rows for good, so callers see only the filtered
        ' catalogue.
        Result.AcceptChanges()
        Return Result
    End Function

    ''' <summary>
    ''' Counts SageFields rows with this TableID and ODBC name; any count above zero means the field
    ''' exists. The name is placed inside single quotes in the filter.
    ''' </summary>
    Public Function SageFieldExists(ByVal SageSchema As SageSchema, ByVal TableID As Integer, ByVal FieldName As String) As Boolean
        Return CInt(SageSchema.SageFields.Compute("COUNT(TableID)", "TableID=" & TableID & " AND NameOdbc='" & FieldName & "'")) > 0
    End Function

    ''' <summary>
    ''' Doubles each apostrophe so text can sit inside a single-quoted SQL literal: O'Neil becomes
    ''' O''Neil.
    ''' </summary>
    Public Function FixForSQL(ByVal SQLPart As String)
        Return SQLPart.Replace("'", "''")
    End Function

    ''' <summary>
    ''' Disabled jobs and expired licences stop here; an expired licence also shows a message box.
    ''' </summary>
    Public Sub Export(ByVal Job As DataDataSet.JobsRow, ByVal UIForm As Form1)
        If Not Job.JobEnabled Then Return

        If Now > Applicense.License.Expires Then
            MsgBox("Cannot export from sage, product subscription has expired!", MsgBoxStyle.Exclamation, "Subscription Expired")
            Return
        End If

        ' An existing progress row means the job is already pending or running, so a second
        ' request for it is ignored.
        If JobMonitor.Progress.Select("JobID=" & Job.JobID).Length = 0 Then

            ' Locked because exporters update and remove progress rows; every change to this table
            ' here happens under the same lock.
            SyncLock JobMonitor.Progress
                Dim JobProgress As JobStatus.ProgressRow = JobMonitor.Progress.NewRow
                JobProgress.JobID = Job.JobID
                JobProgress.Text = "Pending..."
                JobMonitor.Progress.AddProgressRow(JobProgress)
            End SyncLock

            ' Lets the UI process pending messages so the "Pending..." row can appear before the
            ' export blocks.
            Application.DoEvents()

            ' Chooses the exporter from JobType and then ExportTo. Each exporter is built with the
            ' job and form and run at once. A combination with no Case runs nothing.
            Select Case CType(Job.JobType, JobType)
                Case JobType.ExportData
                    Select Case CType(Job.ExportTo, ExportTo)
                        Case ExportTo.Csv
                            Dim CsvExporter As New Exporters.CsvExporter(Job, UIForm)
                            CsvExporter.Export()
                        Case ExportTo.Database
                            Dim DbExporter As New Exporters.DatabaseExporter(Job, UIForm)
                            DbExporter.Export()
                        Case ExportTo.Excel
                            Dim ExcelExporter As New Exporters.ExcelExporter(Job, UIForm)
                            ExcelExporter.Export()
                        Case ExportTo.URL
                            Dim HttpExporter As New Exporters.HttpExporter(Job, UIForm)
                            HttpExporter.Export()
                        Case ExportTo.WordMailMerge
                            Dim WordExporter As New Exporters.WordExporter(Job, UIForm)
                            WordExporter.Export()
                        Case ExportTo.XML
                            Dim XmlExporter As New Exporters.XmlExporter(Job, UIForm)
                            XmlExporter.Export()
                        Case ExportTo.Email
                            Dim XmlExporter As New Exporters.EmailExporter(Job, UIForm)
                            XmlExporter.Export()
                        Case ExportTo.FTP
                            Dim FtpExporter As New Exporters.FtpExporter(Job, UIForm)
                            FtpExporter.Export()
                        Case ExportTo.OrderImporter
                            Dim SOIExporter As New Exporters.SOIExporter(Job, UIForm)
                            SOIExporter.Export()
                        Case ExportTo.Extension
                            Dim EcommerceExporter As New Exporters.ExtensionExporter(Job, UIForm)
                            EcommerceExporter.Export()
                    End Select
                Case JobType.PublishProductImages
                    Select Case CType(Job.ExportTo, ExportTo)
                        Case ExportTo.URL
                            Dim HttpExporter As New Exporters.ProductImageHttpExporter(Job, UIForm)
                            HttpExporter.Export()
                        Case ExportTo.FTP
                            Dim FtpExporter As New Exporters.ProductImageFtpExporter(Job, UIForm)
                            FtpExporter.Export()
                        Case ExportTo.LocalDirectory
                            Dim DirExporter As New Exporters.ProductImageDirectotyExporter(Job, UIForm)
                            DirExporter.Export()
                    End Select
            End Select

            ' Every exporter removes its row when it ends; with no exporter run, the row goes here.
            SyncLock JobMonitor.Progress
                ' Delete on a row still in the Added state removes it at once, so no stale row
                ' blocks the next run.
                For Each Left As JobStatus.ProgressRow In JobMonitor.Progress.Select("JobID=" & Job.JobID)
                    Left.Delete()
                Next
            End SyncLock
        End If

    End Sub

    ''' <summary>
    ''' Level 0 nodes are categories keyed "Cat_" plus the ID. Example: "Cat_12" selects
    ''' CategoryID=12. Other levels give Nothing, and an unknown ID throws on the empty array.
    ''' </summary>
    Public Function GetCategoryFromTreeNode(ByVal Node As Infragistics.Win.UltraWinTree.UltraTreeNode) As DataDataSet.JobCategoriesRow
        If Node.Level = 0 Then
            Return AppDataSet.JobCategories.Select("CategoryID=" & Node.Key.Replace("Cat_", ""))(0)
        End If
        Return Nothing
    End Function

    ''' <summary>
    ''' Direct lookup that assumes the ID exists; a missing ID throws on the empty result array.
    ''' </summary>
    Public Function GetCategory(ByVal CategoryID As Integer) As DataDataSet.JobCategoriesRow
        Return AppDataSet.JobCategories.Select("CategoryID=" & CategoryID)(0)
    End Function

    Public Function GetJobFromTreeNode(ByVal Node As Infragistics.Win.UltraWinTree.UltraTreeNode) As DataDataSet.JobsRow
        ' Level 1 nodes are jobs keyed "Job_" plus the ID. Example: "Job_7" selects JobID=7. Other
        ' levels give Nothing.
        If Node.Level = 1 Then
            Return AppDataSet.Jobs.Select("JobID=" & Node.Key.Replace("Job_", ""))(0)
        End If
        Return Nothing
    End Function

    ''' <summary>
    ''' Assumes the job exists; no match throws on indexing the empty array.
    ''' </summary>
    Public Function GetJobFromJobID(ByVal JobID As Integer) As DataDataSet.JobsRow
        Return AppDataSet.Jobs.Select("JobID=" & JobID)(0)
    End Function

    ''' <summary>
    ''' Any release error is swallowed, and the caller's variable is set to Nothing through ByRef in
    ''' every case.
    ''' </summary>
    Public Sub ReleaseComObject(ByRef Obj As Object)
        Try
            Runtime.InteropServices.Marshal.ReleaseComObject(Obj)
        Catch ex As Exception
            ' Ignore
        Finally
            Obj = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Returns False if the text holds any of the nine characters not allowed in Windows file
    ''' names. Example: "Q1/Q2" fails, and an empty string passes.
    ''' </summary>
    Public Function ValidateTextForFileSystem(ByVal Text As String) As Boolean
        If Text.IndexOfAny(New Char() {"\", "/", ":", "*", "?", """", "<", ">", "|"}) > -1 Then
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' Maps Sage field types to ADO.NET DbType for building parameters. Char becomes String, and
    ''' any type without a case falls back to Object.
    ''' </summary>
    Public Function GetDbType(ByVal SageType As SageDataType) As System.Data.DbType
        Select Case SageType
            Case SageDataType.Boolean
                Return DbType.Boolean
            Case SageDataType.Byte
                Return DbType.[Byte]
            Case SageDataType.[Char]
                Return DbType.[String]
            Case SageDataType.[DateTime]
                Return DbType.[DateTime]
            Case SageDataType.[Date]
                Return DbType.[Date]
            Case SageDataType.[Decimal]
                Return DbType.[Decimal]
            Case SageDataType.[Double]
                Return DbType.[Double]
            Case SageDataType.Int16
                Return DbType.Int16
            Case SageDataType.Int32
                Return DbType.Int32
            Case SageDataType.Int64
                Return DbType.Int64
            Case SageDataType.SByte
                Return DbType.SByte
            Case SageDataType.[Single]
                Return DbType.[Single]
            Case SageDataType.[String]
                Return DbType.[String]
            Case SageDataType.UInt16
                Return DbType.UInt16
            Case SageDataType.UInt32
                Return DbType.UInt32
            Case SageDataType.UInt64
                Return DbType.UInt64
        End Select
        Return DbType.[Object]
    End Function

    ''' <summary>
    ''' Maps the same Sage types to CLR types for DataTable columns. Unlike GetDbType, Date maps to
    ''' DateTime here, since the CLR has no date-only type in this list.
    ''' </summary>
    Public Function GetDataType(ByVal SageType As SageDataType) As Type
        Select Case SageType
            Case SageDataType.Boolean
                Return GetType([Boolean])
            Case SageDataType.Byte
                Return GetType([Byte])
            Case SageDataType.[Char]
                Return GetType([String])
            Case SageDataType.[DateTime]
                Return GetType([DateTime])
            Case SageDataType.[Date]
                Return GetType([DateTime])
            Case SageDataType.[Decimal]
                Return GetType([Decimal])
            Case SageDataType.[Double]
                Return GetType([Double])
            Case SageDataType.Int16
                Return GetType(Int16)
            Case SageDataType.Int32
                Return GetType(Int32)
            Case SageDataType.Int64
                Return GetType(Int64)
            Case SageDataType.SByte
                Return GetType(SByte)
            Case SageDataType.[Single]
                Return GetType([Single])
            Case SageDataType.[String]
                Return GetType([String])
            Case SageDataType.UInt16
                Return GetType(UInt16)
            Case SageDataType.UInt32
                Return GetType(UInt32)
            Case SageDataType.UInt64
                Return GetType(UInt64)
        End Select
        Return GetType([Object])
    End Function

    ''' <summary>
    ''' Opens the stored connection and returns the provider's COLUMNS schema for one table. It
    ''' returns Nothing when the connection type has no case or when opening or querying fails; a
    ''' failure also shows a message box.
    ''' </summary>
    Public Function GetDatabaseColumns(ByVal Table As String, ByVal DbConnectionID As Integer) As DataTable
        Dim Result As DataTable = Nothing
        ' The connection row must exist; a missing ID throws on the empty array.
        Dim DbConn As DataDataSet.DatabaseConnectionsRow = AppDataSet.DatabaseConnections.Select("DbConnectionID=" & DbConnectionID)(0)
        Select Case CType(DbConn.DatabaseType, DatabaseType)
            Case DatabaseType.Access
                Dim ConnStr As New OleDbConnectionStringBuilder
                ' The provider is chosen by file extension. Any extension other than .mdb or
                ' .accdb leaves Provider unset, so opening fails into the message box.
                Select Case IO.Path.GetExtension(DbConn.Database).ToLower
                    Case ".mdb"
                        ConnStr.Provider = "Microsoft.Jet.OLEDB.4.0"
                    Case ".accdb"
                        ConnStr.Provider = "Microsoft.ACE.OLEDB.12.0"
                End Select
                ConnStr.DataSource = DbConn.Database
                ConnStr.Add("Jet OLEDB:Database Password", DbConn.Password)
                ConnStr.PersistSecurityInfo = True
                Dim DbConnection As New OleDbConnection(ConnStr.ConnectionString)
                Try
                    DbConnection.Open()
                    ' The third restriction slot filters by table name; the others stay Nothing so
                    ' every catalog, schema and column is included.
                    Result = DbConnection.GetSchema("COLUMNS", New String() {Nothing, Nothing, Table, Nothing})
                Catch ex As Exception
                    MsgBox(ex.Message, MsgBoxStyle.Critical, "Get Database Columns")
                Finally
                    If DbConnection.State = ConnectionState.Open Then
                        DbConnection.Close()
                    End If
                End Try
            Case DatabaseType.SqlServer
                Dim ConnStr As New SqlConnectionStringBuilder
                ConnStr.DataSource = DbConn.Server
                ConnStr.InitialCatalog = DbConn.Database
                ConnStr.UserID = DbConn.Username
                ConnStr.Password = DbConn.Password
                Dim DbConnection As New SqlConnection(ConnStr.ConnectionString)
                Try
                    DbConnection.Open()
                    Result = DbConnection.GetSchema("COLUMNS", New String() {Nothing, Nothing, Table, Nothing})
                Catch ex As Exception
                    MsgBox(ex.Message, MsgBoxStyle.Critical, "Get Database Columns")
                Finally
                    If DbConnection.State = ConnectionState.Open Then
                        DbConnection.Close()
                    End If
                End Try
            Case DatabaseType.MySql
                Dim ConnStr As New MySqlConnectionStringBuilder
                ConnStr.Server = DbConn.Server
                ConnStr.Database = DbConn.Database
                ConnStr.UserID = DbConn.Username
                ConnStr.Password = DbConn.Password
                Dim DbConnection As New MySqlConnection(ConnStr.ConnectionString)
                Try
                    DbConnection.Open()
                    Result = DbConnection.GetSchema("COLUMNS", New String() {Nothing, Nothing, Table, Nothing})
                Catch ex As Exception
                    MsgBox(ex.Message, MsgBoxStyle.Critical, "Get Database Columns")
                Finally
                    If DbConnection.State = ConnectionState.Open Then
                        DbConnection.Close()
                    End If
                End Try
            Case DatabaseType.Odbc
                ' For ODBC the stored Database value is used as a DSN name, not a file or catalog.
                Dim DbConnection As New OdbcConnection("dsn=" & DbConn.Database)
                Try
                    DbConnection.Open()
                    Result = DbConnection.GetSchema("COLUMNS", New String() {Nothing, Nothing, Table, Nothing})
                Catch ex As Exception
                    MsgBox(ex.Message, MsgBoxStyle.Critical, "Get Database Tables")
                Finally
                    If DbConnection.State = ConnectionState.Open Then
                        DbConnection.Close()
                    End If
                End Try
        End Select
        Return Result
    End Function

    ''' <summary>
    ''' Downloads the feed from the configured URL with the shared-items setting appended, and runs
    ''' it through the XSL stylesheet held in resources. The output is returned as a UTF-8 decoded
    ''' string of HTML.
    ''' </summary>
    Public Function GetRssFeedHtml()
        Dim xPath As New XPathDocument(My.Settings.RssURL & My.Settings.RssShowShared)
        Dim rssStyle As XmlReader = Xml.XmlReader.Create(New MemoryStream(System.Text.Encoding.UTF8.GetBytes(My.Resources.RssStyleSheet)))
        Dim myXsl As New XslCompiledTransform()
        myXsl.Load(rssStyle)
        Dim ms As New MemoryStream
        ' Output goes to a memory stream so the full result can be decoded in one step.
        myXsl.Transform(xPath, Nothing, ms)

        Return System.Text.Encoding.UTF8.GetString(ms.ToArray())
    End Function

    ''' <summary>
    ''' Finds the installed GDI+ encoder whose FormatID matches the format's Guid, or Nothing when
    ''' the system has none for it.
    ''' </summary>
    Public Function GetImageEncoder(ByVal format As ImageFormat) As ImageCodecInfo
        Dim j As Integer
        Dim encoders() As ImageCodecInfo
        encoders = ImageCodecInfo.GetImageEncoders()

        For j = 0 To encoders.Length - 1
            If encoders(j).FormatID = format.Guid Then
                Return encoders(j)
            End If
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' Scales by powers of 1024 with one decimal. Example: 1536 gives "1.5 KB" and 1073741824 gives
    ''' "1.0 GB". Values from 1 to 1023 are shown whole, and zero or negative values give "0 Bytes".
    ''' </summary>
    Public Function FormatBytes(ByVal Bytes As Long) As String
        If Bytes >= 1073741824 Then
            Return Format((Bytes) / 1024 / 1024 / 1024, "#0.0") & " GB"
        ElseIf Bytes >= 1048576 Then
            Return Format((Bytes) / 1024 / 1024, "#0.0") & " MB"
        ElseIf Bytes >= 1024 Then
            Return Format((Bytes) / 1024, "#0.0") & " KB"
        ElseIf Bytes > 0 And Bytes < 1024 Then
            Return Fix(Bytes) & " Bytes"
        Else
            Return "0 Bytes"
        End If
    End Function

    ''' <summary>
    ''' Builds the placeholder values used in job text: {CurrentDate} is today and {LastExported} is
    ''' the job's last export date, both as yyyy-MM-dd.
    ''' </summary>
    Public Function GetExpressions(ByVal Job As DataDataSet.JobsRow) As Dictionary(Of String, String)
        Dim Result As New Dictionary(Of String, String) From {{"{CurrentDate}", Now.ToString("yyyy-MM-dd")}}
        Dim LastExport As DateTime
        ' A blank or unparseable LastExported falls back to 20 years before now. Example: a job
        ' never exported yields a date two decades back, not an error.
        If Not DateTime.TryParse(Job.LastExported, LastExport) Then LastExport = Now.AddYears(-20)
        Result.Add("{LastExported}", LastExport.ToString("yyyy-MM-dd"))
        Return Result
    End Function

End Module
