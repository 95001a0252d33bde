' A Windows Forms dialog for editing the database connection rows in
' AppDataSet.DatabaseConnections. The grid and editors follow BsDatabaseConnections, which is
' bound to the dataset at load. The add and delete buttons change that table, and a delete is
' refused while any Jobs row still refers to the connection's DbConnectionID. The chosen database
' type decides which server, username, port and browse inputs are usable. The test button builds a
' provider-specific connection string from the same editors and opens it once. OK commits the
' pending edit before returning DialogResult.OK.
Imports System.IO
Imports System.Data.Odbc
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports MySql.Data.MySqlClient

Public Class DatabaseConnections

    Private Sub DatabaseConnections_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The binding source is pointed at the shared dataset itself, so edits made in this form
        ' land directly in AppDataSet's tables.
        BsDatabaseConnections.DataSource = AppDataSet
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' EndEdit pushes any edit still pending in the current bound row into the table; without
        ' it the last typed change could be left uncommitted when the caller reads the dataset.
        BsDatabaseConnections.EndEdit()
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' Cancel skips EndEdit, so an edit still pending in the binding source is not committed by
        ' this handler.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()

    End Sub

    Private Sub UltraButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton1.Click
        ' The selection is cleared first so that, after the add, only the new row is selected and
        ' the edit group is enabled for it.
        UltraGrid1.Selected.Rows.Clear()
        Dim newRow As GarnoRa.DataDataSet.DatabaseConnectionsRow = AppDataSet.DatabaseConnections.NewDatabaseConnectionsRow()
        AppDataSet.DatabaseConnections.AddDatabaseConnectionsRow(newRow)
        ' The new row is taken to be the grid's last row; activating and selecting it makes the
        ' bound editors show the blank row.
        UltraGrid1.Rows(UltraGrid1.Rows.Count - 1).Activate()
        UltraGrid1.Selected.Rows.Add(UltraGrid1.ActiveRow)

    End Sub

    Private Sub UltraGrid1_AfterSelectChange(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.AfterSelectChangeEventArgs) Handles UltraGrid1.AfterSelectChange
        ' The connection details group can be edited only while at least one grid row is selected.
        GrpSagePath.Enabled = UltraGrid1.Selected.Rows.Count > 0
    End Sub

    Private Sub UltraButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton2.Click
        If UltraGrid1.Selected.Rows.Count > 0 Then
            ' The filter is built from the first selected row's ID, for example ID 7 gives
            ' "DbConnectionID=7"; only that first row is checked and deleted.
            Dim drI As GarnoRa.DataDataSet.JobsRow() = AppDataSet.Jobs.Select("DbConnectionID=" & UltraGrid1.Selected.Rows(0).Cells("DbConnectionID").Value)
            If drI.Length > 0 Then
                ' Each referencing job name is appended on its own line after a blank line, and
                ' the row is kept.
                Dim sMessages As String = "Cannot delete this connection, it is used by the following jobs:" & vbCrLf
                For Each drII As GarnoRa.DataDataSet.JobsRow In drI
                    sMessages &= vbCrLf & drII.JobName
                Next
                MsgBox(sMessages, MsgBoxStyle.Exclamation, "Delete Connection")
            Else
                UltraGrid1.Selected.Rows(0).Delete()
                ' Recomputed after the delete because the removed row drops out of the selection.
                GrpSagePath.Enabled = UltraGrid1.Selected.Rows.Count > 0
            End If
        End If
    End Sub

    Private Sub DatabaseTypeUltraComboEditor_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DatabaseTypeUltraComboEditor.ValueChanged
        ' The combo value is compared against the DatabaseType members; a value matching none
        ' leaves every control as it was.
        Select Case CInt(DatabaseTypeUltraComboEditor.Value)
            ' Access is file-based, so only the file path (with Browse) and password apply.
            Case DatabaseType.Access
                ServerUltraTextEditor.Enabled = False
                UsernameUltraTextEditor.Enabled = False
                DatabaseUltraTextEditor.ButtonsRight("Browse").Visible = True
                TxtPort.Enabled = False
                DatabaseLabel.Text = "Database File:"
            Case DatabaseType.SqlServer
                ServerUltraTextEditor.Enabled = True
                UsernameUltraTextEditor.Enabled = True
                TxtPort.Enabled = False
                DatabaseUltraTextEditor.ButtonsRight("Browse").Visible = False
                DatabaseLabel.Text = "Database:"

            ' MySql is the only type that enables the port box.
            Case DatabaseType.MySql
                ServerUltraTextEditor.Enabled = True
                UsernameUltraTextEditor.Enabled = True
                TxtPort.Enabled = True
                DatabaseUltraTextEditor.ButtonsRight("Browse").Visible = False
                DatabaseLabel.Text = "Database:"

            ' For ODBC the database editor holds a DSN name, and server and username are not used.
            Case DatabaseType.Odbc
                ServerUltraTextEditor.Enabled = False
                UsernameUltraTextEditor.Enabled = False
                TxtPort.Enabled = False
                DatabaseUltraTextEditor.ButtonsRight("Browse").Visible = False
                DatabaseLabel.Text = "DSN:"
        End Select
    End Sub

    Private Sub ConnectionNameUltraTextEditor_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConnectionNameUltraTextEditor.TextChanged
        If UltraGrid1.ActiveRow IsNot Nothing Then
            ' Copies each change of the name into the active grid row; when no row is active the
            ' text is not stored anywhere.
            UltraGrid1.ActiveRow.Cells("ConnectionName").Value = ConnectionNameUltraTextEditor.Text
        End If
    End Sub

    Private Sub DatabaseUltraTextEditor_EditorButtonClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles DatabaseUltraTextEditor.EditorButtonClick
        ' Cancelling the file dialog leaves the current path unchanged.
        If OpenFileDialog1.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            DatabaseUltraTextEditor.Text = OpenFileDialog1.FileName
        End If
    End Sub

    Private Sub UltraButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton3.Click
        ' The test reads the editors' current values rather than the stored row, so unsaved
        ' settings can be tried.
        Dim dbt As DatabaseType = CType(CInt(DatabaseTypeUltraComboEditor.Value), DatabaseType)
        Select Case dbt
            Case DatabaseType.Access
                Dim ocb As New OleDbConnectionStringBuilder
                ' The provider follows the extension, case-insensitively: ".mdb" selects Jet 4.0
                ' and ".accdb" selects ACE 12.0; any other extension leaves Provider unset.
                Select Case IO.Path.GetExtension(DatabaseUltraTextEditor.Text).ToLower
                    Case ".mdb"
                        ocb.Provider = "Microsoft.Jet.OLEDB.4.0"
                    Case ".accdb"
                        ocb.Provider = "Microsoft.ACE.OLEDB.12.0"
                End Select
                ocb.DataSource = DatabaseUltraTextEditor.Text
                ' The password is added under the provider-specific key name because the builder
                ' has no property for it.
                ocb.Add("Jet OLEDB:Database Password", PasswordUltraTextEditor.Text)
                ocb.PersistSecurityInfo = True
                Dim ocn As New OleDbConnection(ocb.ConnectionString)
                Try
                    ocn.Open()
                    MsgBox("Test connection succeeded.", MsgBoxStyle.Information, "Test Connection")
                Catch ex As Exception
                    MsgBox(ex.Message, MsgBoxStyle.Critical, "Test Connection")
                Finally
                    ' Close runs only when Open succeeded, so both outcomes leave no connection
                    ' open.
                    If ocn.State = ConnectionState.Open Then ocn.Close()
                End Try

            Case DatabaseType.SqlServer
                Dim scb As New SqlConnectionStringBuilder
                scb.DataSource = ServerUltraTextEditor.Text
                scb.InitialCatalog = DatabaseUltraTextEditor.Text
                scb.UserID = UsernameUltraTextEditor.Text
                scb.Password = PasswordUltraTextEditor.Text
                Dim scn As New SqlConnection(scb.ConnectionString)
                Try
                    scn.Open()
                    MsgBox("Test connection succeeded.", MsgBoxStyle.Information, "Test Connection")
                Catch ex As Exception
                    MsgBox(ex.Message, MsgBoxStyle.Critical, "Test Connection")
                Finally
                    If scn.State = ConnectionState.Open Then scn.Close()
                End Try

            Case DatabaseType.MySql
                Dim mcb As New MySqlConnectionStringBuilder
                mcb.Server = ServerUltraTextEditor.Text
                mcb.Database = DatabaseUltraTextEditor.Text
                mcb.UserID = UsernameUltraTextEditor.Text
                mcb.Password = PasswordUltraTextEditor.Text
                Try
                    ' CUInt rejects text that is not a non-negative whole number, for example
                    ' "abc" or "-1". The message is then shown and the test stops before
                    ' connecting.
                    mcb.Port = CUInt(TxtPort.Text)
                Catch ex As Exception
                    MsgBox(ex.Message, MsgBoxStyle.Critical, "Test Connection")
                    Exit Sub
                End Try
                Dim mcn As New MySqlConnection(mcb.ConnectionString)
                Try
                    mcn.Open()
                    MsgBox("Test connection succeeded.", MsgBoxStyle.Information, "Test Connection")
                Catch ex As Exception
                    MsgBox(ex.Message, MsgBoxStyle.Critical, "Test Connection")
                Finally
                    If mcn.State = ConnectionState.Open Then mcn.Close()
                End Try

            Case DatabaseType.Odbc
                ' The ODBC test passes only the DSN name; the username and password editors are
                ' not used.
                Dim ocn As New OdbcConnection("dsn=" & DatabaseUltraTextEditor.Text)
                Try
                    ocn.Open()
                    MsgBox("Test connection succeeded.", MsgBoxStyle.Information, "Test Connection")
                Catch ex As Exception
                    MsgBox(ex.Message, MsgBoxStyle.Critical, "Test Connection")
                Finally
                    If ocn.State = ConnectionState.Open Then ocn.Close()
                End Try

            Case Else
                ' An unrecognised type tests nothing and shows no message.
                Exit Sub

        End Select
    End Sub
End Class
