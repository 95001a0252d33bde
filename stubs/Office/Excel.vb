' Stand-in for Microsoft Excel's automation objects (COM "Excel.Application"), which Linux has
' not: a plain host program that keeps workbooks in memory and writes them as text. Mono's
' CreateObject("Excel.Application") finds the class below by its ProgId in any .dll or .exe in
' the application's folder. Only the members that GarnoRa calls late-bound are here.
'
' A saved workbook is a UTF-8 text file: for each sheet, a line "[<sheet name>]" and then its
' rows, cells separated by tabs (a cell holding a tab, a line break or a double quote is put in
' double quotes, a double quote doubled); sheets are separated by an empty line.
Imports System.Runtime.InteropServices

Namespace Excel

    <ProgId("Excel.Application")>
    Public Class Application

        Private ReadOnly _workbooks As New Workbooks

        Public Property Visible() As Boolean

        ''' <summary>Whether Quit would ask to save; the stand-in never asks.</summary>
        Public Property DisplayAlerts() As Boolean = True

        Public ReadOnly Property Workbooks() As Workbooks
            Get
                Return _workbooks
            End Get
        End Property

        ''' <summary>
        ''' "11" (Excel 2003) so that the callers name their files .xls, an extension under which
        ''' spreadsheet programs open tab-delimited text.
        ''' </summary>
        Public ReadOnly Property Version() As String
            Get
                Return "11"
            End Get
        End Property

        ''' <summary>Closes every workbook without saving.</summary>
        Public Sub Quit()
            _workbooks.Items.Clear()
        End Sub

    End Class

    Public Class Workbooks

        Friend ReadOnly Items As New List(Of Workbook)

        ''' <summary>A new workbook with the three default sheets Sheet1 to Sheet3.</summary>
        Public Function Add() As Workbook
            Dim Book As New Workbook(Me)
            Items.Add(Book)
            Return Book
        End Function

        Public ReadOnly Property Count() As Integer
            Get
                Return Items.Count
            End Get
        End Property

    End Class

    Public Class Workbook

        Private ReadOnly Owner As Workbooks
        Private ReadOnly _worksheets As New Sheets
        Private FileName As String

        Friend Sub New(ByVal Owner As Workbooks)
            Me.Owner = Owner
            For n As Integer = 3 To 1 Step -1
                _worksheets.Add().Name = "Sheet" & n
            Next
        End Sub

        Public ReadOnly Property Worksheets() As Sheets
            Get
                Return _worksheets
            End Get
        End Property

        Public Sub SaveAs(ByVal FileName As String)
            Me.FileName = FileName
            Dim Text As New Text.StringBuilder
            For Each Sheet As Worksheet In _worksheets.Items
                If Text.Length > 0 Then Text.Append(vbCrLf)
                Text.Append("[" & Sheet.Name & "]" & vbCrLf)
                Sheet.AppendRows(Text)
            Next
            File.WriteAllText(FileName, Text.ToString)
        End Sub

        ''' <summary>Removes the workbook from the application, saving it first when asked and it has a file.</summary>
        Public Sub Close(Optional ByVal SaveChanges As Boolean = False)
            If SaveChanges AndAlso FileName IsNot Nothing Then SaveAs(FileName)
            Owner.Items.Remove(Me)
        End Sub

    End Class

    Public Class Sheets

        Friend ReadOnly Items As New List(Of Worksheet)

        ''' <summary>A new empty sheet, put first as Excel puts it before the active sheet.</summary>
        Public Function Add() As Worksheet
            Dim Sheet As New Worksheet(Me)
            Sheet.Name = "Sheet" & (Items.Count + 1)
            Items.Insert(0, Sheet)
            Return Sheet
        End Function

        Public ReadOnly Property Count() As Integer
            Get
                Return Items.Count
            End Get
        End Property

        ''' <summary>The sheet at a 1-based index.</summary>
        Default Public ReadOnly Property Item(ByVal Index As Integer) As Worksheet
            Get
                Return Items(Index - 1)
            End Get
        End Property

    End Class

    Public Class Worksheet

        Private ReadOnly Owner As Sheets
        Private ReadOnly Values As New Dictionary(Of Long, Object)
        Private MaxRow, MaxColumn As Integer

        Friend Sub New(ByVal Owner As Sheets)
            Me.Owner = Owner
        End Sub

        Public Property Name() As String

        ''' <summary>The cell at a 1-based row and column.</summary>
        Public ReadOnly Property Cells(ByVal Row As Integer, ByVal Column As Integer) As Range
            Get
                Return New Range(Me, Row, Column)
            End Get
        End Property

        Public Sub Delete()
            Owner.Items.Remove(Me)
        End Sub

        Friend Property Cell(ByVal Row As Integer, ByVal Column As Integer) As Object
            Get
                Dim Value As Object = Nothing
                Values.TryGetValue(CLng(Row) << 20 Or Column, Value)
                Return Value
            End Get
            Set(ByVal value As Object)
                Values(CLng(Row) << 20 Or Column) = value
                MaxRow = Math.Max(MaxRow, Row)
                MaxColumn = Math.Max(MaxColumn, Column)
            End Set
        End Property

        Friend Sub AppendRows(ByVal Text As Text.StringBuilder)
            For Row As Integer = 1 To MaxRow
                For Column As Integer = 1 To MaxColumn
                    If Column > 1 Then Text.Append(vbTab)
                    Dim Value As String = Convert.ToString(Cell(Row, Column))
                    If Value.IndexOfAny(New Char() {ControlChars.Tab, ControlChars.Cr, ControlChars.Lf, """"c}) >= 0 Then
                        Value = """" & Value.Replace("""", """""") & """"
                    End If
                    Text.Append(Value)
                Next
                Text.Append(vbCrLf)
            Next
        End Sub

    End Class

    Public Class Range

        Private ReadOnly Sheet As Worksheet
        Private ReadOnly Row, Column As Integer

        Friend Sub New(ByVal Sheet As Worksheet, ByVal Row As Integer, ByVal Column As Integer)
            Me.Sheet = Sheet
            Me.Row = Row
            Me.Column = Column
        End Sub

        ''' <summary>
        ''' A leading apostrophe on text is Excel's mark for "keep as text" (e.g. '00123), not
        ''' part of the value.
        ''' </summary>
        Public Property Value() As Object
            Get
                Return Sheet.Cell(Row, Column)
            End Get
            Set(ByVal value As Object)
                If TypeOf value Is String AndAlso CStr(value).StartsWith("'") Then value = CStr(value).Substring(1)
                Sheet.Cell(Row, Column) = value
            End Set
        End Property

    End Class

End Namespace
