Imports System.Reflection

''' <summary>
''' Add-ins: the assemblies in the Addins folder beside the program, each holding an export class
''' that the Extension jobs hand their Sage data to.
''' </summary>
Module Module1

    Private _LoadedAddins As List(Of Assembly)

    ''' <summary>
    ''' Every .dll in the Addins folder, loaded on first use; a file that does not load is skipped.
    ''' </summary>
    Public ReadOnly Property LoadedAddins As List(Of Assembly)
        Get
            If _LoadedAddins Is Nothing Then
                _LoadedAddins = New List(Of Assembly)
                Dim AddinsPath As String = IO.Path.Combine(Application.StartupPath, "Addins")
                If IO.Directory.Exists(AddinsPath) Then
                    For Each FileName As String In IO.Directory.GetFiles(AddinsPath, "*.dll")
                        Try
                            _LoadedAddins.Add(Assembly.LoadFrom(FileName))
                        Catch ex As Exception
                        End Try
                    Next
                End If
            End If
            Return _LoadedAddins
        End Get
    End Property

    ''' <summary>
    ''' A new instance of the add-in's export class: its first public class with a CreateExportData
    ''' method and a constructor without arguments; Nothing when it has none. The callers use it late
    ''' bound (AddinName, FileExtensions, WizardPath, GetDataSchema, CreateExportData).
    ''' </summary>
    Public Function GetDataExportClass(ByVal Addin As Assembly) As Object
        For Each ExportType As Type In Addin.GetExportedTypes
            If ExportType.IsClass AndAlso Not ExportType.IsAbstract AndAlso ExportType.GetMethod("CreateExportData") IsNot Nothing AndAlso ExportType.GetConstructor(Type.EmptyTypes) IsNot Nothing Then
                Return Activator.CreateInstance(ExportType)
            End If
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' The row's values as text (DBNull as ""), leaving out the column at ExcludeIndex when one is
    ''' given.
    ''' </summary>
    Public Function ToStringArray(ByVal Row As DataRow, Optional ByVal ExcludeIndex As Integer = -1) As String()
        Dim Values As New List(Of String)
        For i As Integer = 0 To Row.Table.Columns.Count - 1
            If i <> ExcludeIndex Then Values.Add(Convert.ToString(Row(i)))
        Next
        Return Values.ToArray
    End Function

    ''' <summary>
    ''' The System type named by a custom field's DataType ("String", "Int32", "DateTime", ...);
    ''' String when it names none.
    ''' </summary>
    Public Function GetDataTypeForCustomField(ByVal CustomField As DataDataSet.CustomFieldsRow) As Type
        Dim FieldType As Type = Nothing
        If Not CustomField.IsDataTypeNull Then FieldType = Type.GetType("System." & CustomField.DataType)
        Return If(FieldType, GetType(String))
    End Function

End Module
