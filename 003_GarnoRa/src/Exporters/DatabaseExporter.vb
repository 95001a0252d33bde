' Exports a job's collected rows into a database reached through OLE DB, SQL Server, MySQL or
' ODBC. The connection row's database type chooses the provider classes, the quoting of table and
' column names and the placeholder style. Export collects the source data, may show a preview,
' then opens one connection. For each table mapping it builds an exists-check, an insert and an
' update command once, and runs those same objects for every source row. SetParameterValues maps
' each parameter name back to a field mapping and copies that row's value in, and the table's
' update mode decides which commands run.
Imports System.Data.Common
Imports System.IO
Imports System.Data.SqlClient
Imports System.Data.Odbc
Imports DataStreams
Imports MySql.Data.MySqlClient
Imports System.Data.OleDb

Namespace Exporters
Public Class DatabaseExporter
    Inherits BaseExporter

    ''' <summary>
    ''' Connection settings row for this job, found once in the constructor; every provider switch
    ''' below reads DatabaseType from it.
    ''' </summary>
    Dim _ConnectionInfo As DataDataSet.DatabaseConnectionsRow
    ''' <summary>
    ''' Quote characters placed around table and column names in generated SQL; they stay empty for
    ''' ODBC and for any database type the constructor's switch does not list.
    ''' </summary>
    Dim _OpenDelim As String = ""
    Dim _CloseDelim As String = ""


    Public Sub New(ByVal CurrentJob As DataDataSet.JobsRow, ByVal UIForm As Form1)
        MyBase.New(CurrentJob, UIForm)
        ' Takes the first DatabaseConnections row whose DbConnectionID equals the job's; indexing
        ' (0) throws when no row matches, so construction fails for a job pointing at a missing
        ' connection.
        _ConnectionInfo = AppDataSet.DatabaseConnections.Select("DbConnectionID=" & CurrentJob.DbConnectionID)(0)

        ' A table Orders becomes [Orders] for Access and SQL Server and `Orders` for MySQL, while
        ' ODBC names are written bare.
        Select Case DatabaseType
            Case GarnoRa.DatabaseType.Access
                _OpenDelim = "["
                _CloseDelim = "]"
            Case GarnoRa.DatabaseType.SqlServer
                _OpenDelim = "["
                _CloseDelim = "]"
            Case GarnoRa.DatabaseType.MySql
                _OpenDelim = "`"
                _CloseDelim = "`"
            Case GarnoRa.DatabaseType.Odbc
                _OpenDelim = ""
                _CloseDelim = ""
        End Select
    End Sub

    Public ReadOnly Property ConnectionInfo As DataDataSet.DatabaseConnectionsRow
        Get
            Return _ConnectionInfo
        End Get
    End Property

    Public ReadOnly Property OpenDelim As String
        Get
            Return _OpenDelim
        End Get
    End Property

    Public ReadOnly Property CloseDelim As String
        Get
            Return _CloseDelim
        End Get
    End Property

    ''' <summary>
    ''' Turns a column name into a parameter name fragment by replacing spaces with underscores,
    ''' e.g. "Order No" becomes "Order_No"; SetParameterValues applies the same token when matching
    ''' parameters back to mappings, so both sides must keep using this function.
    ''' </summary>
    Private Function ParamToken(ByVal Name As String) As String
        Return Name.Replace(" ", "_")
    End Function

    Public ReadOnly Property DatabaseType As DatabaseType
        Get
            ' The connection row stores the type as a number; this cast maps it onto the
            ' DatabaseType enumeration that every Select Case below switches on.
            Return CType(_ConnectionInfo.DatabaseType, DatabaseType)
        End Get
    End Property

    '  '' Creates the appropriate connection type for us

    Public Function GetConnection() As IDbConnection

        ' Builds a provider-specific connection that is not yet opened, since Export opens it; a
        ' type outside the four cases falls through to return Nothing.
        Select Case DatabaseType
            Case GarnoRa.DatabaseType.Access
                Dim ocsb As New OleDbConnectionStringBuilder()

                ' The file extension picks the OLE DB provider, Jet 4.0 for .mdb and ACE 12.0 for
                ' .accdb; ToLower makes the match case-insensitive, and any other extension leaves
                ' Provider unset.
                Select Case Path.GetExtension(ConnectionInfo.Database).ToLower()
                    Case ".mdb"
                        ocsb.Provider = "Microsoft.Jet.OLEDB.4.0"
                    Case ".accdb"
                        ocsb.Provider = "Microsoft.ACE.OLEDB.12.0"
                End Select

                ocsb.DataSource = ConnectionInfo.Database
                ' The password goes in under the Jet-specific property key, and
                ' PersistSecurityInfo keeps it in ConnectionString after the connection opens.
                ocsb.Add("Jet OLEDB:Database Password", ConnectionInfo.Password)
                ocsb.PersistSecurityInfo = True
                Return New OleDbConnection(ocsb.ConnectionString)

            Case GarnoRa.DatabaseType.SqlServer
                Dim scsb As New SqlConnectionStringBuilder()
                scsb.DataSource = ConnectionInfo.Server
                scsb.InitialCatalog = ConnectionInfo.Database
                scsb.UserID = ConnectionInfo.Username
                scsb.Password = ConnectionInfo.Password
                Return New SqlConnection(scsb.ConnectionString)

            Case GarnoRa.DatabaseType.MySql
                Dim msqlcsb As New MySqlConnectionStringBuilder()
                msqlcsb.Server = ConnectionInfo.Server
                msqlcsb.Database = ConnectionInfo.Database
                msqlcsb.UserID = ConnectionInfo.Username
                msqlcsb.Password = ConnectionInfo.Password
                ' MySQL alone takes an explicit port from the connection row; the SQL Server case
                ' uses only the server name.
                msqlcsb.Port = ConnectionInfo.Port
                Return New MySqlConnection(msqlcsb.ConnectionString)

            Case GarnoRa.DatabaseType.Odbc
                ' Assuming a DSN
                Return New OdbcConnection("dsn=" & ConnectionInfo.Database)
        End Select

        Return Nothing

    End Function

    ''' <summary>
    ''' Wraps command text in the command class matching the connection's provider; returns Nothing
    ''' for an unlisted type.
    ''' </summary>
    Public Function GetCommand(ByVal CommandText As String, ByVal Connection As IDbConnection) As IDbCommand

        Select Case DatabaseType
            Case GarnoRa.DatabaseType.Access
                Return New OleDbCommand(CommandText, Connection)
            Case GarnoRa.DatabaseType.SqlServer
                Return New SqlCommand(CommandText, Connection)
            Case GarnoRa.DatabaseType.MySql
                Return New MySqlCommand(CommandText, Connection)
            Case GarnoRa.DatabaseType.Odbc
                Return New OdbcCommand(CommandText, Connection)
        End Select

        Return Nothing

    End Function

    ''' <summary>
    ''' Creates a provider-specific parameter, sets its name and DbType, appends it to Command's
    ''' collection and returns it; Command must be that same provider's command class, or the CType
    ''' cast throws InvalidCastException.
    ''' </summary>
    Public Function AddParameter(ByVal Command As IDbCommand, ByVal ParameterName As String, ByVal DataType As DbType) As IDbDataParameter

        Select Case DatabaseType
            Case GarnoRa.DatabaseType.Access

                Dim p As New OleDbParameter()
                p.ParameterName = ParameterName
                p.DbType = DataType
                CType(Command, OleDbCommand).Parameters.Add(p)

                Return p

            Case GarnoRa.DatabaseType.SqlServer

                Dim p As New SqlParameter()
                p.ParameterName = ParameterName
                p.DbType = DataType
                CType(Command, SqlCommand).Parameters.Add(p)

                Return p

            Case GarnoRa.DatabaseType.MySql

                Dim p As New MySqlParameter()
                p.ParameterName = ParameterName
                p.DbType = DataType
                CType(Command, MySqlCommand).Parameters.Add(p)

                Return p

            Case GarnoRa.DatabaseType.Odbc
                ' In case of ODBC, we want to add the command text based on order added here.
                ' This needs to be in the order of columns
                ' So to achieve this, inserting the values at the same ordner.

                Dim p As New OdbcParameter()
                p.ParameterName = ParameterName
                p.DbType = DataType
                CType(Command, OdbcCommand).Parameters.Add(p)

                Return p

        End Select

        Return Nothing

    End Function

    ''' <summary>
    ''' Removes every row from the named table before a ClearAndFill load, quoting the name the same
    ''' way as OpenDelim and CloseDelim, bare for ODBC.
    ''' </summary>
    Public Sub ClearDataBaseTable(TableName As String, Connection As IDbConnection)
        Select Case DatabaseType
            Case GarnoRa.DatabaseType.Access
                Dim cmd As New OleDbCommand("DELETE * FROM [" + TableName + "]", Connection)
                cmd.ExecuteNonQuery()
            Case GarnoRa.DatabaseType.SqlServer
                Dim cmd As New SqlCommand("DELETE FROM [" + TableName + "]", Connection)
                cmd.ExecuteNonQuery()
            Case GarnoRa.DatabaseType.MySql
                Dim cmd As New MySqlCommand("DELETE FROM `" + TableName + "`", Connection)
                cmd.ExecuteNonQuery()
            Case GarnoRa.DatabaseType.Odbc
                ' Delete statement doesn't support * regardless of db. But support it at least.
                Dim cmd As New OdbcCommand("DELETE FROM " + TableName, Connection)
                ' The standard DELETE FROM form is tried first; if the driver rejects it with any
                ' exception the DELETE * form is tried, and a failure there propagates out of this
                ' method.
                Try
                    cmd.ExecuteNonQuery()
                Catch ex As Exception
                    cmd.CommandText = "DELETE * FROM " + TableName
                    cmd.ExecuteNonQuery()
                End Try
        End Select
    End Sub

    Public Function CreateRecordExistsCommand(ByVal ExportTable As DataDataSet.TableMappingRow, ByVal Connection As IDbConnection, WhereFields As DataDataSet.FieldMappingRow()) As IDbCommand
        Dim sb As String = "SELECT COUNT(*) FROM " + OpenDelim + ExportTable.DbTable + CloseDelim + " WHERE "
        Dim where As New List(Of String)
        For Each f In WhereFields

            Select Case DatabaseType
                Case GarnoRa.DatabaseType.Odbc
                    where.Add(OpenDelim + f.DbField + CloseDelim + "=?")
                Case Else
                    ' The WP_ prefix keeps where parameters apart from the update command's SET
                    ' parameters, which may name the same column.
                    where.Add(OpenDelim + f.DbField + CloseDelim + "=@WP_" + ParamToken(f.DbField))
            End Select
        Next

        sb += String.Join(" AND ", where.ToArray())

        Dim cmd As Object = Nothing

        Select Case DatabaseType
            Case GarnoRa.DatabaseType.Access
                cmd = New OleDbCommand(sb, Connection)
            Case GarnoRa.DatabaseType.SqlServer
                cmd = New SqlCommand(sb, Connection)
            Case GarnoRa.DatabaseType.MySql
                cmd = New MySqlCommand(sb, Connection)
            Case GarnoRa.DatabaseType.Odbc
                cmd = New OdbcCommand(sb, Connection)
        End Select

        For Each f In WhereFields
            ' Finds the schema row for the mapped source field by table id and source field name,
            ' so GetDbType can give the parameter its DbType; indexing (0) throws when no such
            ' field exists. Parameters follow the placeholder order, which ODBC needs because it
            ' binds by position.
            Dim sr As SageSchema.SageFieldsRow = SageSchema.SageFields.Select("TableID=" & ExportTable.TableID & " AND NameOdbc='" & f.FieldName & "'")(0)
            AddParameter(cmd, "@WP_" + ParamToken(f.DbField), GetDbType(sr.DataType))
        Next

        Return cmd
    End Function

    ''' <summary>
    ''' Binds the row's values into the prepared command, then reads the COUNT; any count above zero
    ''' means at least one target row matches on the where fields.
    ''' </summary>
    Public Function RecordExists(ByVal Cmd As IDbCommand, ByVal ExportTable As DataDataSet.TableMappingRow, ByVal SageDataRow As DataRow) As Boolean
        SetParameterValues(Cmd, ExportTable, SageDataRow)
        Return CInt(Cmd.ExecuteScalar()) > 0
    End Function

    Public Function CreateInsertCommand(ByVal ExportTable As DataDataSet.TableMappingRow, ByVal Connection As IDbConnection, Fields As DataDataSet.FieldMappingRow()) As IDbCommand
        Dim sb As String = "INSERT INTO " + OpenDelim + ExportTable.DbTable + CloseDelim + " ("
        Dim cols As New List(Of String)
        Dim vals As New List(Of String)
        For Each f In Fields
            cols.Add(f.DbField)

            Select Case DatabaseType
                Case GarnoRa.DatabaseType.Odbc
                    vals.Add("?")
                Case Else
                    vals.Add("@" + ParamToken(f.DbField))
            End Select
        Next
        ' Joining with close-comma-open between names and wrapping the whole list once quotes each
        ' column separately; with empty ODBC delimiters this becomes a plain comma list.
        sb += OpenDelim + String.Join(CloseDelim + "," + OpenDelim, cols.ToArray()) + CloseDelim + ")"
        sb += " VALUES(" + String.Join(",", vals.ToArray()) + ")"

        Dim cmd As Object = Nothing

        Select Case DatabaseType
            Case GarnoRa.DatabaseType.Access
                cmd = New OleDbCommand(sb, Connection)
            Case GarnoRa.DatabaseType.SqlServer
                cmd = New SqlCommand(sb, Connection)
            Case GarnoRa.DatabaseType.MySql
                cmd = New MySqlCommand(sb, Connection)
            Case GarnoRa.DatabaseType.Odbc
                cmd = New OdbcCommand(sb, Connection)
        End Select

        ' Parameters are added in Fields order, the same order as the VALUES placeholders.
        For Each f In Fields
            Dim sr As SageSchema.SageFieldsRow = SageSchema.SageFields.Select("TableID=" & ExportTable.TableID & " AND NameOdbc='" & f.FieldName & "'")(0)
            AddParameter(cmd, "@" + ParamToken(f.DbField), GetDbType(sr.DataType))
        Next

        Return cmd
    End Function

    Public Function InsertRecord(ByVal Cmd As IDbCommand, ByVal ExportTable As DataDataSet.TableMappingRow, ByVal SageDataRow As DataRow) As Integer
        SetParameterValues(Cmd, ExportTable, SageDataRow)
        Return Cmd.ExecuteNonQuery()
    End Function

    Public Function CreateUpdateCommand(ByVal ExportTable As DataDataSet.TableMappingRow, ByVal Connection As IDbConnection, Fields As DataDataSet.FieldMappingRow(), WhereFields As DataDataSet.FieldMappingRow()) As IDbCommand
        Dim sb As String = "UPDATE " + OpenDelim + ExportTable.DbTable + CloseDelim + " SET "
        Dim update As New List(Of String)


        For Each f In Fields
            Select Case DatabaseType
                Case GarnoRa.DatabaseType.Odbc
                    update.Add(OpenDelim + f.DbField + CloseDelim + "=?")
                Case Else
                    update.Add(OpenDelim + f.DbField + CloseDelim + "=@" + ParamToken(f.DbField))
            End Select

        Next

        Dim where As New List(Of String)
        For Each f In WhereFields
            Select Case DatabaseType
                Case GarnoRa.DatabaseType.Odbc
                    where.Add(OpenDelim + f.DbField + CloseDelim + "=?")
                Case Else
                    where.Add(OpenDelim + f.DbField + CloseDelim + "=@WP_" + ParamToken(f.DbField))
            End Select

        Next

        sb += String.Join(", ", update.ToArray())
        sb += " WHERE " + String.Join(" AND ", where.ToArray())

        Dim cmd As Object = Nothing

        Select Case DatabaseType
            Case GarnoRa.DatabaseType.Access
                cmd = New OleDbCommand(sb, Connection)
                ' Only the update command takes its CommandTimeout from the connection row; the
                ' other generated commands are created without setting it.
                CType(cmd, System.Data.OleDb.OleDbCommand).CommandTimeout = ConnectionInfo.CommandTimeout
            Case GarnoRa.DatabaseType.SqlServer
                cmd = New SqlCommand(sb, Connection)
                CType(cmd, System.Data.SqlClient.SqlCommand).CommandTimeout = ConnectionInfo.CommandTimeout
            Case GarnoRa.DatabaseType.MySql
                cmd = New MySqlCommand(sb, Connection)
                CType(cmd, MySql.Data.MySqlClient.MySqlCommand).CommandTimeout = ConnectionInfo.CommandTimeout
            Case GarnoRa.DatabaseType.Odbc
                cmd = New OdbcCommand(sb, Connection)
                CType(cmd, System.Data.Odbc.OdbcCommand).CommandTimeout = ConnectionInfo.CommandTimeout
        End Select

        ' SET parameters are added before WHERE parameters to match the placeholder order in the
        ' text; reversing these loops would make ODBC bind values to the wrong columns.
        For Each f In Fields
            Dim sr As SageSchema.SageFieldsRow = SageSchema.SageFields.Select("TableID=" & ExportTable.TableID & " AND NameOdbc='" & f.FieldName & "'")(0)
            AddParameter(cmd, "@" + ParamToken(f.DbField), GetDbType(sr.DataType))
        Next

        For Each f In WhereFields
            Dim srw As SageSchema.SageFieldsRow = SageSchema.SageFields.Select("TableID=" & ExportTable.TableID & " AND NameOdbc='" & f.FieldName & "'")(0)
            AddParameter(cmd, "@WP_" + ParamToken(f.DbField), GetDbType(srw.DataType))
        Next

        Return cmd
    End Function

    ''' <summary>
    ''' Executes an update command
    ''' </summary>
    ''' <returns>Number of records updated</returns>
    ''' <remarks>This function expects the command to already have the WHERE paremeters set up, and for WHERE clauses to be the last parameters</remarks>
    Public Function UpdateRecord(ByVal Cmd As IDbCommand, ByVal ExportTable As DataDataSet.TableMappingRow, ByVal SageDataRow As DataRow) As Integer
        SetParameterValues(Cmd, ExportTable, SageDataRow)
        Return Cmd.ExecuteNonQuery()
    End Function

    ''' <summary>
    ''' Fills every parameter of Cmd from one source row, so the same command object can be reused
    ''' for each row; each parameter name leads back to a field mapping, whose FieldName picks the
    ''' column of SageDataRow.
    ''' </summary>
    Public Sub SetParameterValues(ByVal Cmd As IDbCommand, ByVal ExportTable As DataDataSet.TableMappingRow, ByVal SageDataRow As DataRow)

        ' Set the parameter values
        For Each Param As IDbDataParameter In Cmd.Parameters
            Dim FieldName = Param.ParameterName

            ' Strip out @ signs (sql server / odbc)
            If FieldName.StartsWith("@WP_") Then
                FieldName = FieldName.Substring(4)
            ElseIf FieldName.StartsWith("@") Then
                FieldName = FieldName.Substring(1)
            End If

            ' Looks up the mapping within this table mapping whose DbField gives this parameter
            ' name; a name with no match leaves fm as Nothing and reading it throws.
            Dim fm = CType(Array.Find(AppDataSet.FieldMapping.Select("TableMappingID=" + CStr(ExportTable.TableMappingID)), Function(r As DataRow) ParamToken(CType(r, DataDataSet.FieldMappingRow).DbField) = FieldName), DataDataSet.FieldMappingRow)

            ' The search covers all mappings of this table mapping, not only those passed to the
            ' builders, and if two mappings share a DbField token Array.Find returns the first
            ' one.
            Select Case DatabaseType
                Case GarnoRa.DatabaseType.Access
                    CType(Param, OleDbParameter).Value = SageDataRow(fm.FieldName)
                Case GarnoRa.DatabaseType.SqlServer
                    CType(Param, SqlParameter).Value = SageDataRow(fm.FieldName)
                Case GarnoRa.DatabaseType.MySql
                    CType(Param, MySqlParameter).Value = SageDataRow(fm.FieldName)
                Case GarnoRa.DatabaseType.Odbc
                    CType(Param, OdbcParameter).Value = SageDataRow(fm.FieldName)
            End Select
        Next

    End Sub

    ''' <summary>
    ''' Runs the whole export: collects the source data, previews it, writes each exported table in
    ''' turn, and on completion, cancellation or a refused preview reaches Finish, where the
    ''' connection is closed and the job is cleaned up and logged.
    ''' </summary>
    Public Overrides Sub Export()

        LogBuilder.AppendLine("Job """ + Job.JobName + """ DatabaseExporter Export()")

        Dim Connection As System.Data.IDbConnection = Nothing

        ' Cancellation is checked before and after GetSageData, which fills SageData, so a job
        ' cancelled during collection skips the export.
        If Not ProgressRow.Cancel Then
            ' Get the Sage Data
            GetSageData()


            If Not ProgressRow.Cancel Then


                ' Nothing is written, and no connection opened, when every collected table is
                ' empty.
                Dim HasData = False
                For Each t As System.Data.DataTable In SageData.Tables
                    If t.Rows.Count > 0 Then
                        HasData = True
                        Exit For
                    End If
                Next
                If HasData Then

                    ' if we have a UI, present the data to the user at this point for preview
                    If HasUI AndAlso Job.ShowExportPreview Then
                        Dim dlg As New PreviewData(Me)
                        Dim r = dlg.ShowDialog()
                        dlg.Close()
                        dlg.Dispose()
                        ' Any result other than OK marks the job cancelled under the progress lock
                        ' and jumps to Finish before a connection exists.
                        If r <> Windows.Forms.DialogResult.OK Then
                            SyncLock JobMonitor.Progress
                                ProgressRow.Cancel = True
                            End SyncLock
                            Application.DoEvents()
                            GoTo Finish
                        End If
                    End If

                    ' Calculate total records for the progress bar
                    Dim TotalRecords = 0
                    ' The total counts rows in every collected table; since HasData guarantees at
                    ' least one row, the progress division below never divides by zero.
                    For Each t As DataTable In SageData.Tables
                        TotalRecords += t.Rows.Count
                    Next
                    Dim Table = 0
                    Dim Record = 0


                    ' Export Data
                    Connection = GetConnection()
                    ' One open connection serves every table and command; the Finally block closes
                    ' it even when a step outside the per-row Try throws.
                    Connection.Open()
                    Try

                    For Each ExportTable In ExportTables
                        Dim SageTable As SageSchema.SageTablesRow = SageSchema.SageTables.Select("TableID=" & ExportTable.TableID)(0)

                        Table += 1

                        SyncLock JobMonitor.Progress
                            ProgressRow.Text = "Exporting: " + SageTable.Description + " (Table " + CStr(Table) + " of " + CStr(ExportTables.Length) + ")"
                        End SyncLock
                        Application.DoEvents()

                        ' get a list of fields
                        Dim fields = CType(AppDataSet.FieldMapping.Select("TableMappingID=" & ExportTable.TableMappingID), DataDataSet.FieldMappingRow())

                        ' get a list of where fields
                        Dim wherefields = CType(AppDataSet.FieldMapping.Select("TableMappingID=" & ExportTable.TableMappingID & " AND IncludeInWhereSQL=1"), DataDataSet.FieldMappingRow())

                        ' Get existing command
                        Dim Cmd_RecordExists As IDbCommand = CreateRecordExistsCommand(ExportTable, Connection, wherefields)

                        ' Insert command
                        Dim Cmd_Insert As IDbCommand = CreateInsertCommand(ExportTable, Connection, fields)

                        ' Update command
                        Dim Cmd_Update As IDbCommand = CreateUpdateCommand(ExportTable, Connection, fields, wherefields)

                        ' clear database tables if required
                        Select Case CType(ExportTable.DatabaseUpdateMode, DatabaseUpdateMode)
                            ' ClearAndFill empties the target table once, before its rows load, so
                            ' the following inserts refill it from scratch.
                            Case DatabaseUpdateMode.ClearAndFill
                                ClearDataBaseTable(ExportTable.DbTable, Connection)
                        End Select

                        Dim SageDataTable As DataTable
                        ' GetSageData names each table by its ExportAlias, or by NameOdbc when it
                        ' has none.
                        SageDataTable = SageData.Tables(IIf(ExportTable.ExportAlias <> "", ExportTable.ExportAlias, SageTable.NameOdbc))

                        ' loop through each row of Sage Data for this table
                        For Each SageDataRow As DataRow In SageDataTable.Rows

                            ' InsertUpdate updates matches and inserts the rest, InsertOnly skips
                            ' existing rows, UpdateOnly skips missing ones, and ClearAndFill
                            ' inserts without checking since the table was just emptied; a failing
                            ' row is logged and the loop moves on.
                            Try
                                Select Case CType(ExportTable.DatabaseUpdateMode, DatabaseUpdateMode)
                                    Case DatabaseUpdateMode.InsertUpdate
                                        If RecordExists(Cmd_RecordExists, ExportTable, SageDataRow) Then
                                            UpdateRecord(Cmd_Update, ExportTable, SageDataRow)
                                        Else
                                            InsertRecord(Cmd_Insert, ExportTable, SageDataRow)
                                        End If

                                    Case DatabaseUpdateMode.InsertOnly
                                        If Not RecordExists(Cmd_RecordExists, ExportTable, SageDataRow) Then
                                            InsertRecord(Cmd_Insert, ExportTable, SageDataRow)
                                        End If

                                    Case DatabaseUpdateMode.UpdateOnly
                                        If RecordExists(Cmd_RecordExists, ExportTable, SageDataRow) Then
                                            UpdateRecord(Cmd_Update, ExportTable, SageDataRow)
                                        End If

                                    Case DatabaseUpdateMode.ClearAndFill
                                        InsertRecord(Cmd_Insert, ExportTable, SageDataRow)
                                End Select
                            Catch ex As Exception
                                LogReportError(ex, SageTable.Description, SageDataRow, False)
                            End Try

                            ' Cancellation is honoured between rows; the jump leaves through
                            ' Finally, so the connection is closed before Finish.
                            If ProgressRow.Cancel Then GoTo Finish

                            Record += 1

                            SyncLock JobMonitor.Progress
                                ' Progress is a percentage of all records rounded to two places,
                                ' e.g. 1 of 3 rows gives 33.33.
                                ProgressRow.Value = Math.Round(CDbl(Record) / CDbl(TotalRecords) * 100, 2)
                            End SyncLock

                            Application.DoEvents()
                        Next

                    Next
                    Finally
                        If Connection.State = ConnectionState.Open Then Connection.Close()
                    End Try

                End If

            End If

        End If

Finish:
        ' This close covers exits that skipped the Finally block; Connection stays Nothing when
        ' the export never reached GetConnection.
        If Not Connection Is Nothing AndAlso Connection.State = ConnectionState.Open Then
            Connection.Close()
        End If

        ' CleanUp and WriteLog run on every path that reaches Finish.
        CleanUp(True)

        WriteLog()

    End Sub

End Class
End Namespace
