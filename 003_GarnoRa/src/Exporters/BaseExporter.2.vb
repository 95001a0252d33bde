' Defines the event argument types that carry a job row, plus error details or page HTML, from an
' export to its listeners, together with a small field model. Each event argument class copies its
' values in the constructor and exposes them only through read-only properties, so they cannot
' change after creation. SoiFieldCollection is a List of SoiField, and each SoiField pairs a Sage
' field description with a field mapping row. GetItemByOdbcName finds a field by its ODBC name.
Imports NorvatorDataStreams.DataStreams
Imports NorvatorUiControls
Imports SageSchema
Imports GarnoRa.SharedCode
Imports System.Web
Imports System.Collections.Generic
Imports MySql.Data.MySqlClient
Imports System.Drawing.Imaging
Imports System.Web.Caching
Imports NorvatorLicensing.LicensingDataSetTableAdapters

Namespace Exporters
  Public Class ExportCompleteEventArgs
    Inherits EventArgs

    Private _Job As DataDataSet.JobsRow = Nothing

    Public ReadOnly Property Job As DataDataSet.JobsRow
      Get
        Return _Job
      End Get
    End Property
    
    Public Sub New(ByVal Job As DataDataSet.JobsRow)
      _Job = Job
    End Sub
  End Class

  Public Class ExportBeginEventArgs
    Inherits EventArgs

    Private _Job As DataDataSet.JobsRow = Nothing

    Public ReadOnly Property Job As DataDataSet.JobsRow
      Get
        Return _Job
      End Get
    End Property

    Public Sub New(ByVal Job As DataDataSet.JobsRow)
      _Job = Job
    End Sub
  End Class

  Public Class ExportErrorEventArgs
    Inherits EventArgs

    Private _Exception As Exception = Nothing
    ''' <summary>
    ''' Whether the error should be shown is only stored here and returned by Display; nothing in
    ''' this class acts on it.
    ''' </summary>
    Private _Display As Boolean = False
    Private _Job As DataDataSet.JobsRow = Nothing
    ''' <summary>
    ''' Unlike the other fields this one has no initializer, but it is still Nothing until the
    ''' constructor assigns it.
    ''' </summary>
    Private _ErrorDetails As ExportErrors.ErrorLogsRow

    Public ReadOnly Property Job As DataDataSet.JobsRow
      Get
        Return _Job
      End Get
    End Property

    Public ReadOnly Property ErrorDetails As ExportErrors.ErrorLogsRow
      Get
        Return _ErrorDetails
      End Get
    End Property

    Public ReadOnly Property Display As Boolean
      Get
        Return _Display
      End Get
    End Property

    Public ReadOnly Property Exception As Exception
      Get
        Return _Exception
      End Get
    End Property

    ''' <summary>
    ''' All four values are fixed here, and any of them may be Nothing; listeners get exactly what
    ''' the raiser passed.
    ''' </summary>
    Public Sub New(ByVal Job As DataDataSet.JobsRow, ByVal ErrorDetails As ExportErrors.ErrorLogsRow, Exception As Exception, ByVal Display As Boolean)
      _Job = Job
      _ErrorDetails = ErrorDetails
      _Exception = Exception
      _Display = Display
    End Sub

  End Class

  Public Class ShowPageResponseEventArgs
    Inherits EventArgs

    Private _Html As String
    Private _Job As DataDataSet.JobsRow = Nothing

    Public ReadOnly Property Job As DataDataSet.JobsRow
      Get
        Return _Job
      End Get
    End Property

    Public ReadOnly Property Html As String
      Get
        Return _Html
      End Get
    End Property

    ''' <summary>
    ''' Html is kept as given, so an empty or Nothing page passes straight through to listeners.
    ''' </summary>
    Public Sub New(ByVal Job As DataDataSet.JobsRow, ByVal Html As String)
      _Job = Job
      _Html = Html
    End Sub
  End Class

  ''' <summary>
  ''' Adding, indexing and removal come unchanged from List; only the lookup by ODBC name is added.
  ''' </summary>
  Public Class SoiFieldCollection
    Inherits List(Of SoiField)

    Public Sub New()
      MyBase.New
    End Sub

    ''' <summary>
    ''' Linear scan in insertion order: with duplicate ODBC names the earliest added field wins, and
    ''' an empty list or no match returns Nothing. Every item must have a SageFieldInfo, or reading
    ''' NameOdbc throws.
    ''' </summary>
    Public Function GetItemByOdbcName(OdbcName As String) As SoiField
      For Each Field As SoiField In Me
        If Field.SageFieldInfo.NameOdbc = OdbcName Then
          Return Field
        End If
      Next
      Return Nothing
    End Function
  End Class

  Public Class SoiField

    Private _SageFieldInfo As SageFieldsRow
    Private _FieldInfo As DataDataSet.FieldMappingRow

    ''' <summary>
    ''' Neither row is checked or copied; the field refers to the same row objects the caller holds.
    ''' </summary>
    Public Sub New(ByVal SageFieldInfo As SageFieldsRow, ByVal FieldInfo As DataDataSet.FieldMappingRow)
      _SageFieldInfo = SageFieldInfo
      _FieldInfo = FieldInfo
    End Sub

    Public ReadOnly Property SageFieldInfo As SageFieldsRow
      Get
        Return _SageFieldInfo
      End Get
    End Property

    Public ReadOnly Property FieldInfo As DataDataSet.FieldMappingRow
      Get
        Return _FieldInfo
      End Get
    End Property


  End Class

End Namespace
