' Generates the HTML markup for rows and cells of a GST statement report. TdStart opens a TD cell
' with width, span, alignment, background, one of the numbered border presets, and font and
' emphasis tags. TdEnd closes those tags in reverse order and then closes the cell. SpecWriteLine
' builds eight-column value rows from TdStart/TdEnd pairs, and SpPrintLine builds two-column
' prompt/value rows that are dropped when there is nothing worth printing. Each TdEnd call must be
' given the same font and emphasis flags as its TdStart call, or the closing tags will not match
' the opening ones.
Imports System.Data.OleDb
Namespace ValriLio
Partial Module GSTStatement
    ''' <summary>
    ''' Declared with upper bound 12, so the array has 13 slots, indices 0 through 12.
    ''' </summary>
    Public GRepArr(12) As Object
    Public GPartyId As Integer = -1
    Public GMonthId As Integer = -1

#Region "Constants"

    Private Const SUBTABLE1WIDTH = 570

    ''' <summary>
    ''' Border presets passed as the borders argument of TdStart, which turns each into an inline
    ''' CSS border style; TdStart also accepts the bare value 15, which has no named constant and
    ''' draws a bottom border.
    ''' </summary>
    Public Const BORDERLEFT As Integer = 1
    Public Const BORDERRIGHT As Integer = 2
    Public Const BORDERTOP As Integer = 3
    Public Const BORDERBOTTOM As Integer = 4
    Public Const NOBORDERLEFT As Integer = 5
    Public Const NOBORDERRIGHT As Integer = 6
    Public Const NOBORDERTOP As Integer = 7
    Public Const NOBORDERBOTTOM As Integer = 8
    Public Const NOBORDERLEFTTOPRIGHT As Integer = 9
    Public Const NOBORDERLEFTBOTTOMRIGHT As Integer = 10
    Public Const NOBORDERLEFTRIGHT As Integer = 11
    Public Const NOBORDERSALL As Integer = 12
    Public Const BORDERLEFTRIGHT As Integer = 13
    Public Const BORDERLEFTBOTTOMRIGHT As Integer = 14
    Public Const BORDERTOPBOTTOMRIGHT As Integer = 16
    Public Const BORDERTOPBOTTOM As Integer = 17
    Public Const BORDERALL As Integer = 18
    Public Const NOBORDERTOPBOTTOM As Integer = 19
    Public Const BORDERBOTTOMRIGHT As Integer = 20
    Public Const BORDERLEFTBOTTOM As Integer = 21
    Public Const BORDERLEFTTOPRIGHT As Integer = 22
    Public Const NOBORDERTOPBOTTOMRIGHT As Integer = 23
    Public Const NOBORDERTOPRIGHT As Integer = 24
    Public Const NOBORDERBOTTOMRIGHT As Integer = 25
    Public Const DOTTEDBORDERBOTTOM As Integer = 26
    Public Const DOTTEDBORDERTOP As Integer = 27
    Public Const DOTTEDBORDERTOPBOTTOM As Integer = 28
    Public Const BORDERTOPRIGHT As Integer = 29
#End Region
    ''' <summary>
    ''' Compares the value's text form, not its number, so Integer 0 and Double 0.0 (both give "0")
    ''' count as empty, but Decimal 0.00D gives "0.00" and does not; a Nothing argument makes
    ''' ToString throw, which is swallowed and returns False.
    ''' </summary>
    Public Function empty(ByVal xVal As Object) As Boolean
        Dim Result As Boolean = False
        Try
            ' Or does not short-circuit, so ToString runs twice even when the first test already
            ' passed.
            If xVal.ToString = "0" Or xVal.ToString = "" Then
                Result = True
            End If
        Catch
        End Try
        Return Result
    End Function

    ''' <summary>
    ''' Module-level database objects, category lists and a seven-slot balance array (indices 0 to
    ''' 6) are shared by everything in the module; none of the functions below read or write them.
    ''' </summary>
    Dim StCmd As OleDbCommand
    Dim StDr As OleDbDataReader
    Dim OpArr As ArrayList, PurcArr As ArrayList, SaleArr As ArrayList, AdvRecArr As ArrayList, InterAdvRecArr As ArrayList, ExArr As ArrayList, CapExArr As ArrayList
    Dim DbNoteArr As ArrayList, CrNoteArr As ArrayList
    Dim InterSaleArr As ArrayList, ExmSaleArr As ArrayList, ExpSaleArr As ArrayList, NilSaleArr As ArrayList, NonSaleArr As ArrayList
    Dim InterPurcArr As ArrayList, ExmPurcArr As ArrayList, ImpPurcArr As ArrayList, NilPurcArr As ArrayList, NonPurcArr As ArrayList
    Dim AdvPaidArr As ArrayList, AdvPaidAdjArr As ArrayList, AdvRecAdjArr As ArrayList, InterAdvRecAdjArr As ArrayList
    Dim RevCPurcArr As ArrayList, interRevCPurcArr As ArrayList, ImpRevCPurcArr As ArrayList, ZeroSaleArr As ArrayList, ZeroPurcArr As ArrayList, RevCAdvPaidArr As ArrayList
    Dim BalanceArr(6) As Double


#Region "Funtions"
    ''' <summary>
    ''' Returns one table row of eight cells, but the order on the page is xVal1, xVal2, xVal3,
    ''' xVal4, xVal6, xVal7, xVal8 and then xVal5 last. PrintFlag is set to True through ByRef only
    ''' when the whole row was built.
    ''' </summary>
    Private Function SpecWriteLine(ByVal xVal1 As Object, ByVal xVal2 As Object, ByVal xVal3 As Object, _
ByVal xVal4 As Object, Optional ByVal xVal5 As String = "", Optional ByVal xBorder As Integer = 0, Optional ByRef PrintFlag As Boolean = False, Optional ByVal BoldAll As Boolean = False, Optional ByVal xVal6 As String = "", _
Optional ByVal xVal7 As String = "", Optional ByVal xVal8 As String = "", Optional ByVal xDescNoBorder As Boolean = False) As String
        Dim MyPrint As String = ""
        Dim SetFSize As Integer = 2

        Try
            ' Two empty strings by default, so each value is wrapped in nothing unless BoldAll
            ' swaps in the bold pair.
            Dim sFont() As String = {"", ""}
            If BoldAll = True Then
                sFont = {"<b>", "</b>"}
            End If
            MyPrint += "<tr height=20>"
            ' Border argument 0 matches no preset in TdStart, so the description cell gets padding
            ' only; IIf evaluates both branches, which is harmless here. TdEnd(True, True, ...)
            ' closes the two font tags that TdStart opens because the size is 2 and the face is
            ' set.
            MyPrint += TdStart(35, 0, 0, "J", SetFSize, "ARIAL", , False, False, False, IIf(xDescNoBorder = True, 0, xBorder)) + sFont(0) + xVal1.ToString + sFont(1) + TdEnd(True, True, False, False, False)
            ' This cell loses its border only when xDescNoBorder is set and the REPGST form's
            ' RdSummary option is unchecked, so building a row reads live form state.
            MyPrint += TdStart(9, 0, 0, "R", SetFSize, "ARIAL", , False, False, False, IIf(xDescNoBorder = True And REPGST.RdSummary.Checked = False, 0, xBorder)) + sFont(0) + xVal2.ToString + sFont(1) + TdEnd(True, True, False, False, False)
            MyPrint += TdStart(9, 0, 0, "R", SetFSize, "ARIAL", , False, False, False, xBorder) + sFont(0) + xVal3.ToString + sFont(1) + TdEnd(True, True, False, False, False)
            MyPrint += TdStart(9, 0, 0, "R", SetFSize, "ARIAL", , False, False, False, xBorder) + sFont(0) + xVal4.ToString + sFont(1) + TdEnd(True, True, False, False, False)
            MyPrint += TdStart(9, 0, 0, "R", SetFSize, "ARIAL", , False, False, False, xBorder) + sFont(0) + xVal6.ToString + sFont(1) + TdEnd(True, True, False, False, False)
            MyPrint += TdStart(9, 0, 0, "R", SetFSize, "ARIAL", , False, False, False, xBorder) + sFont(0) + xVal7.ToString + sFont(1) + TdEnd(True, True, False, False, False)
            ' Widths so far are 35 + 9*5 + 8 = 88 percent; the last cell passes NOBORDERSALL,
            ' which is 12, as its width, bringing the row to 100 percent.
            MyPrint += TdStart(8, 0, 0, "R", SetFSize, "ARIAL", , False, False, False, xBorder) + sFont(0) + xVal8.ToString + sFont(1) + TdEnd(True, True, False, False, False)
            MyPrint += TdStart(NOBORDERSALL, 0, 0, "R", SetFSize, "ARIAL", , False, False, False, xBorder) + sFont(0) + xVal5.ToString + sFont(1) + TdEnd(True, True, False, False, False)
            MyPrint += "</tr>"
            PrintFlag = True
        Catch
            ' Any exception, such as a Nothing xVal1, shows a message box and returns whatever
            ' markup was built before the failure, without setting PrintFlag.
            MsgBox(Err.Description, MsgBoxStyle.Critical)
        End Try
        Return MyPrint
    End Function
    ''' <summary>
    ''' And binds tighter than Or, so the row is emitted when the value is nonzero with a non-blank
    ''' prompt, or whenever IsAllwZero is True; otherwise an empty string is returned. For example,
    ''' prompt "Tax" with value "0.00" gives Val 0, so no row is produced unless IsAllwZero is set.
    ''' </summary>
    Private Function SpPrintLine(ByVal xPrompt As Object, ByVal xValue As Object, Optional ByVal SubDetNo As Integer = 1, Optional ByVal IsAllwZero As Boolean = False, Optional ByVal BorderFlag1 As Integer = BORDERALL, Optional ByVal BorderFlag2 As Integer = BORDERTOPBOTTOMRIGHT, Optional Height As Integer = 0, Optional BGColor As String = "") As String
        Dim MyPrint As String = ""
        If Val(xValue) <> 0 And xPrompt.ToString.Trim <> "" Or IsAllwZero = True Then
            ' With the default Height of 0 this writes height=0 on the row, while TdStart leaves
            ' the height attribute off its cells.
            MyPrint += "<tr height=" + Height.ToString + ">"
            Select Case SubDetNo
                ' Variant 2 uses widths 78 and BORDERBOTTOMRIGHT (20), totalling 98 percent, and
                ' applies the caller's BGColor.
                Case 2
                    MyPrint += TdStart(78, 0, 0, "J", 2, "Arial", BGColor, False, False, False, BorderFlag1, Height) + xPrompt.ToString + TdEnd(True, True)
                    MyPrint += TdStart(BORDERBOTTOMRIGHT, 0, 0, "R", 2, "Arial", BGColor, True, False, False, BorderFlag2, Height) + xValue.ToString + TdEnd(True, True, False, False, True)
                Case Else
                    ' The default variant uses widths 83 and 15 (98 percent) and always uses the
                    ' grey #EDEDE7 background, ignoring BGColor.
                    MyPrint += TdStart(83, 0, 0, "J", 2, "Arial", "#EDEDE7", False, False, False, BorderFlag1, Height) + xPrompt.ToString + TdEnd(True, True)
                    ' The value cell is opened with Bold True and closed with Bold True, so its
                    ' </B> pairs with the <B> from TdStart.
                    MyPrint += TdStart(15, 0, 0, "R", 2, "Arial", "#EDEDE7", True, False, False, BorderFlag2, Height) + xValue.ToString + TdEnd(True, True, False, False, True)
            End Select
            MyPrint += "</tr>"
        End If
        Return MyPrint
    End Function
    Private Function TdEnd(ByVal FSize As Boolean, ByVal FName As Boolean, Optional ByVal Italic As Boolean = False, Optional ByVal ULine As Boolean = False, Optional ByVal Bold As Boolean = False) As String
        Dim MyPrint As String = ""
        If Italic = True Then
            MyPrint += "</I>"
        End If
        If ULine = True Then
            MyPrint += "</U>"
        End If
        If Bold = True Then
            MyPrint += "</B>"
        End If
        If FSize = True And FName = True Then
            MyPrint += "</font></font>"
        ElseIf FSize = True And FName = False Or FSize = False And FName = True Then
            MyPrint += "</font>"
        End If
        MyPrint += "</TD>"
        Return MyPrint
    End Function
    ''' <summary>
    ''' Returns the opening markup as an Object holding a String. Width is written as a percentage;
    ''' a width, colspan or rowspan of 0 or less leaves that attribute off.
    ''' </summary>
    Private Function TdStart(ByVal width As Integer, ByVal colspan As Integer, ByVal rowspan As Integer, ByVal cAlign As String, ByVal fsize As Double, _
ByVal fname As String, Optional ByVal BGcolor As String = "", Optional ByVal Bold As Boolean = False, Optional ByVal ULine As Boolean = False, Optional ByVal Italic As Boolean = False, Optional ByVal borders As Integer = 0, Optional ByVal Height As Integer = 0) As Object
        Dim MyPrint As String = "<TD"
        If width > 0 Then
            MyPrint += " width=" + width.ToString + "%"
        End If
        If colspan > 0 Then
            MyPrint += " colspan=" + colspan.ToString
        End If
        If rowspan > 0 Then
            MyPrint += " rowspan=" + rowspan.ToString
        End If
        If cAlign <> "" Then
            ' UCase makes the codes case-insensitive, and an unknown code adds no alignment at
            ' all.
            Select Case UCase(cAlign)
                Case "C"
                    MyPrint += " align=center"
                Case "L"
                    MyPrint += " align=left"
                Case "R"
                    MyPrint += " align=right"
                Case "J"
                    MyPrint += " align=justify"
                Case "VT"
                    MyPrint += " valign=TOP"
                Case "VR"
                    MyPrint += " valign=RIGHT"
                Case "VB"
                    MyPrint += " valign=BOTTOM"
                Case "VBR"
                    MyPrint += " align=right valign=BOTTOM"
                Case "VTR"
                    MyPrint += " align=right valign=TOP"
            End Select
        End If
        If BGcolor <> "" Then
            MyPrint += " style='background:" + BGcolor + "'"
        End If
        ' The padding style is always written, so every cell has at least one style attribute for
        ' the background and border styles to merge into. For example, background #EDEDE7 with
        ' BORDERALL becomes
        ' style='background:#EDEDE7;padding-left:3pt;padding-right:1.0pt;border-left:...' after
        ' the Replace below.
        MyPrint += " style='padding-left:3pt;padding-right:1.0pt'"
        ' A borders value of 0, or any value with no case here, adds no border style, and the cell
        ' keeps the padding only.
        Select Case borders
            Case BORDERLEFT
                MyPrint += " style='border-left:1.0pt solid windowtext'"
            Case BORDERRIGHT
                MyPrint += " style='border-right:1.0pt solid windowtext'"
            Case BORDERTOP
                MyPrint += " style='border-top:1.0pt solid windowtext'"
            Case BORDERBOTTOM
                MyPrint += " style='border-bottom:1.0pt solid windowtext'"
            Case NOBORDERLEFT
                MyPrint += " style='border-left:0.0pt None windowtext'"
            Case NOBORDERRIGHT
                MyPrint += " style='border-right:0.0pt None windowtext'"
            Case NOBORDERTOP
                MyPrint += " style='border-top:0.0pt None windowtext'"
            Case NOBORDERBOTTOM
                MyPrint += " style='border-bottom:0.0pt None windowtext'"
            Case NOBORDERLEFTTOPRIGHT
                MyPrint += " style='border-top:0pt; border-left:0pt; border-right:0pt'"
            Case NOBORDERLEFTBOTTOMRIGHT
                MyPrint += " style='border-left:0pt; border-right:0pt; border-bottom-style:none; border-bottom-width:medium;'"
            Case NOBORDERLEFTRIGHT
                MyPrint += " style='border-left:0pt; border-right:0pt'"
            Case NOBORDERSALL
                MyPrint += " style='border-top:0pt; border-left:0pt; border-right:0pt; border-bottom:0pt'"
            Case BORDERLEFTRIGHT
                MyPrint += " style='border-left:1.0pt solid windowtext; border-right:1.0pt solid windowtext'"
            Case BORDERLEFTBOTTOMRIGHT
                MyPrint += " style='border-left:1.0pt solid windowtext; border-bottom:1.0pt solid windowtext; border-right:1.0pt solid windowtext'"
            Case 15
                MyPrint += " style='border-bottom:1.0pt solid windowtext'"
            Case BORDERTOPBOTTOMRIGHT
                MyPrint += " style='border-top:1.0pt solid windowtext; border-bottom:1.0pt solid windowtext ;border-right:1.0pt solid windowtext'"
            Case BORDERTOPBOTTOM
                MyPrint += " style='border-top:1.0pt solid windowtext; border-bottom:1.0pt solid windowtext'"
            Case BORDERALL
                MyPrint += " style='border-left:1.0pt solid windowtext; border-top:1.0pt solid windowtext; border-bottom:1.0pt solid windowtext ;border-right:1.0pt solid windowtext'"
            Case NOBORDERTOPBOTTOM
                MyPrint += " style='border-top:0pt;border-bottom-style:none; border-bottom-width:medium;'"
            Case BORDERBOTTOMRIGHT
                MyPrint += " style='border-Bottom:1.0pt Solid windowtext; border-Right:1.0pt Solid windowtext'"
            Case BORDERLEFTBOTTOM
                MyPrint += " style='border-left:1.0pt solid windowtext; border-bottom:1.0pt solid windowtext'"
            Case BORDERLEFTTOPRIGHT
                MyPrint += " style='border-top:1.0pt solid windowtext; border-left:1.0pt solid windowtext; border-right:1.0pt solid windowtext'"
            Case NOBORDERTOPBOTTOMRIGHT
                MyPrint += " style='border-top:0.0pt None windowtext; border-bottom-style:none; border-bottom-width:medium; border-right:0.0pt None windowtext'"
            Case NOBORDERTOPRIGHT
                MyPrint += " style='border-top:0pt None windowtext; border-right:0pt None windowtext'"
            Case NOBORDERBOTTOMRIGHT
                MyPrint += " style='border-Right:0.0pt None windowtext; border-bottom-style:none; border-bottom-width:medium;'"
            Case DOTTEDBORDERBOTTOM
                MyPrint += " style='border-style:dashed; border-bottom-width:1PX; border-left:0pt; border-right:0pt; border-top:0pt;'"
            Case DOTTEDBORDERTOP
                MyPrint += " style='border-style:dashed; border-Top-width:1PX; border-left:0pt; border-right:0pt; border-bottom:0pt;'"
            Case DOTTEDBORDERTOPBOTTOM
                MyPrint += " style='border-style:dashed; border-Top-width:1PX;border-bottom-width:1PX; border-left:0pt; border-right:0pt;'"
            Case BORDERTOPRIGHT
                MyPrint += " style='border-top:1.0pt solid windowtext; border-right:1.0pt solid windowtext'"
        End Select
        ' The style attributes written above sit side by side; join them into one attribute.
        MyPrint = MyPrint.Replace("' style='", ";")
        ' Appended after the merge, so the height attribute is not affected by the Replace.
        If Height > 0 Then
            MyPrint += " height=" + Height.ToString + "%"
        End If
        MyPrint += ">"
        ' A size of 2 gives <font size=2> and a face of "ARIAL" gives <font face=ARIAL>; the two
        ' are separate nested tags, which is why TdEnd can close one or two.
        If fsize > 0 Or fname <> "" Then
            If fsize > 0 Then
                MyPrint += "<font size=" + fsize.ToString + ">"
            End If
            If fname <> "" Then MyPrint += "<font face=" + fname + ">"
        End If
        If Bold = True Then
            MyPrint += "<B>"
        End If
        If ULine = True Then
            MyPrint += "<U>"
        End If
        If Italic = True Then
            MyPrint += "<I>"
        End If
        Return MyPrint
    End Function
#End Region

End Module
End Namespace
