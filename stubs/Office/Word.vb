' Stand-in for Microsoft Word's automation objects (COM "Word.Application"), which Linux has
' not: a plain host program whose documents are text files. Mono's
' CreateObject("Word.Application") finds the class below by its ProgId in any .dll or .exe in
' the application's folder. Only the members that GarnoRa calls late-bound are here.
'
' Mail merge: a document is a template text holding merge fields written «FieldName». After
' MailMerge.OpenDataSource(csv file), Save leaves the template as it is and writes the merged
' document beside it, "<document name>.merged.txt": one copy of the template per data row,
' each field filled from that row's column of the same name (case ignored; a field with no
' column stays as written), the copies separated by a page break (form feed).
Imports Microsoft.VisualBasic.FileIO
Imports System.Runtime.InteropServices
Imports System.Text.RegularExpressions

Namespace Word

    <ProgId("Word.Application")>
    Public Class Application

        Private ReadOnly _documents As New Documents

        Public Property Visible() As Boolean

        Public ReadOnly Property Documents() As Documents
            Get
                Return _documents
            End Get
        End Property

        ''' <summary>The document opened or added last.</summary>
        Public ReadOnly Property ActiveDocument() As Document
            Get
                Return _documents.Active
            End Get
        End Property

        ''' <summary>Closes every document without saving, whatever SaveChanges asks.</summary>
        Public Sub Quit(Optional ByVal SaveChanges As Object = Nothing)
            _documents.Active = Nothing
        End Sub

    End Class

    Public Class Documents

        Friend Active As Document

        ''' <summary>A document read from a text file (the mail-merge template).</summary>
        Public Function Open(ByVal FileName As String) As Document
            Active = New Document(FileName, File.ReadAllText(FileName))
            Return Active
        End Function

        ''' <summary>A new empty document, not yet saved.</summary>
        Public Function Add() As Document
            Active = New Document(Nothing, "")
            Return Active
        End Function

    End Class

    Public Class Document

        Private FileName As String
        Private ReadOnly Text As String
        Private ReadOnly _mailMerge As New MailMerge

        Friend Sub New(ByVal FileName As String, ByVal Text As String)
            Me.FileName = FileName
            Me.Text = Text
        End Sub

        Public ReadOnly Property MailMerge() As MailMerge
            Get
                Return _mailMerge
            End Get
        End Property

        ''' <summary>Writes the document's text to the file, which it keeps as its own.</summary>
        Public Sub SaveAs(ByVal FileName As String)
            Me.FileName = FileName
            File.WriteAllText(FileName, Text)
        End Sub

        ''' <summary>
        ''' The template is not changed by anything here, so it is not rewritten; with a data
        ''' source attached the merged document is written (see the top of this file).
        ''' </summary>
        Public Sub Save()
            If FileName Is Nothing OrElse _mailMerge.DataSource Is Nothing Then Return
            Dim Copies As New List(Of String)
            Using Parser As New TextFieldParser(_mailMerge.DataSource)
                Dim FirstLine As String = File.ReadLines(_mailMerge.DataSource).FirstOrDefault
                Parser.SetDelimiters(GuessDelimiter(If(FirstLine, "")))
                Parser.HasFieldsEnclosedInQuotes = True
                Parser.TrimWhiteSpace = False
                If Parser.EndOfData Then Return
                Dim Header() As String = Parser.ReadFields()
                Do Until Parser.EndOfData
                    Dim Fields() As String = Parser.ReadFields()
                    Copies.Add(Regex.Replace(Text, "«([^»]*)»",
                        Function(M As Match)
                            For i As Integer = 0 To Math.Min(Header.Length, Fields.Length) - 1
                                If String.Equals(Header(i), M.Groups(1).Value, StringComparison.OrdinalIgnoreCase) Then Return Fields(i)
                            Next
                            Return M.Value
                        End Function))
                Loop
            End Using
            File.WriteAllText(Path.Combine(Path.GetDirectoryName(Path.GetFullPath(FileName)), Path.GetFileNameWithoutExtension(FileName) & ".merged.txt"), String.Join(vbFormFeed, Copies))
        End Sub

        ''' <summary>Word asks when it can't tell; this takes the commonest of tab , ; | in the header line.</summary>
        Private Shared Function GuessDelimiter(ByVal HeaderLine As String) As String
            Dim Best As String = ","
            For Each Candidate As String In New String() {vbTab, ";", "|"}
                If HeaderLine.Split(Candidate(0)).Length > HeaderLine.Split(Best(0)).Length Then Best = Candidate
            Next
            Return Best
        End Function

    End Class

    Public Class MailMerge

        Friend DataSource As String

        ''' <summary>Attaches a delimited text file, its first line the field names, as the data source.</summary>
        Public Sub OpenDataSource(ByVal Name As String)
            DataSource = Name
        End Sub

    End Class

End Namespace
