' Builds one report table as a markup string from the rows in pColA, in one of two layouts chosen
' by pighe. The form's option buttons (OpR1 to OpR4) and check boxes (GetNoteCheckBox,
' GetPrintCheckBox, c3 to c8, chU, chU1) decide which columns appear. The header, data, total and
' second-total rows test the same controls in the same order, so their pieces line up column by
' column. Each value sits between a ReportHelpers.BuildFormattedElement prefix and a BuildRowEnd
' suffix, called a cell below, and numbers go through FormatNumberValue. After rendering, the
' caller's row lists are replaced with new empty ones and pGrpT is passed to FillArrayRange, so
' one call uses up its input.
Imports myGTOOL
Imports System.Drawing.Printing
Imports System.Management
Imports System.Data.SqlClient
Imports OpenQA.Selenium.Chrome
Imports OpenQA.Selenium
Imports mySWTOOL
Imports Newtonsoft.Json
Imports App.Forms
Imports Localization

Namespace DataEntry
Partial Public Class ReportForm
    Inherits Form

    ''' <summary>
    ''' Turns the rows in pColA into table markup. pighe picks the layout: 1 gives a flat table, and
    ''' 2 gives a table in which each row can carry its own list of sub-entries. pGrpT holds totals
    ''' worked out by the caller and drives the total row. The optional pGrpS adds a second totals
    ''' row. pCapV is the caption text. pLineA is only reassigned at the end. pColA, pLineA and
    ''' pGrpT are ByRef because the method resets the caller's copies after rendering. Rows are read
    ''' by position through late binding, so each row must be indexable by number.
    ''' </summary>
    Private Function BuildReport(ByRef pColA As ArrayList, ByRef pLineA As ArrayList, ByVal uMain As Object, ByRef pCapV As String, ByVal uPgtr As Object, ByVal pighe As Integer, ByRef pGrpT() As Double, Optional pGrpS() As Double = Nothing) As String
        ' pHTML starts as DefaultText, and that same value comes back unchanged when pColA is
        ' empty, when pighe is neither 1 nor 2, or when the Catch clause resets it after a
        ' failure.
        Dim pHTML As String = StringTable.DefaultText()
        Dim l_Loop As Integer = 0
        ' m_Tnbr stays 1 for the whole call and is passed as the fifth argument of every cell. The
        ' caption rows are the only ones that pass a literal 2 there.
        Dim m_Tnbr As Integer = 1
        Try
            ' mBP is a scratch string for the combined text cells. Each use first assigns a field
            ' to it and then appends to it, so no value carries over from one row or column to the
            ' next.
            Dim mBP As String = StringTable.DefaultText()
            ' An empty pColA skips the rendering and also the reset steps at the end. The caller's
            ' lists and pGrpT are then left exactly as they were passed in.
            If pColA.Count > 0 Then
                ' Only 1 and 2 are handled. Any other pighe adds nothing to pHTML, yet control
                ' still falls through to the reset steps. The caller then gets DefaultText back
                ' while its row lists are emptied.
                Select Case pighe
                    Case 1
                        ' mFSI counts the columns the first layout will draw and becomes the span
                        ' argument of the caption cells. The base of 4 plus the final +1 covers
                        ' the five cells that are always present. Add 1 when OpR1 or OpR2 is set
                        ' (one wide text cell), otherwise 2 (two text cells), and then 1 for each
                        ' ticked optional column. Example: OpR1 set, GetNoteCheckBox and c3
                        ' ticked, the rest clear gives 4+1+1+1+1 = 8, which matches the eight
                        ' cells each data row then gets.
                        Dim mFSI As Integer = 4 : mFSI += IIf(OpR1.Checked Or OpR2.Checked = True, 1, 2) : mFSI += IIf(GetNoteCheckBox.Checked = True, 1, 0)
                        mFSI += IIf(c3.Checked = True, 1, 0) : mFSI += IIf(c4.Checked = True, 1, 0) : mFSI += IIf(c5.Checked = True, 1, 0)
                        mFSI += IIf(GetPrintCheckBox.Checked = True, 1, 0) : mFSI += IIf(c7.Checked = True, 1, 0) : mFSI += IIf(c8.Checked = True, 1, 0) : mFSI += 1

                        ' CachedString18208 is written before any row and GetString5846 after the
                        ' last one. Every ordinary row starts with GetString5837 and ends with
                        ' GetString5844. Caption rows start with GetString19566 instead.
                        pHTML &= StringTable.CachedString18208()
                        ' Comparison binds tighter than Or in VB, so this test reads as
                        ' OpR1.Checked Or (OpR2.Checked = True), which is true when either option
                        ' is set. In the first layout the caption appears only in these two modes.
                        If OpR1.Checked Or OpR2.Checked = True Then
                            ' The caption is searched in lower case for JoinText. When found, it
                            ' is split over two caption rows. The index found in the lower-cased
                            ' copy is then applied to the original pCapV, which relies on both
                            ' having the same length. Example: a match at index 10 puts characters
                            ' 0 to 9 in the first row, and the second row starts at index 14, four
                            ' characters past the match.
                            If pCapV.ToLower.IndexOf(StringTable.JoinText()) > -1 Then
                                ' The first caption row passes GetString5838 as the seventh
                                ' argument, as the header cells do. The second caption row passes
                                ' DefaultText there, as the data cells do.
                                pHTML += StringTable.GetString19566() & ReportHelpers.BuildFormattedElement(100, mFSI, 0, StringTable.CachedText1209(), 2, StringTable.StyleText(), StringTable.GetString5838(), True, False, False, 0, 0) + pCapV.Substring(0, pCapV.ToLower.IndexOf(StringTable.JoinText())) & ReportHelpers.BuildRowEnd(True, True, False, False, True) + StringTable.GetString5844()
                                pHTML += StringTable.GetString19566() & ReportHelpers.BuildFormattedElement(100, mFSI, 0, StringTable.CachedText1209(), 2, StringTable.StyleText(), StringTable.DefaultText(), True, False, False, 0, 0) + pCapV.Substring(pCapV.ToLower.IndexOf(StringTable.JoinText()) + 4) & ReportHelpers.BuildRowEnd(True, True, False, False, True) + StringTable.GetString5844()
                            Else
                                ' A caption that is blank after trimming is replaced by
                                ' ReportHelpers.Indent(0), so the caption row still gets content
                                ' between its prefix and suffix.
                                pHTML += StringTable.GetString19566() & ReportHelpers.BuildFormattedElement(100, mFSI, 0, StringTable.CachedText1209(), 2, StringTable.StyleText(), StringTable.DefaultText(), True, False, False, 0, 0) + IIf(pCapV.Trim = StringTable.DefaultText(), ReportHelpers.Indent(0), pCapV) & ReportHelpers.BuildRowEnd(True, True, False, False, True) + StringTable.GetString5844()
                            End If
                        End If
                        ' Header row of the first layout. Each optional header cell is guarded by
                        ' the same check box as the matching data and total cells further down.
                        ' Adding or removing a column means changing all four row kinds together,
                        ' or the rows stop lining up.
                        pHTML &= StringTable.GetString5837()
                        If GetNoteCheckBox.Checked = True Then pHTML += ReportHelpers.BuildFormattedElement(5, 0, 0, StringTable.GetString19567(), m_Tnbr, StringTable.StyleText(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.CachedString399() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                        ' Three fixed header cells follow the optional note column, labelled
                        ' GetString19568, GetStringSlot2563 and GetString3874. In the data rows
                        ' they are filled from fields (1), (3) and (2), in that order.
                        pHTML += ReportHelpers.BuildFormattedElement(3, 0, 0, StringTable.GetString19567(), m_Tnbr, StringTable.StyleText(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.GetString19568() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                        pHTML += ReportHelpers.BuildFormattedElement(5, 0, 0, StringTable.GetString19567(), m_Tnbr, StringTable.StyleText(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.GetStringSlot2563() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                        pHTML += ReportHelpers.BuildFormattedElement(5, 0, 0, StringTable.GetString19567(), m_Tnbr, StringTable.StyleText(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.GetString3874() + ReportHelpers.BuildRowEnd(True, True, False, False, True)

                        If OpR1.Checked Or OpR2.Checked = True Then
                            ' Both branches of this IIf return ColumnHeaderText, so the header
                            ' label is the same for OpR1 and OpR2. Only the data fields read below
                            ' differ: fields 4 to 6 for OpR2 and fields 7 to 9 for OpR1.
                            pHTML += ReportHelpers.BuildFormattedElement(20, 0, 0, StringTable.GetString19567(), m_Tnbr, StringTable.StyleText(), StringTable.GetString5838(), False, False, False, 0, 0) + IIf(OpR2.Checked = True, StringTable.ColumnHeaderText(), StringTable.ColumnHeaderText()) + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                        Else
                            ' With neither option set, two text columns are shown side by side,
                            ' labelled GetString847 and GetString838. The data rows fill them from
                            ' fields 4 to 6 and fields 7 to 9.
                            pHTML += ReportHelpers.BuildFormattedElement(15, 0, 0, StringTable.GetString19567(), m_Tnbr, StringTable.StyleText(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.GetString847() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                            pHTML += ReportHelpers.BuildFormattedElement(15, 0, 0, StringTable.GetString19567(), m_Tnbr, StringTable.StyleText(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.GetString838() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                        End If
                        ' Numeric columns pass GetString19569 as the fourth argument, and text
                        ' columns pass GetString19567. In this layout the total rows switch the
                        ' numeric cells to CachedText1438 and the leading blank cells to
                        ' CachedText1209.
                        If c3.Checked = True Then pHTML += ReportHelpers.BuildFormattedElement(8, 0, 0, StringTable.GetString19569(), m_Tnbr, StringTable.StyleText(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.CachedString18211() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                        If c4.Checked = True Then pHTML += ReportHelpers.BuildFormattedElement(8, 0, 0, StringTable.GetString19569(), m_Tnbr, StringTable.StyleText(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.Text19286() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                        If c5.Checked = True Then pHTML += ReportHelpers.BuildFormattedElement(8, 0, 0, StringTable.GetString19569(), m_Tnbr, StringTable.StyleText(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.GetString19570() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                        ' These two numeric columns have no check box and appear in every row of
                        ' this layout. Their data comes from fields (13) and (31).
                        pHTML += ReportHelpers.BuildFormattedElement(8, 0, 0, StringTable.GetString19569(), m_Tnbr, StringTable.StyleText(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.GetStringSlot2646() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                        pHTML += ReportHelpers.BuildFormattedElement(8, 0, 0, StringTable.GetString19569(), m_Tnbr, StringTable.StyleText(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.CachedString18213() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                        ' Trailing optional columns: GetPrintCheckBox shows field (17), c7 shows
                        ' field (18) and c8 shows field (25).
                        If GetPrintCheckBox.Checked = True Then pHTML += ReportHelpers.BuildFormattedElement(5, 0, 0, StringTable.GetString19567(), m_Tnbr, StringTable.StyleText(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.Text19267() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                        If c7.Checked = True Then pHTML += ReportHelpers.BuildFormattedElement(3, 0, 0, StringTable.GetString19567(), m_Tnbr, StringTable.StyleText(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.GetString19571() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                        If c8.Checked = True Then pHTML += ReportHelpers.BuildFormattedElement(10, 0, 0, StringTable.GetString19567(), m_Tnbr, StringTable.StyleText(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.GetString19572() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                        pHTML &= StringTable.GetString5844()
                        ' Each pass writes one row for pColA(l_Loop). Fields (13) and (31) are
                        ' read on every pass, and IIf evaluates both of its branches. So every row
                        ' must expose at least indexes 0 to 13 and 31. A shorter row raises an
                        ' exception, and the Catch clause then throws away the whole table.
                        For l_Loop = 0 To pColA.Count - 1 : pHTML &= StringTable.GetString5837()
                            ' Cell text is joined with + to late-bound fields. These fields are
                            ' expected to hold strings, so that + joins text rather than trying to
                            ' add numbers.
                            If GetNoteCheckBox.Checked = True Then pHTML += ReportHelpers.BuildFormattedElement(5, 0, 0, StringTable.GetString19567(), m_Tnbr, StringTable.StyleText(), StringTable.DefaultText(), False, False, False, 0, 0) + pColA(l_Loop)(0) + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                            pHTML += ReportHelpers.BuildFormattedElement(3, 0, 0, StringTable.GetString19567(), m_Tnbr, StringTable.StyleText(), StringTable.DefaultText(), False, False, False, 0, 0) + pColA(l_Loop)(1) + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                            pHTML += ReportHelpers.BuildFormattedElement(5, 0, 0, StringTable.GetString19567(), m_Tnbr, StringTable.StyleText(), StringTable.DefaultText(), False, False, False, 0, 0) + pColA(l_Loop)(3) + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                            pHTML += ReportHelpers.BuildFormattedElement(5, 0, 0, StringTable.GetString19567(), m_Tnbr, StringTable.StyleText(), StringTable.DefaultText(), False, False, False, 0, 0) + pColA(l_Loop)(2) + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                            ' mBP builds one text cell from a main field and two optional extras.
                            ' OpR2 reads fields 4, 5 and 6, and OpR1 reads fields 7, 8 and 9. chU
                            ' adds the first extra and chU1 the second. JoinText goes in front of
                            ' an extra only when that extra is not blank after trimming.
                            If OpR1.Checked Or OpR2.Checked = True Then
                                If OpR2.Checked = True Then
                                    mBP = pColA(l_Loop)(4)
                                    ' Example: field 4 "A", field 5 "B", chU ticked and chU1 clear
                                    ' gives "A" & JoinText & "B". If field 5 were blank, only its
                                    ' untrimmed value is appended with no separator. IIf evaluates
                                    ' both arguments, so Trim(field 5) runs even when chU is
                                    ' clear.
                                    mBP += IIf(chU.Checked = True, IIf(Trim(pColA(l_Loop)(5)) <> StringTable.DefaultText(), StringTable.JoinText(), StringTable.DefaultText()) & pColA(l_Loop)(5), StringTable.DefaultText())
                                    mBP += IIf(chU1.Checked = True, IIf(Trim(pColA(l_Loop)(6)) <> StringTable.DefaultText(), StringTable.JoinText(), StringTable.DefaultText()) & pColA(l_Loop)(6), StringTable.DefaultText())
                                Else
                                    mBP = pColA(l_Loop)(7)
                                    mBP += IIf(chU.Checked = True, IIf(Trim(pColA(l_Loop)(8)) <> StringTable.DefaultText(), StringTable.JoinText(), StringTable.DefaultText()) & pColA(l_Loop)(8), StringTable.DefaultText())
                                    mBP += IIf(chU1.Checked = True, IIf(Trim(pColA(l_Loop)(9)) <> StringTable.DefaultText(), StringTable.JoinText(), StringTable.DefaultText()) & pColA(l_Loop)(9), StringTable.DefaultText())
                                End If
                                pHTML += ReportHelpers.BuildFormattedElement(20, 0, 0, StringTable.GetString19567(), m_Tnbr, StringTable.StyleText(), StringTable.DefaultText(), False, False, False, 0, 0) + mBP + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                            Else
                                ' With neither option set, the same build runs twice, once for
                                ' fields 4 to 6 and once for fields 7 to 9. The results fill the
                                ' two text columns, in the same order as their header cells.
                                mBP = pColA(l_Loop)(4)
                                mBP += IIf(chU.Checked = True, IIf(Trim(pColA(l_Loop)(5)) <> StringTable.DefaultText(), StringTable.JoinText(), StringTable.DefaultText()) & pColA(l_Loop)(5), StringTable.DefaultText())
                                mBP += IIf(chU1.Checked = True, IIf(Trim(pColA(l_Loop)(6)) <> StringTable.DefaultText(), StringTable.JoinText(), StringTable.DefaultText()) & pColA(l_Loop)(6), StringTable.DefaultText())
                                pHTML += ReportHelpers.BuildFormattedElement(15, 0, 0, StringTable.GetString19567(), m_Tnbr, StringTable.StyleText(), StringTable.DefaultText(), False, False, False, 0, 0) + mBP + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                                mBP = pColA(l_Loop)(7)
                                mBP += IIf(chU.Checked = True, IIf(Trim(pColA(l_Loop)(8)) <> StringTable.DefaultText(), StringTable.JoinText(), StringTable.DefaultText()) & pColA(l_Loop)(8), StringTable.DefaultText())
                                mBP += IIf(chU1.Checked = True, IIf(Trim(pColA(l_Loop)(9)) <> StringTable.DefaultText(), StringTable.JoinText(), StringTable.DefaultText()) & pColA(l_Loop)(9), StringTable.DefaultText())
                                pHTML += ReportHelpers.BuildFormattedElement(15, 0, 0, StringTable.GetString19567(), m_Tnbr, StringTable.StyleText(), StringTable.DefaultText(), False, False, False, 0, 0) + mBP + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                            End If
                            ' Numeric fields go through FormatNumberValue with the
                            ' CachedString18214 format and are trimmed. c3, c4 and c5 map to
                            ' fields (10), (11) and (12).
                            If c3.Checked = True Then pHTML += ReportHelpers.BuildFormattedElement(8, 0, 0, StringTable.GetString19569(), m_Tnbr, StringTable.StyleText(), StringTable.DefaultText(), False, False, False, 0, 0) + ReportHelpers.FormatNumberValue(pColA(l_Loop)(10), StringTable.CachedString18214()).Trim + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                            If c4.Checked = True Then pHTML += ReportHelpers.BuildFormattedElement(8, 0, 0, StringTable.GetString19569(), m_Tnbr, StringTable.StyleText(), StringTable.DefaultText(), False, False, False, 0, 0) + ReportHelpers.FormatNumberValue(pColA(l_Loop)(11), StringTable.CachedString18214()).Trim + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                            If c5.Checked = True Then pHTML += ReportHelpers.BuildFormattedElement(8, 0, 0, StringTable.GetString19569(), m_Tnbr, StringTable.StyleText(), StringTable.DefaultText(), False, False, False, 0, 0) + ReportHelpers.FormatNumberValue(pColA(l_Loop)(12), StringTable.CachedString18214()).Trim + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                            pHTML += ReportHelpers.BuildFormattedElement(8, 0, 0, StringTable.GetString19569(), m_Tnbr, StringTable.StyleText(), StringTable.DefaultText(), False, False, False, 0, 0) + ReportHelpers.FormatNumberValue(pColA(l_Loop)(13), StringTable.CachedString18214()).Trim + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                            ' The last fixed numeric column shows field (31). Its total cell
                            ' further down is pGrpT(10) + pGrpT(11), not a single slot.
                            pHTML += ReportHelpers.BuildFormattedElement(8, 0, 0, StringTable.GetString19569(), m_Tnbr, StringTable.StyleText(), StringTable.DefaultText(), False, False, False, 0, 0) + ReportHelpers.FormatNumberValue(pColA(l_Loop)(31), StringTable.CachedString18214()).Trim + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                            If GetPrintCheckBox.Checked = True Then pHTML += ReportHelpers.BuildFormattedElement(5, 0, 0, StringTable.GetString19567(), m_Tnbr, StringTable.StyleText(), StringTable.DefaultText(), False, False, False, 0, 0) + pColA(l_Loop)(17) + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                            If c7.Checked = True Then pHTML += ReportHelpers.BuildFormattedElement(3, 0, 0, StringTable.GetString19567(), m_Tnbr, StringTable.StyleText(), StringTable.DefaultText(), False, False, False, 0, 0) + pColA(l_Loop)(18) + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                            If c8.Checked = True Then pHTML += ReportHelpers.BuildFormattedElement(10, 0, 0, StringTable.GetString19567(), m_Tnbr, StringTable.StyleText(), StringTable.DefaultText(), False, False, False, 0, 0) + pColA(l_Loop)(25) + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                            pHTML &= StringTable.GetString5844()
                        Next
                        ' The total row is written only when there are two or more rows, so a
                        ' one-row table has no total. Its blank cells repeat the same checks as
                        ' the header, so the totals fall under their own columns.
                        If pColA.Count > 1 Then
                            pHTML &= StringTable.GetString5837()
                            If GetNoteCheckBox.Checked = True Then pHTML += ReportHelpers.BuildFormattedElement(5, 0, 0, StringTable.CachedText1209(), m_Tnbr, StringTable.StyleText(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.DefaultText() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                            pHTML += ReportHelpers.BuildFormattedElement(3, 0, 0, StringTable.CachedText1209(), m_Tnbr, StringTable.StyleText(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.DefaultText() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                            pHTML += ReportHelpers.BuildFormattedElement(5, 0, 0, StringTable.CachedText1209(), m_Tnbr, StringTable.StyleText(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.DefaultText() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                            pHTML += ReportHelpers.BuildFormattedElement(5, 0, 0, StringTable.CachedText1209(), m_Tnbr, StringTable.StyleText(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.DefaultText() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                            If OpR1.Checked Or OpR2.Checked = True Then
                                pHTML += ReportHelpers.BuildFormattedElement(20, 0, 0, StringTable.CachedText1209(), m_Tnbr, StringTable.StyleText(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.DefaultText() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                            Else
                                pHTML += ReportHelpers.BuildFormattedElement(15, 0, 0, StringTable.CachedText1209(), m_Tnbr, StringTable.StyleText(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.DefaultText() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                                pHTML += ReportHelpers.BuildFormattedElement(15, 0, 0, StringTable.CachedText1209(), m_Tnbr, StringTable.StyleText(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.DefaultText() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                            End If
                            ' pGrpT slots 2, 3, 4 and 5 total the c3, c4, c5 and field-13 columns.
                            ' Together with slots 10 and 11 used below, pGrpT must have at least
                            ' 12 elements in this layout.
                            If c3.Checked = True Then pHTML += ReportHelpers.BuildFormattedElement(8, 0, 0, StringTable.CachedText1438(), m_Tnbr, StringTable.StyleText(), StringTable.GetString5838(), False, False, False, 0, 0) + ReportHelpers.FormatNumberValue(pGrpT(2), StringTable.CachedString18214()).Trim + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                            If c4.Checked = True Then pHTML += ReportHelpers.BuildFormattedElement(8, 0, 0, StringTable.CachedText1438(), m_Tnbr, StringTable.StyleText(), StringTable.GetString5838(), False, False, False, 0, 0) + ReportHelpers.FormatNumberValue(pGrpT(3), StringTable.CachedString18214()).Trim + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                            If c5.Checked = True Then pHTML += ReportHelpers.BuildFormattedElement(8, 0, 0, StringTable.CachedText1438(), m_Tnbr, StringTable.StyleText(), StringTable.GetString5838(), False, False, False, 0, 0) + ReportHelpers.FormatNumberValue(pGrpT(4), StringTable.CachedString18214()).Trim + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                            pHTML += ReportHelpers.BuildFormattedElement(8, 0, 0, StringTable.CachedText1438(), m_Tnbr, StringTable.StyleText(), StringTable.GetString5838(), False, False, False, 0, 0) + ReportHelpers.FormatNumberValue(pGrpT(5), StringTable.CachedString18214()).Trim + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                            ' Example: pGrpT(10) = 40 and pGrpT(11) = 2.5 give 42.5, formatted
                            ' with CachedString18214 and trimmed. The sum is taken as Double
                            ' before formatting.
                            pHTML += ReportHelpers.BuildFormattedElement(8, 0, 0, StringTable.CachedText1438(), m_Tnbr, StringTable.StyleText(), StringTable.GetString5838(), False, False, False, 0, 0) + ReportHelpers.FormatNumberValue(pGrpT(10) + pGrpT(11), StringTable.CachedString18214()).Trim + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                            ' These trailing blank cells pass GetString19567 as the fourth
                            ' argument, while the leading blank cells of this row pass
                            ' CachedText1209.
                            If GetPrintCheckBox.Checked = True Then pHTML += ReportHelpers.BuildFormattedElement(5, 0, 0, StringTable.GetString19567(), m_Tnbr, StringTable.StyleText(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.DefaultText() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                            If c7.Checked = True Then pHTML += ReportHelpers.BuildFormattedElement(3, 0, 0, StringTable.GetString19567(), m_Tnbr, StringTable.StyleText(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.DefaultText() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                            If c8.Checked = True Then pHTML += ReportHelpers.BuildFormattedElement(10, 0, 0, StringTable.GetString19567(), m_Tnbr, StringTable.StyleText(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.DefaultText() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                            pHTML &= StringTable.GetString5844()
                        End If
                        ' The second totals row depends only on pGrpS being passed, not on the row
                        ' count, so it also appears for a single row. Its label GetString19573
                        ' goes in the wide text cell, or in the first of the two text cells. It
                        ' reads pGrpS at the same indexes as pGrpT, so pGrpS needs at least 12
                        ' elements too.
                        If Not IsNothing(pGrpS) Then
                            pHTML &= StringTable.GetString5837()
                            If GetNoteCheckBox.Checked = True Then pHTML += ReportHelpers.BuildFormattedElement(5, 0, 0, StringTable.CachedText1209(), m_Tnbr, StringTable.StyleText(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.DefaultText() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                            pHTML += ReportHelpers.BuildFormattedElement(3, 0, 0, StringTable.CachedText1209(), m_Tnbr, StringTable.StyleText(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.DefaultText() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                            pHTML += ReportHelpers.BuildFormattedElement(5, 0, 0, StringTable.CachedText1209(), m_Tnbr, StringTable.StyleText(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.DefaultText() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                            pHTML += ReportHelpers.BuildFormattedElement(5, 0, 0, StringTable.CachedText1209(), m_Tnbr, StringTable.StyleText(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.DefaultText() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                            If OpR1.Checked Or OpR2.Checked = True Then
                                pHTML += ReportHelpers.BuildFormattedElement(20, 0, 0, StringTable.CachedText1209(), m_Tnbr, StringTable.StyleText(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.GetString19573() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                            Else
                                pHTML += ReportHelpers.BuildFormattedElement(15, 0, 0, StringTable.CachedText1209(), m_Tnbr, StringTable.StyleText(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.GetString19573() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                                pHTML += ReportHelpers.BuildFormattedElement(15, 0, 0, StringTable.CachedText1209(), m_Tnbr, StringTable.StyleText(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.DefaultText() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                            End If
                            If c3.Checked = True Then pHTML += ReportHelpers.BuildFormattedElement(8, 0, 0, StringTable.CachedText1438(), m_Tnbr, StringTable.StyleText(), StringTable.GetString5838(), False, False, False, 0, 0) + ReportHelpers.FormatNumberValue(pGrpS(2), StringTable.CachedString18214()).Trim + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                            If c4.Checked = True Then pHTML += ReportHelpers.BuildFormattedElement(8, 0, 0, StringTable.CachedText1438(), m_Tnbr, StringTable.StyleText(), StringTable.GetString5838(), False, False, False, 0, 0) + ReportHelpers.FormatNumberValue(pGrpS(3), StringTable.CachedString18214()).Trim + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                            If c5.Checked = True Then pHTML += ReportHelpers.BuildFormattedElement(8, 0, 0, StringTable.CachedText1438(), m_Tnbr, StringTable.StyleText(), StringTable.GetString5838(), False, False, False, 0, 0) + ReportHelpers.FormatNumberValue(pGrpS(4), StringTable.CachedString18214()).Trim + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                            pHTML += ReportHelpers.BuildFormattedElement(8, 0, 0, StringTable.CachedText1438(), m_Tnbr, StringTable.StyleText(), StringTable.GetString5838(), False, False, False, 0, 0) + ReportHelpers.FormatNumberValue(pGrpS(5), StringTable.CachedString18214()).Trim + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                            pHTML += ReportHelpers.BuildFormattedElement(8, 0, 0, StringTable.CachedText1438(), m_Tnbr, StringTable.StyleText(), StringTable.GetString5838(), False, False, False, 0, 0) + ReportHelpers.FormatNumberValue(pGrpS(10) + pGrpS(11), StringTable.CachedString18214()).Trim + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                            If GetPrintCheckBox.Checked = True Then pHTML += ReportHelpers.BuildFormattedElement(5, 0, 0, StringTable.GetString19567(), m_Tnbr, StringTable.StyleText(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.DefaultText() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                            If c7.Checked = True Then pHTML += ReportHelpers.BuildFormattedElement(3, 0, 0, StringTable.GetString19567(), m_Tnbr, StringTable.StyleText(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.DefaultText() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                            If c8.Checked = True Then pHTML += ReportHelpers.BuildFormattedElement(10, 0, 0, StringTable.GetString19567(), m_Tnbr, StringTable.StyleText(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.DefaultText() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                            pHTML &= StringTable.GetString5844()
                        End If
                        ' Writes the closing GetString5846 that matches the opening
                        ' CachedString18208 of the first layout.
                        pHTML &= StringTable.GetString5846()
                    ' Second layout. The note column is always present, the six numeric columns
                    ' are fixed rather than tied to c3 to c8, and each row can expand into several
                    ' lines, one for each entry of its field (16).
                    Case 2
                        pHTML &= StringTable.CachedString18208()
                        ' Here the caption depends on OpR3 and OpR4 both being clear, uses a fixed
                        ' span of 15 and is never split at JoinText.
                        If OpR3.Checked = False And OpR4.Checked = False Then pHTML += StringTable.GetString19566() & ReportHelpers.BuildFormattedElement(100, 15, 0, StringTable.CachedText1209(), 2, StringTable.StyleText(), StringTable.DefaultText(), True, False, False, 0, 0) + IIf(pCapV.Trim = StringTable.DefaultText(), ReportHelpers.Indent(0), pCapV) & ReportHelpers.BuildRowEnd(True, True, False, False, True) + StringTable.GetString5844()
                        ' The row prefix GetString5837 and the first header cell are joined in one
                        ' statement. The header then continues with fixed cells only, apart from
                        ' the OpR1/OpR2 branch below.
                        pHTML += StringTable.GetString5837() + ReportHelpers.BuildFormattedElement(5, 0, 0, StringTable.GetString19567(), m_Tnbr, StringTable.StyleText(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.CachedString399() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                        pHTML += ReportHelpers.BuildFormattedElement(3, 0, 0, StringTable.GetString19567(), m_Tnbr, StringTable.StyleText(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.GetString19568() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                        pHTML += ReportHelpers.BuildFormattedElement(5, 0, 0, StringTable.GetString19567(), m_Tnbr, StringTable.StyleText(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.CachedString399() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                        pHTML += ReportHelpers.BuildFormattedElement(5, 0, 0, StringTable.GetString19567(), m_Tnbr, StringTable.StyleText(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.GetStringSlot2563() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                        ' With OpR1 or OpR2 set, one wide text column is used. Otherwise there are
                        ' two text columns plus three more (labelled GetString19574,
                        ' GetString19575 and Text19222). The data rows fill those three from field
                        ' (17), the first five characters of field (18), and field (19).
                        If OpR1.Checked Or OpR2.Checked = True Then
                            pHTML += ReportHelpers.BuildFormattedElement(20, 0, 0, StringTable.GetString19567(), m_Tnbr, StringTable.StyleText(), StringTable.GetString5838(), False, False, False, 0, 0) + IIf(OpR2.Checked = True, StringTable.ColumnHeaderText(), StringTable.ColumnHeaderText()) + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                        Else
                            pHTML += ReportHelpers.BuildFormattedElement(15, 0, 0, StringTable.GetString19567(), m_Tnbr, StringTable.StyleText(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.GetString847() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                            pHTML += ReportHelpers.BuildFormattedElement(15, 0, 0, StringTable.GetString19567(), m_Tnbr, StringTable.StyleText(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.GetString838() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                            pHTML += ReportHelpers.BuildFormattedElement(5, 0, 0, StringTable.GetString19567(), m_Tnbr, StringTable.StyleText(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.GetString19574() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                            pHTML += ReportHelpers.BuildFormattedElement(3, 0, 0, StringTable.GetString19567(), m_Tnbr, StringTable.StyleText(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.GetString19575() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                            pHTML += ReportHelpers.BuildFormattedElement(5, 0, 0, StringTable.GetString19567(), m_Tnbr, StringTable.StyleText(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.Text19222() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                        End If
                        ' Ten header cells for the sub-entry part: a 2, a 15, two 7s and six 8s.
                        ' Every data, subtotal and total row of this layout ends with exactly this
                        ' sequence.
                        pHTML += ReportHelpers.BuildFormattedElement(2, 0, 0, StringTable.GetString19576(), m_Tnbr, StringTable.StyleText(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.StringEntry11048() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                        pHTML += ReportHelpers.BuildFormattedElement(15, 0, 0, StringTable.GetString19567(), m_Tnbr, StringTable.StyleText(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.CachedString18216() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                        pHTML += ReportHelpers.BuildFormattedElement(7, 0, 0, StringTable.GetString19569(), m_Tnbr, StringTable.StyleText(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.GetString5840() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                        pHTML += ReportHelpers.BuildFormattedElement(7, 0, 0, StringTable.GetString19569(), m_Tnbr, StringTable.StyleText(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.CachedText6073() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                        pHTML += ReportHelpers.BuildFormattedElement(8, 0, 0, StringTable.GetString19569(), m_Tnbr, StringTable.StyleText(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.CachedString18217() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                        pHTML += ReportHelpers.BuildFormattedElement(8, 0, 0, StringTable.GetString19569(), m_Tnbr, StringTable.StyleText(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.GetString802() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                        pHTML += ReportHelpers.BuildFormattedElement(8, 0, 0, StringTable.GetString19569(), m_Tnbr, StringTable.StyleText(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.GetText3525() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                        pHTML += ReportHelpers.BuildFormattedElement(8, 0, 0, StringTable.GetString19569(), m_Tnbr, StringTable.StyleText(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.CachedString18219() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                        pHTML += ReportHelpers.BuildFormattedElement(8, 0, 0, StringTable.GetString19569(), m_Tnbr, StringTable.StyleText(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.GetString19570() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                        pHTML += ReportHelpers.BuildFormattedElement(8, 0, 0, StringTable.GetString19569(), m_Tnbr, StringTable.StyleText(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.LastHeaderText() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                        pHTML &= StringTable.GetString5844()
                        ' The row opened here is closed inside the branches below. The no-entry
                        ' branch closes it itself. Otherwise the first sub-entry line (ptr = 0)
                        ' continues this row and closes it. Any new branch must close it as well.
                        For l_Loop = 0 To pColA.Count - 1 : pHTML &= StringTable.GetString5837()
                            pHTML += ReportHelpers.BuildFormattedElement(5, 0, 0, StringTable.GetString19567(), m_Tnbr, StringTable.StyleText(), StringTable.DefaultText(), False, False, False, 0, 0) + pColA(l_Loop)(0) + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                            pHTML += ReportHelpers.BuildFormattedElement(3, 0, 0, StringTable.GetString19567(), m_Tnbr, StringTable.StyleText(), StringTable.DefaultText(), False, False, False, 0, 0) + pColA(l_Loop)(1) + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                            ' In this layout field (2) is written before field (3), the reverse of
                            ' the first layout.
                            pHTML += ReportHelpers.BuildFormattedElement(5, 0, 0, StringTable.GetString19567(), m_Tnbr, StringTable.StyleText(), StringTable.DefaultText(), False, False, False, 0, 0) + pColA(l_Loop)(2) + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                            pHTML += ReportHelpers.BuildFormattedElement(5, 0, 0, StringTable.GetString19567(), m_Tnbr, StringTable.StyleText(), StringTable.DefaultText(), False, False, False, 0, 0) + pColA(l_Loop)(3) + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                            If OpR1.Checked Or OpR2.Checked = True Then
                                If OpR2.Checked = True Then
                                    mBP = pColA(l_Loop)(4)
                                    mBP += IIf(chU.Checked = True, IIf(Trim(pColA(l_Loop)(5)) <> StringTable.DefaultText(), StringTable.JoinText(), StringTable.DefaultText()) & pColA(l_Loop)(5), StringTable.DefaultText())
                                    mBP += IIf(chU1.Checked = True, IIf(Trim(pColA(l_Loop)(6)) <> StringTable.DefaultText(), StringTable.JoinText(), StringTable.DefaultText()) & pColA(l_Loop)(6), StringTable.DefaultText())
                                Else
                                    mBP = pColA(l_Loop)(7)
                                    mBP += IIf(chU.Checked = True, IIf(Trim(pColA(l_Loop)(8)) <> StringTable.DefaultText(), StringTable.JoinText(), StringTable.DefaultText()) & pColA(l_Loop)(8), StringTable.DefaultText())
                                    mBP += IIf(chU1.Checked = True, IIf(Trim(pColA(l_Loop)(9)) <> StringTable.DefaultText(), StringTable.JoinText(), StringTable.DefaultText()) & pColA(l_Loop)(9), StringTable.DefaultText())
                                End If
                                pHTML += ReportHelpers.BuildFormattedElement(20, 0, 0, StringTable.GetString19567(), m_Tnbr, StringTable.StyleText(), StringTable.DefaultText(), False, False, False, 0, 0) + mBP + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                            Else
                                mBP = pColA(l_Loop)(4)
                                mBP += IIf(chU.Checked = True, IIf(Trim(pColA(l_Loop)(5)) <> StringTable.DefaultText(), StringTable.JoinText(), StringTable.DefaultText()) & pColA(l_Loop)(5), StringTable.DefaultText())
                                mBP += IIf(chU1.Checked = True, IIf(Trim(pColA(l_Loop)(6)) <> StringTable.DefaultText(), StringTable.JoinText(), StringTable.DefaultText()) & pColA(l_Loop)(6), StringTable.DefaultText())
                                pHTML += ReportHelpers.BuildFormattedElement(15, 0, 0, StringTable.GetString19567(), m_Tnbr, StringTable.StyleText(), StringTable.DefaultText(), False, False, False, 0, 0) + mBP + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                                mBP = pColA(l_Loop)(7)
                                mBP += IIf(chU.Checked = True, IIf(Trim(pColA(l_Loop)(8)) <> StringTable.DefaultText(), StringTable.JoinText(), StringTable.DefaultText()) & pColA(l_Loop)(8), StringTable.DefaultText())
                                mBP += IIf(chU1.Checked = True, IIf(Trim(pColA(l_Loop)(9)) <> StringTable.DefaultText(), StringTable.JoinText(), StringTable.DefaultText()) & pColA(l_Loop)(9), StringTable.DefaultText())
                                pHTML += ReportHelpers.BuildFormattedElement(15, 0, 0, StringTable.GetString19567(), m_Tnbr, StringTable.StyleText(), StringTable.DefaultText(), False, False, False, 0, 0) + mBP + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                                pHTML += ReportHelpers.BuildFormattedElement(5, 0, 0, StringTable.GetString19567(), m_Tnbr, StringTable.StyleText(), StringTable.DefaultText(), False, False, False, 0, 0) + pColA(l_Loop)(17) + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                                ' Mid(..., 1, 5) keeps at most the first five characters of field
                                ' (18). A shorter value is shown whole.
                                pHTML += ReportHelpers.BuildFormattedElement(3, 0, 0, StringTable.GetString19567(), m_Tnbr, StringTable.StyleText(), StringTable.DefaultText(), False, False, False, 0, 0) + Mid(pColA(l_Loop)(18), 1, 5) + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                                pHTML += ReportHelpers.BuildFormattedElement(5, 0, 0, StringTable.GetString19567(), m_Tnbr, StringTable.StyleText(), StringTable.DefaultText(), False, False, False, 0, 0) + pColA(l_Loop)(19) + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                            End If
                            ' CallByName reads, through late binding, the property of field (16)
                            ' whose name is StringTable.GetString823. The result sets how many
                            ' sub-entry lines this row gets. Field (16) must therefore expose that
                            ' property and also be indexable by position.
                            If CallByName(pColA(l_Loop)(16), StringTable.GetString823(), CallType.Get) = 0 Then
                                ' With no sub-entries, the sub-entry text and narrow cells stay
                                ' blank. The six numeric cells get field (10), a blank, field (10)
                                ' again, then fields (11), (12) and (13). Six values match the six
                                ' 8-wide header cells.
                                pHTML += ReportHelpers.BuildFormattedElement(2, 0, 0, StringTable.GetString19576(), m_Tnbr, StringTable.StyleText(), StringTable.DefaultText(), False, False, False, 0, 0) + StringTable.DefaultText() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                                pHTML += ReportHelpers.BuildFormattedElement(15, 0, 0, StringTable.GetString19567(), m_Tnbr, StringTable.StyleText(), StringTable.DefaultText(), False, False, False, 0, 0) + StringTable.DefaultText() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                                pHTML += ReportHelpers.BuildFormattedElement(7, 0, 0, StringTable.GetString19569(), m_Tnbr, StringTable.StyleText(), StringTable.DefaultText(), False, False, False, 0, 0) + StringTable.DefaultText() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                                pHTML += ReportHelpers.BuildFormattedElement(7, 0, 0, StringTable.GetString19569(), m_Tnbr, StringTable.StyleText(), StringTable.DefaultText(), False, False, False, 0, 0) + StringTable.DefaultText() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                                pHTML += ReportHelpers.BuildFormattedElement(8, 0, 0, StringTable.GetString19569(), m_Tnbr, StringTable.StyleText(), StringTable.DefaultText(), False, False, False, 0, 0) + ReportHelpers.FormatNumberValue(pColA(l_Loop)(10), StringTable.CachedString18214()).Trim + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                                pHTML += ReportHelpers.BuildFormattedElement(8, 0, 0, StringTable.GetString19569(), m_Tnbr, StringTable.StyleText(), StringTable.DefaultText(), False, False, False, 0, 0) + StringTable.DefaultText() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                                pHTML += ReportHelpers.BuildFormattedElement(8, 0, 0, StringTable.GetString19569(), m_Tnbr, StringTable.StyleText(), StringTable.DefaultText(), False, False, False, 0, 0) + ReportHelpers.FormatNumberValue(pColA(l_Loop)(10), StringTable.CachedString18214()).Trim + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                                pHTML += ReportHelpers.BuildFormattedElement(8, 0, 0, StringTable.GetString19569(), m_Tnbr, StringTable.StyleText(), StringTable.DefaultText(), False, False, False, 0, 0) + ReportHelpers.FormatNumberValue(pColA(l_Loop)(11), StringTable.CachedString18214()).Trim + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                                pHTML += ReportHelpers.BuildFormattedElement(8, 0, 0, StringTable.GetString19569(), m_Tnbr, StringTable.StyleText(), StringTable.DefaultText(), False, False, False, 0, 0) + ReportHelpers.FormatNumberValue(pColA(l_Loop)(12), StringTable.CachedString18214()).Trim + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                                pHTML += ReportHelpers.BuildFormattedElement(8, 0, 0, StringTable.GetString19569(), m_Tnbr, StringTable.StyleText(), StringTable.DefaultText(), False, False, False, 0, 0) + ReportHelpers.FormatNumberValue(pColA(l_Loop)(13), StringTable.CachedString18214()).Trim + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                                pHTML &= StringTable.GetString5844()
                            Else
                                ' pGd holds six Double accumulators, indexes 0 to 5, all zero to
                                ' start. They are declared inside the loop, so each row starts its
                                ' own subtotal.
                                Dim pGd(5) As Double
                                ' Val takes the leading number of field (12), for example "12.5
                                ' kg" gives 12.5, and text with no leading number gives 0. pGd(4)
                                ' keeps this value unchanged. pGd(5) starts from it and then adds
                                ' each entry's field (10).
                                pGd(4) = Val(pColA(l_Loop)(12)) : pGd(5) = Val(pColA(l_Loop)(12))
                                ' A For loop evaluates its upper bound once, so the entry count is
                                ' read a single time here. Indexes run from 0 to count - 1.
                                For ptr As Integer = 0 To CallByName(pColA(l_Loop)(16), StringTable.GetString823(), CallType.Get) - 1
                                    ' Lines after the first open a new row and fill every parent
                                    ' column with blanks, mirroring the header's branch for
                                    ' OpR1/OpR2. The sub-entry values then land under the same
                                    ' columns as in the first line.
                                    If ptr > 0 Then
                                        pHTML &= StringTable.GetString5837()
                                        pHTML += ReportHelpers.BuildFormattedElement(5, 0, 0, StringTable.GetString19567(), m_Tnbr, StringTable.StyleText(), StringTable.DefaultText(), False, False, False, 0, 0) + StringTable.DefaultText() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                                        pHTML += ReportHelpers.BuildFormattedElement(3, 0, 0, StringTable.GetString19567(), m_Tnbr, StringTable.StyleText(), StringTable.DefaultText(), False, False, False, 0, 0) + StringTable.DefaultText() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                                        pHTML += ReportHelpers.BuildFormattedElement(5, 0, 0, StringTable.GetString19567(), m_Tnbr, StringTable.StyleText(), StringTable.DefaultText(), False, False, False, 0, 0) + StringTable.DefaultText() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                                        pHTML += ReportHelpers.BuildFormattedElement(5, 0, 0, StringTable.GetString19567(), m_Tnbr, StringTable.StyleText(), StringTable.DefaultText(), False, False, False, 0, 0) + StringTable.DefaultText() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                                        If OpR1.Checked Or OpR2.Checked = True Then
                                            pHTML += ReportHelpers.BuildFormattedElement(20, 0, 0, StringTable.GetString19567(), m_Tnbr, StringTable.StyleText(), StringTable.DefaultText(), False, False, False, 0, 0) + StringTable.DefaultText() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                                        Else
                                            pHTML += ReportHelpers.BuildFormattedElement(15, 0, 0, StringTable.GetString19567(), m_Tnbr, StringTable.StyleText(), StringTable.DefaultText(), False, False, False, 0, 0) + StringTable.DefaultText() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                                            pHTML += ReportHelpers.BuildFormattedElement(15, 0, 0, StringTable.GetString19567(), m_Tnbr, StringTable.StyleText(), StringTable.DefaultText(), False, False, False, 0, 0) + StringTable.DefaultText() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                                            pHTML += ReportHelpers.BuildFormattedElement(5, 0, 0, StringTable.GetString19567(), m_Tnbr, StringTable.StyleText(), StringTable.DefaultText(), False, False, False, 0, 0) + StringTable.DefaultText() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                                            pHTML += ReportHelpers.BuildFormattedElement(3, 0, 0, StringTable.GetString19567(), m_Tnbr, StringTable.StyleText(), StringTable.DefaultText(), False, False, False, 0, 0) + StringTable.DefaultText() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                                            pHTML += ReportHelpers.BuildFormattedElement(5, 0, 0, StringTable.GetString19567(), m_Tnbr, StringTable.StyleText(), StringTable.DefaultText(), False, False, False, 0, 0) + StringTable.DefaultText() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                                        End If
                                    End If
                                    ' Each entry is read by position: (2) fills the 2-wide cell,
                                    ' (1) the 15-wide cell, (4) and (5) the two 7-wide cells, and
                                    ' (6) to (9) four of the 8-wide cells. An entry needs at least
                                    ' indexes 1 to 10.
                                    pHTML += ReportHelpers.BuildFormattedElement(2, 0, 0, StringTable.GetString19576(), m_Tnbr, StringTable.StyleText(), StringTable.DefaultText(), False, False, False, 0, 0) + pColA(l_Loop)(16)(ptr)(2) + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                                    pHTML += ReportHelpers.BuildFormattedElement(15, 0, 0, StringTable.GetString19567(), m_Tnbr, StringTable.StyleText(), StringTable.DefaultText(), False, False, False, 0, 0) & pColA(l_Loop)(16)(ptr)(1) + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                                    pHTML += ReportHelpers.BuildFormattedElement(7, 0, 0, StringTable.GetString19569(), m_Tnbr, StringTable.StyleText(), StringTable.DefaultText(), False, False, False, 0, 0) + ReportHelpers.FormatNumberValue(pColA(l_Loop)(16)(ptr)(4), StringTable.CachedString18214()).Trim + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                                    pHTML += ReportHelpers.BuildFormattedElement(7, 0, 0, StringTable.GetString19569(), m_Tnbr, StringTable.StyleText(), StringTable.DefaultText(), False, False, False, 0, 0) + ReportHelpers.FormatNumberValue(pColA(l_Loop)(16)(ptr)(5), StringTable.CachedString18214()).Trim + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                                    pHTML += ReportHelpers.BuildFormattedElement(8, 0, 0, StringTable.GetString19569(), m_Tnbr, StringTable.StyleText(), StringTable.DefaultText(), False, False, False, 0, 0) + ReportHelpers.FormatNumberValue(pColA(l_Loop)(16)(ptr)(6), StringTable.CachedString18214()).Trim + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                                    pHTML += ReportHelpers.BuildFormattedElement(8, 0, 0, StringTable.GetString19569(), m_Tnbr, StringTable.StyleText(), StringTable.DefaultText(), False, False, False, 0, 0) + ReportHelpers.FormatNumberValue(pColA(l_Loop)(16)(ptr)(7), StringTable.CachedString18214()).Trim + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                                    pHTML += ReportHelpers.BuildFormattedElement(8, 0, 0, StringTable.GetString19569(), m_Tnbr, StringTable.StyleText(), StringTable.DefaultText(), False, False, False, 0, 0) + ReportHelpers.FormatNumberValue(pColA(l_Loop)(16)(ptr)(8), StringTable.CachedString18214()).Trim + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                                    pHTML += ReportHelpers.BuildFormattedElement(8, 0, 0, StringTable.GetString19569(), m_Tnbr, StringTable.StyleText(), StringTable.DefaultText(), False, False, False, 0, 0) + ReportHelpers.FormatNumberValue(pColA(l_Loop)(16)(ptr)(9), StringTable.CachedString18214()).Trim + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                                    ' The parent's field-12 value (pGd(4)) is shown only on the
                                    ' first sub-entry line. Later lines leave that cell blank, so
                                    ' the value appears once for each parent row.
                                    If ptr = 0 Then
                                        pHTML += ReportHelpers.BuildFormattedElement(8, 0, 0, StringTable.GetString19569(), m_Tnbr, StringTable.StyleText(), StringTable.DefaultText(), False, False, False, 0, 0) + ReportHelpers.FormatNumberValue(pGd(4), StringTable.CachedString18214()).Trim + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                                    Else
                                        pHTML += ReportHelpers.BuildFormattedElement(8, 0, 0, StringTable.GetString19569(), m_Tnbr, StringTable.StyleText(), StringTable.DefaultText(), False, False, False, 0, 0) + StringTable.DefaultText() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                                    End If
                                    ' The last cell of every sub-entry line is the entry's field
                                    ' (10), the same value that is added to pGd(5).
                                    pHTML += ReportHelpers.BuildFormattedElement(8, 0, 0, StringTable.GetString19569(), m_Tnbr, StringTable.StyleText(), StringTable.DefaultText(), False, False, False, 0, 0) + ReportHelpers.FormatNumberValue(pColA(l_Loop)(16)(ptr)(10), StringTable.CachedString18214()).Trim + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                                    ' Closes the current line. When ptr is 0, this is the parent
                                    ' row opened at the top of the outer loop.
                                    pHTML &= StringTable.GetString5844()
                                    ' Running sums over the entries. Example: two entries with
                                    ' field (6) of 3 and 4 leave pGd(0) = 7. Val turns non-numeric
                                    ' text into 0, so such values add nothing.
                                    pGd(0) += Val(pColA(l_Loop)(16)(ptr)(6))
                                    pGd(1) += Val(pColA(l_Loop)(16)(ptr)(7))
                                    pGd(2) += Val(pColA(l_Loop)(16)(ptr)(8))
                                    pGd(3) += Val(pColA(l_Loop)(16)(ptr)(9))
                                    ' Example: field (12) "100" and entries with field (10) of 20
                                    ' and -5 leave pGd(5) = 115, while pGd(4) stays 100.
                                    pGd(5) += Val(pColA(l_Loop)(16)(ptr)(10))
                                Next
                                ' The subtotal line is written only when a row has two or more
                                ' entries. With one entry it would repeat that entry's values. Its
                                ' numbers use the CachedText1486 format, while the entry lines use
                                ' CachedString18214.
                                If CallByName(pColA(l_Loop)(16), StringTable.GetString823(), CallType.Get) > 1 Then
                                    pHTML &= StringTable.GetString5837()
                                    pHTML += ReportHelpers.BuildFormattedElement(5, 0, 0, StringTable.GetString19567(), m_Tnbr, StringTable.StyleText(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.DefaultText() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                                    pHTML += ReportHelpers.BuildFormattedElement(3, 0, 0, StringTable.GetString19567(), m_Tnbr, StringTable.StyleText(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.DefaultText() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                                    pHTML += ReportHelpers.BuildFormattedElement(5, 0, 0, StringTable.GetString19567(), m_Tnbr, StringTable.StyleText(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.DefaultText() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                                    pHTML += ReportHelpers.BuildFormattedElement(5, 0, 0, StringTable.GetString19567(), m_Tnbr, StringTable.StyleText(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.DefaultText() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                                    If OpR1.Checked Or OpR2.Checked = True Then
                                        pHTML += ReportHelpers.BuildFormattedElement(20, 0, 0, StringTable.GetString19567(), m_Tnbr, StringTable.StyleText(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.DefaultText() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                                    Else
                                        pHTML += ReportHelpers.BuildFormattedElement(15, 0, 0, StringTable.GetString19567(), m_Tnbr, StringTable.StyleText(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.DefaultText() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                                        pHTML += ReportHelpers.BuildFormattedElement(15, 0, 0, StringTable.GetString19567(), m_Tnbr, StringTable.StyleText(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.DefaultText() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                                        pHTML += ReportHelpers.BuildFormattedElement(5, 0, 0, StringTable.GetString19567(), m_Tnbr, StringTable.StyleText(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.DefaultText() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                                        pHTML += ReportHelpers.BuildFormattedElement(3, 0, 0, StringTable.GetString19567(), m_Tnbr, StringTable.StyleText(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.DefaultText() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                                        pHTML += ReportHelpers.BuildFormattedElement(5, 0, 0, StringTable.GetString19567(), m_Tnbr, StringTable.StyleText(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.DefaultText() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                                    End If
                                    pHTML += ReportHelpers.BuildFormattedElement(2, 0, 0, StringTable.GetString19576(), m_Tnbr, StringTable.StyleText(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.DefaultText() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                                    pHTML += ReportHelpers.BuildFormattedElement(15, 0, 0, StringTable.GetString19567(), m_Tnbr, StringTable.StyleText(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.DefaultText() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                                    pHTML += ReportHelpers.BuildFormattedElement(7, 0, 0, StringTable.GetString19569(), m_Tnbr, StringTable.StyleText(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.DefaultText() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                                    pHTML += ReportHelpers.BuildFormattedElement(7, 0, 0, StringTable.GetString19569(), m_Tnbr, StringTable.StyleText(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.DefaultText() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                                    ' The six subtotal cells show pGd(0) to pGd(3) (entry fields 6
                                    ' to 9), pGd(4) (the parent's field 12) and pGd(5) (field 12
                                    ' plus the entry field-10 sum), in the order of the six 8-wide
                                    ' header cells.
                                    pHTML += ReportHelpers.BuildFormattedElement(8, 0, 0, StringTable.GetString19569(), m_Tnbr, StringTable.StyleText(), StringTable.GetString5838(), False, False, False, 0, 0) + ReportHelpers.FormatNumberValue(pGd(0), StringTable.CachedText1486()).Trim + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                                    pHTML += ReportHelpers.BuildFormattedElement(8, 0, 0, StringTable.GetString19569(), m_Tnbr, StringTable.StyleText(), StringTable.GetString5838(), False, False, False, 0, 0) + ReportHelpers.FormatNumberValue(pGd(1), StringTable.CachedText1486()).Trim + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                                    pHTML += ReportHelpers.BuildFormattedElement(8, 0, 0, StringTable.GetString19569(), m_Tnbr, StringTable.StyleText(), StringTable.GetString5838(), False, False, False, 0, 0) + ReportHelpers.FormatNumberValue(pGd(2), StringTable.CachedText1486()).Trim + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                                    pHTML += ReportHelpers.BuildFormattedElement(8, 0, 0, StringTable.GetString19569(), m_Tnbr, StringTable.StyleText(), StringTable.GetString5838(), False, False, False, 0, 0) + ReportHelpers.FormatNumberValue(pGd(3), StringTable.CachedText1486()).Trim + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                                    pHTML += ReportHelpers.BuildFormattedElement(8, 0, 0, StringTable.GetString19569(), m_Tnbr, StringTable.StyleText(), StringTable.GetString5838(), False, False, False, 0, 0) + ReportHelpers.FormatNumberValue(pGd(4), StringTable.CachedText1486()).Trim + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                                    pHTML += ReportHelpers.BuildFormattedElement(8, 0, 0, StringTable.GetString19569(), m_Tnbr, StringTable.StyleText(), StringTable.GetString5838(), False, False, False, 0, 0) + ReportHelpers.FormatNumberValue(pGd(5), StringTable.CachedText1486()).Trim + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                                    pHTML &= StringTable.GetString5844()
                                End If
                            End If
                        Next
                        ' The grand total row again needs two or more rows. It reads pGrpT(0) to
                        ' pGrpT(5) as given by the caller, so pGrpT needs at least six elements in
                        ' this layout. The parent columns and the first four sub-entry columns
                        ' stay blank.
                        If pColA.Count > 1 Then
                            pHTML &= StringTable.GetString5837()
                            pHTML += ReportHelpers.BuildFormattedElement(5, 0, 0, StringTable.GetString19567(), m_Tnbr, StringTable.StyleText(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.DefaultText() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                            pHTML += ReportHelpers.BuildFormattedElement(3, 0, 0, StringTable.GetString19567(), m_Tnbr, StringTable.StyleText(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.DefaultText() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                            pHTML += ReportHelpers.BuildFormattedElement(5, 0, 0, StringTable.GetString19567(), m_Tnbr, StringTable.StyleText(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.DefaultText() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                            pHTML += ReportHelpers.BuildFormattedElement(5, 0, 0, StringTable.GetString19567(), m_Tnbr, StringTable.StyleText(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.DefaultText() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                            If OpR1.Checked Or OpR2.Checked = True Then
                                pHTML += ReportHelpers.BuildFormattedElement(20, 0, 0, StringTable.GetString19567(), m_Tnbr, StringTable.StyleText(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.DefaultText() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                            Else
                                pHTML += ReportHelpers.BuildFormattedElement(15, 0, 0, StringTable.GetString19567(), m_Tnbr, StringTable.StyleText(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.DefaultText() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                                pHTML += ReportHelpers.BuildFormattedElement(15, 0, 0, StringTable.GetString19567(), m_Tnbr, StringTable.StyleText(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.DefaultText() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                                pHTML += ReportHelpers.BuildFormattedElement(5, 0, 0, StringTable.GetString19567(), m_Tnbr, StringTable.StyleText(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.DefaultText() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                                pHTML += ReportHelpers.BuildFormattedElement(3, 0, 0, StringTable.GetString19567(), m_Tnbr, StringTable.StyleText(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.DefaultText() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                                pHTML += ReportHelpers.BuildFormattedElement(5, 0, 0, StringTable.GetString19567(), m_Tnbr, StringTable.StyleText(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.DefaultText() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                            End If
                            pHTML += ReportHelpers.BuildFormattedElement(2, 0, 0, StringTable.GetString19576(), m_Tnbr, StringTable.StyleText(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.DefaultText() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                            pHTML += ReportHelpers.BuildFormattedElement(15, 0, 0, StringTable.GetString19567(), m_Tnbr, StringTable.StyleText(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.DefaultText() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                            pHTML += ReportHelpers.BuildFormattedElement(7, 0, 0, StringTable.GetString19569(), m_Tnbr, StringTable.StyleText(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.DefaultText() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                            pHTML += ReportHelpers.BuildFormattedElement(7, 0, 0, StringTable.GetString19569(), m_Tnbr, StringTable.StyleText(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.DefaultText() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                            ' The grand totals use the CachedText1486 format, like the per-row
                            ' subtotals, not the CachedString18214 format of the data cells.
                            pHTML += ReportHelpers.BuildFormattedElement(8, 0, 0, StringTable.GetString19569(), m_Tnbr, StringTable.StyleText(), StringTable.GetString5838(), False, False, False, 0, 0) + ReportHelpers.FormatNumberValue(pGrpT(0), StringTable.CachedText1486()).Trim + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                            pHTML += ReportHelpers.BuildFormattedElement(8, 0, 0, StringTable.GetString19569(), m_Tnbr, StringTable.StyleText(), StringTable.GetString5838(), False, False, False, 0, 0) + ReportHelpers.FormatNumberValue(pGrpT(1), StringTable.CachedText1486()).Trim + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                            pHTML += ReportHelpers.BuildFormattedElement(8, 0, 0, StringTable.GetString19569(), m_Tnbr, StringTable.StyleText(), StringTable.GetString5838(), False, False, False, 0, 0) + ReportHelpers.FormatNumberValue(pGrpT(2), StringTable.CachedText1486()).Trim + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                            pHTML += ReportHelpers.BuildFormattedElement(8, 0, 0, StringTable.GetString19569(), m_Tnbr, StringTable.StyleText(), StringTable.GetString5838(), False, False, False, 0, 0) + ReportHelpers.FormatNumberValue(pGrpT(3), StringTable.CachedText1486()).Trim + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                            pHTML += ReportHelpers.BuildFormattedElement(8, 0, 0, StringTable.GetString19569(), m_Tnbr, StringTable.StyleText(), StringTable.GetString5838(), False, False, False, 0, 0) + ReportHelpers.FormatNumberValue(pGrpT(4), StringTable.CachedText1486()).Trim + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                            pHTML += ReportHelpers.BuildFormattedElement(8, 0, 0, StringTable.GetString19569(), m_Tnbr, StringTable.StyleText(), StringTable.GetString5838(), False, False, False, 0, 0) + ReportHelpers.FormatNumberValue(pGrpT(5), StringTable.CachedText1486()).Trim + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                            pHTML &= StringTable.GetString5844()
                        End If
                        ' The second totals row follows the same rule as in the first layout. It
                        ' is written whenever pGrpS is passed, shows the GetString19573 label in
                        ' the first wide text cell, and reads pGrpS(0) to pGrpS(5).
                        If Not IsNothing(pGrpS) Then
                            pHTML &= StringTable.GetString5837()
                            pHTML += ReportHelpers.BuildFormattedElement(5, 0, 0, StringTable.GetString19567(), m_Tnbr, StringTable.StyleText(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.DefaultText() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                            pHTML += ReportHelpers.BuildFormattedElement(3, 0, 0, StringTable.GetString19567(), m_Tnbr, StringTable.StyleText(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.DefaultText() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                            pHTML += ReportHelpers.BuildFormattedElement(5, 0, 0, StringTable.GetString19567(), m_Tnbr, StringTable.StyleText(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.DefaultText() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                            pHTML += ReportHelpers.BuildFormattedElement(5, 0, 0, StringTable.GetString19567(), m_Tnbr, StringTable.StyleText(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.DefaultText() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                            If OpR1.Checked Or OpR2.Checked = True Then
                                pHTML += ReportHelpers.BuildFormattedElement(20, 0, 0, StringTable.GetString19567(), m_Tnbr, StringTable.StyleText(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.GetString19573() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                            Else
                                pHTML += ReportHelpers.BuildFormattedElement(15, 0, 0, StringTable.GetString19567(), m_Tnbr, StringTable.StyleText(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.GetString19573() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                                pHTML += ReportHelpers.BuildFormattedElement(15, 0, 0, StringTable.GetString19567(), m_Tnbr, StringTable.StyleText(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.DefaultText() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                                pHTML += ReportHelpers.BuildFormattedElement(5, 0, 0, StringTable.GetString19567(), m_Tnbr, StringTable.StyleText(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.DefaultText() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                                pHTML += ReportHelpers.BuildFormattedElement(3, 0, 0, StringTable.GetString19567(), m_Tnbr, StringTable.StyleText(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.DefaultText() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                                pHTML += ReportHelpers.BuildFormattedElement(5, 0, 0, StringTable.GetString19567(), m_Tnbr, StringTable.StyleText(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.DefaultText() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                            End If
                            pHTML += ReportHelpers.BuildFormattedElement(2, 0, 0, StringTable.GetString19576(), m_Tnbr, StringTable.StyleText(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.DefaultText() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                            pHTML += ReportHelpers.BuildFormattedElement(15, 0, 0, StringTable.GetString19567(), m_Tnbr, StringTable.StyleText(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.DefaultText() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                            pHTML += ReportHelpers.BuildFormattedElement(7, 0, 0, StringTable.GetString19569(), m_Tnbr, StringTable.StyleText(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.DefaultText() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                            pHTML += ReportHelpers.BuildFormattedElement(7, 0, 0, StringTable.GetString19569(), m_Tnbr, StringTable.StyleText(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.DefaultText() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                            pHTML += ReportHelpers.BuildFormattedElement(8, 0, 0, StringTable.GetString19569(), m_Tnbr, StringTable.StyleText(), StringTable.GetString5838(), False, False, False, 0, 0) + ReportHelpers.FormatNumberValue(pGrpS(0), StringTable.CachedText1486()).Trim + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                            pHTML += ReportHelpers.BuildFormattedElement(8, 0, 0, StringTable.GetString19569(), m_Tnbr, StringTable.StyleText(), StringTable.GetString5838(), False, False, False, 0, 0) + ReportHelpers.FormatNumberValue(pGrpS(1), StringTable.CachedText1486()).Trim + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                            pHTML += ReportHelpers.BuildFormattedElement(8, 0, 0, StringTable.GetString19569(), m_Tnbr, StringTable.StyleText(), StringTable.GetString5838(), False, False, False, 0, 0) + ReportHelpers.FormatNumberValue(pGrpS(2), StringTable.CachedText1486()).Trim + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                            pHTML += ReportHelpers.BuildFormattedElement(8, 0, 0, StringTable.GetString19569(), m_Tnbr, StringTable.StyleText(), StringTable.GetString5838(), False, False, False, 0, 0) + ReportHelpers.FormatNumberValue(pGrpS(3), StringTable.CachedText1486()).Trim + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                            pHTML += ReportHelpers.BuildFormattedElement(8, 0, 0, StringTable.GetString19569(), m_Tnbr, StringTable.StyleText(), StringTable.GetString5838(), False, False, False, 0, 0) + ReportHelpers.FormatNumberValue(pGrpS(4), StringTable.CachedText1486()).Trim + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                            pHTML += ReportHelpers.BuildFormattedElement(8, 0, 0, StringTable.GetString19569(), m_Tnbr, StringTable.StyleText(), StringTable.GetString5838(), False, False, False, 0, 0) + ReportHelpers.FormatNumberValue(pGrpS(5), StringTable.CachedText1486()).Trim + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                            pHTML &= StringTable.GetString5844()
                        End If
                        ' Writes the closing GetString5846 for the second layout, matching its
                        ' opening CachedString18208.
                        pHTML &= StringTable.GetString5846()
                End Select
                ' Assigning to a ByRef parameter replaces the caller's variable. After the call,
                ' the caller's pLineA and pColA refer to new empty lists, and the old list objects
                ' stay as they were. This runs only when pColA was not empty and no exception came
                ' first. A failure leaves the caller's lists untouched.
                pLineA = New ArrayList
                pColA = New ArrayList
                ' pGrpT is passed to FillArrayRange with 0, 0 only after both totals rows have
                ' read it. pGrpS is not passed here, so the caller's second totals array is left
                ' as it is.
                ReportHelpers.FillArrayRange(pGrpT, 0, 0)
            End If

        Catch ex As Exception : MsgBox(Err.Description) : pHTML = StringTable.DefaultText() : End Try
        ' Any exception shows Err.Description in a message box and is then swallowed. The caller
        ' then gets the DefaultText value, and no partly built markup. When pColA is empty, the
        ' initial DefaultText value comes back unchanged and nothing is cleared.
        Return pHTML
    End Function

End Class
End Namespace
