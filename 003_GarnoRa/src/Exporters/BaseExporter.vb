' Pulls data out of a Sage company through ODBC into an in-memory DataSet, shaped by a job's
' table, field, filter, relation and custom-field mappings, then closes each run with job
' bookkeeping, a notification mail and error logging. The constructor resolves the job's progress
' row, connection, schema, expressions and enabled tables. Derived classes implement Export and
' use the loaders here, which fill SageData (or, for images, return a ProductImageInfo) and share
' one pattern: wait for a slot, connect, query, filter, post-process. Every loader queues in
' JobMonitor.Progress, where a row's index compared with MaxActiveJobs decides when it may start,
' and it reads ProgressRow.Cancel between steps; writes to that row are made under a lock on
' JobMonitor.Progress. Errors go to ThisSessionErrors and the ExportError event, a trace builds up
' in LogBuilder for WriteLog, and CleanUp must come last because it disposes SageData and removes
' the progress row.
Imports System.ComponentModel
Imports System.Data.SqlClient
Imports DataStreams.Common
Imports DataStreams.Csv
Imports System.IO
Imports System.Text

Imports System.Threading

Imports SageSDOObjects.Sage
Imports SageSDOObjects

Imports SageSDOObjects.Sage.SDODatabaseService
Imports SageSDOObjects.Sage.SDOItemService
Imports SageSDOObjects.Sage.SDOSalesService

Imports SageSDOObjects.Sage.SDOAccountService


Namespace Exporters
''' <summary>
''' An instance serves one run. The constructor binds it to one job and that job's progress row, and
''' CleanUp disposes SageData and deletes the row, so the next run of the job needs a new instance.
''' </summary>
Public MustInherit Class BaseExporter

#Region "Declarations"
    ''' <summary>
    ''' Schema of Sage tables and fields for the data version found at the connection's company
    ''' path. It is set only when the job has a connection, and the loaders use it to turn TableIDs
    ''' into ODBC table names, primary keys and field data types.
    ''' </summary>
    Public _SageSchema As SageSchema
    ''' <summary>
    ''' Job row this export runs for. It is read throughout for settings such as ExportTo, UseJoins,
    ''' LastExported and the CSV options, and CleanUp writes LastExported and LastRunErrorCount back
    ''' into it.
    ''' </summary>
    Private _Job As DataDataSet.JobsRow
    Private _SageConnection As DataDataSet.SageConnectionsRow
    ''' <summary>
    ''' Stays Nothing for unattended runs. HasUI is derived from it, and HasUI decides whether
    ''' errors may be displayed, whether the HTML response event fires and what the mail reports
    ''' under Scheduled.
    ''' </summary>
    Private _Form As Form1 = Nothing
    ''' <summary>
    ''' Category row of the job, looked up once in the constructor.
    ''' </summary>
    Private _JobCategory As DataDataSet.JobCategoriesRow


    ''' <summary>
    ''' Raised by CreateCsvFile after each data row, with the running row count and whatever total
    ''' the caller passed in.
    ''' </summary>
    Public Event RecordWritten(Current As Integer, RecordCount As Integer)
    ''' <summary>
    ''' ExportComplete fires at the end of CleanUp, ExportBegin as each loader starts (before it
    ''' waits for a slot), ExportError from every LogReport overload, and ShowPageResponse only when
    ''' a form is attached.
    ''' </summary>
    Public Event ExportComplete(sender As Object, e As ExportCompleteEventArgs)
    Public Event ExportBegin(sender As Object, e As ExportBeginEventArgs)
    Public Event ExportError(sender As Object, e As ExportErrorEventArgs)
    Public Event ShowPageResponse(sender As Object, e As ShowPageResponseEventArgs)

    ''' <summary>
    ''' Maps each export table name (alias or ODBC name) to the name its primary-key column carries
    ''' in SageData, which is the field alias when one is set. Only GetSageData fills it, and only
    ''' for jobs that do not export to a database; the first entry for a table is kept.
    ''' </summary>
    Public PrimaryKeys As New Dictionary(Of String, String)

    Public CreatedFiles As New List(Of String)

    ''' <summary>
    ''' Token-to-value map from GetExpressions. A filter value that equals a key, ignoring case, is
    ''' replaced by the key's value before it goes into SQL, and that replacement skips the date
    ''' reformatting applied to other values.
    ''' </summary>
    Public Expressions As Dictionary(Of String, String)

    ''' <summary>
    ''' Trace of the run. Some lines are appended only when logging is enabled and others always,
    ''' but WriteLog writes the buffer out only when both the global setting and the job's own flag
    ''' are on.
    ''' </summary>
    Public LogBuilder As New StringBuilder

#End Region

#Region "Constructor"
    ''' <summary>
    ''' The order of steps matters. _Job must be set before the Job property is read, and the job
    ''' must already have a row in JobMonitor.Progress, because the progress lookup takes element 0
    ''' of the Select result.
    ''' </summary>
    Public Sub New(CurrentJob As DataDataSet.JobsRow, UIForm As Form1)

        ' Both flags must be on for the opening line. The "Init Sage connection" line further down
        ' is appended whatever the flags say.
        If My.Settings.EnableLogging And CurrentJob.EnabledLogging Then
            LogBuilder.AppendLine("Job """ & CurrentJob.JobName & """ begin export")
        End If

        _Job = CurrentJob

        ' Takes the first progress row whose JobID matches. When there is none, indexing the empty
        ' array throws and the instance is never built.
        _ProgressRow = SharedCode.JobMonitor.Progress.Select("JobID=" & Job.JobID)(0)

        _SageConnection = GetSageConnectionInfo(Job.SageConnectionID)

        ' Loaded once per run, so later changes to the expressions are not seen by this instance.
        Expressions = GetExpressions(Job)


        ' The form's handlers are attached only when a form is passed, so unattended runs raise
        ' these events with no subscribers unless other code adds handlers.
        If UIForm IsNot Nothing Then
            _Form = UIForm
            AddHandler ExportComplete, AddressOf _Form.ExportComplete
            AddHandler ExportBegin, AddressOf _Form.ExportBegin
            AddHandler ExportError, AddressOf _Form.ExportError
            AddHandler ShowPageResponse, AddressOf _Form.ShowPageResponse
        End If

        LogBuilder.AppendLine("Job """ & Job.JobName & """ Init Sage connection")

        _JobCategory = GetJobCategoryInfo(Job.CategoryID)

        If SageConnection IsNot Nothing Then
            ' The schema is chosen by the data version read from the company path. Export tables
            ' are this job's enabled mappings in SortOrder, and that order decides load order in
            ' GetSageData; it matters there because a child table is narrowed by the key values of
            ' a parent that has already been loaded.
            _SageSchema = GetSageSchemaData(SageSDOObjects.[Shared].GetDataVersion(SageConnection.SageAccDataPath))
            _ExportTables = SharedCode.AppDataSet.TableMapping.Select("JobID=" & Job.JobID & " AND IsEnabled=1", "SortOrder")
        Else
            ' Without a connection, SageSchema and ExportTables stay Nothing. The error is
            ' recorded (and shown when a form exists) and the progress row is cancelled, so each
            ' loader returns at its first cancel check.
            LogBuilder.AppendLine("Job """ & Job.JobName & """ There is no sage connection selected for this job, please edit the job and select a connection")
            LogReportError("No Sage Connection", "There is no sage connection selected for this job, please edit the job and select a connection", True)
            SyncLock JobMonitor.Progress
                ProgressRow.Cancel = True
            End SyncLock
            ' DoEvents pumps the UI message queue, so the form and progress display can repaint
            ' while this work runs on the calling thread.
            Application.DoEvents()
        End If


    End Sub
#End Region


#Region "UI"
    Public ReadOnly Property HasUI As Boolean
        Get
            Return _Form IsNot Nothing
        End Get
    End Property

    Public ReadOnly Property UIForm As Form1
        Get
            Return _Form
        End Get
    End Property
#End Region

#Region "Job"

    Public Property Job As DataDataSet.JobsRow
        Get
            Return _Job
        End Get
        Set(value As DataDataSet.JobsRow)
            _Job = value
        End Set
    End Property

#End Region

#Region "SageConnection"

    Public Property SageConnection As DataDataSet.SageConnectionsRow
        Get
            Return _SageConnection
        End Get
        Set(value As DataDataSet.SageConnectionsRow)
            _SageConnection = value
        End Set
    End Property

#End Region


    Public Property JobCategory As DataDataSet.JobCategoriesRow
        Get
            Return _JobCategory
        End Get
        Set(value As DataDataSet.JobCategoriesRow)
            _JobCategory = value
        End Set
    End Property


    Public ReadOnly Property SageSchema As SageSchema
        Get
            Return _SageSchema
        End Get
    End Property

#Region "Export Data"

    ''' <summary>
    ''' DataSet the loaders fill, with one table per export table, a single joined table, or the
    ''' fixed SOI tables. CleanUp clears and disposes it, so it must not be used after CleanUp.
    ''' </summary>
    Public ReadOnly Property SageData As System.Data.DataSet
        Get
            Return _SageData
        End Get
    End Property
    Dim _SageData As New System.Data.DataSet("SageData")

#End Region

#Region "Error Logger"

    ''' <summary>
    ''' Errors of this run only. Its row count becomes LastRunErrorCount, decides whether mail is
    ''' sent under OnError, and is passed to SaveErrorLog at the end.
    ''' </summary>
    Public Property ThisSessionErrors As New ExportErrors


#End Region

    ''' <summary>
    ''' True when more than one table was loaded. After GetSageDataJoined there is only
    ''' "JoinedData", so it is False; after GetSageDataSOI, with Transactions removed, three tables
    ''' remain.
    ''' </summary>
    Public ReadOnly Property HasChildTable As Boolean
        Get
            Return SageData.Tables.Count > 1
        End Get
    End Property


#Region "Cleanup"

    ''' <summary>
    ''' Final step of a run. UpdateModifiedDate decides whether LastExported is stamped; that stamp
    ''' is what the next delta run compares RECORD_MODIFY_DATE and image file times against.
    ''' </summary>
    Public Sub CleanUp(UpdateModifiedDate As Boolean)


        LogBuilder.AppendLine("Job """ & Job.JobName & """ CleanUp")

        ' SageData is released first; nothing after this reads export data.
        _SageData.Clear()
        _SageData.Dispose()

        ' Job rows are shared with other threads, hence the lock on AppDataSet.Jobs. LastExported
        ' is only stamped for a run that was not cancelled, but the error count is stored either
        ' way.
        SyncLock AppDataSet.Jobs
            If Not ProgressRow.Cancel Then
                If UpdateModifiedDate Then
                    Job.LastExported = DateTime.Now.ToString
                End If
            End If
            Job.LastRunErrorCount = ThisSessionErrors.ErrorLogs.Rows.Count
        End SyncLock

        Application.DoEvents()


        Dim SendMail As Boolean = False
        ' Always sends mail after every run and OnError only when at least one error row exists.
        ' Any other setting sends nothing.
        Select Case My.Settings.Notifications
            Case NotificationReport.Always
                SendMail = True
            Case NotificationReport.OnError
                If ThisSessionErrors.ErrorLogs.Rows.Count > 0 Then SendMail = True
        End Select

        If SendMail = True Then

            LogBuilder.AppendLine("Job """ & Job.JobName & """ Send Mail")


            ' Placeholders in the HTML template are replaced literally. Scheduled reads No when a
            ' form is attached and Yes otherwise.
            Dim Html As String = My.Resources.EmailTemplate
            Html = Html.Replace("[JobName]", Job.JobName)
            Html = Html.Replace("[JobID]", Job.JobID)
            Html = Html.Replace("[LastExported]", Job.LastExported)
            Html = Html.Replace("[LastRunErrorCount]", Job.LastRunErrorCount)
            If HasUI Then
                Html = Html.Replace("[Scheduled]", "No")
            Else
                Html = Html.Replace("[Scheduled]", "Yes")
            End If


            Dim mailMan As New Chilkat.MailMan
            mailMan.UnlockComponent("YOUR_CHILKAT_UNLOCK_CODE")

            ' Each SMTP setting is applied only when it is non-empty; otherwise the mailer keeps
            ' its own default for that value.
            If My.Settings.SmtpServer <> "" Then
                mailMan.SmtpHost = My.Settings.SmtpServer
            End If

            If My.Settings.SmtpUser <> "" Then
                mailMan.SmtpUsername = My.Settings.SmtpUser
            End If

            If My.Settings.SmtpPassword <> "" Then
                mailMan.SmtpPassword = My.Settings.SmtpPassword
            End If

            If My.Settings.SmtpPort <> "" Then
                mailMan.SmtpPort = My.Settings.SmtpPort
            End If

            Dim email As New Chilkat.Email
            email.SetHtmlBody(Html)

            email.Subject = "Exporter for Sage: Job Report"
            ' The recipient and sender come straight from settings; AddTo is given an empty
            ' display name.
            email.AddTo("", My.Settings.ToEmail)
            email.From = My.Settings.FromEmail


            ' On a failed send, the SMTP error is added to the session log as HTML and
            ' LastRunErrorCount is taken again, because the count stored above was taken before
            ' this new error row existed.
            If mailMan.SendEmail(email) Then
            Else
                LogReportHtmlError("SMTP Error", mailMan.LastErrorHtml, "", Nothing, True)
                SyncLock AppDataSet.Jobs
                    Job.LastRunErrorCount = ThisSessionErrors.ErrorLogs.Rows.Count
                End SyncLock
                Application.DoEvents()
            End If
        End If

        ' A second, unlocked stamp of LastExported for runs that were not cancelled. With a form
        ' attached, a message box warns when the run logged any errors.
        If Not ProgressRow.Cancel Then
            If UpdateModifiedDate Then
                Job.LastExported = DateTime.Now.ToString
            End If

            If HasUI Then
                If ThisSessionErrors.ErrorLogs.Rows.Count > 0 Then
                    MsgBox("Export Complete With Errors: " & Job.JobName, MsgBoxStyle.Exclamation, "Export")
                End If
            End If

        End If


        ' Deleting the row frees a slot: waiting jobs compare their row's index with
        ' MaxActiveJobs, so every row behind this one moves up a place. When no rows remain,
        ' SaveData(False) persists application data once, after the last running job.
        If ProgressRow IsNot Nothing Then
            SyncLock JobMonitor.Progress
                ProgressRow.Delete()

                If JobMonitor.Progress.Rows.Count = 0 Then
                    SaveData(False)
                End If
            End SyncLock
            Application.DoEvents()
        End If


        ' ExportComplete is raised before the error log is saved, so handlers see the job already
        ' updated but the error log not yet written.
        RaiseEvent ExportComplete(Me, New ExportCompleteEventArgs(Job))
        SaveErrorLog(Job, ThisSessionErrors)
        System.GC.Collect()

    End Sub

#End Region


#Region "Abstract Code"

    ''' <summary>
    ''' Each derived exporter supplies the actual export, working from the data the loaders below
    ''' put into SageData.
    ''' </summary>
    Public MustOverride Sub Export()

    ''' <summary>
    ''' Loads each enabled export table into its own DataTable. For every table it builds a SELECT
    ''' from mapped fields, filters and relation keys, narrows child tables by keys already loaded
    ''' for their parent, types the columns from the schema, fills, drops old rows for delta
    ''' exports, then applies fixed values, custom fields and column order. After all tables it
    ''' links them with DataRelations, optionally prunes parents without children, and can map
    ''' columns to XML attributes.
    ''' </summary>
    Public Sub GetSageData()

        If My.Settings.EnableLogging And Job.EnabledLogging Then LogBuilder.AppendLine("Job """ & Job.JobName & """ GetSageData")

        If ProgressRow.Cancel Then
            If My.Settings.EnableLogging And Job.EnabledLogging Then
                LogBuilder.AppendLine("Job """ & Job.JobName & """ Canceled")
            End If

            Exit Sub
        End If

        ' Jobs set to use joins get one flat table from a single joined query instead.
        If Job.UseJoins Then
            GetSageDataJoined()
            Exit Sub
        End If

        ' False means RECORD_MODIFY_DATE was added only so delta filtering could run, and the
        ' column is removed afterwards. It is reset to True for each table.
        Dim DataHasBeenFiltered As Boolean = True




        ''Get Sage data connection information
        RaiseEvent ExportBegin(Me, New ExportBeginEventArgs(Job))
        Application.DoEvents()

        ' Queue wait. The job may start only when its row's index in the progress table is below
        ' MaxActiveJobs, and it polls once a second. Example with MaxActiveJobs = 2: rows at index
        ' 0 and 1 run, while the row at index 2 waits until CleanUp deletes an earlier row.
        ' Cancelling while waiting jumps to CancelPending, which just exits.
        While _ProgressRow.Table.Rows.IndexOf(_ProgressRow) >= My.Settings.MaxActiveJobs
            If _ProgressRow.Cancel Then
                If My.Settings.EnableLogging And Job.EnabledLogging Then
                    LogBuilder.AppendLine("Job """ & Job.JobName & """ Canceled")
                End If
                SyncLock JobMonitor.Progress
                    ProgressRow.Text = "Cancel Pending..."
                End SyncLock
                GoTo CancelPending
            End If
            Thread.Sleep(1000)

        End While

        SyncLock JobMonitor.Progress
            ProgressRow.Text = "Loading sage data, please wait..."
            ProgressRow.Value = 0
        End SyncLock

        Application.DoEvents()

        ' The connection row is read again by ID. If connecting fails, the job is cancelled and
        ' logged, and the method returns before any table is added.
        Dim SageConnection As DataDataSet.SageConnectionsRow = GetSageConnectionInfo(Job.SageConnectionID)


        ''Connent to sage
        Dim sageConnector As New Sage.SageConnector
        sageConnector.CompanyPath = SageConnection.SageAccDataPath
        sageConnector.UserName = SageConnection.UserName
        sageConnector.Password = SageConnection.Password


        Try
            sageConnector.ConnectWithODBC(10)
        Catch ex As Exception

            If My.Settings.EnableLogging And Job.EnabledLogging Then
                LogBuilder.AppendLine("Job """ & Job.JobName & """ Error:" & ex.Message)
            End If
            SyncLock JobMonitor.Progress
                ProgressRow.Cancel = True
            End SyncLock
            Application.DoEvents()
            LogReportError("Connect To Sage Failed", ex.Message, True)
            Exit Sub
        End Try

        Dim IterationCount As Integer = 0

        ' Tables are processed in SortOrder, so a parent must come before its child for the
        ' child's IN filter to use the parent's keys.
        For Each ExportTable As DataDataSet.TableMappingRow In ExportTables
            Dim TableSchema As SageSchema.SageTablesRow = SageSchema.SageTables.Select("TableID=" & ExportTable.TableID)(0)
            ' Name of the table inside SageData: the table's export alias if set, else its ODBC
            ' name. It also keys PrimaryKeys, names relations and labels errors, while the SQL
            ' itself always uses the ODBC name.
            Dim SageTableName As String = IIf(ExportTable.ExportAlias <> "", ExportTable.ExportAlias, TableSchema.NameOdbc)
            ''Export this table
            If My.Settings.EnableLogging And Job.EnabledLogging Then
                LogBuilder.AppendLine("Job """ & Job.JobName & """ Exporting:""" & SageTableName & """ Data")
            End If
            ' Both branches leave the loop, and the logging check only decides whether the cancel
            ' line is written. Tables already loaded are kept, and relations are still built after
            ' the loop.
            If ProgressRow.Cancel Then
                If Not (My.Settings.EnableLogging And Job.EnabledLogging) Then
                    Exit For
                End If

                LogBuilder.AppendLine("Job """ & Job.JobName & """ Canceled")

                Exit For

            End If
            '' create the query string

            DataHasBeenFiltered = True
            Dim SelectQuery As String = ""

            ' Each filter appends its own Clause text followed by _Operator formatted with the
            ' field name as {0} and the prepared value as {1}. Example: Clause "WHERE", _Operator
            ' "{0}='{1}'", field ACCOUNT_REF and value ABC give " WHERE ACCOUNT_REF='ABC'".
            For Each DataFilter As DataDataSet.DataFiltersRow In AppDataSet.DataFilters.Select("TableMappingID=" & ExportTable.TableMappingID)

                ' The schema row supplies the filter field's data type. A filter naming a field
                ' the schema lacks makes the (0) index throw, and that happens outside the
                ' per-table Try.
                Dim sageField As SageSchema.SageFieldsRow = SageSchema.SageFields.Select("TableID=" & TableSchema.TableID & " AND NameOdbc='" & DataFilter.FieldName & "'")(0)
                Dim SageFieldName As String = DataFilter.FieldName
                Dim Value As String = DataFilter.Value


                ' Expression keys are compared case-insensitively with the raw filter value. With
                ' no match, Date and DateTime fields have their value parsed with the current
                ' culture and rewritten as yyyy-MM-dd or yyyy-MM-dd HH:mm:ss; other types pass
                ' through unchanged before FixForSQL.
                Dim ExpressionsEquals = From items In Expressions _
                    Where items.Key.ToLower = Value.ToLower

                Dim FirstOrDefault = ExpressionsEquals.Select(Function(items) items.Value).FirstOrDefault
                If FirstOrDefault IsNot Nothing Then
                    Value = FirstOrDefault
                Else
                    Select Case sageField.DataType
                        Case SageDataType.DateTime
                            Value = Convert.ToDateTime(Value).ToString("yyyy-MM-dd HH:mm:ss")
                        Case SageDataType.Date
                            Value = Convert.ToDateTime(Value).ToString("yyyy-MM-dd")
                    End Select
                End If

                SelectQuery &= " " & DataFilter.Clause & " " & String.Format(DataFilter._Operator, DataFilter.FieldName, SharedCode.FixForSQL(Value))
            Next

            ' {0} is the comma-joined column list, {1} the ODBC table name (never the alias), and
            ' {2} the filter text, which brings its own leading space and clause word.
            Dim SelectPlaceHolder As String = "SELECT {0} FROM {1}{2}"
            ' Set once the table's primary key is found among the mapped fields, which tells the
            ' step after the loops that the key is already selected.
            Dim AllRelationsAreFields As Boolean = False

            Dim fieldsList As New List(Of String)
            Dim fieldsDictionary As New Dictionary(Of String, String)




            ' For Database jobs, aliases are ignored: columns keep their ODBC names and the
            ' primary key isn't recorded in PrimaryKeys.
            If Job.ExportTo = ExportTo.Database Then
                ' fieldsDictionary maps each result column name to its ODBC field name. After
                ' FillSchema it is used to type every known column from the Sage schema.
                For Each FieldMapping As DataDataSet.FieldMappingRow In AppDataSet.FieldMapping.Select("TableMappingID=" & ExportTable.TableMappingID)
                    If Not fieldsList.Contains(FieldMapping.FieldName) Then
                        fieldsList.Add(FieldMapping.FieldName)
                        fieldsDictionary.Add(FieldMapping.FieldName, FieldMapping.FieldName)
                    End If

                    If FieldMapping.FieldName = TableSchema.PrimaryKeyOdbc Then
                        AllRelationsAreFields = True
                    End If
                Next

            Else

                For Each FieldMapping As DataDataSet.FieldMappingRow In AppDataSet.FieldMapping.Select("TableMappingID=" & ExportTable.TableMappingID)
                    ' An aliased field is selected as "FIELD AS 'Alias'", so the result column
                    ' carries the alias and the dictionary is keyed by the alias. Duplicates are
                    ' detected on the whole select expression, so the same field under two
                    ' different aliases is selected twice.
                    Dim exportField As String = IIf(FieldMapping.ExportAlias <> "", FieldMapping.FieldName & " AS '" & FieldMapping.ExportAlias & "'", FieldMapping.FieldName)
                    If Not fieldsList.Contains(exportField) Then
                        fieldsList.Add(exportField)
                        If FieldMapping.ExportAlias <> "" Then
                            fieldsDictionary.Add(FieldMapping.ExportAlias, FieldMapping.FieldName)
                        Else
                            fieldsDictionary.Add(FieldMapping.FieldName, FieldMapping.FieldName)
                        End If

                    End If

                    If FieldMapping.FieldName = TableSchema.PrimaryKeyOdbc Then
                        AllRelationsAreFields = True
                        ' Only the first primary-key name seen for a table is recorded, with the
                        ' alias preferred when the mapping has one.
                        If Not PrimaryKeys.ContainsKey(SageTableName) Then
                            PrimaryKeys.Add(SageTableName, IIf(FieldMapping.ExportAlias <> "", FieldMapping.ExportAlias, FieldMapping.FieldName))
                        End If
                    End If
                Next

            End If

            ' Adds the primary key under its ODBC name only when the table has one, no selected
            ' column carries that name bare or as an alias, and a mapping row for that field
            ' exists.
            If AllRelationsAreFields = False And TableSchema.PrimaryKeyOdbc <> "" Then
                If Not fieldsList.Where(Function(Items) Items = TableSchema.PrimaryKeyOdbc Or Items.EndsWith(" AS '" & TableSchema.PrimaryKeyOdbc & "'")).Count > 0 Then
                    If AppDataSet.FieldMapping.Select("TableMappingID=" & ExportTable.TableMappingID & " AND FieldName='" & TableSchema.PrimaryKeyOdbc & "'").Length > 0 Then
                        fieldsList.Add(TableSchema.PrimaryKeyOdbc)
                        fieldsDictionary.Add(TableSchema.PrimaryKeyOdbc, TableSchema.PrimaryKeyOdbc)
                        If Not PrimaryKeys.ContainsKey(SageTableName) Then
                            PrimaryKeys.Add(SageTableName, TableSchema.PrimaryKeyOdbc)
                        End If
                    End If

                End If
            End If


            ' A table that is a relation parent must select its join column, or child filtering
            ' and DataRelation creation would find no such column. Only the first relation found
            ' is checked here, and a duplicate dictionary key is swallowed because the column may
            ' already be mapped under that name.
            Dim Relations As DataDataSet.TableRelationsRow() = AppDataSet.TableRelations.Select("JobID=" & Job.JobID & " AND ParentTable=" & ExportTable.TableID)

            If Relations.Length > 0 Then
                If Not fieldsList.Where(Function(Items) Items = Relations(0).ParentColumn Or Items.EndsWith(" AS '" & Relations(0).ParentColumn & "'")).Count > 0 Then
                    fieldsList.Add(Relations(0).ParentColumn)
                    Try
                        fieldsDictionary.Add(Relations(0).ParentColumn, Relations(0).ParentColumn)
                    Catch ex As Exception

                    End Try

                End If
            End If


            ' Same guarantee on the child side: the child's join column is selected even when it
            ' is not mapped as an export field.
            Relations = AppDataSet.TableRelations.Select("JobID=" & Job.JobID & " AND ChildTable=" & ExportTable.TableID)
            If Relations.Length > 0 Then
                If Not fieldsList.Where(Function(Items) Items = Relations(0).ChildColumn Or Items.EndsWith(" AS '" & Relations(0).ChildColumn & "'")).Count > 0 Then
                    fieldsList.Add(Relations(0).ChildColumn)
                    Try
                        fieldsDictionary.Add(Relations(0).ChildColumn, Relations(0).ChildColumn)
                    Catch ex As Exception

                    End Try
                End If
            End If

            'If we only want deltas, we must select the modify date for these tables
            If ExportTable.ExportUpdatedDataOnly Then
                ' Delta exports need RECORD_MODIFY_DATE, which is added only when the schema says
                ' the table has it. When the mapping did not already include it, the flag marks it
                ' for removal after filtering.
                If CInt(SageSchema.SageFields.Compute("COUNT(NameOdbc)", "TableID=" & ExportTable.TableID & " AND NameOdbc='RECORD_MODIFY_DATE'")) > 0 Then
                    If Not fieldsList.Contains("RECORD_MODIFY_DATE") Then
                        fieldsList.Add("RECORD_MODIFY_DATE")
                        fieldsDictionary.Add("RECORD_MODIFY_DATE", "RECORD_MODIFY_DATE")
                        DataHasBeenFiltered = False
                    End If
                End If
            End If


            ' Alphabetical order only affects the SELECT text; the final column order comes from
            ' ColumnOrder further down.
            fieldsList.Sort()

            ' For each relation where this table is the child and the parent is already in
            ' SageData, the distinct parent key values become an IN condition. String keys are
            ' quoted with embedded quotes doubled, e.g. A1 and O'B give CHILD IN('A1','O''B');
            ' other types are listed bare, e.g. IN(5,7). A parent that loaded no rows adds no
            ' condition, so the child is then not narrowed.
            Dim ChildDataQuery As New List(Of String)
            Relations = AppDataSet.TableRelations.Select("JobID=" & Job.JobID & " AND ChildTable=" & ExportTable.TableID)

            If Relations.Length > 0 Then
                For Each Relation As DataDataSet.TableRelationsRow In Relations
                    Dim ParentSageTable As SageSchema.SageTablesRow = SageSchema.SageTables.Select("TableID=" & Relation.ParentTable)(0)
                    Dim ChildSageTable As SageSchema.SageTablesRow = SageSchema.SageTables.Select("TableID=" & Relation.ChildTable)(0)


                    Dim ParentTable As DataDataSet.TableMappingRow = AppDataSet.TableMapping.Select("JobID=" & Job.JobID & " AND TableID=" & Relation.ParentTable)(0)
                    Dim ChildTable As DataDataSet.TableMappingRow = AppDataSet.TableMapping.Select("JobID=" & Job.JobID & " AND TableID=" & Relation.ChildTable)(0)

                    Dim ParentSageName As String = IIf(ParentTable.ExportAlias <> "", ParentTable.ExportAlias, ParentSageTable.NameOdbc)
                    Dim ChildSageName As String = IIf(ChildTable.ExportAlias <> "", ChildTable.ExportAlias, ChildSageTable.NameOdbc)

                    Dim ParentField As DataDataSet.FieldMappingRow = AppDataSet.FieldMapping.Select("TableMappingID=" & ParentTable.TableMappingID & " AND FieldName='" & Relation.ParentColumn & "'")(0)
                    Dim ChildField As DataDataSet.FieldMappingRow = AppDataSet.FieldMapping.Select("TableMappingID=" & ChildTable.TableMappingID & " AND FieldName='" & Relation.ChildColumn & "'")(0)

                    Dim ParentFieldName As String = IIf(ParentField.ExportAlias <> "", ParentField.ExportAlias, Relation.ParentColumn)
                    Dim ChildFieldName As String = IIf(ChildField.ExportAlias <> "", ChildField.ExportAlias, Relation.ChildColumn)


                    Dim ParentColumn As SageSchema.SageFieldsRow = SageSchema.SageFields.Select("TableID=" & Relation.ParentTable & " AND NameOdbc='" & Relation.ParentColumn & "'")(0)
                    Dim childColumn As SageSchema.SageFieldsRow = SageSchema.SageFields.Select("TableID=" & Relation.ChildTable & " AND NameOdbc='" & Relation.ChildColumn & "'")(0)


                    Dim IncludeWithParentDataTable As DataDataSet.TableMappingRow = AppDataSet.TableMapping.Select("JobID=" & Job.JobID & " AND TableID=" & ParentSageTable.TableID)(0)
                    Dim IncludeWithParentDataFilters As DataDataSet.DataFiltersRow() = AppDataSet.DataFilters.Select("TableMappingID=" & IncludeWithParentDataTable.TableMappingID)


                    If SageData.Tables.Contains(ParentSageName) Then
                        Dim values As New List(Of String)
                        For Each parentRow As System.Data.DataRow In SageData.Tables(ParentSageName).Rows
                            If values.Contains(parentRow(ParentColumn.NameOdbc)) = False Then
                                values.Add(parentRow(ParentColumn.NameOdbc))
                            End If
                        Next
                        If values.Count > 0 Then
                            Select Case GetDbType(ParentColumn.DataType)
                                Case Data.DbType.[String], Data.DbType.AnsiString, Data.DbType.AnsiStringFixedLength, Data.DbType.StringFixedLength
                                    ChildDataQuery.Add(Relation.ChildColumn & " IN('" & String.Join("','", values.Select(Function(v) v.Replace("'", "''")).ToArray) & "')")
                                Case Else
                                    ChildDataQuery.Add(Relation.ChildColumn & " IN(" & String.Join(",", values.ToArray) & ")")
                            End Select

                        End If

                    End If
                Next
            End If

            If ChildDataQuery.Count > 0 Then

                ' With no user filters the IN conditions open the WHERE themselves; otherwise they
                ' are joined to the existing filters with AND.
                If SelectQuery = "" Then
                    SelectQuery = " WHERE " & String.Join(" AND ", ChildDataQuery.ToArray)
                Else
                    SelectQuery = SelectQuery & " AND " & String.Join(" AND ", ChildDataQuery.ToArray)
                End If

            End If

            '' Execute the query

            SelectQuery = String.Format(SelectPlaceHolder, String.Join(",", fieldsList.ToArray), TableSchema.NameOdbc, SelectQuery)
            Try
                ' The table is added to SageData before any query runs, so a failure leaves an
                ' empty table behind. FillSchema builds the columns first, so each column that
                ' maps to a schema field can be given the schema's .NET type before OdbcFill loads
                ' the rows; columns outside the dictionary keep the type FillSchema gave them.
                Dim SageTable As System.Data.DataTable = SageData.Tables.Add(SageTableName)
                sageConnector.FillSchema(SelectQuery, SageTable)

                For Each SageTableColumn As System.Data.DataColumn In SageTable.Columns

                    If fieldsDictionary.ContainsKey(SageTableColumn.ColumnName) Then
                        Dim OriginalColumnName As String = fieldsDictionary.Item(SageTableColumn.ColumnName)
                        Dim sageSchemaData As SageSchema.SageFieldsRow = SageSchema.SageFields.Select("TableID=" & TableSchema.TableID & " AND NameOdbc='" & OriginalColumnName & "'")(0)

                        SageTableColumn.DataType = GetDataType(sageSchemaData.DataType)
                    End If

                Next
                sageConnector.OdbcFill(SelectQuery, SageTable)


                ' A cancel after the fill leaves the loop; the table just filled stays in SageData
                ' without its post-processing.
                If ProgressRow.Cancel Then
                    Exit For
                End If

                Dim LastExportedDate As DateTime

                ' Delta filtering runs only when the table asks for it and LastExported parses.
                ' Rows modified before that moment are deleted; rows with an empty or unreadable
                ' modify date are kept. Example: last export at 10:00, a row modified at 09:59
                ' compares below zero and is deleted, while one modified at 10:00 is kept.
                If ExportTable.ExportUpdatedDataOnly AndAlso DateTime.TryParse(Job.LastExported, LastExportedDate) Then

                    If SageTable.Columns.Contains("RECORD_MODIFY_DATE") Then
                        For Each Row As System.Data.DataRow In SageTable.Rows()
                            Dim RecordModifyDate As DateTime
                            If DateTime.TryParse("" & Row("RECORD_MODIFY_DATE"), RecordModifyDate) Then
                                If DateTime.Compare(RecordModifyDate, LastExportedDate) < 0 Then
                                    Row.Delete()
                                End If
                            End If
                        Next
                        ' The column is dropped only when it was added just for this filter, so a
                        ' mapped RECORD_MODIFY_DATE stays in the output.
                        If DataHasBeenFiltered = False Then
                            SageTable.Columns.Remove("RECORD_MODIFY_DATE")
                        End If

                        ' AcceptChanges on the whole DataSet removes the rows marked deleted here
                        ' from every table.
                        SageData.AcceptChanges()

                    End If

                End If

                ' Fixed values and column names follow the output naming: the alias unless the job
                ' exports to a database, where columns keep their ODBC names.
                For Each FieldMapping As DataDataSet.FieldMappingRow In AppDataSet.FieldMapping.Select("TableMappingID=" & ExportTable.TableMappingID)
                    Dim ExportField As String

                    If FieldMapping.ExportAlias <> "" AndAlso Job.ExportTo <> ExportTo.Database Then
                        ExportField = FieldMapping.ExportAlias
                    Else
                        ExportField = FieldMapping.FieldName
                    End If

                    ' UseWhenNoExportValue fills only rows whose value is null or empty, since ""
                    ' & DBNull gives ""; AlwaysUseFixedValue overwrites every row. An empty
                    ' FixedValue skips both.
                    If FieldMapping.FixedValue <> "" Then
                        Select Case FieldMapping.FixedValueMode
                            Case FixedValueMode.UseWhenNoExportValue
                                For Each row As DataRow In SageTable.Rows
                                    If "" & row(ExportField) = "" Then
                                        row(ExportField) = FieldMapping.FixedValue
                                    End If
                                Next
                            Case FixedValueMode.AlwaysUseFixedValue
                                For Each row As DataRow In SageTable.Rows
                                    row(ExportField) = FieldMapping.FixedValue
                                Next
                        End Select

                    End If


                    ' This loop sits inside the field-mapping loop, so custom fields are applied
                    ' once per mapping row with the same result each time, and a table with no
                    ' field mappings gets no custom fields at all. Deleted custom-field rows are
                    ' skipped.
                    For Each customField As DataDataSet.CustomFieldsRow In From Rows As DataDataSet.CustomFieldsRow In AppDataSet.CustomFields Where Rows.RowState <> DataRowState.Deleted AndAlso Rows.TableMappingID = ExportTable.TableMappingID

                        Dim value = customField.Value
                        Dim ValueIsSet As Boolean = True
                        ' A missing custom column is created with the type
                        ' GetDataTypeForCustomField picks; an existing column of that name is
                        ' reused as it is.
                        If Not SageTable.Columns.Contains(customField.FieldName) Then
                            Dim sageColumn As New DataColumn(customField.FieldName)
                            sageColumn.DataType = GetDataTypeForCustomField(customField)
                            SageTable.Columns.Add(sageColumn)
                        End If

                        ' {currentdate} and {lastexported}, matched ignoring case, become date
                        ' text. A DataFormat starting "DateTime:" supplies the format after its
                        ' 9-character prefix, e.g. "DateTime:dd/MM/yyyy" gives "dd/MM/yyyy"; any
                        ' other format gives yyyy-MM-dd.
                        If customField.IsExpression Then

                            Select Case customField.Value.ToLower
                                Case "{currentdate}"
                                    If customField.DataFormat.StartsWith("DateTime:", StringComparison.OrdinalIgnoreCase) Then
                                        value = DateTime.Now.ToString(customField.DataFormat.Substring(9))
                                    Else
                                        value = DateTime.Now.ToString("yyyy-MM-dd")
                                    End If
                                Case "{lastexported}"
                                    Dim DateHasBeenExported As DateTime
                                    ' A job that was never exported, or whose stamp does not
                                    ' parse, uses a date twenty years before now, so the token
                                    ' still yields a date.
                                    If Not DateTime.TryParse(Job.LastExported, DateHasBeenExported) Then
                                        DateHasBeenExported = DateTime.Now.AddYears(-20)
                                    End If

                                    If customField.DataFormat.StartsWith("DateTime:", StringComparison.OrdinalIgnoreCase) Then
                                        value = DateHasBeenExported.ToString(customField.DataFormat.Substring(9))
                                    Else
                                        value = DateHasBeenExported.ToString("yyyy-MM-dd")
                                    End If

                                ' Any other expression becomes a computed DataColumn.Expression,
                                ' evaluated by the DataTable itself, so no value is written into
                                ' rows. An invalid expression throws and ends this table through
                                ' the Catch below.
                                Case Else
                                    ValueIsSet = False
                                    SageTable.Columns(customField.FieldName).Expression = customField.Value
                                    ''CAREFUL Might throw an exception.

                            End Select

                        Else

                            ' Plain values are reformatted only for string columns with a
                            ' DataFormat other than "None". "DateTime:" parses the value as a
                            ' date; "Double:" (7-character prefix) parses it as a number, e.g.
                            ' "Double:0.00" turns "3.5" into "3.50".
                            If SageTable.Columns(customField.FieldName).DataType Is GetType(String) Then
                                If customField.DataFormat <> "None" Then
                                    If customField.DataFormat.StartsWith("DateTime:", StringComparison.OrdinalIgnoreCase) Then
                                        value = Convert.ToDateTime(value).ToString(customField.DataFormat.Substring(9))
                                    ElseIf customField.DataFormat.StartsWith("Double:", StringComparison.OrdinalIgnoreCase) Then
                                        Dim d As Double = Double.Parse(value)
                                        value = d.ToString(customField.DataFormat.Substring(7))
                                    End If
                                End If
                            End If

                        End If


                        ' The same single value is written into every row of the table.
                        If ValueIsSet Then
                            For Each row As DataRow In SageTable.Rows
                                row(customField.FieldName) = value
                            Next
                        End If
                    Next


                    ' ColumnOrder is a comma list, and Remove drops the first empty entry, e.g.
                    ' the trailing one in "B,A,". Each listed column present in the table is moved
                    ' to the index of its position in the list, and missing names are skipped but
                    ' still use up their index. Example: "X,B,A" with no X puts B at 1 and A at 2.
                    Dim ColumnList As New List(Of String)(ExportTable.ColumnOrder.Split(","))
                    ColumnList.Remove("")
                    For i As Integer = 0 To ColumnList.Count - 1
                        If SageTable.Columns.Contains(ColumnList(i)) Then
                            If i <= SageTable.Columns.Count - 1 Then SageTable.Columns(ColumnList(i)).SetOrdinal(i)
                        End If
                    Next

                Next

            Catch ex As Exception
                ' Any failure for a table (query, type conversion, custom expression) is logged
                ' with the table name and cancels the job, and the method then exits without
                ' building relations.
                LogReportError(ex, SageTableName, Nothing, True)
                SyncLock JobMonitor.Progress
                    ProgressRow.Cancel = True
                End SyncLock
                Application.DoEvents()
                If My.Settings.EnableLogging And Job.EnabledLogging Then
                    LogBuilder.AppendLine("Job """ & Job.JobName & """ Error:" & ex.Message)
                End If
                GoTo CancelPending
            End Try
            IterationCount += 1

            SyncLock JobMonitor.Progress
                ' Progress is the share of tables finished, rounded to two decimals: after 1 of 3
                ' tables the value is 33.33.
                ProgressRow.Value = Math.Round((IterationCount / ExportTables.Length) * 100, 2)
            End SyncLock
            Application.DoEvents()
        Next

        ' The connection is closed only after all tables have been read, since every table uses
        ' the same connector.
        sageConnector.Disconnect()

        ''Create relationships
        For Each Relation As DataDataSet.TableRelationsRow In AppDataSet.TableRelations.Select("JobID=" & Job.JobID)
            Dim ParentSageTable As SageSchema.SageTablesRow = SageSchema.SageTables.Select("TableID=" & Relation.ParentTable)(0)
            Dim ChildSageTable As SageSchema.SageTablesRow = SageSchema.SageTables.Select("TableID=" & Relation.ChildTable)(0)


            Dim ParentTable As DataDataSet.TableMappingRow = AppDataSet.TableMapping.Select("JobID=" & Job.JobID & " AND TableID=" & Relation.ParentTable)(0)
            Dim ChildTable As DataDataSet.TableMappingRow = AppDataSet.TableMapping.Select("JobID=" & Job.JobID & " AND TableID=" & Relation.ChildTable)(0)

            Dim ParentSageName As String = IIf(ParentTable.ExportAlias <> "", ParentTable.ExportAlias, ParentSageTable.NameOdbc)
            Dim ChildSageName As String = IIf(ChildTable.ExportAlias <> "", ChildTable.ExportAlias, ChildSageTable.NameOdbc)

            Dim ParentField As DataDataSet.FieldMappingRow = AppDataSet.FieldMapping.Select("TableMappingID=" & ParentTable.TableMappingID & " AND FieldName='" & Relation.ParentColumn & "'")(0)
            Dim ChildField As DataDataSet.FieldMappingRow = AppDataSet.FieldMapping.Select("TableMappingID=" & ChildTable.TableMappingID & " AND FieldName='" & Relation.ChildColumn & "'")(0)

            Dim ParentFieldName As String = IIf(ParentField.ExportAlias <> "", ParentField.ExportAlias, Relation.ParentColumn)
            Dim ChildFieldName As String = IIf(ChildField.ExportAlias <> "", ChildField.ExportAlias, Relation.ChildColumn)


            ' Relation names must be unique within SageData; a duplicate name makes Add throw and
            ' ends up in the handler below.
            Dim RelationName As String = ParentSageName & "." & ParentFieldName & "_" & ChildSageName & "." & ChildSageName
            Try
                SageData.Relations.Add(RelationName, SageData.Tables(ParentSageName).Columns(ParentFieldName), SageData.Tables(ChildSageName).Columns(ChildFieldName), False)

            Catch ex As Exception
                ' A failure here shows a message box, cancels the job, empties SageData and
                ' returns, so the export runs on no data.
                MsgBox(ParentSageName & "." & ParentFieldName & " > " & ChildSageName & "." & ChildFieldName & vbCrLf & ex.Message, MsgBoxStyle.Exclamation, "Relation Error")
                SyncLock JobMonitor.Progress
                    ProgressRow.Cancel = True
                End SyncLock
                Application.DoEvents()
                SageData.Clear()
                If My.Settings.EnableLogging And Job.EnabledLogging Then
                    LogBuilder.AppendLine("Job """ & Job.JobName & """ Relations Error:" & ex.Message)
                End If
                Exit Sub
            End Try
        Next


        ' Parent rows with no child rows in any of their child relations are deleted, and the
        ' passes repeat until one deletes nothing. Select() returns only rows not yet marked
        ' deleted, so each pass tests live rows and the loop always ends.
        If Job.OnlyIncludeRecordsWithChildren Then
            Dim dataDeleted As Boolean
            Do
                dataDeleted = False
                For Each sageTable As DataTable In SageData.Tables
                    If sageTable.ChildRelations.Count > 0 Then

                        For Each ParentRow In sageTable.Select().ToList()
                            Dim AnyChildren As Boolean = False
                            For Each Relation As DataRelation In sageTable.ChildRelations
                                If ParentRow.GetChildRows(Relation).Length > 0 Then
                                    AnyChildren = True
                                    Exit For
                                End If
                            Next

                            If AnyChildren = False Then
                                ParentRow.Delete()
                                dataDeleted = True
                            End If
                        Next

                    End If
                Next
            Loop While dataDeleted

        End If


        ' Every column is written as an XML attribute instead of an element when the DataSet is
        ' serialised.
        If Job.UseXMLAttrubutes Then
            For Each sagetable As DataTable In SageData.Tables
                For Each Column As DataColumn In sagetable.Columns
                    Column.ColumnMapping = MappingType.Attribute
                Next
            Next
        End If

        ' Removes the rows deleted by the pruning above before the data is handed on.
        SageData.AcceptChanges()


        Exit Sub
' Target of the cancel jumps; it simply returns with whatever has been loaded so far.
CancelPending:

        Exit Sub

    End Sub

    ''' <summary>
    ''' Runs one query joining every export table and loads it into a single table, "JoinedData". It
    ''' is reached only through GetSageData and GetSageDataSOI, which check for cancel before
    ''' delegating. Columns come back as TABLE.FIELD or as the alias and are shortened to FIELD
    ''' where that leaves no clash.
    ''' </summary>
    Public Sub GetSageDataJoined()
        LogBuilder.AppendLine("Job """ & Job.JobName & """ GetSageDataJoined")
        ''Get Sage data connection information
        RaiseEvent ExportBegin(Me, New ExportBeginEventArgs(Job))
        ' Same queue wait as in GetSageData: start only once the progress row's index is below
        ' MaxActiveJobs, polling every second.
        Do While _ProgressRow.Table.Rows.IndexOf(_ProgressRow) >= My.Settings.MaxActiveJobs

            If _ProgressRow.Cancel Then
                SyncLock JobMonitor.Progress
                    ProgressRow.Text = "Cancel Pending..."
                    LogBuilder.AppendLine("Job """ & Job.JobName & """ Canceled")
                End SyncLock
                GoTo CancelPending
            End If
            Thread.Sleep(1000)
        Loop
        SyncLock JobMonitor.Progress
            ProgressRow.Text = "Loading sage data, please wait..."
            ProgressRow.Value = 0
        End SyncLock

        Application.DoEvents()

        Dim SageConnection As DataDataSet.SageConnectionsRow = GetSageConnectionInfo(Job.SageConnectionID)


        ''Connent to sage
        Dim sageConnector As New Sage.SageConnector
        sageConnector.CompanyPath = SageConnection.SageAccDataPath
        sageConnector.UserName = SageConnection.UserName
        sageConnector.Password = SageConnection.Password


        Try
            sageConnector.ConnectWithODBC(10)
        Catch ex As Exception
            SyncLock JobMonitor.Progress
                ProgressRow.Cancel = True
            End SyncLock
            Application.DoEvents()
            LogReportError("Connect To Sage Failed", ex.Message, True)
            LogBuilder.AppendLine("Job """ & Job.JobName & """ Error:" & ex.Message)
            Exit Sub
        End Try


        ' All tables are listed comma-separated in FROM and joined only by the relation equalities
        ' added to WHERE.
        Dim SelectString As String = "SELECT "
        Dim FromString As String = "FROM "
        Dim fieldsList As New List(Of String)

        For Each ExportTable As DataDataSet.TableMappingRow In ExportTables
            Dim TableSchema As SageSchema.SageTablesRow = SageSchema.SageTables.Select("TableID=" & ExportTable.TableID)(0)
            FromString &= TableSchema.NameOdbc & ","
            ' For Database jobs, bare field names are selected instead of Table.Field aliases.
            If Job.ExportTo = ExportTo.Database Then
                For Each Field As DataDataSet.FieldMappingRow In AppDataSet.FieldMapping.Select("TableMappingID=" & ExportTable.TableMappingID)
                    ' For database exports the bare field name is what gets selected, so columns
                    ' come back under their plain ODBC names, and a field name shared by two
                    ' tables is selected once.
                    Dim FieldName As String = TableSchema.NameOdbc & "." & Field.FieldName & " AS '" & TableSchema.NameOdbc & "." & Field.FieldName & "'"

                    If Not fieldsList.Contains(Field.FieldName) Then
                        fieldsList.Add(Field.FieldName)
                    End If


                Next

            Else
                For Each Field As DataDataSet.FieldMappingRow In AppDataSet.FieldMapping.Select("TableMappingID=" & ExportTable.TableMappingID)
                    ' Other exports select each field qualified with its table: "STOCK.STOCK_CODE
                    ' AS 'Code'" when aliased, otherwise "STOCK.STOCK_CODE AS 'STOCK.STOCK_CODE'",
                    ' so the result column names stay unique across tables.
                    Dim FieldName As String = IIf(Field.ExportAlias <> "", TableSchema.NameOdbc & "." & Field.FieldName & " AS '" & Field.ExportAlias & "'", TableSchema.NameOdbc & "." & Field.FieldName & " AS '" & TableSchema.NameOdbc & "." & Field.FieldName & "'")

                    If Not fieldsList.Contains(FieldName) Then
                        fieldsList.Add(FieldName)
                    End If


                Next
            End If
            If ExportTable.ExportUpdatedDataOnly Then
                If CInt(SageSchema.SageFields.Compute("COUNT(NameOdbc)", "TableID=" & ExportTable.TableID & " AND NameOdbc='RECORD_MODIFY_DATE'")) > 0 Then
                    ' The modify date is selected under a table-qualified name, so the delta
                    ' filter below can find each table's own column.
                    If Not fieldsList.Contains(TableSchema.NameOdbc & ".RECORD_MODIFY_DATE AS '" & TableSchema.NameOdbc & ".RECORD_MODIFY_DATE'") Then
                        fieldsList.Add(TableSchema.NameOdbc & ".RECORD_MODIFY_DATE AS '" & TableSchema.NameOdbc & ".RECORD_MODIFY_DATE'")
                    End If
                End If
            End If
        Next


        ' TrimEnd removes the trailing comma from the table list, e.g. "FROM A,B," becomes "FROM
        ' A,B".
        SelectString &= String.Join(",", fieldsList.ToArray) & " " & FromString.TrimEnd(",")

        ' Relations become equality conditions joined with " AND"; the last one gets no suffix.
        ' Two relations give " WHERE C1.X=P1.Y AND C2.Z=P2.W".
        Dim WhereString As String = " WHERE"
        Dim RelationCount As Integer = 0
        Dim Relations As DataDataSet.TableRelationsRow() = AppDataSet.TableRelations.Select("JobID=" & Job.JobID)
        For Each Relation As DataDataSet.TableRelationsRow In Relations
            RelationCount += 1
            Dim ParentSageTable As SageSchema.SageTablesRow = SageSchema.SageTables.Select("TableID=" & Relation.ParentTable)(0)
            Dim ChildSageTable As SageSchema.SageTablesRow = SageSchema.SageTables.Select("TableID=" & Relation.ChildTable)(0)
            WhereString &= " " & ChildSageTable.NameOdbc & "." & Relation.ChildColumn & "=" & ParentSageTable.NameOdbc & "." & Relation.ParentColumn & IIf(RelationCount < Relations.Length, " AND", "")
        Next

        For Each ExportTable As DataDataSet.TableMappingRow In ExportTables

            Dim TableSchema As SageSchema.SageTablesRow = SageSchema.SageTables.Select("TableID=" & ExportTable.TableID)(0)

            Dim SageTableName As String = IIf(ExportTable.ExportAlias <> "", ExportTable.ExportAlias, TableSchema.NameOdbc)

            For Each DataFilter As DataDataSet.DataFiltersRow In AppDataSet.DataFilters.Select("TableMappingID=" & ExportTable.TableMappingID)

                Dim sageField As SageSchema.SageFieldsRow = SageSchema.SageFields.Select("TableID=" & TableSchema.TableID & " AND NameOdbc='" & DataFilter.FieldName & "'")(0)
                Dim SageFieldName As String = TableSchema.NameOdbc & "." & DataFilter.FieldName
                Dim Value As String = DataFilter.Value


                Dim ExpressionsEquals = From items In Expressions _
                    Where items.Key.ToLower = Value.ToLower

                Dim FirstOrDefault = ExpressionsEquals.Select(Function(items) items.Value).FirstOrDefault
                If FirstOrDefault IsNot Nothing Then
                    Value = FirstOrDefault
                Else
                    Select Case sageField.DataType
                        Case SageDataType.DateTime
                            Value = Convert.ToDateTime(Value).ToString("yyyy-MM-dd HH:mm:ss")
                        Case SageDataType.Date
                            Value = Convert.ToDateTime(Value).ToString("yyyy-MM-dd")
                    End Select
                End If

                ' The word WHERE in each filter's Clause is turned into AND, and field names are
                ' qualified with their table. With relations present this continues the join
                ' conditions; with none, the text starts " WHERE AND ...", which the step below
                ' cleans up.
                WhereString &= " " & DataFilter.Clause.Replace("WHERE", "AND") & " " & String.Format(DataFilter._Operator, SageFieldName, SharedCode.FixForSQL(Value))

            Next
        Next


        ''Execute the query
        ' Without relations the WHERE opens with the first filter, or is left out.
        SelectString &= If(WhereString = " WHERE", "", WhereString.Replace(" WHERE AND ", " WHERE "))

        Try
            ' One table holds the whole join. No FillSchema step runs here, so column types are
            ' whatever the ODBC fill produces.
            Dim SageTable = _SageData.Tables.Add("JoinedData")
            sageConnector.OdbcFill(SelectString, SageTable)


            ' Delta filtering runs per table on its own TABLE.RECORD_MODIFY_DATE column. Because
            ' rows are joined, an old row from any one table removes the whole combined record.
            For Each ExportTable As DataDataSet.TableMappingRow In ExportTables
                If ExportTable.ExportUpdatedDataOnly Then

                    Dim TableSchema As SageSchema.SageTablesRow = SageSchema.SageTables.Select("TableID=" & ExportTable.TableID)(0)


                    Dim LastExportedDate As DateTime


                    If DateTime.TryParse(Job.LastExported, LastExportedDate) Then
                        Dim sageFieldName As String = TableSchema.NameOdbc & ".RECORD_MODIFY_DATE"
                        If SageTable.Columns.Contains(sageFieldName) Then

                            For Each Row As System.Data.DataRow In SageTable.Rows
                                Dim RecordModifyDate As DateTime
                                If DateTime.TryParse("" & Row(sageFieldName), RecordModifyDate) Then
                                    If DateTime.Compare(RecordModifyDate, LastExportedDate) < 0 Then
                                        Row.Delete()
                                    End If
                                End If
                            Next


                            SageData.AcceptChanges()
                        End If


                    End If

                End If

            Next


            For Each ExportTable As DataDataSet.TableMappingRow In ExportTables
                Dim TableSchema As SageSchema.SageTablesRow = SageSchema.SageTables.Select("TableID=" & ExportTable.TableID)(0)

                For Each FieldMapping As DataDataSet.FieldMappingRow In AppDataSet.FieldMapping.Select("TableMappingID=" & ExportTable.TableMappingID)

                    If FieldMapping.FixedValue <> "" Then
                        Dim ExportField As String

                        ' The joined column is named by the field's alias, or Table.Field.
                        If FieldMapping.ExportAlias <> "" Then
                            ExportField = FieldMapping.ExportAlias
                        Else
                            ' Without an alias the joined column carries the table-qualified name,
                            ' so fixed values must be looked up under that name.
                            ExportField = TableSchema.NameOdbc & "." & FieldMapping.FieldName
                        End If


                        ' Fields whose column is not in the joined result are skipped rather than
                        ' raising an error.
                        If SageTable.Columns.Contains(ExportField) Then
                            Select Case FieldMapping.FixedValueMode
                                Case FixedValueMode.UseWhenNoExportValue
                                    For Each row As DataRow In SageTable.Rows
                                        If row(ExportField) Is DBNull.Value OrElse CStr(row(ExportField)) = "" Then
                                            row(ExportField) = FieldMapping.FixedValue
                                        End If
                                    Next
                                Case FixedValueMode.AlwaysUseFixedValue
                                    For Each row As DataRow In SageTable.Rows
                                        row(ExportField) = FieldMapping.FixedValue
                                    Next
                            End Select

                        End If
                    End If

                Next

                ' Custom fields of every export table are added to the one joined table, once per
                ' export table; a later table's field with the same name reuses the column created
                ' earlier.
                For Each customField As DataDataSet.CustomFieldsRow In From Rows As DataDataSet.CustomFieldsRow In AppDataSet.CustomFields Where Rows.RowState <> DataRowState.Deleted AndAlso Rows.TableMappingID = ExportTable.TableMappingID

                    Dim value = customField.Value
                    Dim ValueIsSet As Boolean = True
                    If Not SageTable.Columns.Contains(customField.FieldName) Then
                        Dim sageColumn As New DataColumn(customField.FieldName)
                        sageColumn.DataType = GetDataTypeForCustomField(customField)
                        SageTable.Columns.Add(sageColumn)
                    End If

                    If customField.IsExpression Then

                        Select Case customField.Value.ToLower
                            Case "{currentdate}"
                                If customField.DataFormat.StartsWith("DateTime:", StringComparison.OrdinalIgnoreCase) Then
                                    value = DateTime.Now.ToString(customField.DataFormat.Substring(9))
                                Else
                                    value = DateTime.Now.ToString("yyyy-MM-dd")
                                End If
                            Case "{lastexported}"
                                Dim DateHasBeenExported As DateTime
                                If Not DateTime.TryParse(Job.LastExported, DateHasBeenExported) Then
                                    DateHasBeenExported = DateTime.Now.AddYears(-20)
                                End If

                                If customField.DataFormat.StartsWith("DateTime:", StringComparison.OrdinalIgnoreCase) Then
                                    value = DateHasBeenExported.ToString(customField.DataFormat.Substring(9))
                                Else
                                    value = DateHasBeenExported.ToString("yyyy-MM-dd")
                                End If

                            Case Else
                                ValueIsSet = False
                                SageTable.Columns(customField.FieldName).Expression = customField.Value
                                ''CAREFUL Might throw an exception.

                        End Select

                    Else

                        If SageTable.Columns(customField.FieldName).DataType Is GetType(String) Then
                            If customField.DataFormat <> "None" Then
                                If customField.DataFormat.StartsWith("DateTime:", StringComparison.OrdinalIgnoreCase) Then
                                    value = Convert.ToDateTime(value).ToString(customField.DataFormat.Substring(9))
                                ElseIf customField.DataFormat.StartsWith("Double:", StringComparison.OrdinalIgnoreCase) Then
                                    Dim d As Double = Double.Parse(value)
                                    value = d.ToString(customField.DataFormat.Substring(7))
                                End If
                            End If
                        End If

                    End If


                    If ValueIsSet Then
                        For Each row As DataRow In SageTable.Rows
                            row(customField.FieldName) = value
                        Next
                    End If
                Next


            Next

            ' Table prefixes are stripped where possible: "STOCK.STOCK_CODE" becomes "STOCK_CODE"
            ' unless a column of that short name already exists. When two tables share a field
            ' name, the first column renamed takes the short name and the other keeps its
            ' qualified name.
            For Each sageColumn As System.Data.DataColumn In SageTable.Columns

                If sageColumn.ColumnName.Contains(".") Then
                    Dim tableNameAndSeperator As String = sageColumn.ColumnName.Substring(0, sageColumn.ColumnName.IndexOf("."))
                    Dim columnName As String = sageColumn.ColumnName.Substring(sageColumn.ColumnName.IndexOf(".") + 1)

                    If SageTable.Columns.Contains(columnName) = False Then
                        sageColumn.ColumnName = columnName
                    End If

                End If


            Next


            ' Only the first export table's ColumnOrder applies to the joined table, using the
            ' same move-to-index rule as in GetSageData.
            Dim ColumnList As New List(Of String)(ExportTables(0).ColumnOrder.Split(","))
            ColumnList.Remove("")
            For i As Integer = 0 To ColumnList.Count - 1
                If SageTable.Columns.Contains(ColumnList(i)) Then
                    If i <= SageTable.Columns.Count - 1 Then SageTable.Columns(ColumnList(i)).SetOrdinal(i)
                End If
            Next


        Catch ex As Exception
            ' Any failure while filling or shaping the joined table is logged under "Joined
            ' Tables", cancels the job and returns.
            LogReportError(ex, "Joined Tables", Nothing, True)
            SyncLock JobMonitor.Progress
                ProgressRow.Cancel = True
            End SyncLock
            Application.DoEvents()
            LogBuilder.AppendLine("Job """ & Job.JobName & """ Error:" & ex.Message)
            Exit Sub
        End Try

        sageConnector.Disconnect()


        ' Same XML attribute switch as the per-table loader; here it touches the single joined
        ' table.
        If Job.UseXMLAttrubutes Then
            For Each sagetable As DataTable In SageData.Tables
                For Each Column As DataColumn In sagetable.Columns
                    Column.ColumnMapping = MappingType.Attribute
                Next
            Next
        End If

        Exit Sub
CancelPending:

        Exit Sub

    End Sub


    ''' <summary>
    ''' Builds three linked levels (Customers, Orders, OrderItems) for invoices, sales orders or
    ''' purchase orders, chosen by SOIDataSource. Each level gets its own query, filters, delta
    ''' check and fixed values. An optional audit table filters invoices by paid state, columns are
    ''' renamed to their captions, relations are built, and the data is pruned so only complete
    ''' customer-order-item chains remain.
    ''' </summary>
    Public Sub GetSageDataSOI()
        LogBuilder.AppendLine("Job """ & Job.JobName & """ GetSageDataSOI")

        ' Returns before queueing when the job is already cancelled, e.g. when the constructor
        ' found no connection.
        If ProgressRow.Cancel Then Exit Sub


        If Job.UseJoins Then
            GetSageDataJoined()
            Exit Sub
        End If

        ' Each flag turns False when RECORD_MODIFY_DATE was added to its level only for delta
        ' filtering, so that column is removed again after filtering.
        Dim HasUpdateModifyField As Boolean = True
        Dim HasUpdateModifyFieldForOrders As Boolean = True
        Dim HasUpdateModifyFieldForOrderItems As Boolean = True

        ''Get Sage data connection information
        RaiseEvent ExportBegin(Me, New ExportBeginEventArgs(Job))
        Do While _ProgressRow.Table.Rows.IndexOf(_ProgressRow) >= My.Settings.MaxActiveJobs
            If _ProgressRow.Cancel Then
                SyncLock JobMonitor.Progress
                    ProgressRow.Text = "Cancel Pending..."
                End SyncLock
                GoTo CancelPending2
            End If
            Thread.Sleep(1000)
        Loop

        SyncLock JobMonitor.Progress
            ProgressRow.Text = "Loading sage data, please wait..."
            ProgressRow.Value = 0
        End SyncLock

        Application.DoEvents()

        Dim SageConnection As DataDataSet.SageConnectionsRow = GetSageConnectionInfo(Job.SageConnectionID)


        ''Connent to sage
        Dim sageConnector As New Sage.SageConnector
        sageConnector.CompanyPath = SageConnection.SageAccDataPath
        sageConnector.UserName = SageConnection.UserName
        sageConnector.Password = SageConnection.Password


        Try
            sageConnector.ConnectWithODBC(10)
        Catch ex As Exception
            SyncLock JobMonitor.Progress
                ProgressRow.Cancel = True
            End SyncLock
            Application.DoEvents()
            LogReportError("Connect To Sage Failed", ex.Message, True)
            LogBuilder.AppendLine("Job """ & Job.JobName & """ Error:" & ex.Message)
            Exit Sub
        End Try

        Dim invoiceTableMapping As DataDataSet.TableMappingRow = Nothing
        Dim orderTableMapping As DataDataSet.TableMappingRow = Nothing
        Dim orderItemTableMapping As DataDataSet.TableMappingRow = Nothing

        Dim LedgerTable As String = Nothing
        Dim OrdersTable As String = Nothing
        Dim OrderItemsTable As String = Nothing

        ' Each source picks three mapping rows by fixed TableIDs together with the matching ODBC
        ' table names. The job must have mappings for all three tables, since each lookup indexes
        ' element 0 of its Select result.
        Select Case Job.SOIDataSource
            Case SOIDataSource.Invoices
                invoiceTableMapping = AppDataSet.TableMapping.Select("JobID=" & Job.JobID & " AND TableID=" & 21)(0)
                orderTableMapping = AppDataSet.TableMapping.Select("JobID=" & Job.JobID & " AND TableID=" & 10)(0)
                orderItemTableMapping = AppDataSet.TableMapping.Select("JobID=" & Job.JobID & " AND TableID=" & 11)(0)

                LedgerTable = "SALES_LEDGER"
                OrdersTable = "INVOICE"
                OrderItemsTable = "INVOICE_ITEM"
            Case SOIDataSource.SalesOrders
                invoiceTableMapping = AppDataSet.TableMapping.Select("JobID=" & Job.JobID & " AND TableID=" & 21)(0)
                orderTableMapping = AppDataSet.TableMapping.Select("JobID=" & Job.JobID & " AND TableID=" & 22)(0)
                orderItemTableMapping = AppDataSet.TableMapping.Select("JobID=" & Job.JobID & " AND TableID=" & 23)(0)


                LedgerTable = "SALES_LEDGER"
                OrdersTable = "SALES_ORDER"
                OrderItemsTable = "SOP_ITEM"
            Case SOIDataSource.PurchaseOrders
                invoiceTableMapping = AppDataSet.TableMapping.Select("JobID=" & Job.JobID & " AND TableID=" & 17)(0)
                orderTableMapping = AppDataSet.TableMapping.Select("JobID=" & Job.JobID & " AND TableID=" & 18)(0)
                orderItemTableMapping = AppDataSet.TableMapping.Select("JobID=" & Job.JobID & " AND TableID=" & 13)(0)


                LedgerTable = "PURCHASE_LEDGER"
                OrdersTable = "PURCHASE_ORDER"
                OrderItemsTable = "POP_ITEM"

        End Select

        ' The four table names are fixed. Relations are later resolved by each mapping's alias or
        ' ODBC name, so they find these tables only when those names equal "Customers", "Orders"
        ' and "OrderItems". Transactions holds audit rows for the paid filter and is removed
        ' before relations are built.
        Dim salesLedger As System.Data.DataTable = _SageData.Tables.Add("Transactions")
        Dim Customers As System.Data.DataTable = _SageData.Tables.Add("Customers")
        Dim Orders As System.Data.DataTable = _SageData.Tables.Add("Orders")
        Dim OrderItems As System.Data.DataTable = _SageData.Tables.Add("OrderItems")
        Dim invoiceFieldMapping As List(Of DataDataSet.FieldMappingRow) = _
            (From Rows As DataDataSet.FieldMappingRow In AppDataSet.FieldMapping Where Rows.RowState <> DataRowState.Deleted AndAlso Rows.TableMappingID = invoiceTableMapping.TableMappingID).ToList
        Dim orderFieldMapping As List(Of DataDataSet.FieldMappingRow) = _
            (From Rows As DataDataSet.FieldMappingRow In AppDataSet.FieldMapping Where Rows.RowState <> DataRowState.Deleted AndAlso Rows.TableMappingID = orderTableMapping.TableMappingID).ToList
        Dim orderItemFieldMapping As List(Of DataDataSet.FieldMappingRow) = _
            (From Rows As DataDataSet.FieldMappingRow In AppDataSet.FieldMapping Where Rows.RowState <> DataRowState.Deleted AndAlso Rows.TableMappingID = orderItemTableMapping.TableMappingID).ToList

        ' Each level keeps its selected fields as SoiField entries pairing the schema row with the
        ' mapping row. Columns are created up front under their ODBC names with the alias (or ODBC
        ' name) as caption, and the captions become column names once loading is done.
        Dim invoiceFields As New SoiFieldCollection
        Dim orderFields As New SoiFieldCollection

        Dim orderItemFields As New SoiFieldCollection

        For Each fieldRow In invoiceFieldMapping
            Dim CurrentFieldMappingRow = fieldRow

            Dim FieldSchema As SageSchema.SageFieldsRow = _
                (From i As SageSchema.SageFieldsRow In SageSchema.SageFields Where i.TableID = invoiceTableMapping.TableID And i.NameOdbc = CurrentFieldMappingRow.FieldName).FirstOrDefault
            invoiceFields.Add(New SoiField(FieldSchema, fieldRow))
            If Customers.Columns.Contains(FieldSchema.NameOdbc) = False Then
                Customers.Columns.Add(FieldSchema.NameOdbc, GetDataType(FieldSchema.DataType)).Caption = IIf(fieldRow.ExportAlias <> "", fieldRow.ExportAlias, FieldSchema.NameOdbc)
            End If

        Next
        ' For delta exports without a mapped RECORD_MODIFY_DATE, a mapping row is created but
        ' never added to its table, just so the field enters the SELECT. Its column is created
        ' with no type, so it holds strings.
        If invoiceTableMapping.ExportUpdatedDataOnly AndAlso invoiceFields.GetItemByOdbcName("RECORD_MODIFY_DATE") Is Nothing Then
            Dim FieldSchema As SageSchema.SageFieldsRow = _
                (From i As SageSchema.SageFieldsRow In SageSchema.SageFields Where i.TableID = invoiceTableMapping.TableID And i.NameOdbc = "RECORD_MODIFY_DATE").FirstOrDefault
            Dim fakeMapping As DataDataSet.FieldMappingRow = AppDataSet.FieldMapping.NewRow
            fakeMapping.FieldName = "RECORD_MODIFY_DATE"
            invoiceFields.Add(New SoiField(FieldSchema, fakeMapping))
            Customers.Columns.Add("RECORD_MODIFY_DATE")
            HasUpdateModifyField = False
        End If


        For Each fieldRow In orderFieldMapping
            Dim CurrentFieldMappingRow = fieldRow
            Dim FieldSchema As SageSchema.SageFieldsRow = _
                (From i As SageSchema.SageFieldsRow In SageSchema.SageFields Where i.TableID = orderTableMapping.TableID And i.NameOdbc = CurrentFieldMappingRow.FieldName).FirstOrDefault
            orderFields.Add(New SoiField(FieldSchema, fieldRow))

            If Orders.Columns.Contains(FieldSchema.NameOdbc) = False Then
                Orders.Columns.Add(FieldSchema.NameOdbc, GetDataType(FieldSchema.DataType)).Caption = IIf(fieldRow.ExportAlias <> "", fieldRow.ExportAlias, FieldSchema.NameOdbc)
            End If
        Next

        If orderTableMapping.ExportUpdatedDataOnly AndAlso orderFields.GetItemByOdbcName("RECORD_MODIFY_DATE") Is Nothing Then
            Dim FieldSchema As SageSchema.SageFieldsRow = _
                (From i As SageSchema.SageFieldsRow In SageSchema.SageFields Where i.TableID = orderTableMapping.TableID And i.NameOdbc = "RECORD_MODIFY_DATE").FirstOrDefault
            Dim fakeMapping As DataDataSet.FieldMappingRow = AppDataSet.FieldMapping.NewRow
            fakeMapping.FieldName = "RECORD_MODIFY_DATE"
            orderFields.Add(New SoiField(FieldSchema, fakeMapping))
            Orders.Columns.Add("RECORD_MODIFY_DATE")
            HasUpdateModifyFieldForOrders = False
        End If

        For Each fieldRow In orderItemFieldMapping
            Dim CurrentFieldMappingRow = fieldRow
            Dim FieldSchema As SageSchema.SageFieldsRow = _
                (From i As SageSchema.SageFieldsRow In SageSchema.SageFields Where i.TableID = orderItemTableMapping.TableID And i.NameOdbc = CurrentFieldMappingRow.FieldName).FirstOrDefault
            orderItemFields.Add(New SoiField(FieldSchema, fieldRow))

            If OrderItems.Columns.Contains(FieldSchema.NameOdbc) = False Then
                OrderItems.Columns.Add(FieldSchema.NameOdbc, GetDataType(FieldSchema.DataType)).Caption = IIf(fieldRow.ExportAlias <> "", fieldRow.ExportAlias, FieldSchema.NameOdbc)
            End If
        Next
        If orderItemTableMapping.ExportUpdatedDataOnly AndAlso orderItemFields.GetItemByOdbcName("RECORD_MODIFY_DATE") Is Nothing Then
            Dim FieldSchema As SageSchema.SageFieldsRow = _
                (From i As SageSchema.SageFieldsRow In SageSchema.SageFields Where i.TableID = orderItemTableMapping.TableID And i.NameOdbc = "RECORD_MODIFY_DATE").FirstOrDefault
            Dim fakeMapping As DataDataSet.FieldMappingRow = AppDataSet.FieldMapping.NewRow
            fakeMapping.FieldName = "RECORD_MODIFY_DATE"
            orderItemFields.Add(New SoiField(FieldSchema, fakeMapping))
            OrderItems.Columns.Add("RECORD_MODIFY_DATE")
            HasUpdateModifyFieldForOrderItems = False
        End If

        ' Filters for each level, skipping rows marked deleted.
        Dim invoiceFilters As List(Of DataDataSet.DataFiltersRow) = _
            (From Rows As DataDataSet.DataFiltersRow In AppDataSet.DataFilters Where Rows.RowState <> DataRowState.Deleted AndAlso Rows.TableMappingID = invoiceTableMapping.TableMappingID).ToList
        Dim orderFilters As List(Of DataDataSet.DataFiltersRow) = _
            (From Rows As DataDataSet.DataFiltersRow In AppDataSet.DataFilters Where Rows.RowState <> DataRowState.Deleted AndAlso Rows.TableMappingID = orderTableMapping.TableMappingID).ToList
        Dim orderItemFilters As List(Of DataDataSet.DataFiltersRow) = _
            (From Rows As DataDataSet.DataFiltersRow In AppDataSet.DataFilters Where Rows.RowState <> DataRowState.Deleted AndAlso Rows.TableMappingID = orderItemTableMapping.TableMappingID).ToList

        If Not ProgressRow.Cancel Then

            Dim IterationCount As Integer = 0

            ' Three queries are always counted, and the audit query adds a fourth. With the audit
            ' query, progress moves to 25, 50, 75 and then 100.
            Dim DataSetCount As Integer = 3

            If Job.SOIDataSource = SOIDataSource.Invoices Then
                If Job.SOIInvoicePaidFilter <> SOIInvoicePaidFilter.Both Then
                    DataSetCount += 1
                    ' Audit rows are loaded only for invoice jobs that filter by paid state, and
                    ' are matched against invoices after all levels are loaded.
                    Dim AuditQuery As String = "SELECT ACCOUNT_REF,INV_REF,PAID_FLAG FROM AUDIT_HEADER"

                    sageConnector.OdbcFill(AuditQuery, salesLedger)

                    IterationCount += 1

                    SyncLock JobMonitor.Progress
                        ProgressRow.Value = Math.Round((IterationCount / DataSetCount) * 100, 2)
                    End SyncLock
                    Application.DoEvents()
                    ' This jump goes to the label that disconnects, since the connection is
                    ' already open at this point.
                    If ProgressRow.Cancel Then GoTo CancelPending
                End If
            End If


            Dim InvoiceQuery As String = "SELECT {0} FROM {1}{2}"
            ' Distinct ODBC names form the SELECT list, so a field mapped twice is still selected
            ' once.
            Dim AllInvoiceSageFieldsODBC() As String = (From items In invoiceFields Select items.SageFieldInfo.NameOdbc Distinct).ToArray
            Dim InvoiceWhereString As String = ""

            For Each DataFilter As DataDataSet.DataFiltersRow In invoiceFilters
                Dim currentFilter = DataFilter
                Dim sageField As SageSchema.SageFieldsRow = _
          (From i As SageSchema.SageFieldsRow In SageSchema.SageFields Where i.TableID = invoiceTableMapping.TableID And i.NameOdbc = currentFilter.FieldName).FirstOrDefault
                Dim Value As String = DataFilter.Value


                ' The first level replaces filter values from Expressions; the order level below
                ' only understands the exact text "{CurrentDate}", and the item level does
                ' neither.
                Dim ExpressionsEquals = From items In Expressions _
                    Where items.Key.ToLower = Value.ToLower

                Dim FirstOrDefault = ExpressionsEquals.Select(Function(items) items.Value).FirstOrDefault
                If FirstOrDefault IsNot Nothing Then
                    Value = FirstOrDefault
                Else
                    Select Case sageField.DataType
                        Case SageDataType.DateTime
                            Value = Convert.ToDateTime(Value).ToString("yyyy-MM-dd HH:mm:ss")
                        Case SageDataType.Date
                            Value = Convert.ToDateTime(Value).ToString("yyyy-MM-dd")
                    End Select
                End If
                InvoiceWhereString &= " " & DataFilter.Clause & " " & String.Format(DataFilter._Operator, DataFilter.FieldName, SharedCode.FixForSQL(Value))
            Next


            InvoiceQuery = String.Format(InvoiceQuery, String.Join(",", AllInvoiceSageFieldsODBC), LedgerTable, InvoiceWhereString)
            ' The first level is read from the ledger table into Customers.
            sageConnector.OdbcFill(InvoiceQuery, Customers)


            If invoiceTableMapping.ExportUpdatedDataOnly Then

                Dim LastExportedDate As DateTime
                If DateTime.TryParse(Job.LastExported, LastExportedDate) Then
                    If Customers.Columns.Contains("RECORD_MODIFY_DATE") Then

                        For Each Row As System.Data.DataRow In Customers.Rows
                            Dim RecordModifyDate As DateTime
                            If DateTime.TryParse("" & Row("RECORD_MODIFY_DATE"), RecordModifyDate) Then
                                If DateTime.Compare(RecordModifyDate, LastExportedDate) < 0 Then
                                    Row.Delete()
                                End If
                            End If
                        Next
                        If HasUpdateModifyField = False Then
                            Customers.Columns.Remove("RECORD_MODIFY_DATE")
                        End If
                        SageData.AcceptChanges()
                    End If


                End If
            End If

            ' Fixed values are applied under ODBC field names, because the columns are renamed to
            ' their captions only after all levels are loaded.
            For Each FieldMapping As DataDataSet.FieldMappingRow In invoiceFieldMapping
                If FieldMapping.FixedValue <> "" Then
                    Select Case FieldMapping.FixedValueMode
                        Case FixedValueMode.UseWhenNoExportValue

                            For Each row As DataRow In Customers.Rows
                                If row(FieldMapping.FieldName) Is DBNull.Value OrElse CStr(row(FieldMapping.FieldName)) = "" Then
                                    row(FieldMapping.FieldName) = FieldMapping.FixedValue
                                End If
                            Next
                        Case FixedValueMode.AlwaysUseFixedValue
                            For Each row As DataRow In Customers.Rows
                                row(FieldMapping.FieldName) = FieldMapping.FixedValue
                            Next
                    End Select

                End If
            Next


            IterationCount += 1

            SyncLock JobMonitor.Progress
                ProgressRow.Value = Math.Round((IterationCount / DataSetCount) * 100, 2)
            End SyncLock
            Application.DoEvents()

            If Not ProgressRow.Cancel Then
                ''Orders
                Dim OrderQuery As String = "SELECT {0} FROM {1}{2}"
                Dim AllOrderSageFieldsODBC() As String = (From items In orderFields Select items.SageFieldInfo.NameOdbc Distinct).ToArray
                Dim OrderWhereString As String = ""


                For Each DataFilter As DataDataSet.DataFiltersRow In orderFilters
                    Dim currentFilter = DataFilter
                    Dim sageField As SageSchema.SageFieldsRow = _
              (From i As SageSchema.SageFieldsRow In SageSchema.SageFields Where i.TableID = orderTableMapping.TableID And i.NameOdbc = currentFilter.FieldName).FirstOrDefault
                    Dim Value As String = DataFilter.Value


                    ' A Date or DateTime filter whose value is exactly "{CurrentDate}"
                    ' (case-sensitive) uses the current moment; any other value is parsed as a
                    ' date and reformatted.
                    Select Case sageField.DataType
                        Case SageDataType.DateTime
                            If Value = "{CurrentDate}" Then
                                Value = DateTime.Now.ToString("yyyy-MM-dd HH:mm:ss")
                            Else
                                Value = Convert.ToDateTime(Value).ToString("yyyy-MM-dd HH:mm:ss")
                            End If

                        Case SageDataType.Date
                            If Value = "{CurrentDate}" Then
                                Value = DateTime.Now.ToString("yyyy-MM-dd")
                            Else
                                Value = Convert.ToDateTime(Value).ToString("yyyy-MM-dd")
                            End If
                    End Select

                    OrderWhereString &= " " & DataFilter.Clause & " " & String.Format(DataFilter._Operator, DataFilter.FieldName, SharedCode.FixForSQL(Value))
                Next


                OrderQuery = String.Format(OrderQuery, String.Join(",", AllOrderSageFieldsODBC), OrdersTable, OrderWhereString)
                ' The middle level is read from the source's order or invoice table into Orders.
                sageConnector.OdbcFill(OrderQuery, Orders)


                If orderTableMapping.ExportUpdatedDataOnly Then
                    Dim LastExportedDate As DateTime
                    If DateTime.TryParse(Job.LastExported, LastExportedDate) Then

                        If Orders.Columns.Contains("RECORD_MODIFY_DATE") Then

                            For Each Row As System.Data.DataRow In Orders.Rows
                                Dim RecordModifyDate As DateTime
                                If DateTime.TryParse("" & Row("RECORD_MODIFY_DATE"), RecordModifyDate) Then
                                    If DateTime.Compare(RecordModifyDate, LastExportedDate) < 0 Then
                                        Row.Delete()
                                    End If
                                End If
                            Next
                            If HasUpdateModifyFieldForOrders = False Then
                                Orders.Columns.Remove("RECORD_MODIFY_DATE")
                            End If
                            SageData.AcceptChanges()
                        End If

                    End If
                End If


                For Each FieldMapping As DataDataSet.FieldMappingRow In orderFieldMapping
                    If FieldMapping.FixedValue <> "" Then
                        Select Case FieldMapping.FixedValueMode
                            Case FixedValueMode.UseWhenNoExportValue

                                For Each row As DataRow In Orders.Rows
                                    If row(FieldMapping.FieldName) Is DBNull.Value OrElse CStr(row(FieldMapping.FieldName)) = "" Then
                                        row(FieldMapping.FieldName) = FieldMapping.FixedValue
                                    End If
                                Next
                            Case FixedValueMode.AlwaysUseFixedValue
                                For Each row As DataRow In Orders.Rows
                                    row(FieldMapping.FieldName) = FieldMapping.FixedValue
                                Next
                        End Select

                    End If
                Next


                IterationCount += 1

                SyncLock JobMonitor.Progress
                    ProgressRow.Value = Math.Round((IterationCount / DataSetCount) * 100, 2)
                End SyncLock
                Application.DoEvents()

                If Not ProgressRow.Cancel Then
                    ''order items
                    Dim OrderItemQuery As String = "SELECT {0} FROM {1}{2}"
                    Dim AllOrderItemSageFieldsODBC() As String = (From items In orderItemFields Select items.SageFieldInfo.NameOdbc Distinct).ToArray
                    Dim OrderItemWhereString As String = ""


                    For Each DataFilter As DataDataSet.DataFiltersRow In orderItemFilters
                        Dim currentFilter = DataFilter
                        Dim sageField As SageSchema.SageFieldsRow = _
                  (From i As SageSchema.SageFieldsRow In SageSchema.SageFields Where i.TableID = orderItemTableMapping.TableID And i.NameOdbc = currentFilter.FieldName).FirstOrDefault
                        Dim Value As String = DataFilter.Value


                        Select Case sageField.DataType
                            Case SageDataType.DateTime
                                Value = Convert.ToDateTime(Value).ToString("yyyy-MM-dd HH:mm:ss")
                            Case SageDataType.Date
                                Value = Convert.ToDateTime(Value).ToString("yyyy-MM-dd")
                        End Select

                        OrderItemWhereString &= " " & DataFilter.Clause & " " & String.Format(DataFilter._Operator, DataFilter.FieldName, SharedCode.FixForSQL(Value))
                    Next


                    OrderItemQuery = String.Format(OrderItemQuery, String.Join(",", AllOrderItemSageFieldsODBC), OrderItemsTable, OrderItemWhereString)
                    ' The lowest level is read from the item table into OrderItems.
                    sageConnector.OdbcFill(OrderItemQuery, OrderItems)


                    If orderItemTableMapping.ExportUpdatedDataOnly Then
                        Dim LastExportedDate As DateTime
                        If DateTime.TryParse(Job.LastExported, LastExportedDate) Then

                            If OrderItems.Columns.Contains("RECORD_MODIFY_DATE") Then

                                For Each Row As System.Data.DataRow In OrderItems.Rows
                                    Dim RecordModifyDate As DateTime
                                    If DateTime.TryParse("" & Row("RECORD_MODIFY_DATE"), RecordModifyDate) Then
                                        If DateTime.Compare(RecordModifyDate, LastExportedDate) < 0 Then
                                            Row.Delete()
                                        End If
                                    End If
                                Next
                                If HasUpdateModifyFieldForOrderItems = False Then
                                    OrderItems.Columns.Remove("RECORD_MODIFY_DATE")
                                End If

                                SageData.AcceptChanges()
                            End If

                        End If
                    End If

                    For Each FieldMapping As DataDataSet.FieldMappingRow In orderItemFieldMapping
                        If FieldMapping.FixedValue <> "" Then
                            Select Case FieldMapping.FixedValueMode
                                Case FixedValueMode.UseWhenNoExportValue

                                    For Each row As DataRow In OrderItems.Rows
                                        If row(FieldMapping.FieldName) Is DBNull.Value OrElse CStr(row(FieldMapping.FieldName)) = "" Then
                                            row(FieldMapping.FieldName) = FieldMapping.FixedValue
                                        End If
                                    Next
                                Case FixedValueMode.AlwaysUseFixedValue
                                    For Each row As DataRow In OrderItems.Rows
                                        row(FieldMapping.FieldName) = FieldMapping.FixedValue
                                    Next
                            End Select

                        End If
                    Next

                    IterationCount += 1

                    SyncLock JobMonitor.Progress
                        ProgressRow.Value = Math.Round((IterationCount / DataSetCount) * 100, 2)
                    End SyncLock
                    Application.DoEvents()

                    If ProgressRow.Cancel Then GoTo CancelPending


                    ' For each order, counts audit rows with the same ACCOUNT_REF, INV_REF equal
                    ' to its INVOICE_NUMBER and PAID_FLAG 'N'. Paid removes orders with any such
                    ' row and UnPaid removes orders with none, so an invoice with two audit lines,
                    ' one unpaid, is dropped by Paid and kept by UnPaid. Orders must still carry
                    ' those columns under their ODBC names here.
                    If Job.SOIDataSource = SOIDataSource.Invoices Then
                        If Job.SOIInvoicePaidFilter <> SOIInvoicePaidFilter.Both Then

                            Select Case Job.SOIInvoicePaidFilter
                                Case SOIInvoicePaidFilter.Paid
                                    For Each subRow As DataRow In Orders.Select
                                        If CInt(salesLedger.Compute("Count(ACCOUNT_REF)", "ACCOUNT_REF='" & subRow("ACCOUNT_REF") & "' AND INV_REF='" & subRow("INVOICE_NUMBER") & "' AND PAID_FLAG='N'")) > 0 Then
                                            subRow.Delete()
                                        End If
                                    Next
                                Case SOIInvoicePaidFilter.UnPaid
                                    For Each subRow As DataRow In Orders.Select
                                        If CInt(salesLedger.Compute("Count(ACCOUNT_REF)", "ACCOUNT_REF='" & subRow("ACCOUNT_REF") & "' AND INV_REF='" & subRow("INVOICE_NUMBER") & "' AND PAID_FLAG='N'")) = 0 Then
                                            subRow.Delete()
                                        End If
                                    Next
                            End Select
                        End If
                    End If
                    ' The audit table is taken out of SageData before relations are built, and
                    ' AcceptChanges commits the paid-filter deletions.
                    _SageData.Tables.Remove(salesLedger)
                    salesLedger.Rows.Clear()
                    salesLedger = Nothing
                    SageData.AcceptChanges()


                    ' Every column takes its caption as its name, i.e. the alias when one is set,
                    ' matching the alias-based field names the relation step looks up.
                    For Each column As DataColumn In Customers.Columns
                        column.ColumnName = column.Caption
                    Next


                    For Each column As DataColumn In Orders.Columns
                        column.ColumnName = column.Caption
                    Next

                    For Each column As DataColumn In OrderItems.Columns
                        column.ColumnName = column.Caption
                    Next

                    ' Relations come from the job's relation rows and are built with
                    ' createConstraints False. Unlike GetSageData there is no handler here, so a
                    ' missing table or column throws out of this method.
                    Dim TableRelationshipsList() As DataDataSet.TableRelationsRow = AppDataSet.TableRelations.Select("JobID=" & Job.JobID)

                    For Each Relation As DataDataSet.TableRelationsRow In TableRelationshipsList

                        Dim ParentSageTable As SageSchema.SageTablesRow = SageSchema.SageTables.Select("TableID=" & Relation.ParentTable)(0)
                        Dim ChildSageTable As SageSchema.SageTablesRow = SageSchema.SageTables.Select("TableID=" & Relation.ChildTable)(0)


                        Dim ParentTable As DataDataSet.TableMappingRow = AppDataSet.TableMapping.Select("JobID=" & Job.JobID & " AND TableID=" & Relation.ParentTable)(0)
                        Dim ChildTable As DataDataSet.TableMappingRow = AppDataSet.TableMapping.Select("JobID=" & Job.JobID & " AND TableID=" & Relation.ChildTable)(0)

                        Dim ParentSageName As String = IIf(ParentTable.ExportAlias <> "", ParentTable.ExportAlias, ParentSageTable.NameOdbc)
                        Dim ChildSageName As String = IIf(ChildTable.ExportAlias <> "", ChildTable.ExportAlias, ChildSageTable.NameOdbc)

                        Dim ParentField As DataDataSet.FieldMappingRow = AppDataSet.FieldMapping.Select("TableMappingID=" & ParentTable.TableMappingID & " AND FieldName='" & Relation.ParentColumn & "'")(0)
                        Dim ChildField As DataDataSet.FieldMappingRow = AppDataSet.FieldMapping.Select("TableMappingID=" & ChildTable.TableMappingID & " AND FieldName='" & Relation.ChildColumn & "'")(0)

                        Dim ParentFieldName As String = IIf(ParentField.ExportAlias <> "", ParentField.ExportAlias, Relation.ParentColumn)
                        Dim ChildFieldName As String = IIf(ChildField.ExportAlias <> "", ChildField.ExportAlias, Relation.ChildColumn)


                        Dim RelationName As String = ParentSageName & "." & ParentFieldName & "_" & ChildSageName & "." & ChildSageName
                        SageData.Relations.Add(RelationName, SageData.Tables(ParentSageName).Columns(ParentFieldName), SageData.Tables(ChildSageName).Columns(ChildFieldName), False)

                    Next

                    ' The first relation with Customers as parent and the first with Orders as
                    ' parent drive the pruning below; either is Nothing when no such relation
                    ' exists.
                    Dim InvoicesOnCustomers As DataRelation = (From Rel As DataRelation In SageData.Relations Where Rel.ParentTable Is Customers Select Rel).FirstOrDefault
                    Dim OrdersOnInvoices As DataRelation = (From Rel As DataRelation In SageData.Relations Where Rel.ParentTable Is Orders Select Rel).FirstOrDefault

                    ' Items with no parent order are deleted.
                    For Each subRow As DataRow In OrderItems.Select
                        Dim ParentRow As DataRow = subRow.GetParentRow(OrdersOnInvoices)
                        If ParentRow Is Nothing Then
                            '' No valid parent data for this row
                            subRow.Delete()
                            Continue For
                        End If
                    Next

                    SageData.AcceptChanges()

                    ' Orders with no parent customer are deleted along with their items, and
                    ' orders left without any items are deleted too.
                    For Each Row As DataRow In Orders.Select
                        Dim ParentRow As DataRow = Row.GetParentRow(InvoicesOnCustomers)
                        If ParentRow Is Nothing Then
                            '' No valid parent data for this row
                            For Each subRow As DataRow In Row.GetChildRows(OrdersOnInvoices)
                                subRow.Delete()
                            Next
                            Row.Delete()
                            Continue For
                        Else
                            '' No order items for this order
                            If Row.GetChildRows(OrdersOnInvoices).Length = 0 Then
                                Row.Delete()
                            End If
                        End If
                    Next

                    SageData.AcceptChanges()

                    ' Customers without any remaining orders are deleted, so after these passes
                    ' only complete three-level chains remain.
                    For Each Row As DataRow In Customers.Select
                        ''count the number of child rows
                        If Row.GetChildRows(InvoicesOnCustomers).Length = 0 Then
                            Row.Delete()
                        End If

                    Next

                    SageData.AcceptChanges()


                End If
            End If

        End If

' Reached normally and by cancel jumps after connecting, so the connection is closed on both
' paths.
CancelPending:


        sageConnector.Disconnect()




        Exit Sub
' Reached only by a cancel during the queue wait, before any connection exists, so nothing needs
' closing.
CancelPending2:

        Exit Sub

    End Sub


    ''' <summary>
    ''' Tests one Sage SDO record in memory against a list of filters, mirroring the SQL operator
    ''' templates. All filters must pass: the first failing one returns False, and an empty list
    ''' returns True. Operators or data types not listed here let the filter pass.
    ''' </summary>
    Public Function MatchesFilterCriteria(DataFilters As List(Of DataDataSet.DataFiltersRow), SageRecord As Object, Fields As SoiFieldCollection) As Boolean

        For Each DataFilter As DataDataSet.DataFiltersRow In DataFilters
            Dim FieldMappingData As SoiField = Fields.GetItemByOdbcName(DataFilter.FieldName)

            Select Case FieldMappingData.SageFieldInfo.DataType
                Case SageDataType.Char, SageDataType.[String]
                    Dim SageFieldValue As String = ""
                    Dim SageFieldInfo = FieldMappingData.SageFieldInfo
                    ' Fields(...).Value is read late-bound by the field's SDO name; "" & turns a
                    ' null into "" for the string tests.
                    SageFieldValue &= SageRecord.Fields(SageFieldInfo.NameSdo).Value

                    Select Case DataFilter._Operator
                        ' The LIKE templates map to case-insensitive prefix, contains and suffix
                        ' tests. Example: "ABC123" passes "{0} LIKE '{1}%'" with value "abc" and
                        ' fails the NOT LIKE form.
                        Case "{0}=''" : If SageFieldValue <> "" Then Return False
                        Case "{0}<>''" : If SageFieldValue = "" Then Return False

                        Case "{0}='{1}'" : If SageFieldValue <> DataFilter.Value Then Return False
                        Case "{0}<>'{1}'" : If SageFieldValue = DataFilter.Value Then Return False

                        Case "{0} LIKE '{1}%'" : If SageFieldValue.StartsWith(DataFilter.Value, StringComparison.OrdinalIgnoreCase) = False Then Return False
                        Case "{0} NOT LIKE '{1}%'" : If SageFieldValue.StartsWith(DataFilter.Value, StringComparison.OrdinalIgnoreCase) Then Return False

                        Case "{0} LIKE '%{1}%'" : If SageFieldValue.ToUpper.Contains(DataFilter.Value.ToUpper) = False Then Return False
                        Case "{0} NOT LIKE '%{1}%'" : If SageFieldValue.ToUpper.Contains(DataFilter.Value.ToUpper) Then Return False

                        Case "{0} LIKE '%{1}'" : If SageFieldValue.EndsWith(DataFilter.Value, StringComparison.OrdinalIgnoreCase) = False Then Return False
                        Case "{0} NOT LIKE '%{1}'" : If SageFieldValue.EndsWith(DataFilter.Value, StringComparison.OrdinalIgnoreCase) Then Return False

                    End Select

                Case SageDataType.DateTime, SageDataType.[Date]
                    Dim SageFieldValue As String
                    Dim SageFieldInfo = FieldMappingData.SageFieldInfo
                    SageFieldValue = SageRecord.Fields(SageFieldInfo.NameSdo).Value
                    Dim DateSageFieldValue As DateTime
                    Dim DateResult As Boolean = DateTime.TryParse(SageFieldValue, DateSageFieldValue)

                    Select Case DataFilter._Operator
                        ' A record date that does not parse fails every date operator except <>,
                        ' which passes. Example: for "<", a record date equal to the filter date
                        ' compares 0, which is >= 0, so the record fails.
                        Case "{0}={{d '{1}'}}", "{0}={{ts '{1}'}}" : If DateResult = False OrElse DateTime.Compare(DateSageFieldValue, Convert.ToDateTime(DataFilter.Value)) <> 0 Then Return False
                        Case "{0}<>{{d '{1}'}}", "{0}<>{{ts '{1}'}}" : If DateResult AndAlso DateTime.Compare(DateSageFieldValue, Convert.ToDateTime(DataFilter.Value)) = 0 Then Return False

                        Case "{0}<{{d '{1}'}}", "{0}<{{ts '{1}'}}" : If DateResult = False OrElse DateTime.Compare(DateSageFieldValue, Convert.ToDateTime(DataFilter.Value)) >= 0 Then Return False
                        Case "{0}>{{d '{1}'}}", "{0}>{{ts '{1}'}}" : If DateResult = False OrElse DateTime.Compare(DateSageFieldValue, Convert.ToDateTime(DataFilter.Value)) <= 0 Then Return False
                        Case "{0}<={{d '{1}'}}", "{0}<={{ts '{1}'}}" : If DateResult = False OrElse DateTime.Compare(DateSageFieldValue, Convert.ToDateTime(DataFilter.Value)) > 0 Then Return False
                        Case "{0}>={{d '{1}'}}", "{0}>={{ts '{1}'}}" : If DateResult = False OrElse DateTime.Compare(DateSageFieldValue, Convert.ToDateTime(DataFilter.Value)) < 0 Then Return False

                    End Select

                Case SageDataType.Boolean
                    Dim BooleanFieldValue As Boolean
                    Dim SageFieldInfo = FieldMappingData.SageFieldInfo
                    ' The record value and the filter value are both converted with
                    ' Convert.ToBoolean, so both must be readable as booleans.
                    BooleanFieldValue = Convert.ToBoolean(SageRecord.Fields(SageFieldInfo.NameSdo).Value)

                    Select Case DataFilter._Operator
                        Case "{0}={1}" : If BooleanFieldValue <> Convert.ToBoolean(DataFilter.Value) Then Return False
                        Case "{0}<>{1}" : If BooleanFieldValue = Convert.ToBoolean(DataFilter.Value) Then Return False
                    End Select

                ' Integer types and Single are all parsed as Int64, so a value with a fractional
                ' part does not parse and fails every comparison but <>.
                Case SageDataType.SByte,
               SageDataType.Byte,
               SageDataType.Int16,
               SageDataType.UInt16,
               SageDataType.Int32,
               SageDataType.UInt32,
               SageDataType.Int64,
               SageDataType.UInt64,
               SageDataType.Single
                    Dim IntegerFieldValue As Int64
                    Dim SageFieldInfo = FieldMappingData.SageFieldInfo
                    Dim Result As Boolean = Int64.TryParse(SageRecord.Fields(SageFieldInfo.NameSdo).Value, IntegerFieldValue)

                    Select Case DataFilter._Operator
                        Case "{0}={1}" : If Result = False OrElse IntegerFieldValue <> Convert.ToInt64(DataFilter.Value) Then Return False
                        Case "{0}<>{1}" : If Result AndAlso IntegerFieldValue = Convert.ToInt64(DataFilter.Value) Then Return False

                        Case "{0}<{1}" : If Result = False OrElse IntegerFieldValue >= Convert.ToInt64(DataFilter.Value) Then Return False
                        Case "{0}>{1}" : If Result = False OrElse IntegerFieldValue <= Convert.ToInt64(DataFilter.Value) Then Return False
                        Case "{0}<={1}" : If Result = False OrElse IntegerFieldValue > Convert.ToInt64(DataFilter.Value) Then Return False
                        Case "{0}>={1}" : If Result = False OrElse IntegerFieldValue < Convert.ToInt64(DataFilter.Value) Then Return False
                    End Select

                Case SageDataType.Double, SageDataType.Decimal
                    Dim DecimalFieldValue As Decimal
                    Dim SageFieldInfo = FieldMappingData.SageFieldInfo
                    ' Double and Decimal values are compared as Decimal; a value that does not
                    ' parse fails every comparison but <>.
                    Dim Result As Boolean = Decimal.TryParse(SageRecord.Fields(SageFieldInfo.NameSdo).Value, DecimalFieldValue)

                    Select Case DataFilter._Operator
                        Case "{0}={1}" : If Result = False OrElse DecimalFieldValue <> Convert.ToDecimal(DataFilter.Value) Then Return False
                        Case "{0}<>{1}" : If Result AndAlso DecimalFieldValue = Convert.ToDecimal(DataFilter.Value) Then Return False

                        Case "{0}<{1}" : If Result = False OrElse DecimalFieldValue >= Convert.ToDecimal(DataFilter.Value) Then Return False
                        Case "{0}>{1}" : If Result = False OrElse DecimalFieldValue <= Convert.ToDecimal(DataFilter.Value) Then Return False
                        Case "{0}<={1}" : If Result = False OrElse DecimalFieldValue > Convert.ToDecimal(DataFilter.Value) Then Return False
                        Case "{0}>={1}" : If Result = False OrElse DecimalFieldValue < Convert.ToDecimal(DataFilter.Value) Then Return False
                    End Select

            End Select
        Next
        Return True

    End Function

    ''' <summary>
    ''' Returns stock rows that have a web image, plus one IMAGES row per distinct file. It
    ''' optionally keeps only images created or changed since the last export, and returns Nothing
    ''' when cancelled or when connecting or querying fails.
    ''' </summary>
    Public Function GetImageRecords() As ProductImageInfo
        LogBuilder.AppendLine("Job """ & Job.JobName & """ GetImageRecords")


        If ProgressRow.Cancel Then Return Nothing

        ''Get Sage data connection information
        RaiseEvent ExportBegin(Me, New ExportBeginEventArgs(Job))
        Do While _ProgressRow.Table.Rows.IndexOf(_ProgressRow) >= My.Settings.MaxActiveJobs

            If _ProgressRow.Cancel Then
                SyncLock JobMonitor.Progress
                    ProgressRow.Text = "Cancel Pending..."
                    Return Nothing
                End SyncLock
            End If
            Thread.Sleep(1000)
        Loop

        SyncLock JobMonitor.Progress
            ProgressRow.Text = "Loading sage data, please wait..."
            ProgressRow.Value = 0
        End SyncLock

        Application.DoEvents()

        Dim SageConnection As DataDataSet.SageConnectionsRow = GetSageConnectionInfo(Job.SageConnectionID)


        ''Connent to sage
        Dim sageConnector As New Sage.SageConnector
        sageConnector.CompanyPath = SageConnection.SageAccDataPath
        sageConnector.UserName = SageConnection.UserName
        sageConnector.Password = SageConnection.Password


        Try
            sageConnector.ConnectWithODBC(10)
        Catch ex As Exception
            SyncLock JobMonitor.Progress
                ProgressRow.Cancel = True
            End SyncLock
            Application.DoEvents()
            LogReportError("Connect To Sage Failed", ex.Message, True)
            LogBuilder.AppendLine("Job """ & Job.JobName & """ Error:" & ex.Message)
            Return Nothing
        End Try

        Dim StockWebImagesQuery As New ProductImageInfo
        ' Empty image names and names containing "(none)" are excluded; the publish flag narrows
        ' further when the job asks for it.
        Dim query As String = "SELECT STOCK_CODE,WEB_IMAGE_FILE FROM STOCK WHERE WEB_IMAGE_FILE <> '' AND WEB_IMAGE_FILE NOT LIKE '%(none)%'"
        If Job.RestrictImagesWithWebPublishFlag Then
            query &= " AND WEB_PUBLISH=1"
        End If

        Try
            sageConnector.OdbcFill(query, StockWebImagesQuery.STOCK)
        Catch ex As Exception

            SyncLock JobMonitor.Progress
                ProgressRow.Cancel = True
            End SyncLock
            Application.DoEvents()
            LogReportError(ex, "", Nothing, True)
            LogBuilder.AppendLine("Job """ & Job.JobName & """ Error:" & ex.Message)
            Return Nothing
        Finally
            ' The connection is closed whether the query succeeds or fails.
            sageConnector.Disconnect()
        End Try


        '' create a row for each unique image in the image row
        Dim rows = StockWebImagesQuery.STOCK
        ' Distinct image files are collected by counting existing IMAGES rows for each name, e.g.
        ' three stock rows sharing a.jpg produce one image row.
        For Each Row As ProductImageInfo.STOCKRow In rows
            '' check if there is the same image in the unique list.
            If StockWebImagesQuery.IMAGES.Compute("COUNT(WEB_IMAGE_FILE)", "WEB_IMAGE_FILE='" & Row.WEB_IMAGE_FILE & "'") = 0 Then
                Dim NewRow As ProductImageInfo.IMAGESRow = StockWebImagesQuery.IMAGES.NewIMAGESRow
                NewRow.WEB_IMAGE_FILE = Row.WEB_IMAGE_FILE
                StockWebImagesQuery.IMAGES.AddIMAGESRow(NewRow)
            End If
        Next

        Dim LastExportedDate As DateTime

        If Job.PublishNewUpdatedImagesOnly AndAlso DateTime.TryParse(Job.LastExported, LastExportedDate) Then
            ' Files are looked for in the IMAGES folder under the company path. An image is
            ' dropped, together with its stock rows, only when both its creation and last-write
            ' times are before the last export. For a file that does not exist, FileInfo reports
            ' the earliest file time, so such images are dropped too.
            Dim imagesFilderPath As String = Path.Combine(sageConnector.CompanyPath, "IMAGES")


            For Each imageRow As ProductImageInfo.IMAGESRow In StockWebImagesQuery.IMAGES.Select
                Dim targetImagesPath As String = Path.Combine(imagesFilderPath, imageRow.WEB_IMAGE_FILE)


                Dim imageInfo As New FileInfo(targetImagesPath)

                If DateTime.Compare(imageInfo.CreationTime, LastExportedDate) < 0 And DateTime.Compare(imageInfo.LastWriteTime, LastExportedDate) < 0 Then
                    ''Otherwise, throw this row away, it is not a new/updated image.
                    For Each StockRow As ProductImageInfo.STOCKRow In StockWebImagesQuery.STOCK.Select("WEB_IMAGE_FILE='" & imageRow.WEB_IMAGE_FILE & "'")
                        StockRow.Delete()
                    Next

                    imageRow.Delete()
                End If
            Next

            StockWebImagesQuery.AcceptChanges()

        End If
        Return StockWebImagesQuery

    End Function

    ''' <summary>
    ''' Builds a file name from the table's own expression, else the job's. A blank result is
    ''' replaced by "{category}-{jobname}-{table}", which is also written back to the job. Tokens
    ''' are replaced case-insensitively. Example: category "Web", job "Stock", table alias
    ''' "Products" give "Web-Stock-Products".
    ''' </summary>
    Public Function GetBaseFileName(ExportTable As DataDataSet.TableMappingRow) As String
        Dim FileNameExpression As String

        If ExportTable IsNot Nothing AndAlso ExportTable.FileNameExpression <> "" Then
            FileNameExpression = ExportTable.FileNameExpression
        Else
            FileNameExpression = Job.FileNameExpression
        End If


        If FileNameExpression.Trim = "" Then
            Job.FileNameExpression = "{category}-{jobname}-{table}"
            FileNameExpression = Job.FileNameExpression
        End If


        Dim Category As DataDataSet.JobCategoriesRow = GetCategory(Job.CategoryID)


        FileNameExpression = System.Text.RegularExpressions.Regex.Replace(FileNameExpression, "{categoryid}", Category.CategoryID.ToString, Text.RegularExpressions.RegexOptions.IgnoreCase)
        FileNameExpression = System.Text.RegularExpressions.Regex.Replace(FileNameExpression, "{category}", Category.CategoryName, Text.RegularExpressions.RegexOptions.IgnoreCase)
        FileNameExpression = System.Text.RegularExpressions.Regex.Replace(FileNameExpression, "{jobname}", Job.JobName, Text.RegularExpressions.RegexOptions.IgnoreCase)
        FileNameExpression = System.Text.RegularExpressions.Regex.Replace(FileNameExpression, "{jobid}", Job.JobID.ToString, Text.RegularExpressions.RegexOptions.IgnoreCase)
        ' {date} uses dd-MM-yyyy and {time} uses hh-mm on a 12-hour clock, so 15:05 becomes 03-05;
        ' {datetime} combines both.
        FileNameExpression = System.Text.RegularExpressions.Regex.Replace(FileNameExpression, "{date}", DateTime.Now.ToString("dd-MM-yyyy"), Text.RegularExpressions.RegexOptions.IgnoreCase)
        FileNameExpression = System.Text.RegularExpressions.Regex.Replace(FileNameExpression, "{datetime}", DateTime.Now.ToString("dd-MM-yyyy hh-mm"), Text.RegularExpressions.RegexOptions.IgnoreCase)
        FileNameExpression = System.Text.RegularExpressions.Regex.Replace(FileNameExpression, "{time}", DateTime.Now.ToString("hh-mm"), Text.RegularExpressions.RegexOptions.IgnoreCase)

        If ExportTable IsNot Nothing Then
            Dim sagetableName As String = ""
            If ExportTable.ExportAlias <> "" Then
                sagetableName = ExportTable.ExportAlias
            Else
                Dim sageTableSchema As SageSchema.SageTablesRow = SageSchema.SageTables.Select("TableID=" & ExportTable.TableID)(0)
                sagetableName = sageTableSchema.NameOdbc
            End If
            FileNameExpression = System.Text.RegularExpressions.Regex.Replace(FileNameExpression, "{table}", sagetableName, Text.RegularExpressions.RegexOptions.IgnoreCase)
            FileNameExpression = System.Text.RegularExpressions.Regex.Replace(FileNameExpression, "{tableid}", ExportTable.TableID.ToString, Text.RegularExpressions.RegexOptions.IgnoreCase)
        Else
            FileNameExpression = System.Text.RegularExpressions.Regex.Replace(FileNameExpression, "{table}", "", Text.RegularExpressions.RegexOptions.IgnoreCase)
            FileNameExpression = System.Text.RegularExpressions.Regex.Replace(FileNameExpression, "{tableid}", "", Text.RegularExpressions.RegexOptions.IgnoreCase)
            FileNameExpression = FileNameExpression.TrimEnd("-")
        End If

        Return FileNameExpression
    End Function

    ''' <summary>
    ''' Writes a table to CSV with a header row of column names. Only a failure to open the file is
    ''' returned as an exception; later failures propagate to the caller. A cancel closes the writer
    ''' and returns Nothing, leaving a partial file.
    ''' </summary>
    Public Function CreateCsvFile(TargetFilePath As String, Tbl As System.Data.DataTable, TotalRecords As Integer) As Exception

        Dim currentRecord As Integer = 0

        Dim writer As CsvWriter = Nothing
        Try
            writer = New CsvWriter(TargetFilePath)
        Catch ex As Exception
            Return ex
        End Try

        Dim CsvDelimiter As String = Job.CsvDelimiter
        ' The literal setting "Tab" means a tab character; any other text is used as the delimiter
        ' itself.
        If CsvDelimiter = "Tab" Then
            CsvDelimiter = vbTab
        End If


        writer.Settings.Delimiter = CsvDelimiter
        ' "Doubled" selects doubled-quote escaping; any other setting falls back to backslash
        ' escaping.
        If Job.CsvEscapeMode = "Doubled" Then
            writer.Settings.EscapeMode = EscapeMode.Doubled
        Else
            writer.Settings.EscapeMode = EscapeMode.Backslash
        End If

        writer.Settings.TextQualifier = Job.CsvTextQualifier
        writer.Settings.ForceQualifier = Job.CsvForceQualifier

        For Each sageColumn As System.Data.DataColumn In Tbl.Columns
            writer.Write(sageColumn.ColumnName)
        Next


        writer.EndRecord()

        For Each sageRow As System.Data.DataRow In Tbl.Rows

            For Each sageColumn As System.Data.DataColumn In Tbl.Columns
                ' "" & converts DBNull to an empty field; other values are written using their
                ' default string form.
                writer.Write("" & sageRow(sageColumn.ColumnName))
            Next

            writer.EndRecord()

            currentRecord += 1
            ' TotalRecords comes from the caller and is only passed through to listeners, not
            ' checked against the real row count.
            RaiseEvent RecordWritten(currentRecord, TotalRecords)

            If ProgressRow.Cancel Then
                writer.Close()
                Return Nothing
            End If
        Next
        writer.Close()

        Return Nothing

    End Function


#End Region


    ''' <summary>
    ''' Enabled mappings for this job in SortOrder, set by the constructor only when a connection
    ''' exists.
    ''' </summary>
    Private _ExportTables As DataDataSet.TableMappingRow()
    ''' <summary>
    ''' This job's row in JobMonitor.Progress, used as the queue position, progress bar, status text
    ''' and cancel flag.
    ''' </summary>
    Private _ProgressRow As JobStatus.ProgressRow

    Public ReadOnly Property ExportTables As DataDataSet.TableMappingRow()
        Get
            Return _ExportTables
        End Get
    End Property

    Public ReadOnly Property ProgressRow As JobStatus.ProgressRow
        Get
            Return _ProgressRow
        End Get
    End Property


#Region "Error Logging"

    ''' <summary>
    ''' Copies the fields into a new row because a DataRow can belong to only one table. This
    ''' overload writes nothing to the event log, and Display takes effect only when a form is
    ''' attached.
    ''' </summary>
    Public Sub LogReportError(ErrorRow As ExportErrors.ErrorLogsRow, Display As Boolean)

        Dim errorlogrow As ExportErrors.ErrorLogsRow = ThisSessionErrors.ErrorLogs.NewErrorLogsRow

        errorlogrow.ErrorMessage = ErrorRow.ErrorMessage
        errorlogrow.ErrorTitle = ErrorRow.ErrorTitle
        errorlogrow.IsHtml = ErrorRow.IsHtml
        errorlogrow.ExportData = ErrorRow.ExportData
        errorlogrow.StackTrace = ErrorRow.StackTrace

        ThisSessionErrors.ErrorLogs.AddErrorLogsRow(errorlogrow)

        RaiseEvent ExportError(Me, New ExportErrorEventArgs(Job, errorlogrow, Nothing, HasUI And Display))

    End Sub

    ''' <summary>
    ''' Writes to the Windows event log first, then records the FTP response as the error message.
    ''' </summary>
    Public Sub LogReportFtpError(XmlData As String, Display As Boolean)

        EventLog.WriteEntry("NorvaTor Exporter", "FTP Error """ & Job.JobName & """: " & XmlData, EventLogEntryType.Error)


        Dim errorlogrow As ExportErrors.ErrorLogsRow = ThisSessionErrors.ErrorLogs.NewErrorLogsRow

        errorlogrow.ErrorMessage = XmlData
        errorlogrow.ErrorTitle = "FTP Error"

        ThisSessionErrors.ErrorLogs.AddErrorLogsRow(errorlogrow)

        RaiseEvent ExportError(Me, New ExportErrorEventArgs(Job, errorlogrow, Nothing, HasUI And Display))


    End Sub


    ''' <summary>
    ''' Does nothing for unattended runs, since only a form consumes this event.
    ''' </summary>
    Public Sub ShowHtmlResponse(Html As String)
        If HasUI Then
            RaiseEvent ShowPageResponse(Me, New ShowPageResponseEventArgs(Job, Html))
        End If
    End Sub

    ''' <summary>
    ''' Records a titled message and writes it to the Windows event log.
    ''' </summary>
    Public Sub LogReportError(Title As String, Message As String, Display As Boolean)
        EventLog.WriteEntry("NorvaTor Exporter", "Error in job """ & Job.JobName & """: " & Message, EventLogEntryType.Error)

        Dim errorlogrow As ExportErrors.ErrorLogsRow = ThisSessionErrors.ErrorLogs.NewErrorLogsRow

        errorlogrow.ErrorMessage = Message
        errorlogrow.ErrorTitle = Title

        ThisSessionErrors.ErrorLogs.AddErrorLogsRow(errorlogrow)

        RaiseEvent ExportError(Me, New ExportErrorEventArgs(Job, errorlogrow, Nothing, HasUI And Display))

    End Sub

    ''' <summary>
    ''' Uses the exception message as both title and message. The table name and each column value
    ''' of the failing row go into ExportData, one line per column in the form "NAME=: value".
    ''' </summary>
    Public Sub LogReportError(Ex As Exception, SageTable As String, Row As System.Data.DataRow, Display As Boolean)
        EventLog.WriteEntry("NorvaTor Exporter", "Error in job """ & Job.JobName & """: Sage Table:""" & SageTable & """" & Ex.Message & vbCrLf & Ex.StackTrace, EventLogEntryType.Error)

        Dim errorlogrow As ExportErrors.ErrorLogsRow = ThisSessionErrors.ErrorLogs.NewErrorLogsRow

        errorlogrow.ErrorMessage = Ex.Message
        errorlogrow.ErrorTitle = Ex.Message
        errorlogrow.StackTrace = Ex.StackTrace
        If SageTable <> "" Then
            errorlogrow.ExportData &= "Sage Data=" & SageTable & vbCrLf
        End If

        If Row IsNot Nothing Then
            errorlogrow.ExportData &= "Sage Record: "
            For Each column As System.Data.DataColumn In Row.Table.Columns
                errorlogrow.ExportData &= vbCrLf & column.ColumnName & "=" & ": " & Row(column.ColumnName)
            Next
        End If


        ThisSessionErrors.ErrorLogs.AddErrorLogsRow(errorlogrow)

        RaiseEvent ExportError(Me, New ExportErrorEventArgs(Job, errorlogrow, Ex, HasUI And Display))

    End Sub

    ''' <summary>
    ''' Lists the image file and the stock codes that use it, taking the file name from the first
    ''' row.
    ''' </summary>
    Public Sub LogReportError(Ex As Exception, Rows As ProductImageInfo.STOCKRow(), Display As Boolean)
        EventLog.WriteEntry("NorvaTor Exporter", "Error in job """ & Job.JobName & """: " & Ex.Message & vbCrLf & Ex.StackTrace, EventLogEntryType.Error)

        Dim errorlogrow As ExportErrors.ErrorLogsRow = ThisSessionErrors.ErrorLogs.NewErrorLogsRow

        errorlogrow.ErrorMessage = Ex.Message
        errorlogrow.ErrorTitle = Ex.Message
        errorlogrow.StackTrace = Ex.StackTrace

        If Rows IsNot Nothing AndAlso Rows.Length > 0 Then
            errorlogrow.ExportData &= "Sage products using image: " & Rows(0).WEB_IMAGE_FILE
            For Each Row In Rows
                errorlogrow.ExportData &= vbCrLf & Row.STOCK_CODE
            Next
        End If


        ThisSessionErrors.ErrorLogs.AddErrorLogsRow(errorlogrow)

        RaiseEvent ExportError(Me, New ExportErrorEventArgs(Job, errorlogrow, Ex, HasUI And Display))

    End Sub

    ''' <summary>
    ''' Marks the row as HTML so whoever displays it can render the markup rather than show raw
    ''' text.
    ''' </summary>
    Public Sub LogReportHtmlError(Title As String, Html As String, SageTable As String, Row As System.Data.DataRow, Display As Boolean)
        EventLog.WriteEntry("NorvaTor Exporter", "Error in job """ & Job.JobName & """: Sage Table:""" & SageTable & """" & Title & vbCrLf & Html, EventLogEntryType.Error)

        Dim errorlogrow As ExportErrors.ErrorLogsRow = ThisSessionErrors.ErrorLogs.NewErrorLogsRow

        errorlogrow.ErrorMessage = Html
        errorlogrow.ErrorTitle = Title
        errorlogrow.IsHtml = True
        If SageTable <> "" Then
            errorlogrow.ExportData &= "Sage Data=" & SageTable & vbCrLf
        End If

        If Row IsNot Nothing Then
            errorlogrow.ExportData &= "Sage Record:"
            For Each column As System.Data.DataColumn In Row.Table.Columns
                errorlogrow.ExportData &= vbCrLf & column.ColumnName & "=" & ": " & Row(column.ColumnName)
            Next
        End If

        ThisSessionErrors.ErrorLogs.AddErrorLogsRow(errorlogrow)

        RaiseEvent ExportError(Me, New ExportErrorEventArgs(Job, errorlogrow, Nothing, HasUI And Display))

    End Sub

    ''' <summary>
    ''' Writes the whole trace as one event log entry, and only when both the global and the job's
    ''' logging flags are on.
    ''' </summary>
    Public Sub WriteLog()
        If My.Settings.EnableLogging And Job.EnabledLogging Then
            EventLog.WriteEntry("NorvaTor Exporter", LogBuilder.ToString)
        End If
    End Sub

#End Region

End Class
End Namespace
