' Shared state and helpers for importing product records into Sage Accounts. The settings dataset
' is loaded from an XML file in the user's local application data folder and saved back there.
' Sage connection passwords are decrypted in memory and encrypted only while the file is written.
' The connection helpers look up a stored connection row and check its data path, Sage version and
' trial restriction. The direct path also checks third-party registration, then a direct or ODBC
' link is opened. Validation helpers check values against per-field metadata and colour grid cells
' before SetSageFieldValue writes to a late-bound Sage record.
Imports Microsoft.Win32
Imports System.Windows.Forms
Imports System.Data
Imports SageSDOObjects
Imports Infragistics.Win.UltraWinGrid
Imports System.Drawing
Imports SageSDOObjects.Sage

Module SharedCode

#Region "Public Variables"

    ''' <summary>
    ''' Main form, passed as the owner window when the help file is opened.
    ''' </summary>
    Public MyMainForm As Form1
    ''' <summary>
    ''' Its License.IsTrial flag decides whether connections are limited to demo data.
    ''' </summary>
    Public Applicense As New SharedLicense
    Public OverrideBranding As Boolean = False
    ''' <summary>
    ''' Settings dataset shared across the program; LoadData and SaveData read into and write from
    ''' it but never create it, so it must already be assigned before either is called.
    ''' </summary>
    Public AppDataSet As DataDataSet
    Public ActiveDataTable As DataTable
    Public ActiveJob As DataDataSet.JobsRow
    Public ActiveSageConnection As DataDataSet.SageConnectionsRow
    Public ServerExpires As String = ""
    ''' <summary>
    ''' Field metadata searched by NameOdbc in SetSageFieldValue to find each field's SDO name, data
    ''' type and validation limits.
    ''' </summary>
    Public SageProductFields As New SageFields
    Public AvailableSageColumns As DataTable
    Public ActiveFile As String = ""
    Public CancelTask As Boolean = False

    'Source file/datatable colection
    'Key will be the file path and the value will be the datatbale and the datatable values
    Public ActiveFiles As New Hashtable
    Public ActiveDataTables As New Hashtable
    Public ActiveNewProducts As New Hashtable
    Public ActiveCurrentProducts As New Hashtable
    ''' <summary>
    ''' Shared cache object for Sage data, created once with the module.
    ''' </summary>
    Public SageDataCache As New DataCache


#End Region

    Public Sub LoadData()
        ' The file sits under the user's local application data folder, so each Windows user has
        ' separate settings; SaveData writes to the same path.
        Dim DataPath As String = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData), "NorvaTor\Product Importer\Data.xml")
        If My.Computer.FileSystem.FileExists(DataPath) Then

            ' A missing file is skipped silently, so a first run starts with whatever AppDataSet
            ' already holds.
            AppDataSet.ReadXml(DataPath, XmlReadMode.InferSchema)
            'Decrypt passwords
            Dim CryptoInst As New WxlCrypto
            For Each SageConnection As DataDataSet.SageConnectionsRow In AppDataSet.SageConnections.Rows
                If SageConnection.Password <> "" Then
                    Try
                        ' Decryption uses the same fixed key that SaveData encrypts with; a value
                        ' that fails to decrypt is left as stored because the exception is
                        ' swallowed.
                        SageConnection.Password = CryptoInst.DeCrypt(SageConnection.Password, "CHANGE_ME_ENCRYPTION_KEY")
                    Catch ex As Exception

                    End Try
                End If
            Next

            ' Accepting here makes the decrypted passwords the baseline row values, which SaveData
            ' depends on when it rejects its temporary encryption.
            AppDataSet.AcceptChanges()


        End If
    End Sub

    Public Sub SaveData()
        ' Commits all pending edits first, so that after the loop below the only uncommitted
        ' changes are the encrypted passwords.
        AppDataSet.AcceptChanges()

        'Encrypt passwords
        Dim CryptoInst As New WxlCrypto
        For Each SageConnection As DataDataSet.SageConnectionsRow In AppDataSet.SageConnections.Rows
            ' Passwords are overwritten in place with ciphertext just for the write; empty
            ' passwords stay empty.
            If SageConnection.Password <> "" Then SageConnection.Password = CryptoInst.EnCrypt(SageConnection.Password, "CHANGE_ME_ENCRYPTION_KEY")
        Next


        Dim DataDir As String = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData), "NorvaTor\Product Importer")

        Try
            If Not IO.Directory.Exists(DataDir) Then IO.Directory.CreateDirectory(DataDir)
            ' WriteXml writes the current row values, so the file receives the encrypted
            ' passwords.
            AppDataSet.WriteXml(IO.Path.Combine(DataDir, "Data.xml"))
        Finally
            ' Runs even when the directory creation or write fails, rolling the rows back to the
            ' plaintext passwords accepted above so the in-memory connections remain usable.
            AppDataSet.RejectChanges()
        End Try
    End Sub


    Public Function IsNull(ByVal Value As Object) As Boolean
        ' Only DBNull counts as null here; a Nothing reference returns False.
        Return (Value Is DBNull.Value)
    End Function



    Public Sub OpenHelpFileOnTopic(ByVal PageName As String)
        ' Expects help.chm beside the executable and opens it at the named topic, owned by the
        ' main form.
        Help.ShowHelp(MyMainForm, System.Windows.Forms.Application.StartupPath & "\help.chm", HelpNavigator.Topic, PageName)
    End Sub


    ''' <summary>
    ''' Builds a grid dropdown list in the view's current sort and filter order, storing ValueField
    ''' as the item value and DisplayField as its text.
    ''' </summary>
    Public Function ValueListFromDataView(ByVal Dv As DataView, ByVal DisplayField As String, ByVal ValueField As String) As Infragistics.Win.ValueList
        Dim NewVl As New Infragistics.Win.ValueList()
        For i As Integer = 0 To Dv.Count - 1
            ' CStr throws on a DBNull display value, so every row in the view needs a display
            ' text.
            NewVl.ValueListItems.Add(Dv(i)(ValueField), CStr(Dv(i)(DisplayField)))
        Next
        Return NewVl
    End Function

    ''' <summary>
    ''' Opens a fresh Sage connection for each call, reads one named field of the company setup
    ''' record, then disconnects; returns Nothing when connecting is not allowed or fails.
    ''' </summary>
    Public Function GetSetupDataValue(ByVal Job As DataDataSet.JobsRow, ByVal FieldName As String) As Object


        If My.Application.CanConnectToSage Then

            Dim SageConn As New SageConnector

            ' Passes the ID as a string so the overload that looks up the stored connection row is
            ' chosen.
            If Not ConnectToSage(SageConn, CStr(Job.SageConnectionID)) Then Return Nothing

            Dim SetupDataContext As Object = SageConn.CreateObject("SetupData")
            Dim SetData As Object = SetupDataContext.Fields.Item(FieldName).Value

            ' Drops the late-bound setup object before disconnecting the connector that created
            ' it.
            SetupDataContext = Nothing

            SageConn.Disconnect()

            Return SetData

        Else
            Return Nothing
        End If

    End Function

    ''' <summary>
    ''' Refuses connector versions above 30 and shows the version name the connector reports; it is
    ''' called only after the company path and credentials are set on the connector.
    ''' </summary>
    Public Function IsCompatibleWithSage(ByVal SageConn As SageConnector) As Boolean
        If SageConn.Version > 30 Then
            MsgBox("This version of Product Importer is only compatible with versions of sage up to and including Sage Accounts 2024, the version of the data you are trying to connect to is:" & SageConn.VersionName, MsgBoxStyle.Critical, "Cannot Connect To Sage")
            Return False
        Else
            Return True
        End If
    End Function

    ''' <summary>
    ''' Checks year folders from 2024 down to 2008 and fills the row from the newest one that has
    ''' demo data.
    ''' </summary>
    Public Sub AutoSetSageSettings(ByVal ConnectionSettings As DataDataSet.SageConnectionsRow)
        Dim CommonDataDir As String = Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData)
        Dim SagePath As String = ""
        Dim AccDataPath As String = ""
        For i As Integer = 24 To 8 Step -1
            ' The year is built as "20" plus two digits, e.g. i = 8 gives "2008" and i = 24 gives
            ' "2024".
            AccDataPath = IO.Path.Combine(CommonDataDir, "Sage\Accounts\20" & i.ToString("00") & "\Demodata\Accdata")
            If IO.Directory.Exists(AccDataPath) Then
                SagePath = IO.Path.Combine(CommonDataDir, "Sage\Accounts\20" & i.ToString("00"))
                ConnectionSettings.SagePath = SagePath
                ConnectionSettings.SageAccDataPath = AccDataPath
                ' Defaults to the manager user with an empty password; if no folder matches, the
                ' row is left unchanged.
                ConnectionSettings.UserName = "manager"
                ConnectionSettings.Password = ""
                Exit For
            End If
        Next


    End Sub

    ''' <summary>
    ''' Returns the first row with a matching numeric ID, or Nothing when there is none.
    ''' </summary>
    Public Function GetSageConnectionInfo(ByVal ConnectionID As String) As DataDataSet.SageConnectionsRow
        ' The ID is put into the filter unquoted, so it must be a number; an empty value makes a
        ' malformed expression, which Select rejects with an exception.
        Dim ConnectionsRows() As DataDataSet.SageConnectionsRow = AppDataSet.SageConnections.Select("SageConnectionID=" & ConnectionID)
        If ConnectionsRows.Length > 0 Then
            Return ConnectionsRows(0)
        Else
            Return Nothing
        End If
    End Function

    ''' <summary>
    ''' Goes through staged checks, each with its own error message: path set, path exists,
    ''' credentials and version, trial restriction, registration, then connect. The connector passed
    ''' in is configured in place, and any failure shows a message box and returns False.
    ''' </summary>
    Public Function ConnectToSage(ByRef SageConnetion As SageConnector, ByVal ConnectionSettings As DataDataSet.SageConnectionsRow) As Boolean

        If ConnectionSettings.SageAccDataPath = "" Then
            MsgBox("The path to Sage Accounts data is not defined, Please edit the preferences and correct the problem.", MsgBoxStyle.Exclamation, "Sage Accounts Path")
            Return False
        End If

        If Not IO.Directory.Exists(ConnectionSettings.SageAccDataPath) Then
            MsgBox("The path to Sage Accounts data does not exist, Please edit the preferences and correct the problem.", MsgBoxStyle.Exclamation, "Sage Accounts Path")
            Return False
        End If

        Try
            SageConnetion.CompanyPath = ConnectionSettings.SageAccDataPath
            SageConnetion.UserName = ConnectionSettings.UserName
            SageConnetion.Password = ConnectionSettings.Password

            If Not IsCompatibleWithSage(SageConnetion) Then Return False

            'If their license is only a 30-day trial then do not allow imports in to live data
            If Applicense.License.IsTrial Then
                If Not IsDemoData(ConnectionSettings.SageAccDataPath, ConnectionSettings.SageCompany) Then
                    ' Thrown so that the Catch below reports the trial restriction with the same
                    ' message box used for other setup errors.
                    Throw New Exception("Only the sage demo data can be used during your trial period!")
                End If
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Cannot connect to Sage")
            Return False
        End Try

        Try
            ' Registration is attempted only when the connector reports it is not yet registered.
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
            ' Success returns True with the connector left open; the caller is responsible for
            ' calling Disconnect.
            If SageConnetion.Connect() Then
                Return True
            Else
                MsgBox("Cannot connect to Sage", MsgBoxStyle.Exclamation, "Sage Connection Failed")
                Return False
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Cannot connect to Sage")
            Try
                ' Cleanup after a failed connect; any error from Disconnect is ignored, and the
                ' function then ends with the Boolean default of False.
                SageConnetion.Disconnect()
            Catch
            End Try
        End Try

    End Function

    ''' <summary>
    ''' Same path, version and trial checks as ConnectToSage, but without the registration step; it
    ''' opens an ODBC link instead.
    ''' </summary>
    Public Function ConnectToSageODBC(ByRef SageConnetion As SageConnector, ByVal ConnectionSettings As DataDataSet.SageConnectionsRow) As Boolean

        If ConnectionSettings.SageAccDataPath = "" Then
            MsgBox("The path to Sage Accounts data is not defined, Please edit the preferences and correct the problem.", MsgBoxStyle.Exclamation, "Sage Accounts Path")
            Return False
        End If

        If Not IO.Directory.Exists(ConnectionSettings.SageAccDataPath) Then
            MsgBox("The path to Sage Accounts data does not exist, Please edit the preferences and correct the problem.", MsgBoxStyle.Exclamation, "Sage Accounts Path")
            Return False
        End If

        Try
            SageConnetion.CompanyPath = ConnectionSettings.SageAccDataPath
            SageConnetion.UserName = ConnectionSettings.UserName
            SageConnetion.Password = ConnectionSettings.Password

            If Not IsCompatibleWithSage(SageConnetion) Then Return False

            'If their license is only a 30-day trial then do not allow imports in to live data
            If Applicense.License.IsTrial Then
                If Not IsDemoData(ConnectionSettings.SageAccDataPath, ConnectionSettings.SageCompany) Then
                    Throw New Exception("Only the sage demo data can be used during your trial period!")
                End If
            End If


        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Cannot connect to Sage")
            Return False
        End Try

        Try
            ' A Nothing result from the ODBC connect counts as failure; any other return value
            ' counts as connected.
            If SageConnetion.ConnectWithODBC(10) Is Nothing Then
                MsgBox("Cannot connect to Sage", MsgBoxStyle.Exclamation, "Sage Connection Failed")
                Return False
            Else
                Return True
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Cannot connect to Sage")
            Try
                ' After an exception the connector is disconnected and the function falls through
                ' to the default False.
                SageConnetion.Disconnect()
            Catch
            End Try
        End Try

    End Function


    ''' <summary>
    ''' Convenience overload taking a stored connection ID; a missing row is reported as the job
    ''' having no connection.
    ''' </summary>
    Public Function ConnectToSage(ByRef SageConnetion As SageConnector, ByVal ConnectionID As String) As Boolean

        Dim ConnectionInfo As DataDataSet.SageConnectionsRow = GetSageConnectionInfo(ConnectionID)
        If ConnectionInfo Is Nothing Then
            MsgBox("No Sage connection assigned to the current job.", MsgBoxStyle.Exclamation, "Sage Connection")
            Return False
        Else
            Return ConnectToSage(SageConnetion, ConnectionInfo)
        End If

    End Function

    ''' <summary>
    ''' ODBC counterpart of the ID-based overload, with the same lookup and message.
    ''' </summary>
    Public Function ConnectToSageODBC(ByRef SageConnetion As SageConnector, ByVal ConnectionID As String) As Boolean

        Dim ConnectionInfo As DataDataSet.SageConnectionsRow = GetSageConnectionInfo(ConnectionID)
        If ConnectionInfo Is Nothing Then
            MsgBox("No Sage connection assigned to the current job.", MsgBoxStyle.Exclamation, "Sage Connection")
            Return False
        Else
            Return ConnectToSageODBC(SageConnetion, ConnectionInfo)
        End If

    End Function

    ''' <summary>
    ''' Finds the system information tool by checking two registry locations in turn and returns
    ''' whether the file exists; strPath keeps the candidate path even when the result is False.
    ''' </summary>
    Public Function GetMsinfo32Path(ByRef strPath As String) As Boolean
        strPath = String.Empty

        Dim oResult As Object
        oResult = Nothing

        Dim key As RegistryKey

        key = Registry.LocalMachine
        If Not key Is Nothing Then
            key = key.OpenSubKey("Software\Microsoft\Shared Tools\MSInfo")
            If Not key Is Nothing Then
                ' The first key holds the full executable path, so it is used as-is.
                oResult = key.GetValue("Path")
                key.Close()
            End If
            If oResult Is Nothing Then
                key = Registry.LocalMachine.OpenSubKey("Software\Microsoft\Shared Tools Location")
                If Not key Is Nothing Then
                    ' The fallback key holds only a folder, so the executable name is appended to
                    ' it.
                    oResult = key.GetValue("MSInfo")
                    key.Close()
                    If Not oResult Is Nothing Then
                        strPath = IO.Path.Combine(oResult.ToString(), "MSInfo32.exe")
                    End If
                End If
            Else
                strPath = oResult.ToString
            End If

            Try
                ' When neither key gave a path, strPath is empty, FileInfo throws, and the Catch
                ' returns False with an empty path.
                Dim selectedFile As New System.IO.FileInfo(strPath)
                Return selectedFile.Exists
            Catch
                strPath = String.Empty
                Return False
            End Try
        End If

        Return False
    End Function

    ''' <summary>
    ''' Writes one mapped value onto a late-bound Sage stock record. It returns True when the value
    ''' was written and False when it was rejected, and on rejection the grid cell is marked red
    ''' with the reason in its tooltip. An empty NameOdbc writes nothing and returns the Boolean
    ''' default False.
    ''' </summary>
    Public Function SetSageFieldValue(ByVal StockRecord As Object, ByVal Row As UltraGridRow, ByVal NameOdbc As String, ByVal NewValue As Object) As Boolean

        'NewValue can be of any type, Sage will convert them if possible
        If NameOdbc <> "" Then
            'Unfortunelty the itemtype value is a special case, if the value was an interger then it would be ok to search for the NameOdbc field
            'ignoring the name is dubious at best but dont want to mess about.
            If NameOdbc = "ITEM_TYPE" Then
                Try
                    ' ITEM_TYPE skips the metadata lookup and validation and is written straight
                    ' to the SDO field as an integer; a conversion failure is shown on the cell.
                    StockRecord.Fields.Item("ITEM_TYPE").Value = CInt(NewValue)
                    Return True
                Catch ex As Exception
                    Row.Cells(NameOdbc).Appearance.ForeColor = Color.Red
                    Row.Cells(NameOdbc).ToolTipText = ex.Message
                    Return False
                End Try
            Else
                ' Finds the metadata row whose ODBC name matches, then uses its SDO name for the
                ' write; if no row matches, the Else branch reports a mapping error.
                Dim FieldInfo As SageFields.ProductsRow = SageProductFields.Products.Where(Function(R) R.NameOdbc = NameOdbc).FirstOrDefault

                If Not FieldInfo Is Nothing Then
                    'Make sure value is legal
                    Try
                        Select Case FieldInfo.DataType
                            Case "Integer"
                                'Make sure value is valid
                                If IsGridCellValueValid(FieldInfo, Row.Cells(NameOdbc)) Then
                                    StockRecord.Fields.Item(FieldInfo.NameSDO).Value = CInt(NewValue)
                                    Return True
                                Else
                                    Return False
                                End If
                            Case "Boolean"
                                'Make sure value is valid
                                If IsGridCellValueValid(FieldInfo, Row.Cells(NameOdbc)) Then
                                    ' Booleans are stored as 1 or 0, e.g. a value of True is
                                    ' written as 1.
                                    StockRecord.Fields.Item(FieldInfo.NameSDO).Value = IIf(CBool(NewValue), 1, 0)
                                    Return True
                                Else
                                    Return False
                                End If
                            Case "Double"
                                If IsGridCellValueValid(FieldInfo, Row.Cells(NameOdbc)) Then
                                    StockRecord.Fields.Item(FieldInfo.NameSDO).Value = CDbl(NewValue)
                                    Return True
                                Else
                                    Return False
                                End If
                            Case Else
                                If IsGridCellValueValid(FieldInfo, Row.Cells(NameOdbc)) Then
                                    ' Concatenating with an empty string turns a Nothing value
                                    ' into an empty string instead of writing Nothing.
                                    StockRecord.Fields.Item(FieldInfo.NameSDO).Value = "" & NewValue
                                    Return True
                                Else
                                    Return False
                                End If
                        End Select
                    Catch ex As Exception
                        Row.Cells(NameOdbc).Appearance.ForeColor = Color.Red
                        Row.Cells(NameOdbc).ToolTipText = ex.Message
                        Return False
                    End Try
                Else
                    Row.Cells(NameOdbc).Appearance.ForeColor = Color.Red
                    Row.Cells(NameOdbc).ToolTipText = "Field """ & NameOdbc & """ not found, please check your field mappings"
                    Return False
                End If
            End If
        End If

    End Function


    ''' <summary>
    ''' Reports whether the value converts to the named .NET type; any type name not listed returns
    ''' True without checking.
    ''' </summary>
    Public Function IsTypeMatch(ByVal Value As Object, ByVal TheType As String) As Boolean

        Select Case TheType
            Case "System.DateTime"
                Try
                    Dim dtValue As DateTime = Convert.ToDateTime(Value)
                Catch
                    Return False
                End Try
            Case "System.Boolean"
                Try
                    Dim bValue As Boolean = Convert.ToBoolean(Value)
                Catch
                    Return False
                End Try
            Case "System.Int32"
                Try
                    Dim iValue As Int32 = Convert.ToInt32(Value)
                Catch
                    Return False
                End Try
            Case "System.Decimal"
                Try
                    Dim iValue As Decimal = Convert.ToDecimal(Value)
                Catch
                    Return False
                End Try
        End Select
        Return True

    End Function

    ''' <summary>
    ''' Creates a new job linked to the newest demo data found, reusing a stored connection for that
    ''' path or adding one, then gives the job a default product row and saves to disk. Each call
    ''' adds another job, even if a demo job already exists.
    ''' </summary>
    Public Sub CreateDemoJob()

        Dim DemoFound As Boolean = False
        Dim DemoVersion As Integer = 0

        Dim CommonDataDir As String = Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData)

        Dim SagePath As String = ""
        Dim AccDataPath As String = ""
        ' Searches the same 2024-to-2008 year folders as AutoSetSageSettings and stops at the
        ' newest one found.
        For i As Integer = 24 To 8 Step -1
            AccDataPath = IO.Path.Combine(CommonDataDir, "Sage\Accounts\20" & i.ToString("00") & "\Demodata\Accdata")
            If IO.Directory.Exists(AccDataPath) Then
                SagePath = IO.Path.Combine(CommonDataDir, "Sage\Accounts\20" & i.ToString("00"))
                DemoFound = True
                Exit For
            End If
        Next

        If DemoFound Then
            Dim DemoDataVersion As Integer = [Shared].GetDataVersion(AccDataPath)

            'Check we have the connection defined
            Dim conn As DataDataSet.SageConnectionsRow = Nothing
            ' Matches an existing connection by exact path text, so the same folder written
            ' differently would add a second connection.
            Dim ConnectionRows() As DataDataSet.SageConnectionsRow = AppDataSet.SageConnections.Select("SageAccDataPath='" & AccDataPath & "'")
            If ConnectionRows.Length > 0 Then
                conn = ConnectionRows(0)
            Else
                conn = AppDataSet.SageConnections.NewSageConnectionsRow()
                conn.SageAccDataPath = AccDataPath
                conn.SagePath = SagePath
                ' The company name is the demo prefix that IsDemoData checks, followed by the data
                ' version name, so trial licences can use this connection.
                conn.SageCompany = "Stationery & Computer Mart UK v" & [Shared].GetDataVersionName(AccDataPath)
                conn.UserName = "manager"
                AppDataSet.SageConnections.AddSageConnectionsRow(conn)
            End If
            ' Committed before the job reads conn.SageConnectionID, so the job refers to the
            ' connection row as stored in the dataset.
            AppDataSet.AcceptChanges()


            'Create the demo job
            Dim Demo As DataDataSet.JobsRow = AppDataSet.Jobs.NewJobsRow()
            Demo.JobName = "Demo Job"
            Demo.SageConnectionID = conn.SageConnectionID
            Demo.SageVersion = SageSDOObjects.Shared.GetDataVersion(conn.SageAccDataPath)
            Demo.FirstRowIsFieldNames = True
            AppDataSet.Jobs.AddJobsRow(Demo)
            AppDataSet.AcceptChanges()

            'Add the product defaults
            Dim ProductDefaults As DataDataSet.ProductDefaultsRow = AppDataSet.ProductDefaults.NewProductDefaultsRow
            ' Links the defaults to the new job through the job's ID, which is read after the job
            ' row has been added and accepted.
            ProductDefaults.JobID = Demo.JobID
            AppDataSet.ProductDefaults.AddProductDefaultsRow(ProductDefaults)
            ' SaveData encrypts and writes passwords; this demo connection's password is left
            ' unset here.
            SaveData()


        Else
            MsgBox("An attempt to locate your Sage demo data in the common locations its normaly found failed, A demo job cannot be created automaticly, the most likely reason is you have moved or removed the demo data", MsgBoxStyle.Information, "Create Demo Job")
        End If

    End Sub

    ''' <summary>
    ''' Checks a value against one field's metadata in this order: required, spaces, then either
    ''' currency parsing or the data-type rules. It returns False with the first error text found.
    ''' An empty value that is not required still fails the numeric, boolean and date parse checks.
    ''' </summary>
    Public Function IsValueValid(ByVal SageFieldInfo As SageFields.ProductsRow, ByVal Value As Object, ByRef ErrorText As String) As Boolean
        ' Concatenation makes Nothing become an empty string, and a DBNull value, being empty,
        ' also counts as a missing required value.
        Dim StrValue As String = "" & Value

        If StrValue = "" And SageFieldInfo.Required Then
            ErrorText = "Required"
            Return False
        End If

        'If string contains spaces / is not set to allow spaces then error
        If Not SageFieldInfo.AllowSpaces Then
            If StrValue.IndexOf(" ") > -1 Then
                ErrorText = "Value cannot contain spaces"
                Return False
            End If
        End If

        ' Currency-format fields skip the data-type checks, including MaxLength and Min/Max
        ' limits, and only need to parse as a number with any number style in the current culture,
        ' e.g. "1,234.50" in a culture that uses comma grouping.
        If SageFieldInfo.Format = "c" Then
            'Check valuse is amount
            Dim ValAmount As Double = 0
            If Double.TryParse("" & Value, Globalization.NumberStyles.Any, Nothing, ValAmount) Then
                ErrorText = ""
            Else
                ErrorText = "Invalid value provided for currency field."
                Return False
            End If
        Else
            'Validate values
            Select Case SageFieldInfo.DataType
                Case "String"
                    ' The length limit is inclusive, e.g. with MaxLength 10 a 10-character value
                    ' passes and an 11-character value fails.
                    If ("" & Value).Length <= SageFieldInfo.MaxLength Then
                        ErrorText = ""
                    Else
                        ErrorText = "character count more than the " & SageFieldInfo.MaxLength & " characters limit."
                        Return False
                    End If
                Case "Integer"
                    'Make sure value is valid
                    Dim ValInteger As Int32 = 0
                    If Int32.TryParse("" & Value, ValInteger) Then
                        ErrorText = ""
                    Else
                        ErrorText = "Invalid value provided for integer field."
                        Return False
                    End If
                Case "Int16"
                    'Make sure value is valid
                    Dim ValInteger As Int16 = 0
                    If Int16.TryParse("" & Value, ValInteger) Then
                        If SageFieldInfo.MinValue <> "" Then
                            ' Limits are optional strings in the metadata; a non-empty limit that
                            ' is not a valid Int16 makes Convert throw here, and this function
                            ' does not catch it.
                            If ValInteger < Convert.ToInt16(SageFieldInfo.MinValue) Then
                                ErrorText = "Value cannot be less than """ & SageFieldInfo.MinValue & """"
                                Return False
                            End If
                        End If

                        If SageFieldInfo.MaxValue <> "" Then
                            ' For example, with MaxValue "10" the value "12" fails with the
                            ' message that it cannot be more than "10".
                            If ValInteger > Convert.ToInt16(SageFieldInfo.MaxValue) Then
                                ErrorText = "Value cannot be more than """ & SageFieldInfo.MaxValue & """"
                                Return False
                            End If
                        End If
                        ErrorText = ""
                    Else
                        ErrorText = "Invalid value provided for Int16 field."
                        Return False
                    End If
                Case "Int32"
                    'Make sure value is valid
                    Dim ValInteger As Int32 = 0
                    If Int32.TryParse("" & Value, ValInteger) Then
                        If SageFieldInfo.MinValue <> "" Then
                            If ValInteger < Convert.ToInt32(SageFieldInfo.MinValue) Then
                                ErrorText = "Value cannot be less than """ & SageFieldInfo.MinValue & """"
                                Return False
                            End If
                        End If

                        If SageFieldInfo.MaxValue <> "" Then
                            If ValInteger > Convert.ToInt32(SageFieldInfo.MaxValue) Then
                                ErrorText = "Value cannot be more than """ & SageFieldInfo.MaxValue & """"
                                Return False
                            End If
                        End If
                        ErrorText = ""
                    Else
                        ErrorText = "Invalid value provided for Int32 field."
                        Return False
                    End If
                Case "Int64"
                    'Make sure value is valid
                    Dim ValInteger As Int64 = 0
                    If Int64.TryParse("" & Value, ValInteger) Then
                        If SageFieldInfo.MinValue <> "" Then
                            If ValInteger < Convert.ToInt64(SageFieldInfo.MinValue) Then
                                ErrorText = "Value cannot be less than """ & SageFieldInfo.MinValue & """"
                                Return False
                            End If
                        End If

                        If SageFieldInfo.MaxValue <> "" Then
                            If ValInteger > Convert.ToInt64(SageFieldInfo.MaxValue) Then
                                ErrorText = "Value cannot be more than """ & SageFieldInfo.MaxValue & """"
                                Return False
                            End If
                        End If
                        ErrorText = ""
                    Else
                        ErrorText = "Invalid value provided for Int64 field."
                        Return False
                    End If
                Case "Boolean"
                    'Make sure value is valid
                    Dim ValBool As Boolean = False
                    ' Boolean.TryParse accepts only "True" or "False" text in any letter case, so
                    ' "1", "0" or "Yes" are rejected.
                    If Boolean.TryParse("" & Value, ValBool) Then
                        ErrorText = ""
                    Else
                        ErrorText = "Invalid value provided for boolean field."
                        Return False
                    End If
                Case "Double"
                    'Make sure value is valid
                    Dim ValDouble As Double = 0
                    ' Uses the current culture's number format; the limits are compared as
                    ' doubles, so both ends are inclusive.
                    If Double.TryParse("" & Value, ValDouble) Then
                        If SageFieldInfo.MinValue <> "" Then
                            If ValDouble < Convert.ToDouble(SageFieldInfo.MinValue) Then
                                ErrorText = "Value cannot be less than """ & SageFieldInfo.MinValue & """"
                                Return False
                            End If
                        End If

                        If SageFieldInfo.MaxValue <> "" Then
                            If ValDouble > Convert.ToDouble(SageFieldInfo.MaxValue) Then
                                ErrorText = "Value cannot be more than """ & SageFieldInfo.MaxValue & """"
                                Return False
                            End If
                        End If
                        ErrorText = ""
                    Else
                        ErrorText = "Invalid value provided for decimal field."
                        Return False
                    End If
                Case "DateTime"
                    'Make sure value is valid
                    Dim ValDateTime As Date = Nothing
                    ' Dates are parsed with the current culture, so day/month order follows the
                    ' machine settings.
                    If Date.TryParse("" & Value, ValDateTime) Then
                        ErrorText = ""
                    Else
                        ErrorText = "Invalid value provided for date field."
                        Return False
                    End If
            End Select
        End If

        ' Data types not listed in the Select fall through to here and are accepted.
        ErrorText = ""
        Return True
    End Function

    ''' <summary>
    ''' Validates a grid cell's value and shows the result on the cell: it is reset when valid, gets
    ''' a pink background for a missing required value, and red text for any other error.
    ''' </summary>
    Public Function IsGridCellValueValid(ByVal SageFieldInfo As SageFields.ProductsRow, ByVal GridCell As Infragistics.Win.UltraWinGrid.UltraGridCell) As Boolean
        Dim ErrorText As String = ""
        'Clear any error stuff
        GridCell.Appearance.ForeColor = Color.Empty
        GridCell.Appearance.BackColor = Color.Empty

        If IsValueValid(SageFieldInfo, GridCell.Value, ErrorText) Then
            GridCell.ToolTipText = ""
            GridCell.Appearance.ForeColor = Color.Empty
            GridCell.Appearance.BackColor = Color.Empty
            Return True
        Else
            GridCell.ToolTipText = ErrorText
            ' Relies on IsValueValid returning exactly the text "Required" for missing values;
            ' changing that text would switch those cells to red text.
            If ErrorText = "Required" Then
                'Highlight required cells with a different background color
                'so they stand out more
                GridCell.Appearance.BackColor = Color.Pink
            Else
                GridCell.Appearance.ForeColor = Color.Red
            End If
            Return False
        End If

    End Function

    ''' <summary>
    ''' Both checks must pass and both are case-insensitive: the company name must start with the
    ''' demo company prefix, and the path must end in the demo data folder.
    ''' </summary>
    Public Function IsDemoData(ByVal CompanyPath As String, ByVal CompanyName As String) As Boolean
        If CompanyName.ToLower.StartsWith("stationery & computer mart uk") Then
            'Its a demo company Name, lets check the path
            If CompanyPath.ToLower.EndsWith("\demodata\accdata") Then
                'Looks like valid demo data
                Return True
            End If
        End If
        Return False
    End Function

    ''' <summary>
    ''' Same as ValueListFromDataView, but it reads the table's rows in collection order and returns
    ''' an empty list for a Nothing table.
    ''' </summary>
    Public Function GetValueList(ByVal SourceTable As DataTable, ByVal ValueMember As String, ByVal DisplayMember As String) As Infragistics.Win.ValueList
        Dim ListOutput As New Infragistics.Win.ValueList
        If SourceTable IsNot Nothing Then
            For Each R As DataRow In SourceTable.Rows
                ' CStr throws on a DBNull display value, so every row needs display text.
                ListOutput.ValueListItems.Add(R(ValueMember), CStr(R(DisplayMember)))
            Next
        End If
        Return ListOutput

    End Function


End Module
