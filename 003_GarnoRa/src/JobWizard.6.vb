' Event handlers of the job wizard form, mainly for the database export page, plus relations, name
' checks, the file name builder, HTTP post mode, preview, per-page setup for the XML, Excel and
' Word pages, export target changes and an FTP folder check. Most handlers edit rows of the shared
' AppDataSet (TableMapping, FieldMapping, TableRelations, FTPServers) and the current Job row. The
' handlers commit pending grid edits with UpdateData, or pending job edits with
' JobsBindingSource.EndEdit, before opening a dialog or renumbering rows, so that those steps read
' current values. Table rows in the database grid keep a SortOrder equal to their grid position,
' and OnRowMovedDB restores it after each insert or move.
Imports System.Data.Sql
Imports GarnoRa.Exporters
Imports System.Data.SqlClient
Imports System.Data.Odbc
Imports System.Data.OleDb
Imports System.Data.OracleClient
Imports System.IO
Imports System.Xml
Imports Chilkat
Imports SageSDOLib
Imports DataStreams.Csv
Imports NorvatorLicensing
Imports System.Net.Mail
Imports GarnoRa.Exporter
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win
Imports System.ComponentModel

Partial Public Class JobWizard
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Lists the tables and views of the database connection selected in LstDbConnections, sorted
    ''' by TABLE_NAME, using the ADO.NET provider that matches the connection's DatabaseType. It
    ''' returns Nothing if opening or reading the schema fails (the error is shown in a message box)
    ''' or if the type matches none of the four cases.
    ''' </summary>
    Private Function GetDatabaseTables() As DataTable

        Dim OutputTable As DataTable = Nothing

        'Get selected DB connection
        Dim DbConnection As DataDataSet.DatabaseConnectionsRow = CType(AppDataSet.DatabaseConnections.Select("DbConnectionID=" & LstDbConnections.Value)(0), DataDataSet.DatabaseConnectionsRow)

        Select Case DbConnection.DatabaseType
            Case DatabaseType.Access

                Dim ConnectionString As New System.Data.OleDb.OleDbConnectionStringBuilder

                ' The provider is chosen only by the file extension, compared in lower case, so
                ' ".MDB" and ".mdb" both pick Jet.
                Select Case IO.Path.GetExtension(DbConnection.Database).ToLower
                    Case ".mdb"
                        'Uses Jet 4.0
                        ConnectionString.Provider = "Microsoft.Jet.OLEDB.4.0"
                    Case ".accdb"
                        'Uses the Access 2007 Provider (note that you must have this installed on your machine to get this to work)
                        ConnectionString.Provider = "Microsoft.ACE.OLEDB.12.0"
                End Select

                ConnectionString.DataSource = DbConnection.Database
                ' The password goes in under the provider-specific key because the builder has no
                ' typed property for a Jet database password.
                ConnectionString.Add("Jet OLEDB:Database Password", DbConnection.Password)
                ' With PersistSecurityInfo on, the password stays in the connection string after
                ' the connection opens.
                ConnectionString.PersistSecurityInfo = True

                Dim DbCon As New System.Data.OleDb.OleDbConnection(ConnectionString.ConnectionString)

                Try
                    'Open connection
                    DbCon.Open()
                    ' Access reports ordinary tables as TABLE_TYPE 'TABLE'; rows of any other type
                    ' are dropped. ToTable copies the filtered, sorted rows into a new table,
                    ' which stays usable after the connection closes.
                    OutputTable = New DataView(DbCon.GetSchema("TABLES"), "TABLE_TYPE='TABLE' OR TABLE_TYPE='VIEW'", "TABLE_NAME", DataViewRowState.CurrentRows).ToTable
                Catch ex As Exception
                    MsgBox(ex.Message, MsgBoxStyle.Critical, "Get Database Tables")
                Finally
                    ' Close runs only when Open succeeded, so a failed Open does not raise a
                    ' second error here.
                    If DbCon.State = ConnectionState.Open Then DbCon.Close()
                End Try

            Case DatabaseType.SqlServer

                Dim ConnectionString As New SqlClient.SqlConnectionStringBuilder
                ConnectionString.DataSource = DbConnection.Server
                ConnectionString.InitialCatalog = DbConnection.Database
                ConnectionString.UserID = DbConnection.Username
                ConnectionString.Password = DbConnection.Password

                Dim DbCon As New SqlClient.SqlConnection(ConnectionString.ConnectionString)

                Try
                    'Open connection
                    DbCon.Open()
                    ' SQL Server's schema uses 'BASE TABLE' rather than 'TABLE', so its filter
                    ' differs from the Access case.
                    OutputTable = New DataView(DbCon.GetSchema("TABLES"), "TABLE_TYPE='BASE TABLE' OR TABLE_TYPE='VIEW'", "TABLE_NAME", DataViewRowState.CurrentRows).ToTable
                Catch ex As Exception
                    MsgBox(ex.Message, MsgBoxStyle.Critical, "Get Database Tables")
                Finally
                    If DbCon.State = ConnectionState.Open Then DbCon.Close()
                End Try

            Case DatabaseType.MySql

                Dim ConnectionString As New MySql.Data.MySqlClient.MySqlConnectionStringBuilder
                ConnectionString.Server = DbConnection.Server
                ConnectionString.Database = DbConnection.Database
                ConnectionString.UserID = DbConnection.Username
                ConnectionString.Password = DbConnection.Password

                Dim DbCon As New MySql.Data.MySqlClient.MySqlConnection(ConnectionString.ConnectionString)

                Try
                    'Open connection
                    DbCon.Open()
                    ' An empty row filter keeps every schema row, so no table type is excluded for
                    ' MySQL.
                    OutputTable = New DataView(DbCon.GetSchema("TABLES"), "", "TABLE_NAME", DataViewRowState.CurrentRows).ToTable
                Catch ex As Exception
                    MsgBox(ex.Message, MsgBoxStyle.Critical, "Get Database Tables")
                Finally
                    If DbCon.State = ConnectionState.Open Then DbCon.Close()
                End Try

            Case DatabaseType.Odbc

                ' For ODBC connections the Database field holds a DSN name, not a file or catalog.
                Dim DbCon As New OdbcConnection("dsn=" & DbConnection.Database)

                Try
                    'Open connection
                    DbCon.Open()
                    ' The ODBC schema is also left unfiltered, so every TABLE_TYPE the driver
                    ' reports appears in the list.
                    OutputTable = New DataView(DbCon.GetSchema("TABLES"), "", "TABLE_NAME", DataViewRowState.CurrentRows).ToTable
                Catch ex As Exception
                    MsgBox(ex.Message, MsgBoxStyle.Critical, "Get Database Tables")
                Finally
                    If DbCon.State = ConnectionState.Open Then DbCon.Close()
                End Try

        End Select


        Return OutputTable

    End Function


    ''' <summary>
    ''' A newly added table row is tied to the current job, moved to the bottom, and then every
    ''' row's SortOrder is renumbered to match the grid.
    ''' </summary>
    Private Sub GridDbFieldMap_AfterRowInsert(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.RowEventArgs) Handles GridDbFieldMap.AfterRowInsert
        e.Row.Cells("JobID").Value = Job.JobID
        e.Row.ParentCollection.Move(e.Row, e.Row.ParentCollection.Count - 1)
        OnRowMovedDB()
    End Sub

    ''' <summary>
    ''' Handles the Delete, Fields, Filter and Options buttons in each table row of the database
    ''' grid; each case acts on the TableMapping row behind the clicked grid row.
    ''' </summary>
    Private Sub GridDbFieldMap_ClickCellButton(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles GridDbFieldMap.ClickCellButton

        Select Case e.Cell.Column.Key

            Case "Delete" 'Delete

                If MsgBox("Are you sure you want to delete this row?", MsgBoxStyle.Question Or MsgBoxStyle.YesNo, "Delete") <> MsgBoxResult.Yes Then
                    Exit Sub
                Else
                    'Delete any relations made to the row
                    If e.Cell.Row.Cells("TableID").Value IsNot DBNull.Value Then

                        ' Example filter for job 5 and table 3: "JobID=5 AND (ParentTable=3 OR
                        ' ChildTable=3)", which matches relations on either side of the table.
                        Dim Relations() As DataRow = AppDataSet.TableRelations.Select("JobID=" & Job.JobID & " AND (ParentTable=" & e.Cell.Row.Cells("TableID").Value & " OR ChildTable=" & e.Cell.Row.Cells("TableID").Value & ")")
                        Dim Index As Integer
                        ' Select returns an array, so deleting rows while walking it does not
                        ' disturb the loop.
                        For Index = 0 To Relations.Length - 1
                            CType(Relations(Index), DataDataSet.TableRelationsRow).Delete()
                        Next

                    End If
                    ' The False argument stops the grid from showing its own delete prompt, since
                    ' the user has already confirmed above.
                    e.Cell.Row.Delete(False)
                    Dim ActiveRow As UltraGridRow = GridSelectedSageFields.ActiveRow
                    Exit Sub
                End If


            Case "Fields"

                ' Reads the columns of the row's DbTable through the connection selected in
                ' LstDbConnections, so the field dialog lists the live database columns.
                Dim DbFields As DataTable = SharedCode.GetDatabaseColumns(CType(CType(e.Cell.Row.ListObject, DataRowView).Row, DataDataSet.TableMappingRow).DbTable, LstDbConnections.Value)

                Dim DlgSelectExportFieldsDB As New SelectExportFieldsDB(SageSchema, CType(CType(e.Cell.Row.ListObject, DataRowView).Row, DataDataSet.TableMappingRow), DbFields)
                DlgSelectExportFieldsDB.ShowDialog(Me)
                DlgSelectExportFieldsDB.Close()
                DlgSelectExportFieldsDB.Dispose()

                ' After the dialog closes, the button gets the Fields image and an empty tooltip,
                ' whatever was chosen.
                e.Cell.ButtonAppearance.Image = My.Resources.Fields
                e.Cell.ToolTipText = ""
                Exit Sub

            Case "Filter"

                ' A filter works on the row's chosen fields, so at least one FieldMapping row must
                ' exist for this TableMappingID.
                Dim Filters() As DataDataSet.FieldMappingRow = CType(AppDataSet.FieldMapping.Select("TableMappingID=" & e.Cell.Row.Cells("TableMappingID").Value), DataDataSet.FieldMappingRow())

                If Filters.Length = 0 Then
                    MsgBox("Please select some fields before defining a filter.", MsgBoxStyle.Exclamation, "Filter")
                    Exit Sub
                End If

                Dim DlgDataFilters As New FrmDataFilters(Job, CType(CType(e.Cell.Row.ListObject, DataRowView).Row, DataDataSet.TableMappingRow), Me.SageSchema)
                DlgDataFilters.ShowDialog(Me)
                DlgDataFilters.Close()
                DlgDataFilters.Dispose()


            Case "Options"

                Dim DbOptions As New DatabaseExportOptions(SageSchema, CType(CType(e.Cell.Row.ListObject, DataRowView).Row, DataDataSet.TableMappingRow))
                DbOptions.ShowDialog(Me)
                DbOptions.Close()
                DbOptions.Dispose()

                e.Cell.ButtonAppearance.Image = My.Resources.NewFile
                e.Cell.ToolTipText = ""
                Exit Sub


        End Select

    End Sub

    ''' <summary>
    ''' UpdateData commits any pending cell edit before the row moves. The button is disabled on the
    ''' first row, so the target index is never below zero.
    ''' </summary>
    Private Sub BtnMoveUpDB_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnMoveUpDB.Click
        GridDbFieldMap.UpdateData()

        If GridDbFieldMap.ActiveRow IsNot Nothing Then
            Dim row As UltraGridRow = GridDbFieldMap.ActiveRow
            row.ParentCollection.Move(row, row.Index - 1)
            ' Clearing ActiveRow before activating the same row makes AfterRowActivate fire again,
            ' which updates the up and down buttons for the row's new position.
            GridDbFieldMap.ActiveRow = Nothing
            row.Activate()
            OnRowMovedDB()
        End If
    End Sub

    Private Sub BtnMoveDownDB_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnMoveDownDB.Click
        GridDbFieldMap.UpdateData()

        If GridDbFieldMap.ActiveRow IsNot Nothing Then
            Dim row As UltraGridRow = GridDbFieldMap.ActiveRow
            ' The button is disabled on the last row, so the target index never passes the end.
            row.ParentCollection.Move(row, row.Index + 1)
            GridDbFieldMap.ActiveRow = Nothing
            row.Activate()
            OnRowMovedDB()
        End If
    End Sub

    'Called when a table is moved or deleted
    Sub OnRowMovedDB()
        ' Sets each row's SortOrder to its current grid index. For example, after moving C up in
        ' A, B, C the values become A=0, C=1, B=2. The final UpdateData writes them to the data
        ' source.
        Dim RowEnumerator
        RowEnumerator = GridDbFieldMap.Rows.GetEnumerator()

        Do While RowEnumerator.MoveNext()
            Dim cRow As UltraGridRow = CType(RowEnumerator.Current, UltraGridRow)
            cRow.Cells("SortOrder").Value = cRow.Index
        Loop

        GridDbFieldMap.UpdateData()

    End Sub

    Private Sub GridDbFieldMap_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridDbFieldMap.AfterRowActivate
        ' The up button is disabled on the first row and the down button on the last; with a
        ' single row both are disabled.
        BtnMoveUpDB.Enabled = GridDbFieldMap.ActiveRow.Index <> 0
        BtnMoveDownDB.Enabled = GridDbFieldMap.ActiveRow.Index <> GridDbFieldMap.Rows.Count - 1
    End Sub

    Private Sub LstDbTables_InitializeDataItem(ByVal sender As Object, ByVal e As Infragistics.Win.InitializeDataItemEventArgs) Handles LstDbTables.InitializeDataItem
        e.ValueListItem.Appearance.Image = My.Resources.DB16
    End Sub

    Private Sub LstSageConnections_InitializeDataItem(ByVal sender As Object, ByVal e As Infragistics.Win.InitializeDataItemEventArgs) Handles LstSageConnections.InitializeDataItem
        e.ValueListItem.Appearance.Image = My.Resources.Sage2008
    End Sub

    Private Sub JobName_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles JobName.Validating
        ' Chr(34) is the double quote. The check only sets an error icon and leaves e.Cancel
        ' untouched, so focus can still leave the field.
        If JobName.Text.IndexOfAny(New Char() {"\", "/", ":", "*", "?", Chr(34), "<", ">", "|"}) > -1 Then
            ErrorProvider1.SetError(JobName, "Job name is invalid, it must be file system safe and cannot contain any of the following characters \/:*?" & Chr(34) & "<>|")
        Else
            ErrorProvider1.SetError(JobName, "")
        End If
    End Sub

    Private Sub FileNameExpressionUltraTextEditor_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles FileNameExpressionUltraTextEditor.Validating
        ' A disabled expression box is not checked, and any earlier error is cleared so the icon
        ' does not linger.
        If FileNameExpressionUltraTextEditor.Enabled = True Then
            If FileNameExpressionUltraTextEditor.Text.IndexOfAny(New Char() {"\", "/", ":", "*", "?", Chr(34), "<", ">", "|"}) > -1 Then
                ErrorProvider1.SetError(FileNameExpressionUltraTextEditor, "Resulting file name would be invalid, it cannot contain any of the following characters \/:*?" & Chr(34) & "<>|")
            Else
                ErrorProvider1.SetError(FileNameExpressionUltraTextEditor, "")
            End If
        Else
            ErrorProvider1.SetError(FileNameExpressionUltraTextEditor, "")
        End If


    End Sub

    Private Sub GridWord_CellChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles GridWord.CellChange
        e.Cell.Appearance.Image = My.Resources.word
        e.Cell.ToolTipText = ""
    End Sub

    Private Sub GridWord_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles GridWord.InitializeRow
        ' Rows whose IsEnabled text converts to False become read-only; rows that convert to True
        ' can be edited.
        If Convert.ToBoolean(e.Row.Cells("IsEnabled").Text) Then
            e.Row.Activation = Activation.AllowEdit
        Else
            e.Row.Activation = Activation.NoEdit
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Relations join tables, so at least two selected table rows are needed before the dialog
        ' opens.
        If GridSelectedSageFields.Rows.Count < 2 Then
            MsgBox("Cannot set relationships when there are less that two enabled tables", MsgBoxStyle.Exclamation, "Relations")
        Else
            If ValidateExportSelections(False) Then
                ' EndEdit commits pending job edits before the relations dialog reads the job by
                ' its ID.
                JobsBindingSource.EndEdit()
                EditTableRelations(True)
            End If
        End If
    End Sub

    Private Sub UltraButton2_Click_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraButton2.Click
        If GridDbFieldMap.Rows.Count < 2 Then
            MsgBox("Cannot set relationships when there are less that two enabled tables", MsgBoxStyle.Exclamation, "Relations")
        Else
            ' On the database side joins are always turned off before relations are edited, and
            ' the dialog is then opened without the join option.
            If ValidateDatabaseSettings() = True Then
                'No joins when joining cursor data
                Job.UseJoins = False
                JobsBindingSource.EndEdit()
                EditTableRelations(False)
            End If
        End If
    End Sub

    Sub EditTableRelations(ByVal AllowJoins As Boolean)

        Dim acs As New Relations(SageSchema, Job.JobID)
        ' The join checkbox in the relations dialog is shown only when AllowJoins is True.
        acs.UltraCheckEditor1.Visible = AllowJoins

        acs.ShowDialog(Me)
        acs.Close()
        acs.Dispose()

    End Sub

    ''' <summary>
    ''' When a table is picked in a row, its field selection is rebuilt. Old FieldMapping rows are
    ''' deleted and replaced by one row for each field of that table marked Common=1, named by its
    ''' NameOdbc.
    ''' </summary>
    Private Sub GridSelectedSageFields_AfterCellUpdate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles GridSelectedSageFields.AfterCellUpdate

        If e.Cell.Column.Key = "TableID" AndAlso e.Cell.Value IsNot DBNull.Value Then

            ' Update commits the new TableID to the underlying TableMappingRow so that the TableID
            ' read below is current.
            e.Cell.Row.Update()

            'Add new field mapping rows
            Dim TableMapping As DataDataSet.TableMappingRow = CType(CType(e.Cell.Row.ListObject, DataRowView).Row, DataDataSet.TableMappingRow)
            ' Taking element 0 requires the chosen TableID to exist in SageSchema.SageTables.
            Dim SageTable As SageSchema.SageTablesRow = CType(SageSchema.SageTables.Select("TableID=" & TableMapping.TableID)(0), SageSchema.SageTablesRow)
            Dim SageFields() As SageSchema.SageFieldsRow = CType(SageSchema.SageFields.Select("Common=1 AND TableID=" & SageTable.TableID), SageSchema.SageFieldsRow())

            Dim OldFields() As DataDataSet.FieldMappingRow = CType(AppDataSet.FieldMapping.Select("TableMappingID=" & TableMapping.TableMappingID), DataDataSet.FieldMappingRow())
            Dim Index As Integer
            For Index = 0 To OldFields.Length - 1
                OldFields(Index).Delete()
            Next

            For Each SageField As SageSchema.SageFieldsRow In SageFields
                Dim Mapping As DataDataSet.FieldMappingRow = AppDataSet.FieldMapping.NewFieldMappingRow
                Mapping.TableMappingID = TableMapping.TableMappingID
                Mapping.FieldName = SageField.NameOdbc
                AppDataSet.FieldMapping.AddFieldMappingRow(Mapping)
            Next

            ' Validation runs again after the fields are replaced, so error icons reflect the new
            ' table.
            ValidateExportSelections(True)

        End If

    End Sub


    Private Sub UltraButton4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraButton4.Click

        Dim FtpForm As New FTPServers
        ' OK keeps every change made in the FTP servers dialog; any other result rolls the
        ' FTPServers table back to its last accepted state.
        If FtpForm.ShowDialog(Me) = DialogResult.OK Then
            AppDataSet.FTPServers.AcceptChanges()
        Else
            AppDataSet.FTPServers.RejectChanges()
        End If
        FtpForm.Close()
        FtpForm.Dispose()

    End Sub

    Private Sub FileNameExpressionUltraTextEditor_EditorButtonClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles FileNameExpressionUltraTextEditor.EditorButtonClick

        Select Case e.Button.Key

            Case "FieldChooser"
                ' Shows the popup whose tools insert field tags; the insertion itself happens in
                ' UltraToolbarsManager1_ToolClick.
                UltraToolbarsManager1.ShowPopup("FileNameBuilder")

            Case "Default"

                ' The reset value is the default declared on the Jobs table's FileNameExpression
                ' column, applied only after OK.
                If MsgBox("Reset to default value?", MsgBoxStyle.OkCancel Or MsgBoxStyle.Question, "Filename Expression") = MsgBoxResult.Ok Then FileNameExpressionUltraTextEditor.Text = AppDataSet.Jobs.Columns("FileNameExpression").DefaultValue

        End Select


    End Sub

    ''' <summary>
    ''' Each tool click replaces the selected text in the expression box with the tool's Key.
    ''' </summary>
    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick

        Dim str As String = FileNameExpressionUltraTextEditor.Text
        ' Example: text "abc_def" with SelectionStart 4 and SelectionLength 3, and a 6-character
        ' key, gives "abc_" followed by the key, and the caret moves to position 10.
        Dim SelectPosition As Integer = FileNameExpressionUltraTextEditor.SelectionStart
        'Insert data field tag
        FileNameExpressionUltraTextEditor.Text = str.Substring(0, SelectPosition) & e.Tool.Key & str.Substring(SelectPosition + FileNameExpressionUltraTextEditor.SelectionLength)
        'make inserted area selected
        FileNameExpressionUltraTextEditor.SelectionStart = SelectPosition + e.Tool.Key.Length
        ' The caret is placed just after the inserted key with nothing selected.
        FileNameExpressionUltraTextEditor.SelectionLength = 0

    End Sub

    Private Sub UltraComboEditor4_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraComboEditor4.ValueChanged

        UltraCheckEditor11.Enabled = True 'Enabling a disabled control raises it from the background looks odd if done when it is actually disabled.
        ' Shows a description of the chosen post mode. Only Individual forces UltraCheckEditor11
        ' off and disables it; every other mode leaves it enabled by the line above.
        Select Case CType(UltraComboEditor4.Value, HttpPostMode)
            Case HttpPostMode.Individual
                LblHttpPostModeDescription.Text = "Each record will be posted to the server individually, this is the easiest method to set-up on your server as it requires the least amount of server side code and no specialized components are required. This method is the slowest to execute and can take some time when posting a large number of records."
                UltraCheckEditor11.Checked = False
                UltraCheckEditor11.Enabled = False
            Case HttpPostMode.PostAllRecordsInOneHttpPost
                LblHttpPostModeDescription.Text = "All records are posted to the server in a single HTTP form post, this method is a little more complex to set-up on your server than the post individually option but is much faster to execute, only one request is made to the server as opposed to the multiple requests made using the  post individually option."
            Case HttpPostMode.UploadXmlFile
                LblHttpPostModeDescription.Text = "All records are posted to the server as a single file upload, the uploaded file contains all the exported data in XML format, although this method can be used with any server programming language it is ideal for use with ASP.NET, the XML data can be loaded directly into a .NET DataSet using the LoadXml methods."
            Case HttpPostMode.Zipped
                LblHttpPostModeDescription.Text = "This method is the same as the upload XML option, the only difference is the XML file is zipped to increase the upload time with large amounts of data, the uploaded file needs to be unzipped server side which may require specialized components."
            Case HttpPostMode.DotNetComppressed
                LblHttpPostModeDescription.Text = "This method is the same as the upload Zipped option, the only difference is the file is compressed using .NET's built in support for the GZip format. its perfect for uploading to an ASP.NET site as the file can be decompressed and loaded into a dataset direct from the server memory."
        End Select

    End Sub

    Private Sub UltraButton5_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraButton5.Click

        If ValidateExportSelections(True) Then

            ' The row is created outside the lock; only adding and deleting it touch the shared
            ' Progress table, so only those steps are locked.
            Dim JobProgress As JobStatus.ProgressRow = CType(JobMonitor.Progress.NewRow, JobStatus.ProgressRow)
            SyncLock JobMonitor.Progress
                JobProgress.JobID = Job.JobID
                JobProgress.Text = "Pending..."
                JobMonitor.Progress.AddProgressRow(JobProgress)
            End SyncLock
            ' DoEvents lets the form repaint so the Pending row is shown before the preview blocks
            ' the UI thread.
            System.Windows.Forms.Application.DoEvents()
            ' Preview runs on the UI thread, and the Pending row is removed only after it returns.
            Dim Exporter As New PreviewExporter(Job, Nothing)
            Exporter.Preview()
            SyncLock JobMonitor.Progress
                JobProgress.Delete()
            End SyncLock
            System.Windows.Forms.Application.DoEvents()
        Else
            MsgBox("Cannot preview while there are errors in your settings, please correct the problems marked with the error icon, hold mouse over icon for error description.", MsgBoxStyle.Exclamation, "Preview")
        End If

    End Sub


    Private Sub WizardXml_ShowFromNext(ByVal sender As Object, ByVal e As System.EventArgs) Handles WizardXml.ShowFromNext

        'only allow seperate files when using XML as default exporter (filetype depended on defined exporter)
        Dim ExportTarget As ExportTo = CType(ExportToComboEditor.Value, ExportTo)
        ' For OrderImporter, separate files are always off and the checkbox is locked. For other
        ' targets, joins force separate files off.
        If ExportTarget = ExportTo.OrderImporter Then
            ChkSeparateFilesXML.CheckState = CheckState.Unchecked
            Job.SeparateFiles = False
            ChkSeparateFilesXML.Enabled = False
        Else
            If Job.UseJoins = True Then
                ChkSeparateFilesXML.CheckState = CheckState.Unchecked
                Job.SeparateFiles = False
            End If
            ' The first "=" assigns and the second compares, so the checkbox is enabled only when
            ' UseJoins is False.
            ChkSeparateFilesXML.Enabled = Job.UseJoins = False
        End If

    End Sub

    Private Sub WizardExcel_ShowFromNext(ByVal sender As Object, ByVal e As System.EventArgs) Handles WizardExcel.ShowFromNext

        ' Same rule as the XML page, except that only the job value is reset and the checkbox
        ' state is left to data binding.
        If Job.UseJoins = True Then
            Job.SeparateFiles = False
        End If

        ChkSeparateFilesExcel.Enabled = Job.UseJoins = False

    End Sub

    ''' <summary>
    ''' Switches the Word page between two layouts. With joins, one output path is bound to the
    ''' job's FilePath. Without joins, the per-table GridWord is shown. The open-documents checkbox
    ''' is moved 5 pixels below whichever control is visible.
    ''' </summary>
    Private Sub WizardWordMailMerge_ShowFromNext(ByVal sender As Object, ByVal e As System.EventArgs) Handles WizardWordMailMerge.ShowFromNext

        ' Suspending layout lets the visibility and position changes below apply in one pass.
        Me.SuspendLayout()

        If Job.UseJoins = True Then
            Job.SeparateFiles = False

            ' Binding Text only when it is not already bound avoids adding a second binding for
            ' the same property when the page is shown again.
            If TxtWordPath.DataBindings.Item("Text") Is Nothing Then
                TxtWordPath.DataBindings.Add(New Binding("Text", JobsBindingSource, "FilePath", True))
            End If


            GridWord.Visible = False
            LblWordSaveIn.Visible = True
            TxtWordPath.Visible = True
            ChkOpenDocsWord.Left = TxtWordPath.Left
            ChkOpenDocsWord.Top = TxtWordPath.Top + TxtWordPath.Height + 5
        Else
            ' Removing the binding stops the hidden path box from writing FilePath while the grid
            ' is in use.
            TxtWordPath.DataBindings.Clear()

            GridWord.Visible = True
            LblWordSaveIn.Visible = False
            TxtWordPath.Visible = False
            ChkOpenDocsWord.Left = GridWord.Left
            ChkOpenDocsWord.Top = GridWord.Top + GridWord.Height + 5
        End If
        Me.ResumeLayout()
    End Sub

    Private Sub ExportToComboEditor_BeforeDropDown(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles ExportToComboEditor.BeforeDropDown
        'Store the current export target so we can undo their selection if required
        CurrentExportTo = CType(ExportToComboEditor.Value, ExportTo)
    End Sub

    ''' <summary>
    ''' Switching to OrderImporter while the job has table mappings needs confirmation. Yes deletes
    ''' all of the job's mappings; No puts back the target saved in BeforeDropDown.
    ''' </summary>
    Private Sub ExportToComboEditor_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles ExportToComboEditor.SelectionChangeCommitted

        Try
            Select Case CType(ExportToComboEditor.Value, ExportTo)
                Case ExportTo.OrderImporter
                    'Changing to OrderImporter, only allow if there are no table selections
                    If CType(AppDataSet.TableMapping.Compute("COUNT(JobID)", "JobID=" & JobID), Integer) > 0 Then
                        If MsgBox("Changing the export target of an existing job to ""Order Importer"" will remove your current table selections/relations and replace them with Order Importer specific values, are you sure?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "Confirm") = MsgBoxResult.Yes Then
                            'Remove all selections
                            Dim OldMappings() As DataRow = AppDataSet.TableMapping.Select("JobID=" & JobID)
                            Dim Index As Integer
                            For Index = 0 To OldMappings.Length - 1
                                OldMappings(Index).Delete()
                            Next

                        Else
                            'Undo export target
                            ExportToComboEditor.Value = CInt(CurrentExportTo)
                        End If
                    End If

                Case ExportTo.Extension
            End Select

        Catch ex As Exception

        End Try


    End Sub


    Private Sub BtnSOIDataSource_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnSOIDataSource.Click

        ' The dialog opens with the job's current source. InitSOITables runs only on OK, and only
        ' when the chosen value differs, so an unchanged choice leaves the tables as they are.
        Dim SoiSource As New ChooseSOIDataSource(Job.SOIDataSource)
        If SoiSource.ShowDialog(Me) = DialogResult.OK Then
            If CType(SoiSource.UltraOptionSet1.Value, Integer) <> Job.SOIDataSource Then InitSOITables(CType(SoiSource.UltraOptionSet1.Value, Integer))
        End If

    End Sub

    ''' <summary>
    ''' The button of the FTP page's upload path: connects to the chosen FTP server and reports
    ''' whether the folder exists there (an empty path is the server's root folder).
    ''' </summary>
    Private Sub UltraTextEditor1_EditorButtonClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles UltraTextEditor1.EditorButtonClick
        Dim FtpServer As DataDataSet.FTPServersRow = Nothing
        ' The connection is looked up only when the list holds a real value; both Nothing and
        ' DBNull mean no choice.
        If LstFtpConnection.Value IsNot Nothing AndAlso LstFtpConnection.Value IsNot DBNull.Value Then FtpServer = GetFtpConnectionInfo(LstFtpConnection.Value)
        If FtpServer Is Nothing Then
            MsgBox("Please choose an FTP connection first.", MsgBoxStyle.Exclamation, "Upload Path")
            Exit Sub
        End If
        ' An empty path box is checked as "/".
        Dim RemotePath As String = If(UltraTextEditor1.Text = "", "/", UltraTextEditor1.Text)
        Cursor = Cursors.WaitCursor
        Try
            If Not FtpServer.Connect() Then
                MsgBox("Cannot connect to " & FtpServer.Server & ":" & vbNewLine & FtpServer.LastErrorText, MsgBoxStyle.Exclamation, "Upload Path")
            ElseIf FtpServer.DirExists(RemotePath) Then
                MsgBox("The folder """ & RemotePath & """ exists on " & FtpServer.Server & ".", MsgBoxStyle.Information, "Upload Path")
            Else
                MsgBox("The folder """ & RemotePath & """ was not found on " & FtpServer.Server & ".", MsgBoxStyle.Exclamation, "Upload Path")
            End If
        Finally
            ' Disconnect runs on every path, including after a failed Connect, and the wait cursor
            ' is always restored.
            FtpServer.Disconnect()
            Cursor = Cursors.Default
        End Try
    End Sub
End Class
