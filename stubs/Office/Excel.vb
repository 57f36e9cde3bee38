' Stand-in for Microsoft.Office.Interop.Excel. Excel is a host program that cannot be had here.
' It keeps the cells it is given and writes them as text to the file named in SaveAs (tab
' separated, one line a row; each sheet after the first starts with a line Chr(12) + its name;
' a sheet saved as xlCSV gives comma separated values of that sheet alone), and reads such a file back in
' Workbooks.Open. Fonts and colours are kept but not written. Only the members the project calls.
Imports System.IO
Imports System.Runtime.InteropServices
Imports System.Text

Namespace Microsoft.Office.Interop.Excel

    Public Enum XlFileFormat
        xlCSV = 6
    End Enum

    Public Enum XlInsertShiftDirection
        xlShiftDown = -4121
    End Enum

    <ProgId("Excel.Application")>
    Public Class Application
        Public ReadOnly Property Workbooks As New Workbooks

        Public Sub Quit()
            Workbooks.Close()
        End Sub
    End Class

    Public Class ApplicationClass
        Inherits Application
    End Class

    Public Class Workbooks
        Private ReadOnly _list As New List(Of Workbook)

        Default Public ReadOnly Property Item(ByVal Index As Object) As Workbook
            Get
                Return _list(CInt(Index) - 1)
            End Get
        End Property

        ''' <summary>Reads a text file written by SaveAs (a .csv file as comma separated values).</summary>
        Public Function Open(ByVal Filename As String) As Workbook
            If Not File.Exists(Filename) Then Throw New COMException("'" & Filename & "' could not be found.")
            Dim book As New Workbook(Me, Path.GetFullPath(Filename))
            _list.Add(book)
            Return book
        End Function

        ''' <summary>A new workbook of one empty sheet.</summary>
        Public Function Add() As Workbook
            Dim book As New Workbook(Me, Nothing)
            _list.Add(book)
            Return book
        End Function

        Public Sub Close()
            _list.Clear()
        End Sub

        Friend Sub Remove(ByVal book As Workbook)
            _list.Remove(book)
        End Sub
    End Class

    Public Class Workbook
        Private ReadOnly _books As Workbooks
        Private _fullName As String
        Public ReadOnly Property Worksheets As New Sheets
        Public Property CheckCompatibility As Boolean = True

        Friend Sub New(ByVal books As Workbooks, ByVal fullName As String)
            _books = books
            _fullName = fullName
            If fullName Is Nothing Then Worksheets.Add(Me, "Sheet1") : Return
            Dim csv = fullName.EndsWith(".csv", StringComparison.OrdinalIgnoreCase)
            Dim sheet As Worksheet = Nothing
            Dim row = 0
            For Each line In File.ReadAllLines(fullName)
                If line.StartsWith(ChrW(12)) OrElse sheet Is Nothing Then
                    sheet = Worksheets.Add(Me, If(line.StartsWith(ChrW(12)), line.Substring(1), "Sheet1"))
                    row = 0
                    If line.StartsWith(ChrW(12)) Then Continue For
                End If
                row += 1
                Dim fields = If(csv, SplitCsv(line), line.Split(ControlChars.Tab))
                For col = 0 To fields.Length - 1
                    sheet.SetValue(row, col + 1, fields(col))
                Next
            Next
            If sheet Is Nothing Then Worksheets.Add(Me, "Sheet1")
        End Sub

        Public ReadOnly Property Path As String
            Get
                Return IO.Path.GetDirectoryName(_fullName)
            End Get
        End Property

        ''' <summary>Writes every sheet as tab separated text.</summary>
        Public Sub SaveAs(ByVal Filename As Object)
            Dim text As New StringBuilder
            For i = 1 To Worksheets.Count
                If i > 1 Then text.Append(ChrW(12)).Append(Worksheets(i).Name).Append(vbCrLf)
                Worksheets(i).WriteText(text, ControlChars.Tab)
            Next
            File.WriteAllText(CStr(Filename), text.ToString())
            _fullName = IO.Path.GetFullPath(CStr(Filename))
        End Sub

        Public Sub Save()
            SaveAs(_fullName)
        End Sub

        Public Sub Close(Optional ByVal SaveChanges As Object = Nothing)
            If SaveChanges IsNot Nothing AndAlso CBool(SaveChanges) Then Save()
            _books.Remove(Me)
        End Sub

        Private Shared Function SplitCsv(ByVal line As String) As String()
            Dim fields As New List(Of String)
            Dim cur As New StringBuilder
            Dim quoted = False
            Dim i = 0
            While i < line.Length
                Dim ch = line(i)
                If quoted AndAlso ch = """"c AndAlso i + 1 < line.Length AndAlso line(i + 1) = """"c Then
                    cur.Append(ch)
                    i += 1
                ElseIf ch = """"c Then
                    quoted = Not quoted
                ElseIf ch = ","c AndAlso Not quoted Then
                    fields.Add(cur.ToString())
                    cur.Clear()
                Else
                    cur.Append(ch)
                End If
                i += 1
            End While
            fields.Add(cur.ToString())
            Return fields.ToArray()
        End Function
    End Class

    Public Class Sheets
        Private ReadOnly _list As New List(Of Worksheet)

        Public ReadOnly Property Count As Integer
            Get
                Return _list.Count
            End Get
        End Property

        ''' <summary>A sheet by its number (from 1) or its name.</summary>
        Default Public ReadOnly Property Item(ByVal Index As Object) As Worksheet
            Get
                If TypeOf Index Is String Then Return _list.Find(Function(s) String.Equals(s.Name, CStr(Index), StringComparison.OrdinalIgnoreCase))
                Return _list(CInt(Index) - 1)
            End Get
        End Property

        Friend Function Add(ByVal book As Workbook, ByVal name As String) As Worksheet
            Dim sheet As New Worksheet(book, name)
            _list.Add(sheet)
            Return sheet
        End Function
    End Class

    Public Class Worksheet
        Private ReadOnly _book As Workbook
        Private ReadOnly _cells As New Dictionary(Of Tuple(Of Integer, Integer), Object)
        Friend ReadOnly Formats As New Dictionary(Of String, Object)
        Public Property Name As String

        Friend Sub New(ByVal book As Workbook, ByVal name As String)
            _book = book
            Me.Name = name
        End Sub

        Public ReadOnly Property Cells As Range
            Get
                Return New Range(Me, 1, 1, 1048576, 16384)
            End Get
        End Property

        ''' <summary>Rows(n) is the whole row n.</summary>
        Public ReadOnly Property Rows(ByVal RowIndex As Integer) As Range
            Get
                Return New Range(Me, RowIndex, 1, RowIndex, 16384)
            End Get
        End Property

        ''' <summary>The sheet alone with xlCSV, else the whole workbook.</summary>
        Public Sub SaveAs(ByVal Filename As String, Optional ByVal FileFormat As Object = Nothing)
            If FileFormat IsNot Nothing AndAlso CInt(FileFormat) = XlFileFormat.xlCSV Then
                Dim text As New StringBuilder
                WriteText(text, ","c)
                File.WriteAllText(Filename, text.ToString())
            Else
                _book.SaveAs(Filename)
            End If
        End Sub

        ''' <summary>The controls placed on the sheet. A sheet read from text has none.</summary>
        Public Function OLEObjects() As List(Of OLEObject)
            Return New List(Of OLEObject)
        End Function

        Friend Function GetValue(ByVal row As Integer, ByVal col As Integer) As Object
            Dim v As Object = Nothing
            _cells.TryGetValue(Tuple.Create(row, col), v)
            Return v
        End Function

        Friend Sub SetValue(ByVal row As Integer, ByVal col As Integer, ByVal value As Object)
            If value Is Nothing OrElse (TypeOf value Is String AndAlso CStr(value) = "") Then
                _cells.Remove(Tuple.Create(row, col))
            Else
                _cells(Tuple.Create(row, col)) = value
            End If
        End Sub

        ''' <summary>Moves the cells of columns firstCol to lastCol from firstRow on down by count rows.</summary>
        Friend Sub ShiftDown(ByVal firstRow As Integer, ByVal firstCol As Integer, ByVal lastCol As Integer, ByVal count As Integer)
            Dim moved = _cells.Where(Function(kv) kv.Key.Item1 >= firstRow AndAlso kv.Key.Item2 >= firstCol AndAlso kv.Key.Item2 <= lastCol).ToList()
            For Each kv In moved
                _cells.Remove(kv.Key)
            Next
            For Each kv In moved
                _cells(Tuple.Create(kv.Key.Item1 + count, kv.Key.Item2)) = kv.Value
            Next
        End Sub

        Friend Sub WriteText(ByVal text As StringBuilder, ByVal separator As Char)
            If _cells.Count = 0 Then Return
            Dim lastRow = _cells.Keys.Max(Function(k) k.Item1)
            Dim lastCol = _cells.Keys.Max(Function(k) k.Item2)
            For r = 1 To lastRow
                For c = 1 To lastCol
                    If c > 1 Then text.Append(separator)
                    Dim v = GetValue(r, c)
                    Dim s = If(v Is Nothing, "", Convert.ToString(v, Globalization.CultureInfo.InvariantCulture))
                    If separator = ","c AndAlso (s.Contains(",") OrElse s.Contains("""") OrElse s.Contains(vbLf)) Then
                        s = """" & s.Replace("""", """""") & """"
                    ElseIf separator = ControlChars.Tab Then
                        s = s.Replace(ControlChars.Tab, " ").Replace(vbCr, " ").Replace(vbLf, " ")
                    End If
                    text.Append(s)
                Next
                text.Append(vbCrLf)
            Next
        End Sub
    End Class

    ''' <summary>The cells of one sheet from (Row, Column) to (LastRow, LastColumn).</summary>
    Public Class Range
        Private ReadOnly _sheet As Worksheet
        Private ReadOnly _row, _column, _lastRow, _lastColumn As Integer

        Friend Sub New(ByVal sheet As Worksheet, ByVal row As Integer, ByVal col As Integer, ByVal lastRow As Integer, ByVal lastCol As Integer)
            _sheet = sheet
            _row = row
            _column = col
            _lastRow = lastRow
            _lastColumn = lastCol
        End Sub

        ''' <summary>The cell at RowIndex / ColumnIndex (a number or a column letter), counted from this range's corner.</summary>
        Default Public ReadOnly Property Item(ByVal RowIndex As Object, ByVal ColumnIndex As Object) As Range
            Get
                Dim r = _row + CInt(RowIndex) - 1
                Dim c = _column + ColumnNumber(ColumnIndex) - 1
                Return New Range(_sheet, r, c, r, c)
            End Get
        End Property

        Public ReadOnly Property Cells As Range
            Get
                Return Me
            End Get
        End Property

        ''' <summary>The block between two cell addresses such as "A5" and "H5".</summary>
        Public ReadOnly Property Range(ByVal Cell1 As Object, ByVal Cell2 As Object) As Range
            Get
                Dim a = ParseAddress(CStr(Cell1))
                Dim b = ParseAddress(CStr(Cell2))
                Return New Range(_sheet, Math.Min(a.Item1, b.Item1), Math.Min(a.Item2, b.Item2), Math.Max(a.Item1, b.Item1), Math.Max(a.Item2, b.Item2))
            End Get
        End Property

        ''' <summary>The value of the first cell; setting it fills every cell of the range.</summary>
        Public Property Value As Object
            Get
                Return _sheet.GetValue(_row, _column)
            End Get
            Set(ByVal v As Object)
                For r = _row To _lastRow
                    For c = _column To _lastColumn
                        _sheet.SetValue(r, c, v)
                    Next
                Next
            End Set
        End Property

        Public Property Value2 As Object
            Get
                Return Value
            End Get
            Set(ByVal v As Object)
                Value = v
            End Set
        End Property

        Public ReadOnly Property Font As Font
            Get
                Return CType(Format("Font", Function() New Font), Font)
            End Get
        End Property

        Public ReadOnly Property Interior As Interior
            Get
                Return CType(Format("Interior", Function() New Interior), Interior)
            End Get
        End Property

        Public Sub Merge()
            Format("Merge", Function() True)
        End Sub

        ''' <summary>Inserts blank rows where this range is, moving its cells and those below down.</summary>
        Public Function Insert(ByVal Shift As XlInsertShiftDirection) As Object
            _sheet.ShiftDown(_row, _column, _lastColumn, _lastRow - _row + 1)
            Return True
        End Function

        ' Formatting is kept per address, so that a later Range over the same cells sees it.
        Private Function Format(ByVal kind As String, ByVal make As Func(Of Object)) As Object
            Dim key = kind & ":" & _row & ":" & _column & ":" & _lastRow & ":" & _lastColumn
            If Not _sheet.Formats.ContainsKey(key) Then _sheet.Formats(key) = make()
            Return _sheet.Formats(key)
        End Function

        Private Shared Function ParseAddress(ByVal address As String) As Tuple(Of Integer, Integer)
            address = address.Replace("$", "").ToUpperInvariant()
            Dim i = 0
            While i < address.Length AndAlso Char.IsLetter(address(i))
                i += 1
            End While
            Return Tuple.Create(CInt(address.Substring(i)), ColumnNumber(address.Substring(0, i)))
        End Function

        Private Shared Function ColumnNumber(ByVal index As Object) As Integer
            If TypeOf index Is String AndAlso Not IsNumeric(index) Then
                Dim n = 0
                For Each ch In CStr(index).ToUpperInvariant()
                    n = n * 26 + (AscW(ch) - AscW("A"c) + 1)
                Next
                Return n
            End If
            Return CInt(index)
        End Function
    End Class

    Public Class OLEObject
        Public Property Name As String
        Public Property [Object] As Object
    End Class

    Public Class Font
        Public Property Bold As Object
        Public Property Color As Object
    End Class

    Public Class Interior
        Public Property Color As Object
    End Class

End Namespace
