' Turns the selected columns of a DataGridView into a report, both as fixed-width text lines
' wrapped in printer control strings and as an HTML table, and saves the HTML to disk. PrnGridReg
' is called twice: with PrntFlg False it fills HeadArr and SetPrntArr with padded text and builds
' the whole HTML page in the private OutStr, and with PrntFlg True it passes that stored OutStr to
' FileFrmt, so the build call must come first. Column layout comes from ColSelArr, whose entries
' hold a column name, a selected flag, a heading and a character width, while the PrintColSet form
' supplies line length, orientation and output folder. SetGrdHead spreads each heading over up to
' four text lines, TdStart and TdEnd write matching cell tags, and the rest are small array and
' string helpers. The loop counter i is a module field shared by AScan and PrnGridReg.
Imports System.IO
Imports mySWTOOL.melraRel

Public Module PrintModule

    ''' <summary>
    ''' Holds the bare name of the last report file written by PrnGridReg; FileFrmt adds the folder.
    ''' </summary>
    Public PrntFlName As String = ""
    Public InitPrn As String = Chr(27) + "t" + Chr(1)

    ''' <summary>
    ''' Boldon and BoldOff wrap each centred report title line placed in HeadArr.
    ''' </summary>
    Public Boldon As String = Chr(27) + "G"
    Public BoldOff As String = Chr(27) + "H"

    ''' <summary>
    ''' PrnGridReg copies either this pair or the Pitch12 pair into OnMode and OffMode, depending on
    ''' line length and the landscape check box.
    ''' </summary>
    Public CompOn As String = Chr(27) + Chr(15)
    Public CompOff As String = Chr(18)

    Public UnderOn As String = Chr(27) + Chr(45) + "1"
    Public UnderOff As String = Chr(27) + Chr(45) + "0"

    Public DwidthOn As String = Chr(27) + "W" + "1"
    Public DwidthOff As String = Chr(27) + "W" + "0"

    Public Pitch12On As String = Chr(27) + "M"
    Public Pitch12Off As String = Chr(27) + "P"

    ''' <summary>
    ''' Set on every PrnGridReg call; they wrap the dashed rules and column heading lines in
    ''' HeadArr, but not the title lines or the data lines in SetPrntArr.
    ''' </summary>
    Public OnMode As String
    Public OffMode As String

    ''' <summary>
    ''' Text header lines in output order: title lines, one blank line, a dashed rule, the non-blank
    ''' heading lines, then a closing rule. Replaced on each build call.
    ''' </summary>
    Public HeadArr As ArrayList
    Public FrmTop As Integer

    ''' <summary>
    ''' The complete HTML page from the last build call; the save call writes it as it stands, so
    ''' saving before any build writes an empty file.
    ''' </summary>
    Private OutStr As String = ""
    ''' <summary>
    ''' Late-bound array of text data lines, one per kept grid row, starting at index 1; index 0
    ''' stays Nothing. Reset to Nothing on each build call.
    ''' </summary>
    Private SetPrntArr
    ''' <summary>
    ''' Module-level counter used by AScan and by the heading and row loops of PrnGridReg, so a call
    ''' to AScan from inside those loops would move it.
    ''' </summary>
    Private i As Integer

    ''' <summary>
    ''' HTML character reference written into a check box cell whose value is true.
    ''' </summary>
    Public ReadOnly TICK = "&#8730;"

    ''' <summary>
    ''' Late bound, so PArr needs a Length and an indexer; a StartPos at or past the end changes
    ''' nothing. Example: a five-slot array gets indexes 0 to 4 set.
    ''' </summary>
    Public Sub afill(ByVal PArr As Object, ByVal ArVal As Object, Optional ByVal StartPos As Integer = 0)

        For x As Integer = StartPos To PArr.Length - 1
            PArr(x) = ArVal
        Next

    End Sub

    ''' <summary>
    ''' Returns one closing font tag per true flag, so callers must pass flags matching the fsize
    ''' &gt; 0 and fname &lt;&gt; "" they gave TdStart; PrnGridReg always uses size 1 and a font,
    ''' hence (True, True).
    ''' </summary>
    Public Function TdEnd(ByVal FSize As Boolean, ByVal FName As Boolean) As String

        TdEnd = ""

        If FSize = True And FName = True Then

            TdEnd = "</font></font></TD>"

        ElseIf FSize = False And FName = False Then

            TdEnd = "</TD>"

        ElseIf (FSize = True And FName = False) Or (FSize = False And FName = True) Then

            TdEnd = "</font></TD>"

        End If

    End Function

    ''' <summary>
    ''' Attributes are added in a fixed order and each is omitted when its value is zero, negative
    ''' or blank; width is a percentage. Align codes match case-insensitively and an unrecognised
    ''' code adds nothing.
    ''' </summary>
    Public Function TdStart(ByVal width As Integer, ByVal colspan As Integer, ByVal rowspan As Integer, ByVal cAlign As String, ByVal fsize As Double, ByVal fname As String, Optional ByVal BGcolor As String = "", Optional ByVal borders As Integer = 0)

        TdStart = "<TD"

        If width > 0 Then

            TdStart = TdStart + " width=" + CStr(width) + "%"

        End If

        If colspan > 0 Then

            TdStart = TdStart + " colspan=" + CStr(colspan)

        End If


        If rowspan > 0 Then

            TdStart = TdStart + " rowspan=" + CStr(rowspan)

        End If

        If cAlign <> "" Then

            Select Case UCase(cAlign)

                Case "C"

                    TdStart = TdStart + " align=center"

                Case "L"

                    TdStart = TdStart + " align=left"

                Case "R"

                    TdStart = TdStart + " align=right"

                Case "J"

                    TdStart = TdStart + " align=justify"

                Case "VT"

                    TdStart = TdStart + " valign=TOP"

                Case "VR"

                    TdStart = TdStart + " valign=RIGHT"

                Case "VB"

                    TdStart = TdStart + " valign=BOTTOM"

            End Select

        End If

        ' BGcolor and the borders choice below each write their own style attribute.
        If BGcolor <> "" Then

            TdStart = TdStart & " style='background:" & BGcolor & "'"

        End If

        ' Codes 1 to 4 pick left, right, top or bottom border; any other value adds no border
        ' style.
        Select Case borders

            Case 1

                TdStart = TdStart + " style='border-left:1.0pt solid windowtext'"

            Case 2

                TdStart = TdStart + " style='border-right:1.0pt solid windowtext'"

            Case 3

                TdStart = TdStart + " style='border-top:1.0pt solid windowtext'"

            Case 4

                TdStart = TdStart + " style='border-bottom:1.0pt solid windowtext'"

        End Select

        TdStart = TdStart + ">"

        ' Font tags open after the closing '>' so they sit inside the cell, size before face.
        ' Example: TdStart(0,0,0,"R",1,"Verdana","#EDEDE7") gives <TD align=right
        ' style='background:#EDEDE7'><font size=1><font face=Verdana>.
        If fsize > 0 Or fname <> "" Then


            If fsize > 0 Then

                TdStart = TdStart + "<font size=" + fsize.ToString + ">"

            End If

            If fname <> "" Then

                TdStart = TdStart + "<font face=" + fname + ">"

            End If


        End If


    End Function

    ''' <summary>
    ''' Linear search for the first row at or after StartInd whose element ColInd equals FindVal;
    ''' returns its index, or -1 when PArr is Nothing or nothing matches. Nothing rows are skipped,
    ''' and any exception, such as a row shorter than ColInd, ends the scan silently with -1.
    ''' </summary>
    Public Function AScan(ByRef PArr As Object, ByVal ColInd As Integer, ByVal FindVal As Object, Optional ByVal StartInd As Integer = 0) As Integer
        Dim Ret As Integer = -1
        Dim Stp As Integer = 0
        If IsNothing(PArr) = False Then
            ' An ArrayList is recognised by its full type name and measured by Count; anything
            ' else must expose Length.
            If PArr.GetType.ToString.ToUpper = UCase("system.Collections.ArrayList") Then
                Stp = PArr.Count - 1
            Else
                Stp = PArr.Length - 1
            End If
            Try
                For i = StartInd To Stp
                    If IsNothing(PArr(i)) = False Then
                        If PArr(i)(ColInd) = FindVal Then
                            Ret = i
                            Exit For
                        End If
                    End If
                Next
            Catch
            End Try
        End If
        AScan = Ret
    End Function

    ''' <summary>
    ''' Returns Cnt non-breaking-space entities but never fewer than one: 0 or 1 give one, 3 gives
    ''' three.
    ''' </summary>
    Public Function HtmlSpace(Optional ByVal Cnt As Integer = 0) As String

        Dim Space As String = "&nbsp;"

        For x As Integer = 1 To Cnt - 1
            Space = Space + "&nbsp;"
        Next
        HtmlSpace = Space

    End Function

    Private Function HtmlText(ByVal Txt As String) As String
        ' The ampersand is replaced first so the ampersands of entities made by the later
        ' replacements are not escaped again; "<a&b>" becomes "&lt;a&amp;b&gt;".
        Return Txt.Replace("&", "&amp;").Replace("<", "&lt;").Replace(">", "&gt;").Replace("""", "&quot;").Replace("'", "&#39;")
    End Function

    ''' <summary>
    ''' RepLen is the base length of the dashed rules; RowHd makes ColSelArr entry 0 describe the
    ''' row header column; GridChk treats grid column 0 as a check box that filters rows.
    ''' </summary>
    Public Sub PrnGridReg(ByVal PrntFlg As Boolean, Optional ByVal GrdNm As DataGridView = Nothing, _
    Optional ByVal ColSelArr As Object = Nothing, Optional ByVal RepLen As Integer = 0, _
    Optional ByVal RepHead1 As String = "", Optional ByVal RepHead2 As String = "", Optional ByVal RepHead3 As String = "", Optional ByVal GridChk As Boolean = True, _
    Optional ByVal RowHd As Boolean = False)
        Dim x As Integer
        Dim AddLen As Integer
        Dim b As Integer
        Dim Ytec As Integer = 0
        Dim AddFlg As Boolean = True
        ' Above 88 characters, lines are wrapped in 12-pitch codes for landscape or condensed
        ' codes for portrait. At 88 or less, OnMode and OffMode are empty.
        If Val(PrintColSet.LblStrLen.Text) > 88 Then
            If PrintColSet.ChkLandscap.Checked Then
                OnMode = Pitch12On
                OffMode = Pitch12Off
            Else
                OnMode = CompOn
                OffMode = CompOff
            End If
        Else
            OnMode = ""
            OffMode = ""
        End If
        If PrntFlg = False Then
            Try
                SetPrntArr = Nothing
                OutStr = ""
                Dim SetStr As String = ""
                AddLen = 0
                Dim PrnStr As String = ""

                ' Indexes 1 to 4 hold the four heading text lines; index 0 is unused, and filling
                ' with "" lets concatenation start from empty strings.
                Dim SetHeadArr(4) As String

                afill(SetHeadArr, "")
                Dim NewLine As Boolean
                For x = 0 To ColSelArr.Length - 1
                    If ColSelArr(x)(1) = True Then
                        ' AddLen counts selected entries and is added to RepLen for the rule,
                        ' covering the separating spaces; RepLen 60 with five selected entries
                        ' gives 65 dashes.
                        AddLen = AddLen + 1
                        b = -1
                        If RowHd = True And x = 0 Then
                            SetHeadArr(1) = SetHeadArr(1) + ToolModule.Padright(CStr(ColSelArr(x)(2)), CType(ColSelArr(x)(3), Integer), " ")
                            SetHeadArr(2) = SetHeadArr(2) + ToolModule.Padright("", CType(ColSelArr(x)(3), Integer), " ")
                            SetHeadArr(3) = SetHeadArr(3) + ToolModule.Padright("", CType(ColSelArr(x)(3), Integer), " ")
                            SetHeadArr(4) = SetHeadArr(4) + ToolModule.Padright("", CType(ColSelArr(x)(3), Integer), " ")
                            x = x + 1
                        End If
                        Dim CulName As String = CType(ColSelArr(x)(0), String)
                        ' A hidden column adds no heading text but still gets the separator below,
                        ' as its data lines do.
                        If GrdNm.Columns(CulName).Visible = True Then
                            ' MiddleLeft columns keep SetGrdHead's default; every other alignment
                            ' passes True, which right-justifies the heading words.
                            If GrdNm.Columns(ColSelArr(x)(0)).DefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft Then
                                SetGrdHead(SetHeadArr, ColSelArr(x)(2).ToString, CType(ColSelArr(x)(3), Integer))
                            Else
                                SetGrdHead(SetHeadArr, ColSelArr(x)(2).ToString, CType(ColSelArr(x)(3), Integer), True)
                            End If
                        End If
                        ' The separator is left off only after the last ColSelArr entry, so an
                        ' unselected last entry leaves a trailing space.
                        SetHeadArr(1) = SetHeadArr(1) + IIf(x <> ColSelArr.Length - 1, " ", "")
                        SetHeadArr(2) = SetHeadArr(2) + IIf(x <> ColSelArr.Length - 1, " ", "")
                        SetHeadArr(3) = SetHeadArr(3) + IIf(x <> ColSelArr.Length - 1, " ", "")
                        SetHeadArr(4) = SetHeadArr(4) + IIf(x <> ColSelArr.Length - 1, " ", "")
                    End If
                Next

                HeadArr = New ArrayList
                ' Titles are centred in 78 characters; optional titles that are blank are skipped.
                HeadArr.Add(Boldon + ToolModule.Padcentre(RepHead1, 78) + BoldOff)
                If RepHead2.Trim <> "" Then
                    HeadArr.Add(Boldon + ToolModule.Padcentre(RepHead2, 78) + BoldOff)
                End If
                If RepHead3.Trim <> "" Then
                    HeadArr.Add(Boldon + ToolModule.Padcentre(RepHead3, 78) + BoldOff)
                End If

                HeadArr.Add(" ")

                HeadArr.Add(OnMode & ToolModule.Replicate("-", RepLen + AddLen) & OffMode)

                ' Blank heading lines are dropped, so the header is only as tall as the tallest
                ' wrapped heading.
                If SetHeadArr(1).Trim <> "" Then
                    HeadArr.Add(OnMode & SetHeadArr(1) & OffMode)
                End If
                If SetHeadArr(2).Trim <> "" Then
                    HeadArr.Add(OnMode & SetHeadArr(2) & OffMode)
                End If
                If SetHeadArr(3).Trim <> "" Then
                    HeadArr.Add(OnMode & SetHeadArr(3) & OffMode)
                End If
                If SetHeadArr(4).Trim <> "" Then
                    HeadArr.Add(OnMode & SetHeadArr(4) & OffMode)
                End If

                HeadArr.Add(OnMode & ToolModule.Replicate("-", RepLen + AddLen) & OffMode)

                For i = 0 To GrdNm.Rows.Count - 1
                    AddFlg = True
                    If GridChk = True Then     'in case of check box 1st col(only in case of grid)
                        ' Rows whose column 0 value equals False are left out, here and in the
                        ' HTML loop below.
                        If GrdNm.Item(0, i).Value = False Then
                            AddFlg = False
                        End If
                    End If
                    If AddFlg = True Then
                        ' Ytec starts counting at 1, so kept rows land in SetPrntArr(1) onward.
                        Ytec = Ytec + 1

                        ReDim Preserve SetPrntArr(Ytec)
                        SetPrntArr(Ytec) = ""
                        For x = 0 To ColSelArr.Length - 1
                            If ColSelArr(x)(1) = True Then  '(means col selected for printing)
                                If RowHd = True And x = 0 Then
                                    ' The row header value is padded to entry 0's width, then x
                                    ' advances exactly as in the heading loop.
                                    SetPrntArr(Ytec) = SetPrntArr(Ytec) + ToolModule.Padright(IIf(IsNothing(GrdNm.Rows.Item(i).HeaderCell.Value) = False, GrdNm.Rows.Item(i).HeaderCell.Value, " "), ColSelArr(x)(3), " ")
                                    x = x + 1
                                End If
                                Dim CulNm2 As String = CType(ColSelArr(x)(0), String)
                                If GrdNm.Columns(CulNm2).Visible = True Then
                                    ' MiddleLeft values are padded on the right, other alignments
                                    ' on the left; Nothing or DBNull prints as a padded space.
                                    If GrdNm.Columns(CulNm2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft Then
                                        SetPrntArr(Ytec) = SetPrntArr(Ytec) + ToolModule.Padright(IIf(Not IsNothing(GrdNm.Item(CulNm2, i).Value) And Not IsDBNull(GrdNm.Item(CulNm2, i).Value), GrdNm.Item(CulNm2, i).Value, " "), ColSelArr(x)(3), " ")
                                    Else
                                        SetPrntArr(Ytec) = SetPrntArr(Ytec) + ToolModule.Padleft(IIf(Not IsNothing(GrdNm.Item(CulNm2, i).Value) And Not IsDBNull(GrdNm.Item(CulNm2, i).Value), GrdNm.Item(CulNm2, i).Value, " "), ColSelArr(x)(3), " ")
                                    End If
                                End If

                            End If
                            ' One separator per selected entry even when the column is hidden;
                            ' after a row header advance this tests entry 1.
                            If ColSelArr(x)(1) = True Then
                                SetPrntArr(Ytec) = SetPrntArr(Ytec) + IIf(x <> ColSelArr.Length - 1, " ", "")
                            End If

                        Next

                    End If

                Next

            Catch ex As Exception
                ' The error is shown and the HTML part below still runs.
                MsgBox("ERR/GENREPORT/002" + Err.Description, MsgBoxStyle.Critical)
            End Try

            Dim Allign As Char = "R"
            Dim Font As String = "Verdana"
            Dim PrintValue As String = ""

            Dim PageLen As Integer = 100

            Try
                OutStr = "<HTML>"
                OutStr = OutStr & "<HEAD>"

                OutStr = OutStr & "<SCRIPT>"

                OutStr = OutStr & "function chgSpan() {"
                OutStr = OutStr & "currentState = oSpan.isContentEditable;"
                OutStr = OutStr & "oSpan.contentEditable = currentState; }"

                OutStr = OutStr & "</SCRIPT>"

                ' The page title is fixed and does not follow RepHead1.
                OutStr = OutStr & "<TITLE>CHALLAN WISE BREAKUP DETAIL</TITLE>"

                OutStr = OutStr & "<style>"
                OutStr = OutStr & "<!--"
                OutStr = OutStr & "p.MsoNormal"
                OutStr = OutStr & "{margin:0in;"
                OutStr = OutStr & "margin-bottom:.0001pt;"
                OutStr = OutStr & "font-size:9.0pt;"
                OutStr = OutStr & "font-family:Verdana;}"
                OutStr = OutStr & "-->"
                OutStr = OutStr & "</head>"
                OutStr = OutStr & "</STYLE>"

                OutStr = OutStr & "<BODY onload=chgSpan()>"
                OutStr = OutStr & "<div class=Section1 align=center >"
                ' ?editflag? is written literally; nothing in this module replaces it.
                OutStr = OutStr & "<SPAN ID=oSpan ContentEditable=?editflag?>"

                ' Titles use Times New Roman at size 2; Font goes back to Verdana for every cell.
                Font = "'Times New Roman'"

                OutStr = OutStr & "<FONT face=" & Font & " size=2>"
                OutStr = OutStr & "<B>" & RepHead1 + "</B> <Br>"

                OutStr = OutStr & IIf(RepHead2.Trim <> "", "<BR><BR><B>" & RepHead2 & "</B>", "")
                OutStr = OutStr & IIf(RepHead3.Trim <> "", "<BR><B>" & RepHead3 & "</B>", "")
                OutStr = OutStr & "</FONT><br>"

                Font = "Verdana"


                ' Table width is seven pixels per character, at least 690, and always 690 in
                ' portrait. Example: 120 characters in landscape gives 840px, 80 characters gives
                ' 690.
                Dim IntPrmVal As Integer = CInt(Val(PrintColSet.LblStrLen.Text) * 7)

                If IntPrmVal < 690 Or PrintColSet.ChkLandscap.Checked = False Then
                    IntPrmVal = 690
                End If
                OutStr = OutStr & "<table class=MsoNormalTable border=1 cellspacing=0 cellpadding=1 "
                OutStr = OutStr & "style='margin-left:0.0pt;border-collapse:collapse;border-left-color:inherit; "
                OutStr = OutStr & "border-right-color:inherit; border-top-color:inherit; border-bottom-color:inherit; "
                OutStr = OutStr & "border-top-width:0px; border-left-width:0px; border-right-width:0px' width=" & CStr(IntPrmVal) & "px bordercolor=#000000>"

                OutStr = OutStr & "<tr>"

                ' Heading cells follow the same selected and visible rules as the data cells.
                ' Alignment here, and in the row loop, is looked up by grid column position, not
                ' by name, so ColSelArr must follow the grid's column order.
                For i = 0 To ColSelArr.Length - 1

                    ' Entry 1 counts as selected when RowHd is set and entry 0 is selected,
                    ' matching how the text path pulls entry 1 in.
                    Dim SelHd As Boolean = (ColSelArr(i)(1) = True) OrElse (RowHd AndAlso i = 1 AndAlso ColSelArr(0)(1) = True)
                    ' The row header entry is not looked up in the grid's Columns at all.
                    If SelHd AndAlso ((RowHd AndAlso i = 0) OrElse GrdNm.Columns(CStr(ColSelArr(i)(0))).Visible = True) Then
                        Allign = "R"
                        ' Unlike the text path, which tests MiddleLeft, any alignment other than
                        ' MiddleRight is left here, so a MiddleCenter column is right-justified in
                        ' text but left in HTML.
                        If GrdNm.Columns(i).DefaultCellStyle.Alignment <> DataGridViewContentAlignment.MiddleRight Then
                            Allign = "L"
                        End If

                        ' Cell width percent is half the character width, rounded by CInt to even:
                        ' 15 gives 7.5 then 8, 5 gives 2.5 then 2.
                        Dim h2 As Double = ColSelArr(i)(3) / 2
                        OutStr = OutStr & TdStart(CInt(h2), 0, 0, Allign, 1, Font, "#EDEDE7")
                        OutStr = OutStr & "<B>" & ColSelArr(i)(2) & "</B>"
                        OutStr = OutStr & TdEnd(True, True)
                    End If

                Next
                OutStr = OutStr & "</tr>"
                ' Same row filter as the text loop; row markup collects in PrintValue and joins
                ' OutStr after the loop.
                For i = 0 To GrdNm.Rows.Count - 1
                    AddFlg = True
                    If GridChk = True Then     'in case of check box 1st col(only in case of grid)
                        If GrdNm.Item(0, i).Value = False Then
                            AddFlg = False
                        End If
                    End If
                    If AddFlg = True Then

                        PrintValue = PrintValue + "<tr>"

                        For x = 0 To ColSelArr.Length - 1
                            If ColSelArr(x)(1) = True Then
                                Allign = "R"
                                If RowHd = True And x = 0 Then
                                    ' Allign was just reset to "R", so the row header cell is
                                    ' always right-aligned, bold and grey like the headings.
                                    PrintValue = PrintValue + TdStart(0, 0, 0, CStr(Allign), 1, Font, "#EDEDE7")

                                    PrintValue = PrintValue & "<B>" & HtmlText(ToolModule.Padright(IIf(IsNothing(GrdNm.Rows.Item(i).HeaderCell.Value) = False, GrdNm.Rows.Item(i).HeaderCell.Value, " "), CType(ColSelArr(x)(3), Integer), " ")) & "</B>"

                                    PrintValue = PrintValue & TdEnd(True, True)

                                    x = x + 1
                                End If
                                Dim CulNm1 As String = CType(ColSelArr(x)(0), String)
                                If GrdNm.Columns(x).DefaultCellStyle.Alignment <> DataGridViewContentAlignment.MiddleRight Then
                                    Allign = "L"
                                End If
                                ' Hidden columns produce no cell, matching the heading row.
                                If GrdNm.Columns(CulNm1).Visible = True Then
                                    PrintValue = PrintValue + TdStart(0, 0, 0, CStr(Allign), 1, Font, "")

                                    ' Nothing or DBNull gives a cell holding a single space.
                                    If IsNothing(GrdNm.Item(CulNm1, i).Value) = True Or IsDBNull(GrdNm.Item(CulNm1, i).Value) = True Then
                                        PrintValue = PrintValue & " "
                                    Else
                                        ' Check box columns are found by type name; this also
                                        ' changes AutoSizeMode on the live grid column. True
                                        ' prints TICK, false two non-breaking spaces.
                                        If UCase(GrdNm.Columns(CulNm1).GetType.ToString()) = UCase("System.Windows.Forms.DataGridViewCheckBoxColumn") Then
                                            GrdNm.Columns(CulNm1).AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
                                            If GrdNm.Item(CulNm1, i).Value Then
                                                PrintValue = PrintValue & TICK
                                            Else
                                                PrintValue = PrintValue + HtmlSpace(2)  'value is false
                                            End If
                                        Else
                                            ' Text is cut to the column width before escaping, so
                                            ' an entity is never split; width 10 turns "Customer
                                            ' Name Long" into "Customer N".
                                            PrintValue = PrintValue & HtmlText(Mid(GrdNm.Item(CulNm1, i).Value.ToString, 1, ColSelArr(x)(3)))
                                        End If
                                    End If
                                    PrintValue = PrintValue & TdEnd(True, True)

                                End If
                            End If

                        Next
                        PrintValue = PrintValue + "</tr>"
                    End If

                Next

                ' Closing font tags were already written per cell by TdEnd; only the table, span
                ' and div close here.
                OutStr = OutStr & PrintValue & "</TABLE></SPAN></DIV>"

                OutStr = OutStr & "</BODY></HTML>"

            Catch ex As Exception
                ' After an error OutStr may hold a partial page, which a later save call will
                ' still write.
                MsgBox("ERR/GENREPORT/003" + Err.Description, MsgBoxStyle.Critical)
            End Try

        ElseIf PrntFlg = True Then

            Try
                PrntFlName = ""
                ' The save call writes whatever OutStr holds from the last build, under a fixed
                ' name.
                PrntFlName = "GenTblRep.Html"
                FileFrmt(PrntFlName, OutStr)

            Catch ex As Exception
                MsgBox("ERR/GENREPORT/004" + Err.Description, MsgBoxStyle.Critical)
            End Try

        End If

    End Sub

    ''' <summary>
    ''' The folder from PrintColSet.FilePath is created if missing, even when FileNm is blank and
    ''' nothing is written. Errors only show a message box and are not rethrown, so callers cannot
    ''' tell a failed write.
    ''' </summary>
    Public Sub FileFrmt(ByVal FileNm As String, ByVal WrtFileStr As String)

        Dim FlPt As String

        Try

            With My.Computer.FileSystem

                FlPt = PrintColSet.FilePath
                If .DirectoryExists(FlPt) = False Then
                    .CreateDirectory(FlPt)
                End If
                If FileNm.Trim <> "" Then
                    FileNm = FlPt & "\" & FileNm
                    ' An existing report is deleted permanently, bypassing the recycle bin, before
                    ' the new one is written.
                    If .FileExists(FileNm) = True Then
                        .DeleteFile(FileNm, FileIO.UIOption.OnlyErrorDialogs, FileIO.RecycleOption.DeletePermanently)
                    End If
                    ' WriteAllText without an encoding argument writes UTF-8 without a byte order
                    ' mark.
                    File.WriteAllText(FileNm, WrtFileStr)
                End If
            End With
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical)
        End Try

    End Sub


    Public Sub SetGrdHead(ByRef SetHeadArr As String(), ByVal SetStr As String, ByVal PadVal As Integer, Optional ByVal LeftAlg As Boolean = False)
        Dim TmpHArr(5) As String

        afill(TmpHArr, " ")
        ' Words go into TmpHArr slots 1 to 5; slot 0 is unused and empty slots stay " ". Middle
        ' pieces keep their trailing space, trimmed later, and anything after a fifth space is
        ' dropped. Example: "Net Sale Amount" gives "Net", "Sale " and "Amount".
        Dim Loc As Integer = SetStr.IndexOf(" ", 0)
        If Loc <> -1 Then
            TmpHArr(1) = Mid(SetStr, 1, Loc)
            Dim Loc1 As Integer = SetStr.IndexOf(" ", Loc + 1)
            If Loc1 <> -1 Then
                Dim Len1 As Integer = Loc1 - Loc
                TmpHArr(2) = Mid(SetStr, Loc + 2, Len1)
                Dim Loc2 As Integer = SetStr.IndexOf(" ", Loc1 + 1)
                If Loc2 <> -1 Then
                    Len1 = Loc2 - Loc1
                    TmpHArr(3) = Mid(SetStr, Loc1 + 2, Len1)
                    Dim Loc3 As Integer = SetStr.IndexOf(" ", Loc2 + 1)
                    If Loc3 <> -1 Then
                        Len1 = Loc3 - Loc2
                        TmpHArr(4) = Mid(SetStr, Loc2 + 2, Len1)
                        Dim Loc4 As Integer = SetStr.IndexOf(" ", Loc3 + 1)
                        If Loc4 <> -1 Then
                            Len1 = Loc4 - Loc3
                            TmpHArr(5) = Mid(SetStr, Loc3 + 2, Len1)
                        Else
                            TmpHArr(5) = Mid(SetStr, Loc3 + 2, SetStr.Length - 1 - Loc3)
                        End If
                    Else
                        TmpHArr(4) = Mid(SetStr, Loc2 + 2, SetStr.Length - 1 - Loc2)
                    End If
                Else
                    TmpHArr(3) = Mid(SetStr, Loc1 + 2, SetStr.Length - 1 - Loc1)
                End If
            Else
                TmpHArr(2) = Mid(SetStr, Loc + 2, SetStr.Length - 1 - Loc)
            End If
        Else
            TmpHArr(1) = SetStr
        End If

        Try
            Dim Cr As Integer = 1
            For Ytec As Integer = 1 To SetHeadArr.Length - 1
                If Cr <= TmpHArr.Length - 1 Then
                    Dim Tmp As String = TmpHArr(Cr).Trim
                    If Tmp.Trim <> "" And Tmp.Length - 1 < PadVal Then
                        If Cr + 1 <= TmpHArr.Length - 1 Then
                            Dim TmpNext As String = TmpHArr(Cr + 1).Trim
                            If TmpNext.Trim <> "" And Len((Tmp + " " + TmpNext)) <= PadVal Then
                                Tmp = Tmp + " " + TmpNext
                                Cr = Cr + 1
                            End If
                        End If

                    End If

                    ' With LeftAlg the text is right-justified unless it is more than one
                    ' character longer than PadVal, then it is padded on the right.
                    If LeftAlg = True Then
                        SetHeadArr(Ytec) += IIf(Tmp.Length - 1 > PadVal, ToolModule.Padright(Tmp.Trim, PadVal, " "), ToolModule.Padleft(Tmp.Trim, PadVal, " "))
                    Else
                        SetHeadArr(Ytec) = SetHeadArr(Ytec) + ToolModule.Padright(Tmp.Trim, PadVal, " ")
                    End If
                    Cr += 1
                Else
                    ' Once Cr passes slot 5, blank padding keeps this line's width in step with
                    ' the others.
                    SetHeadArr(Ytec) += Padright("", PadVal, " ")
                End If
            Next


        Catch ex As Exception

            ' Errors only show a message; lines already appended to SetHeadArr stay as they are.
            MsgBox("SetHead\" + Err.Description)

        End Try

    End Sub

End Module
