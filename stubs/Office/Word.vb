' Stand-in for Microsoft.Office.Interop.Word. Word is a host program that cannot be had here.
' A document is kept as plain text (paragraphs end in vbCr) and a list of tables of cell texts.
' SaveAs writes the text (whatever format is asked for), then each table after a blank line as tab separated rows; Documents.Open
' reads such a file back (a run of lines holding tabs is a table). A table, row or cell that a
' caller asks for beyond those read is added empty. Only the members the project calls.
Imports System.IO
Imports System.Runtime.InteropServices
Imports System.Text

Namespace Microsoft.Office.Interop.Word

    Public Enum WdBreakType
        wdPageBreak = 7
    End Enum

    Public Enum WdCollapseDirection
        wdCollapseEnd = 0
        wdCollapseStart = 1
    End Enum

    <ProgId("Word.Application")>
    Public Class Application
        Public ReadOnly Property Documents As New Documents

        Public Sub Quit(Optional ByVal SaveChanges As Object = Nothing)
            Documents.Close()
        End Sub
    End Class

    Public Class ApplicationClass
        Inherits Application
    End Class

    Public Class Documents
        Private ReadOnly _list As New List(Of Document)

        Public Function Open(ByVal FileName As Object) As Document
            If Not File.Exists(CStr(FileName)) Then Throw New COMException("This file could not be found. (" & CStr(FileName) & ")")
            Dim doc As New Document(Me, CStr(FileName))
            _list.Add(doc)
            Return doc
        End Function

        ''' <summary>A new empty document.</summary>
        Public Function Add() As Document
            Dim doc As New Document(Me, Nothing)
            _list.Add(doc)
            Return doc
        End Function

        Public Function OpenNoRepairDialog(ByVal FileName As Object) As Document
            Return Open(FileName)
        End Function

        Public Sub Close()
            _list.Clear()
        End Sub

        Friend Sub Remove(ByVal doc As Document)
            _list.Remove(doc)
        End Sub
    End Class

    Public Class Document
        Private ReadOnly _docs As Documents
        Friend Text As String = ""
        Public ReadOnly Property Tables As New Tables

        Friend Sub New(ByVal docs As Documents, ByVal fileName As String)
            _docs = docs
            If fileName Is Nothing Then Return
            Dim body As New StringBuilder
            Dim table As Table = Nothing
            Dim lines = File.ReadAllLines(fileName)
            For i = 0 To lines.Length - 1
                If lines(i).Contains(ControlChars.Tab) Then
                    If table Is Nothing Then table = Tables(Tables.Count + 1)
                    Dim row = table.Rows(table.Rows.Count + 1)
                    Dim cells = lines(i).Split(ControlChars.Tab)
                    For c = 0 To cells.Length - 1
                        row.Cells(c + 1).Value = cells(c)
                    Next
                Else
                    table = Nothing
                    ' The blank line that SaveAs writes before a table is not text.
                    If lines(i) = "" AndAlso i + 1 < lines.Length AndAlso lines(i + 1).Contains(ControlChars.Tab) Then Continue For
                    body.Append(lines(i)).Append(vbCr)
                End If
            Next
            Text = body.ToString()
        End Sub

        ''' <summary>The whole text.</summary>
        Public ReadOnly Property Range As Range
            Get
                Return New Range(Me, 0, Text.Length)
            End Get
        End Property

        ''' <summary>Writes the text whatever FileFormat asks for.</summary>
        Public Sub SaveAs(ByVal FileName As Object, Optional ByVal FileFormat As Object = Nothing)
            Dim out As New StringBuilder(Text.Replace(vbCr, vbCrLf))
            For Each table In Tables.All
                out.Append(vbCrLf)
                For Each row In table.Rows.All
                    out.Append(String.Join(ControlChars.Tab, row.Cells.Texts())).Append(vbCrLf)
                Next
            Next
            File.WriteAllText(CStr(FileName), out.ToString())
        End Sub

        Public Sub Close()
            _docs.Remove(Me)
        End Sub
    End Class

    ''' <summary>Text of a document from one place to another, or of one table cell.</summary>
    Public Class Range
        Private Shared _clipboard As String = ""
        Private ReadOnly _doc As Document
        Private ReadOnly _cell As Cell
        Private _start, _end As Integer

        Friend Sub New(ByVal doc As Document, ByVal start As Integer, ByVal [end] As Integer)
            _doc = doc
            _start = start
            _end = [end]
        End Sub

        Friend Sub New(ByVal cell As Cell)
            _cell = cell
        End Sub

        Public Property Text As String
            Get
                If _cell IsNot Nothing Then Return _cell.Value
                Return _doc.Text.Substring(_start, _end - _start)
            End Get
            Set(ByVal value As String)
                If _cell IsNot Nothing Then
                    _cell.Value = value
                Else
                    _doc.Text = _doc.Text.Substring(0, _start) & value & _doc.Text.Substring(_end)
                End If
            End Set
        End Property

        Public ReadOnly Property Find As Find
            Get
                Return New Find(Me)
            End Get
        End Property

        ''' <summary>The paragraphs of the text, numbered from 1; each ends with vbCr.</summary>
        Public ReadOnly Property Paragraphs As Paragraphs
            Get
                Dim list As New Paragraphs
                Dim pos = 0
                While pos < Text.Length
                    Dim stop_ = Text.IndexOf(vbCr, pos)
                    stop_ = If(stop_ < 0, Text.Length, stop_ + 1)
                    list.Add(New Paragraph With {.Range = New Range(_doc, _start + pos, _start + stop_)})
                    pos = stop_
                End While
                Return list
            End Get
        End Property

        Public Sub InsertParagraphBefore()
            Text = vbCr & Text
        End Sub

        Public Sub InsertParagraphAfter()
            Text = Text & vbCr
        End Sub

        ''' <summary>The range's text, but for its closing paragraph mark, is replaced by the break.</summary>
        Public Sub InsertBreak(ByVal Type As WdBreakType)
            Text = ChrW(12) & If(Text.EndsWith(vbCr), vbCr, "")
        End Sub

        ''' <summary>The range shrinks to its start or its end.</summary>
        Public Sub Collapse(Optional ByVal Direction As WdCollapseDirection = WdCollapseDirection.wdCollapseStart)
            If Direction = WdCollapseDirection.wdCollapseEnd Then _start = _end Else _end = _start
        End Sub

        Public Sub Copy()
            _clipboard = Text
        End Sub

        Public Sub Paste()
            Text = _clipboard
        End Sub
    End Class

    Public Class Find
        Private ReadOnly _range As Range

        Friend Sub New(ByVal range As Range)
            _range = range
        End Sub

        ''' <summary>Finds FindText (any case); Replace 1 replaces the first match and 2 every match.</summary>
        Public Function Execute(ByVal FindText As Object, ByVal ReplaceWith As Object, ByVal Replace As Object) As Boolean
            Dim what = CStr(FindText)
            Dim text = _range.Text
            Dim at = text.IndexOf(what, StringComparison.OrdinalIgnoreCase)
            If what = "" OrElse at < 0 Then Return False
            Dim newText = If(ReplaceWith Is Nothing, "", CStr(ReplaceWith))
            If CInt(Replace) = 2 Then
                _range.Text = Strings.Replace(text, what, newText, 1, -1, CompareMethod.Text)
            ElseIf CInt(Replace) = 1 Then
                _range.Text = text.Substring(0, at) & newText & text.Substring(at + what.Length)
            End If
            Return True
        End Function
    End Class

    Public Class Paragraph
        Public Property Range As Range
    End Class

    Public Class Paragraphs
        Friend ReadOnly All As New List(Of Paragraph)

        Public ReadOnly Property Count As Integer
            Get
                Return All.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal Index As Integer) As Paragraph
            Get
                Return All(Index - 1)
            End Get
        End Property

        Friend Sub Add(ByVal p As Paragraph)
            All.Add(p)
        End Sub
    End Class

    Public Class Tables
        Friend ReadOnly All As New List(Of Table)

        Friend ReadOnly Property Count As Integer
            Get
                Return All.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal Index As Integer) As Table
            Get
                While All.Count < Index
                    All.Add(New Table)
                End While
                Return All(Index - 1)
            End Get
        End Property

        ''' <summary>A new table after the others, of NumRows empty rows of NumColumns cells.</summary>
        Public Function Add(ByVal Range As Range, ByVal NumRows As Integer, ByVal NumColumns As Integer) As Table
            Dim table = Item(All.Count + 1)
            For r = 1 To NumRows
                table.Rows(r).Cells(NumColumns).Value = ""
            Next
            Return table
        End Function
    End Class

    Public Class Table
        Public ReadOnly Property Rows As New Rows
    End Class

    Public Class Rows
        Friend ReadOnly All As New List(Of Row)

        Friend ReadOnly Property Count As Integer
            Get
                Return All.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal Index As Integer) As Row
            Get
                While All.Count < Index
                    All.Add(New Row)
                End While
                Return All(Index - 1)
            End Get
        End Property

        Public Function Add() As Row
            Return Item(All.Count + 1)
        End Function
    End Class

    Public Class Row
        Public ReadOnly Property Cells As New Cells
    End Class

    Public Class Cells
        Private ReadOnly _list As New List(Of Cell)

        Default Public ReadOnly Property Item(ByVal Index As Integer) As Cell
            Get
                While _list.Count < Index
                    _list.Add(New Cell)
                End While
                Return _list(Index - 1)
            End Get
        End Property

        Friend Function Texts() As String()
            Return _list.Select(Function(c) c.Value.Replace(ControlChars.Tab, " ").Replace(vbCr, " ").Replace(vbLf, " ")).ToArray()
        End Function
    End Class

    Public Class Cell
        Friend Value As String = ""

        Public ReadOnly Property Range As Range
            Get
                Return New Range(Me)
            End Get
        End Property
    End Class

End Namespace
