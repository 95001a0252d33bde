' Stand-in for the DataStreams.Csv CSV writer (the vendor's library is not available): writes
' real CSV, record by record, to a file or a stream.
Imports System.Text

Namespace DataStreams.Csv

    ''' <summary>
    ''' How a text qualifier inside a qualified field is written. The callers use two names for
    ''' each of the two ways; names with the same value mean the same thing.
    ''' </summary>
    Public Enum EscapeMode
        ''' <summary>The qualifier is written twice: "a ""b"" c".</summary>
        Doubled = 0
        RepeatedQualifiers = 0
        ''' <summary>The qualifier and the backslash get a backslash before them: "a \"b\" c:\\x".</summary>
        Backslash = 1
        Escaped = 1
        SlashAndQualifiers = 1
    End Enum

    Public Class CsvWriterSettings
        Public Property Delimiter() As Char = ","c
        ''' <summary>ChrW(0) (what an empty string converts to) means fields are never qualified.</summary>
        Public Property TextQualifier() As Char = """"c
        Public Property EscapeMode() As EscapeMode = EscapeMode.Doubled
        ''' <summary>Qualify every field, not only those that need it.</summary>
        Public Property ForceQualifier() As Boolean
    End Class

    ''' <summary>
    ''' Fields go into the current record with Write and the record ends with EndRecord (CR LF).
    ''' A field holding the delimiter, the qualifier or a line break is qualified. Text is encoded
    ''' with the given encoding (Encoding.Default for a file), without a byte order mark.
    ''' </summary>
    Public Class CsvWriter

        Private ReadOnly _settings As New CsvWriterSettings
        Private ReadOnly Output As Stream
        Private ReadOnly TextEncoding As Encoding
        Private ReadOnly Record As New StringBuilder
        Private FieldCount As Integer

        ''' <summary>Creates (or overwrites) the file.</summary>
        Public Sub New(ByVal FileName As String)
            Me.New(New FileStream(FileName, FileMode.Create, FileAccess.Write), ","c, Encoding.Default)
        End Sub

        Public Sub New(ByVal Stream As Stream, ByVal Delimiter As Char, ByVal Encoding As Encoding)
            Output = Stream
            TextEncoding = Encoding
            _settings.Delimiter = Delimiter
        End Sub

        Public ReadOnly Property Settings() As CsvWriterSettings
            Get
                Return _settings
            End Get
        End Property

        Public Sub Write(ByVal Value As String)
            If FieldCount > 0 Then Record.Append(_settings.Delimiter)
            Record.Append(Format(Value))
            FieldCount += 1
        End Sub

        Public Sub EndRecord()
            Record.Append(vbCrLf)
            WritePending()
        End Sub

        Public Sub WriteRecord(ByVal Values() As String)
            For Each Value As String In Values
                Write(Value)
            Next
            EndRecord()
        End Sub

        ''' <summary>The column names (when asked), then one record per row; DBNull is written empty.</summary>
        Public Sub WriteAll(ByVal Table As DataTable, ByVal WriteHeaders As Boolean)
            If WriteHeaders Then
                For Each Column As DataColumn In Table.Columns
                    Write(Column.ColumnName)
                Next
                EndRecord()
            End If
            For Each Row As DataRow In Table.Rows
                For Each Item As Object In Row.ItemArray
                    Write(Convert.ToString(Item))
                Next
                EndRecord()
            Next
        End Sub

        Public Sub Flush()
            Output.Flush()
        End Sub

        ''' <summary>Writes the fields of an unended record as they are, then closes the stream.</summary>
        Public Sub Close()
            WritePending()
            Output.Close()
        End Sub

        Private Sub WritePending()
            If Record.Length > 0 Then
                Dim Bytes() As Byte = TextEncoding.GetBytes(Record.ToString)
                Output.Write(Bytes, 0, Bytes.Length)
                Record.Length = 0
            End If
            FieldCount = 0
        End Sub

        Private Function Format(ByVal Value As String) As String
            If Value Is Nothing Then Value = ""
            Dim Q As Char = _settings.TextQualifier
            If Q = ChrW(0) Then Return Value
            If Not _settings.ForceQualifier AndAlso Value.IndexOfAny(New Char() {_settings.Delimiter, Q, ControlChars.Cr, ControlChars.Lf}) < 0 Then Return Value
            If _settings.EscapeMode = EscapeMode.Backslash Then
                Value = Value.Replace("\", "\\").Replace(Q, "\" & Q)
            Else
                Value = Value.Replace(Q, Q & Q)
            End If
            Return Q & Value & Q
        End Function

    End Class

End Namespace
