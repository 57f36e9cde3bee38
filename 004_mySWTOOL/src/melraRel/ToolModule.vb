Imports System.Data.OleDb

Namespace melraRel
''' <summary>
''' Shared helpers of the controls and of the forms built on them: padding, dates kept as
''' "dd/MM/yyyy" on screen and "yyyyMMdd" in the database, pop-up placement, grid search and the
''' grid query fields.
''' </summary>
Public Module ToolModule

    ''' <summary>
    ''' Screen offsets of a control's parents, set by GetParent. Callers reset both to 0 first.
    ''' </summary>
    Public tmptop As Integer = 0
    Public tmpleft As Integer = 0

    Public colindex As Integer = 0
    Public rowindex As Integer = 0
    Public PrevColid As Integer = 0

    Public MstrPswd As String = ""

    ''' <summary>
    ''' Condition (WHERE ... ORDER BY ...) a form builds before SetDllGridFld, and the one FrmQuery
    ''' returns. QryColArr holds the queryable fields: name, type ("C" or "N") and label.
    ''' </summary>
    Public queryStr As String = ""
    Public RetQueryStr As String = ""
    Public RetQueryPrm As New ArrayList
    Public QryColArr(,) As String

    ''' <summary>
    ''' Drops the conditions of the last grid query.
    ''' </summary>
    Public Sub ClearAllConditions()
        queryStr = ""
        RetQueryStr = ""
        RetQueryPrm.Clear()
    End Sub

#Region "Padding"
    ''' <summary>
    ''' Pads or cuts to exactly wid characters: ("ABCDEF", 3) gives "ABC".
    ''' </summary>
    Public Function Padright(ByVal oname As String, ByVal wid As Integer, Optional ByVal PadChar As Char = " ") As String
        If IsNothing(oname) Then oname = ""
        If wid <= 0 Then Return ""
        Return oname.PadRight(wid, PadChar).Substring(0, wid)
    End Function

    ''' <summary>
    ''' Longer text keeps its rightmost wid characters: ("12345", 3) gives "345", ("7", 2, "0") "07".
    ''' </summary>
    Public Function Padleft(ByVal oname As String, ByVal wid As Integer, Optional ByVal PadChar As Char = " ") As String
        If IsNothing(oname) Then oname = ""
        If wid <= 0 Then Return ""
        If oname.Length >= wid Then Return oname.Substring(oname.Length - wid)
        Return Replicate(PadChar, wid - oname.Length) & oname
    End Function

    ''' <summary>
    ''' Centres in wid characters: ("ABC", 9) gives "   ABC   ". Text as wide as wid or wider comes
    ''' back as it is.
    ''' </summary>
    Public Function Padcentre(ByVal intstr As String, ByVal wid As Integer) As String
        If IsNothing(intstr) Then Return Padright("", wid)
        Dim lineWid As Integer = (wid - intstr.Length) / 2
        If lineWid <= 0 Then Return intstr
        Return Padright(Space(lineWid) & intstr & Space(lineWid), wid, " ")
    End Function

    Public Function Replicate(ByVal PrChr As String, ByVal PrnLen As Integer) As String
        Dim Ret As New System.Text.StringBuilder
        For i As Integer = 1 To PrnLen
            Ret.Append(PrChr)
        Next
        Return Ret.ToString
    End Function
#End Region

#Region "Numbers"
    ''' <summary>
    ''' Rounds half away from zero to Decimals places and gives the text with exactly that many
    ''' places: (2.345, 2) gives "2.35". RetNum gives the rounded number instead of the text, and
    ''' CommaFlag groups the thousands ("1,234.50").
    ''' </summary>
    Public Function ConvTextToDecimal(ByVal AmtVal As Object, ByVal Decimals As Integer, Optional ByVal RetNum As Boolean = False, Optional ByVal CommaFlag As Boolean = False) As Object
        Dim Amt As Decimal = Math.Round(CDec(Val(Replace(AmtVal & "", ",", ""))), Decimals, MidpointRounding.AwayFromZero)
        If RetNum Then Return CDbl(Amt)
        Return Amt.ToString(IIf(CommaFlag, "#,##0", "0") & IIf(Decimals > 0, "." & New String("0"c, Decimals), ""), Globalization.CultureInfo.InvariantCulture)
    End Function

    ''' <summary>
    ''' Normal rounds half away from zero at the given places. ExtraExtreme first rounds off the
    ''' binary noise of summed amounts (four places further) and then rounds the same way.
    ''' </summary>
    Enum RoundType
        Normal = 0
        ExtraExtreme = 1
    End Enum

    Public Function GetRoundedVal(ByVal AmtVal As Object, Optional ByVal Decimals As Integer = 2, Optional ByVal RndType As RoundType = RoundType.Normal) As Double
        Dim Num As Double = 0
        If Not IsNothing(AmtVal) AndAlso Not IsDBNull(AmtVal) Then Num = Val(Convert.ToString(AmtVal, Globalization.CultureInfo.InvariantCulture))
        If RndType = RoundType.ExtraExtreme Then Num = Math.Round(Num, Decimals + 4, MidpointRounding.AwayFromZero)
        Return Math.Round(Num, Decimals, MidpointRounding.AwayFromZero)
    End Function

    Private ReadOnly WordOnes() As String = {"", "One", "Two", "Three", "Four", "Five", "Six", "Seven", "Eight", "Nine", "Ten", "Eleven", "Twelve", "Thirteen", "Fourteen", "Fifteen", "Sixteen", "Seventeen", "Eighteen", "Nineteen"}
    Private ReadOnly WordTens() As String = {"", "", "Twenty", "Thirty", "Forty", "Fifty", "Sixty", "Seventy", "Eighty", "Ninety"}

    Private Function NumInWord(ByVal Num As Long) As String
        Dim Ret As String = ""
        ' Indian grouping: crore, lakh, thousand, hundred.
        Dim Units() As Long = {10000000, 100000, 1000, 100}
        Dim Names() As String = {"Crore", "Lakh", "Thousand", "Hundred"}
        For I As Integer = 0 To 3
            If Num >= Units(I) Then
                Ret &= NumInWord(Num \ Units(I)) & " " & Names(I) & " "
                Num = Num Mod Units(I)
            End If
        Next
        If Num >= 20 Then
            Ret &= WordTens(Num \ 10) & " " & WordOnes(Num Mod 10)
        Else
            Ret &= WordOnes(Num)
        End If
        Return Ret.Trim
    End Function

    ''' <summary>
    ''' Amount in words, Indian style: 123456.78 gives "Rupees One Lakh Twenty Three Thousand Four
    ''' Hundred Fifty Six and Paise Seventy Eight Only".
    ''' </summary>
    Public Function ConvAmtInWord(ByVal AmtVal As Object) As String
        Dim Amt As Decimal = Math.Round(Math.Abs(CDec(Val(AmtVal & ""))), 2, MidpointRounding.AwayFromZero)
        Dim Rs As Long = Decimal.Truncate(Amt)
        Dim Ps As Integer = (Amt - Rs) * 100
        Dim Ret As String = "Rupees " & IIf(Rs = 0, "Zero", NumInWord(Rs))
        If Ps > 0 Then Ret &= " and Paise " & NumInWord(Ps)
        Return Ret & " Only"
    End Function
#End Region

#Region "Dates"
    ''' <summary>
    ''' Day, month and year of a date text, as {day, month, year}: "dd/MM/yyyy" by position, or
    ''' "yyyyMMdd" when SaveFrmtFlg is set. Blank parts give 0.
    ''' </summary>
    Public Function GetDayMonYear(ByVal DateStr As String, Optional ByVal SaveFrmtFlg As Boolean = False) As Integer()
        If IsNothing(DateStr) Then DateStr = ""
        If SaveFrmtFlg Then
            Return New Integer() {Val(Mid(DateStr, 7, 2)), Val(Mid(DateStr, 5, 2)), Val(Mid(DateStr, 1, 4))}
        End If
        Return New Integer() {Val(Mid(DateStr, 1, 2)), Val(Mid(DateStr, 4, 2)), Val(Mid(DateStr, 7, 4))}
    End Function

    Public Function GetDay(ByVal DateStr As String, Optional ByVal SaveFrmtFlg As Boolean = False) As Integer
        Return GetDayMonYear(DateStr, SaveFrmtFlg)(0)
    End Function

    Public Function GetMon(ByVal DateStr As String, Optional ByVal SaveFrmtFlg As Boolean = False) As Integer
        Return GetDayMonYear(DateStr, SaveFrmtFlg)(1)
    End Function

    Public Function GetYear(ByVal DateStr As String, Optional ByVal SaveFrmtFlg As Boolean = False) As Integer
        Return GetDayMonYear(DateStr, SaveFrmtFlg)(2)
    End Function

    Public Function GetLastDayOfMon(ByVal DateStr As String, Optional ByVal SaveFrmtFlg As Boolean = False) As Integer
        Return GetLastDayOfMon(GetMon(DateStr, SaveFrmtFlg), CDbl(GetYear(DateStr, SaveFrmtFlg)))
    End Function

    Public Function GetLastDayOfMon(ByVal MonVal As Integer, ByVal YearVal As Double) As Integer
        Return Date.DaysInMonth(CInt(YearVal), MonVal)
    End Function

    ''' <summary>
    ''' True for Nothing, DBNull, an empty entry mask such as "__/__/____" or "  /  /    ", and the
    ''' null dates 01/01/0001, 30/12/1899 and 01/01/1900 of a Date value.
    ''' </summary>
    Public Function IsBlankDate(ByVal DateStr As Object, Optional ByVal SaveFrmtFlg As Boolean = False) As Boolean
        If IsNothing(DateStr) OrElse IsDBNull(DateStr) Then Return True
        If TypeOf DateStr Is Date Then
            Dim Dt As Date = DateStr
            Return Dt.Date = Date.MinValue OrElse Dt.Date = #12/30/1899# OrElse Dt.Date = #1/1/1900#
        End If
        Return CStr(DateStr).Replace("_", "").Replace("/", "").Replace("-", "").Replace(".", "").Trim = ""
    End Function

    ''' <summary>
    ''' "yyyyMMdd" to "dd/MM/yyyy": "20240315" gives "15/03/2024". Blank or shorter input gives "".
    ''' </summary>
    Public Function SetDateInShowFormat(ByVal SaveDateFormat As Object) As String
        If IsBlankDate(SaveDateFormat) OrElse CStr(SaveDateFormat).Length < 8 Then Return ""
        Dim Dt As String = CStr(SaveDateFormat)
        Return Mid(Dt, 7, 2) & "/" & Mid(Dt, 5, 2) & "/" & Mid(Dt, 1, 4)
    End Function

    ''' <summary>
    ''' "dd/MM/yyyy" to "yyyyMMdd": "15/03/2024" gives "20240315". Blank input gives "".
    ''' </summary>
    Public Function SetDateInSaveFormat(ByVal DateStr As Object) As String
        If IsBlankDate(DateStr) Then Return ""
        If TypeOf DateStr Is Date Then Return CDate(DateStr).ToString("yyyyMMdd")
        Dim Dt As String = CStr(DateStr)
        Return Mid(Dt, 7, 4) & Mid(Dt, 4, 2) & Mid(Dt, 1, 2)
    End Function

    ''' <summary>
    ''' Completes a partly typed entry: "5_/3_/24__" with "/" gives "05/03/2024". A blank year
    ''' takes the current year and a two-digit one the 2000s. Text without a day stays as it is.
    ''' </summary>
    Public Function SetDateInValidFormat(ByVal DateStr As String, Optional ByVal SepChr As String = "/") As String
        If IsBlankDate(DateStr) Then Return DateStr
        Dim Parts() As String = DateStr.Replace("_", " ").Split(New Char() {"/"c, "-"c, "."c})
        If Parts.Length <> 3 OrElse Val(Parts(0)) = 0 Then Return DateStr
        Dim Yr As Integer = Val(Parts(2))
        If Parts(2).Trim = "" Then
            Yr = Today.Year
        ElseIf Yr < 100 Then
            Yr += 2000
        End If
        Dim Mn As Integer = IIf(Val(Parts(1)) = 0, Today.Month, Val(Parts(1)))
        Return Padleft(CInt(Val(Parts(0))), 2, "0"c) & SepChr & Padleft(Mn, 2, "0"c) & SepChr & Padleft(Yr, 4, "0"c)
    End Function

    Private Function ToDate(ByVal DateStr As Object, ByVal SaveFrmtFlg As Boolean) As Date
        If TypeOf DateStr Is Date Then Return CDate(DateStr).Date
        Dim Dmy() As Integer = GetDayMonYear(CStr(DateStr), SaveFrmtFlg)
        Return New Date(Dmy(2), Dmy(1), Dmy(0))
    End Function

    ''' <summary>
    ''' Days from FromDate to ToDate, negative when ToDate is earlier: ("01/04/2024", "15/04/2024")
    ''' gives 14. Texts are "dd/MM/yyyy", or "yyyyMMdd" with SaveFrmtFlg. A blank date gives 0.
    ''' </summary>
    Public Function GetDateDifference(ByVal FromDate As Object, ByVal ToDate As Object, Optional ByVal SaveFrmtFlg As Boolean = False) As Integer
        If IsBlankDate(FromDate) OrElse IsBlankDate(ToDate) Then Return 0
        Return (ToolModule.ToDate(ToDate, SaveFrmtFlg) - ToolModule.ToDate(FromDate, SaveFrmtFlg)).Days
    End Function

    Public Function GetDayDiff(ByVal FromDate As Object, ByVal ToDate As Object, Optional ByVal SaveFrmtFlg As Boolean = False) As Integer
        Return GetDateDifference(FromDate, ToDate, SaveFrmtFlg)
    End Function
#End Region

#Region "Pop-ups"
    ''' <summary>
    ''' Adds the screen position of Cntrl's parent client area to tmptop and tmpleft, so a pop-up
    ''' form placed at tmptop + Cntrl.Bottom opens right under the control.
    ''' </summary>
    Public Sub GetParent(ByVal Cntrl As Control, Optional ByVal HasParent As Boolean = False)
        If IsNothing(Cntrl) OrElse IsNothing(Cntrl.Parent) Then Exit Sub
        Dim Pt As Point = Cntrl.Parent.PointToScreen(Point.Empty)
        tmptop += Pt.Y
        tmpleft += Pt.X
    End Sub

    ''' <summary>
    ''' Readies a pop-up form of a control: placed by the caller, kept over its owner.
    ''' </summary>
    Public Sub Form_Skin(ByRef myform As Form)
        myform.StartPosition = FormStartPosition.Manual
        myform.ShowInTaskbar = False
        myform.TopMost = True
    End Sub

    ''' <summary>
    ''' Opens ChildFrm inside the MDI window of the form that holds Cntrl, when there is one.
    ''' </summary>
    Public Sub SetChildOfMdiParent(ByVal Cntrl As Control, ByVal ChildFrm As Form)
        If IsNothing(Cntrl) Then Exit Sub
        Dim Frm As Form = Cntrl.FindForm
        If IsNothing(Frm) Then Exit Sub
        If Frm.IsMdiContainer Then
            ChildFrm.MdiParent = Frm
        ElseIf Not IsNothing(Frm.MdiParent) Then
            ChildFrm.MdiParent = Frm.MdiParent
        End If
    End Sub
#End Region

#Region "Grid search"
    ''' <summary>
    ''' Selects the first row whose ColId cell starts with the search text, case-blind.
    ''' </summary>
    Public Sub check4Search(ByRef dgview As DataGridView, ByVal ColId As Integer, ByRef TxtBx As TextBox, Optional ByVal Flag1 As Boolean = False, Optional ByVal Flag2 As Boolean = False)
        If TxtBx.Text.Trim = "" Or ColId < 0 Or ColId >= dgview.ColumnCount Then Exit Sub
        For VarJ As Integer = 0 To dgview.Rows.Count - 1
            Dim xVal As String = dgview.Rows(VarJ).Cells(ColId).FormattedValue & ""
            If xVal.ToUpper.StartsWith(TxtBx.Text.ToUpper) Then
                dgview.ClearSelection()
                dgview.CurrentCell = dgview.Item(ColId, VarJ)
                dgview.Item(ColId, VarJ).Selected = True
                Exit Sub
            End If
        Next
    End Sub

    ''' <summary>
    ''' Records the entered cell and clears the search text when the column changes.
    ''' </summary>
    Public Sub ClearSearchTB(ByRef e As DataGridViewCellEventArgs, ByRef txtsearch As TextBox, Optional ByRef txtsearch1 As TextBox = Nothing)
        rowindex = e.RowIndex
        colindex = e.ColumnIndex
        If PrevColid <> colindex Then
            PrevColid = colindex
            If Not IsNothing(txtsearch) Then txtsearch.Text = ""
            If Not IsNothing(txtsearch1) Then txtsearch1.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Type-ahead of a grid: Backspace drops the last character, Enter, Escape and Tab are
    ''' ignored, and any other key is added in upper case.
    ''' </summary>
    Public Sub DGrdForSearch(ByVal CharVl As Char, ByVal TxtBx As TextBox)
        If Asc(CharVl) = 8 Then
            If TxtBx.Text <> "" Then TxtBx.Text = Mid(TxtBx.Text, 1, TxtBx.Text.Length - 1)
        ElseIf Not (Asc(CharVl) = 13 Or Asc(CharVl) = 27 Or Asc(CharVl) = 9) Then
            TxtBx.Text += UCase(CharVl)
        End If
    End Sub
#End Region

#Region "Grid data"
    Private Function OpenCon(ByVal DbFile As String, ByVal Pswd As String) As OleDbConnection
        Dim Con As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & DbFile & ";Jet OLEDB:Database Password=" & Pswd & ";")
        Con.Open()
        Return Con
    End Function

    ''' <summary>
    ''' Binds the first table of cmdstr's result to grid.
    ''' </summary>
    Public Sub FillGridData(ByVal con As OleDbConnection, ByVal cmdstr As String, ByVal TblName As String, ByRef grid As DataGridView)
        Dim ds As New DataSet
        Dim adp As New OleDbDataAdapter(cmdstr, con)
        adp.Fill(ds)
        grid.DataSource = ds.Tables(0)
    End Sub

    ''' <summary>
    ''' Sets up grid columns for the fields of Rdr. With AddCols the columns are created, named
    ''' after the fields (check box for Boolean, right-aligned for numbers); otherwise the bound
    ''' columns are only sized and titled. Widths are in pixels, headings replace field names.
    ''' </summary>
    Public Sub HelpGrdCol(ByRef Grd As DataGridView, ByVal Rdr As OleDbDataReader, ByVal SortMode As Boolean, ByVal PrntCntrl As Control, ByVal ColWidth() As Integer, ByVal ColHead() As String, ByVal AddCols As Boolean)
        If AddCols Then Grd.Columns.Clear()
        For I As Integer = 0 To Rdr.FieldCount - 1
            Dim FldNm As String = Rdr.GetName(I)
            Dim Col As DataGridViewColumn
            If AddCols Then
                If Rdr.GetFieldType(I) Is GetType(Boolean) Then
                    Col = New DataGridViewCheckBoxColumn
                Else
                    Col = New DataGridViewTextBoxColumn
                End If
                Col.Name = FldNm
                Col.DataPropertyName = FldNm
                Grd.Columns.Add(Col)
            ElseIf I < Grd.Columns.Count Then
                Col = Grd.Columns(I)
            Else
                Exit For
            End If
            Select Case Rdr.GetFieldType(I).ToString
                Case "System.Double", "System.Decimal", "System.Int32", "System.Int16", "System.Int64", "System.Single"
                    Col.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                Case Else
                    Col.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            End Select
            Col.HeaderText = FldNm
            If Not IsNothing(ColHead) AndAlso I < ColHead.Length AndAlso ColHead(I) <> "" Then Col.HeaderText = ColHead(I)
            ' Forms give a width of 1 to the fields they fetch but do not show, such as the key.
            If Not IsNothing(ColWidth) AndAlso I < ColWidth.Length AndAlso ColWidth(I) > 0 Then
                Col.MinimumWidth = 2
                Col.Width = Math.Max(ColWidth(I), 2)
            End If
            Col.SortMode = IIf(SortMode, DataGridViewColumnSortMode.Automatic, DataGridViewColumnSortMode.NotSortable)
        Next
        If Not IsNothing(PrntCntrl) Then Grd.Parent = PrntCntrl
    End Sub

    ''' <summary>
    ''' Registers the grid's columns as query fields (numbers for right-aligned columns) and gives
    ''' their database fields as a SELECT list.
    ''' </summary>
    Public Function SetQryFld4Grid(ByRef Grd As DataGridView) As String
        Dim FldLst As String = ""
        QryColArr = Nothing
        For I As Integer = 0 To Grd.Columns.Count - 1
            Dim Fld As String = Grd.Columns(I).DataPropertyName
            If Fld.Trim <> "" Then
                FldLst &= IIf(FldLst = "", "", ", ") & "[" & Fld & "]"
                SetQueryFields(I, Fld, IIf(Grd.Columns(I).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight, "N", "C"), Grd.Columns(I).HeaderText)
            End If
        Next
        Return FldLst
    End Function

    ''' <summary>
    ''' Stores one query field at AIndex, growing QryColArr as needed.
    ''' </summary>
    Public Sub SetQueryFields(ByVal AIndex As Integer, ByVal DBfName As String, ByVal FldType As Char, ByVal Qlabel As String)
        If IsNothing(QryColArr) OrElse AIndex > QryColArr.GetUpperBound(0) Then
            Dim NewArr(AIndex, 2) As String
            If Not IsNothing(QryColArr) Then
                For R As Integer = 0 To QryColArr.GetUpperBound(0)
                    For C As Integer = 0 To 2
                        NewArr(R, C) = QryColArr(R, C)
                    Next
                Next
            End If
            QryColArr = NewArr
        End If
        QryColArr(AIndex, 0) = DBfName
        QryColArr(AIndex, 1) = FldType
        QryColArr(AIndex, 2) = Qlabel
    End Sub

    ''' <summary>
    ''' Fills the grid of a MyPnlDGrdLst from its table: the fields bound to the grid's columns,
    ''' with QryStr (WHERE ... ORDER BY ...) after the table name. QryPrm gives the values of "?"
    ''' in QryStr in order; RetQueryStr brings its own RetQueryPrm.
    ''' </summary>
    Public Sub SetDllGridFld(ByVal PnlGrd As Object, ByVal DbFile As String, ByVal QryStr As String, Optional ByVal Pswd As String = "", Optional ByVal QryPrm As ArrayList = Nothing)
        Dim Grd As DataGridView = PnlGrd.DGrdLst
        If IsNothing(QryPrm) AndAlso QryStr = RetQueryStr Then QryPrm = RetQueryPrm
        Dim FldLst As String = ""
        For Each Col As DataGridViewColumn In Grd.Columns
            If Col.DataPropertyName.Trim <> "" Then FldLst &= IIf(FldLst = "", "", ", ") & "[" & Col.DataPropertyName & "]"
        Next
        If FldLst = "" Then FldLst = "*"
        Dim Con As OleDbConnection = Nothing
        Try
            Con = OpenCon(DbFile, Pswd)
            Dim Cmd As New OleDbCommand("SELECT " & FldLst & " FROM " & PnlGrd.DbTableName & " " & QryStr, Con)
            If Not IsNothing(QryPrm) Then
                For Each Prm As Object In QryPrm
                    Cmd.Parameters.AddWithValue("?", Prm)
                Next
            End If
            Dim Tbl As New DataTable
            Dim Adp As New OleDbDataAdapter(Cmd)
            Adp.Fill(Tbl)
            If Grd.Columns.Count > 0 Then Grd.AutoGenerateColumns = False
            Grd.DataSource = Tbl
        Catch ex As Exception
            MsgBox("ERR/SetDllGridFld" & vbCrLf & ex.Message, MsgBoxStyle.Critical)
        Finally
            If Not IsNothing(Con) Then Con.Close()
        End Try
    End Sub
#End Region

End Module
End Namespace
