' Turns the records in LmyArray and the totals in Ldana into one block of text for ReportForm5,
' using one of two column layouts chosen by Lpatch. The text is built by concatenation in a fixed
' order: an optional fetched prefix, an opening string, an optional description row, one header
' row, one row per record, a totals row when there are two or more records, and a closing string.
' Check boxes on the form decide which columns appear. The header, record and totals rows repeat
' the same check-box tests in the same order, so every row has the same cell count. Afterwards the
' caller's two lists are swapped for new empty ones and Ldana goes to
' ReportHelpers.FillArrayRange.
Imports myGTOOL
Imports App.Forms
Imports Localization

Namespace Reports
Partial Public Class ReportForm5
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns the built text. LmyArray and LDataArray are ByRef because both are reassigned before
    ''' returning; LDataArray is never read. Each LmyArray element is indexed late-bound as
    ''' LmyArray(Li)(n), so it must support integer indexing. Layout 1 reads indices 0 to 11, layout
    ''' 2 reads 0 to 23, and Ldana must hold at least 3 or 12 values respectively. Lconfig(2) is
    ''' read only for the optional prefix. An out-of-range index in the layout code is not caught,
    ''' and it leaves the caller's lists and Ldana untouched.
    ''' </summary>
    Private Function BuildReceiptText(ByRef LmyArray As ArrayList, ByRef LDataArray As ArrayList, ByVal LversionArgs As Object, ByRef LmysubDescription As String, ByVal Lconfig As Object, ByVal Lpatch As Integer, ByRef Ldana As Double()) As String
        ' Starts as StringTable.BlankText(). When LmyArray is empty this value is returned
        ' unchanged, with no query and no resets.
        Dim LHTML As String = StringTable.BlankText()
        Dim Li As Integer = 0
        ' Lcol never changes, so every header, record and totals cell passes 1 as the fifth
        ' argument of BuildFormattedElement. Only the description rows pass 2 there.
        Dim Lcol As Integer = 1

        ' The whole body depends on this guard. An empty record list yields no prefix, no headers
        ' and no totals row, and leaves LmyArray, LDataArray and Ldana as the caller passed them.
        If LmyArray.Count > 0 Then
            ' Any exception in this block is swallowed by the empty Catch, including a failed
            ' lookup, Lconfig with fewer than three items, or Lk being Nothing. The build then
            ' goes on without the prefix. Because the append is the last step, the prefix is added
            ' either whole or not at all.
            Try
                ' The prefix is fetched only when CheckBox2 is on and CheckBox46 is off.
                ' CheckBox46 also suppresses the description rows in both layouts, so turning it
                ' on drops every heading-like part above the column headers.
                If CheckBox2.Checked And Not CheckBox46.Checked Then
                    ' The same string, GetCachedString8046, is passed as the first argument here
                    ' and removed from the result below. Lk is used late-bound, and only its
                    ' element at index 1 is read.
                    Dim Lk As Object = DataHelpers.ExecuteNonQuery(StringTable.GetCachedString8046(), StringTable.GetCachedString8047(), Lconfig(2))
                    If Not IsNothing(Lk(1)) Then
                        ' Every occurrence of GetCachedString8046 in the fetched text is replaced
                        ' with BlankText before the text is appended, so that string never reaches
                        ' the output through this path.
                        LHTML &= Lk(1).ToString.Replace(StringTable.GetCachedString8046(), StringTable.BlankText())
                    End If
                End If
            Catch
            End Try

            ' Only 1 and 2 produce a layout. Any other Lpatch appends nothing beyond the optional
            ' prefix, but still falls through to the list and Ldana resets below.
            Select Case Lpatch
                ' Layout 1 has 8 columns, or 9 with CheckBox58: record number, field 1, two or
                ' three text fields chosen by CheckBox3 and CheckBox58, and four numeric fields.
                ' Across the header, record and totals rows, the first BuildFormattedElement
                ' argument matches column by column (10, 5, 10, optional 10, 10, 10, 10, 10, 10),
                ' so change all three rows together.
                Case 1
                    ' This opening string is paired with GetString5846, which is appended after
                    ' the totals row at the end of this case. Case 2 uses the same pair.
                    LHTML &= StringTable.CachedString18208()
                    If Not CheckBox46.Checked Then
                        ' This description cell spans 8 columns, or 9 when CheckBox58 is on,
                        ' since CInt(8 + 1) gives 9. A blank or whitespace-only description is
                        ' replaced by Indent(0). LmysubDescription must not be Nothing, because
                        ' Trim is called on it outside the Try. CheckBox46 hides this row as well
                        ' as the title.
                        LHTML += StringTable.GetString5837() & ReportHelpers.BuildFormattedElement(100, CInt(8 + IIf(CheckBox58.Checked, 1, 0)), 0, StringTable.CachedText1209(), 2, StringTable.DefaultStyle(), StringTable.GetString5838(), True, False, False, 0, 0) + IIf(LmysubDescription.Trim = StringTable.BlankText(), ReportHelpers.Indent(0), LmysubDescription) & (ReportHelpers.BuildRowEnd(True, True, False, False, True) & StringTable.GetString5844())
                    End If
                    ' The header row opens with GetString5837 and closes with GetString5844 after
                    ' the last numeric header. Every record and totals row follows the same
                    ' bracket pattern.
                    LHTML = LHTML + StringTable.GetString5837() + ReportHelpers.BuildFormattedElement(10, 0, 0, StringTable.CachedText1209(), Lcol, StringTable.DefaultStyle(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.FirstHeaderText() + ReportHelpers.BuildRowEnd(True, True, False, False, True)

                    LHTML = LHTML + ReportHelpers.BuildFormattedElement(5, 0, 0, StringTable.CachedText1209(), Lcol, StringTable.DefaultStyle(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.CachedString18209() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                    ' The third header follows CheckBox3 because the record rows below read index
                    ' 5 instead of index 2 when CheckBox3 is on. IIf evaluates both StringTable
                    ' calls whichever way the box is set.
                    LHTML = LHTML + ReportHelpers.BuildFormattedElement(10, 0, 0, StringTable.CachedString18210(), Lcol, StringTable.DefaultStyle(), StringTable.GetString5838(), False, False, False, 0, 0) + IIf(CheckBox3.Checked, StringTable.GetString837(), StringTable.LazyString2009()) + ReportHelpers.BuildRowEnd(True, True, False, False, True)

                    ' This header must stay under the same CheckBox58 test as the record cell at
                    ' index 6 or 3 and the blank totals cell. Otherwise rows with the box on would
                    ' have one cell more than the header.
                    If CheckBox58.Checked Then
                        LHTML = LHTML + ReportHelpers.BuildFormattedElement(10, 0, 0, StringTable.CachedText1209(), Lcol, StringTable.DefaultStyle(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.SuffixIdHeaderText() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                    End If

                    If CheckBox59.Checked Then  'Customized Serial Number 
                        ' With CheckBox59 on, this column's header reuses GetString837, the same
                        ' string the third column shows when CheckBox3 is on.
                        LHTML += ReportHelpers.BuildFormattedElement(10, 0, 0, StringTable.CachedString18210(), Lcol, StringTable.DefaultStyle(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.GetString837() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                    Else
                        LHTML += ReportHelpers.BuildFormattedElement(10, 0, 0, StringTable.CachedText1209(), Lcol, StringTable.DefaultStyle(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.SerialHeaderText() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                    End If


                    ' The four numeric headers use CachedText1438 as the fourth argument, as do
                    ' the numeric record and totals cells below, while the text columns use
                    ' CachedText1209.
                    LHTML = LHTML + ReportHelpers.BuildFormattedElement(10, 0, 0, StringTable.CachedText1438(), Lcol, StringTable.DefaultStyle(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.GetStringSlot2646() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                    LHTML = LHTML + ReportHelpers.BuildFormattedElement(10, 0, 0, StringTable.CachedText1438(), Lcol, StringTable.DefaultStyle(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.CachedString18211() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                    LHTML = LHTML + ReportHelpers.BuildFormattedElement(10, 0, 0, StringTable.CachedText1438(), Lcol, StringTable.DefaultStyle(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.CachedString18212() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                    LHTML = LHTML + ReportHelpers.BuildFormattedElement(10, 0, 0, StringTable.CachedText1438(), Lcol, StringTable.DefaultStyle(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.CachedString18213() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                    LHTML += StringTable.GetString5844()
                    ' One row per record, in list order. Record cells pass BlankText as the
                    ' seventh argument, where header and totals cells pass GetString5838, so that
                    ' argument is what sets records apart from the surrounding rows.
                    For Li = 0 To LmyArray.Count - 1
                        LHTML += StringTable.GetString5837()
                        ' Indices 0 and 1 are appended as they are, so their text must already be
                        ' in display form. The + join concatenates only when the value is a string
                        ' at run time, which makes a string element a precondition here.
                        LHTML += ReportHelpers.BuildFormattedElement(10, 0, 0, StringTable.CachedText1209(), Lcol, StringTable.DefaultStyle(), StringTable.BlankText(), False, False, False, 0, 0) + LmyArray(Li)(0) + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                        LHTML += ReportHelpers.BuildFormattedElement(5, 0, 0, StringTable.CachedText1209(), Lcol, StringTable.DefaultStyle(), StringTable.BlankText(), False, False, False, 0, 0) + LmyArray(Li)(1) + ReportHelpers.BuildRowEnd(True, True, False, False, True)

                        ' With CheckBox3 on, the record shows indices 5, 6 (with CheckBox58) and
                        ' 7, and CheckBox59 is not consulted. For example, with CheckBox3 and
                        ' CheckBox58 on, a record gives cells 0, 1, 5, 6, 7, then the four
                        ' numbers.
                        If CheckBox3.Checked Then
                            LHTML += ReportHelpers.BuildFormattedElement(10, 0, 0, StringTable.CachedText1209(), Lcol, StringTable.DefaultStyle(), StringTable.BlankText(), False, False, False, 0, 0) + LmyArray(Li)(5) + ReportHelpers.BuildRowEnd(True, True, False, False, True)

                            If CheckBox58.Checked Then
                                'New Suffix ID
                                LHTML += ReportHelpers.BuildFormattedElement(10, 0, 0, StringTable.CachedText1209(), Lcol, StringTable.DefaultStyle(), StringTable.BlankText(), False, False, False, 0, 0) + LmyArray(Li)(6) + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                            End If

                            LHTML += ReportHelpers.BuildFormattedElement(10, 0, 0, StringTable.CachedText1209(), Lcol, StringTable.DefaultStyle(), StringTable.BlankText(), False, False, False, 0, 0) + LmyArray(Li)(7) + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                        Else
                            ' With CheckBox3 off, the record shows index 2, then index 3 when
                            ' CheckBox58 is on, then index 5 or 4 depending on CheckBox59. Index 5
                            ' is therefore used by both branches, under different headers.
                            LHTML += ReportHelpers.BuildFormattedElement(10, 0, 0, StringTable.CachedText1209(), Lcol, StringTable.DefaultStyle(), StringTable.BlankText(), False, False, False, 0, 0) + LmyArray(Li)(2) + ReportHelpers.BuildRowEnd(True, True, False, False, True)

                            If CheckBox58.Checked Then
                                'New Suffix ID
                                LHTML += ReportHelpers.BuildFormattedElement(10, 0, 0, StringTable.CachedText1209(), Lcol, StringTable.DefaultStyle(), StringTable.BlankText(), False, False, False, 0, 0) + LmyArray(Li)(3) + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                            End If

                            ' Only this branch honours CheckBox59. It picks index 5 instead of
                            ' index 4 for the column whose header was switched to GetString837
                            ' above.
                            If CheckBox59.Checked Then  'Customized Serial Number 
                                LHTML += ReportHelpers.BuildFormattedElement(10, 0, 0, StringTable.CachedText1209(), Lcol, StringTable.DefaultStyle(), StringTable.BlankText(), False, False, False, 0, 0) + LmyArray(Li)(5) + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                            Else
                                LHTML += ReportHelpers.BuildFormattedElement(10, 0, 0, StringTable.CachedText1209(), Lcol, StringTable.DefaultStyle(), StringTable.BlankText(), False, False, False, 0, 0) + LmyArray(Li)(4) + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                            End If
                        End If

                        ' Indices 8 to 11 go through FormatNumberValue and are trimmed, so padding
                        ' produced by the format does not reach the cell. Indices 8, 9 and 11 use
                        ' format CachedString18214.
                        LHTML += ReportHelpers.BuildFormattedElement(10, 0, 0, StringTable.CachedText1438(), Lcol, StringTable.DefaultStyle(), StringTable.BlankText(), False, False, False, 0, 0) + ReportHelpers.FormatNumberValue(LmyArray(Li)(8), StringTable.CachedString18214()).Trim + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                        LHTML += ReportHelpers.BuildFormattedElement(10, 0, 0, StringTable.CachedText1438(), Lcol, StringTable.DefaultStyle(), StringTable.BlankText(), False, False, False, 0, 0) + ReportHelpers.FormatNumberValue(LmyArray(Li)(9), StringTable.CachedString18214()).Trim + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                        ' Index 10 alone uses format CachedString18215, and the totals row leaves
                        ' this column blank instead of showing a sum.
                        LHTML += ReportHelpers.BuildFormattedElement(10, 0, 0, StringTable.CachedText1438(), Lcol, StringTable.DefaultStyle(), StringTable.BlankText(), False, False, False, 0, 0) + ReportHelpers.FormatNumberValue(LmyArray(Li)(10), StringTable.CachedString18215()).Trim + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                        LHTML += ReportHelpers.BuildFormattedElement(10, 0, 0, StringTable.CachedText1438(), Lcol, StringTable.DefaultStyle(), StringTable.BlankText(), False, False, False, 0, 0) + ReportHelpers.FormatNumberValue(LmyArray(Li)(11), StringTable.CachedString18214()).Trim + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                        LHTML += StringTable.GetString5844()
                    Next
                    ' The totals row is added only for two or more records, so a single-record
                    ' report ends straight after its record row.
                    If LmyArray.Count > 1 Then
                        LHTML += StringTable.GetString5837()
                        ' Blank cells fill the text columns so the totals line up under the
                        ' numeric columns. Their count must follow the same CheckBox58 test as the
                        ' header.
                        LHTML = LHTML + ReportHelpers.BuildFormattedElement(10, 0, 0, StringTable.CachedText1209(), Lcol, StringTable.DefaultStyle(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.BlankText() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                        LHTML = LHTML + ReportHelpers.BuildFormattedElement(5, 0, 0, StringTable.CachedText1209(), Lcol, StringTable.DefaultStyle(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.BlankText() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                        LHTML = LHTML + ReportHelpers.BuildFormattedElement(10, 0, 0, StringTable.CachedText1209(), Lcol, StringTable.DefaultStyle(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.BlankText() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                        If CheckBox58.Checked Then
                            'New Suffix ID
                            LHTML = LHTML + ReportHelpers.BuildFormattedElement(10, 0, 0, StringTable.CachedText1209(), Lcol, StringTable.DefaultStyle(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.BlankText() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                        End If
                        ' The serial column gets exactly one blank cell whichever way CheckBox59
                        ' is set. That keeps the row at 8 or 9 cells to match the header.
                        If CheckBox59.Checked Then  'Customized Serial Number 
                            LHTML = LHTML + ReportHelpers.BuildFormattedElement(10, 0, 0, StringTable.CachedText1209(), Lcol, StringTable.DefaultStyle(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.BlankText() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                        Else
                            LHTML = LHTML + ReportHelpers.BuildFormattedElement(10, 0, 0, StringTable.CachedText1209(), Lcol, StringTable.DefaultStyle(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.BlankText() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                        End If


                        ' Ldana(0) sits under index 8 and Ldana(1) under index 9, both with the
                        ' record format CachedString18214.
                        LHTML = LHTML + ReportHelpers.BuildFormattedElement(10, 0, 0, StringTable.CachedText1438(), Lcol, StringTable.DefaultStyle(), StringTable.GetString5838(), False, False, False, 0, 0) + ReportHelpers.FormatNumberValue(Ldana(0), StringTable.CachedString18214()).Trim + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                        LHTML = LHTML + ReportHelpers.BuildFormattedElement(10, 0, 0, StringTable.CachedText1438(), Lcol, StringTable.DefaultStyle(), StringTable.GetString5838(), False, False, False, 0, 0) + ReportHelpers.FormatNumberValue(Ldana(1), StringTable.CachedString18214()).Trim + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                        ' The index 10 column gets a blank cell here, so Ldana(2) lands under
                        ' index 11 on the next line.
                        LHTML = LHTML + ReportHelpers.BuildFormattedElement(10, 0, 0, StringTable.CachedText1438(), Lcol, StringTable.DefaultStyle(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.BlankText() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                        LHTML = LHTML + ReportHelpers.BuildFormattedElement(10, 0, 0, StringTable.CachedText1438(), Lcol, StringTable.DefaultStyle(), StringTable.GetString5838(), False, False, False, 0, 0) + ReportHelpers.FormatNumberValue(Ldana(2), StringTable.CachedString18214()).Trim + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                        LHTML += StringTable.GetString5844()
                    End If
                    ' Closes layout 1, pairing with the CachedString18208 appended at the start of
                    ' the case.
                    LHTML += StringTable.GetString5846()

                ' Layout 2 has 17 columns, or 18 with CheckBox58. It has the same five leading
                ' text columns as layout 1, followed by 13 detail columns, most taken raw from the
                ' record and one computed as a sum.
                Case 2
                    LHTML += StringTable.CachedString18208()
                    If Not CheckBox46.Checked Then
                        ' The span of 17 or 18 must equal the header cell count worked out below.
                        ' For example, with CheckBox58 off the header has 4 leading cells and 13
                        ' detail cells, which is 17.
                        LHTML += StringTable.GetString5837() & ReportHelpers.BuildFormattedElement(100, CInt(17 + IIf(CheckBox58.Checked, 1, 0)), 0, StringTable.CachedText1209(), 2, StringTable.DefaultStyle(), StringTable.GetString5838(), True, False, False, 0, 0) + IIf(LmysubDescription.Trim = StringTable.BlankText(), ReportHelpers.Indent(0), LmysubDescription) & (ReportHelpers.BuildRowEnd(True, True, False, False, True) & StringTable.GetString5844())
                    End If

                    LHTML = LHTML + StringTable.GetString5837() + ReportHelpers.BuildFormattedElement(10, 0, 0, StringTable.CachedText1209(), Lcol, StringTable.DefaultStyle(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.FirstHeaderText() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                    LHTML = LHTML + ReportHelpers.BuildFormattedElement(5, 0, 0, StringTable.CachedText1209(), Lcol, StringTable.DefaultStyle(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.CachedString18209() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                    LHTML = LHTML + ReportHelpers.BuildFormattedElement(10, 0, 0, StringTable.CachedString18210(), Lcol, StringTable.DefaultStyle(), StringTable.GetString5838(), False, False, False, 0, 0) + IIf(CheckBox3.Checked, StringTable.GetString837(), StringTable.LazyString2009()) + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                    If CheckBox58.Checked Then
                        LHTML = LHTML + ReportHelpers.BuildFormattedElement(10, 0, 0, StringTable.CachedText1209(), Lcol, StringTable.DefaultStyle(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.SuffixIdHeaderText() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                    End If
                    If CheckBox59.Checked Then  'Customized Serial Number 
                        LHTML = LHTML + ReportHelpers.BuildFormattedElement(10, 0, 0, StringTable.CachedString18210(), Lcol, StringTable.DefaultStyle(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.GetString837() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                    Else
                        LHTML = LHTML + ReportHelpers.BuildFormattedElement(10, 0, 0, StringTable.CachedText1209(), Lcol, StringTable.DefaultStyle(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.SerialHeaderText() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                    End If
                    ' Layout 2 adds 13 headers after the serial column. Their first arguments, 2,
                    ' 15, 7, 7, 10, 10, 10, 10, 8, 10, 10, 5, 10, repeat exactly in the record and
                    ' totals rows, and this first detail column alone uses CachedString700 as its
                    ' fourth argument.
                    LHTML = LHTML + ReportHelpers.BuildFormattedElement(2, 0, 0, StringTable.CachedString700(), Lcol, StringTable.DefaultStyle(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.StringEntry11048() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                    LHTML = LHTML + ReportHelpers.BuildFormattedElement(15, 0, 0, StringTable.CachedText1209(), Lcol, StringTable.DefaultStyle(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.CachedString18216() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                    LHTML = LHTML + ReportHelpers.BuildFormattedElement(7, 0, 0, StringTable.CachedText1438(), Lcol, StringTable.DefaultStyle(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.GetString5840() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                    LHTML = LHTML + ReportHelpers.BuildFormattedElement(7, 0, 0, StringTable.CachedText1438(), Lcol, StringTable.DefaultStyle(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.CachedText6073() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                    LHTML = LHTML + ReportHelpers.BuildFormattedElement(10, 0, 0, StringTable.CachedText1438(), Lcol, StringTable.DefaultStyle(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.CachedString18217() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                    LHTML = LHTML + ReportHelpers.BuildFormattedElement(10, 0, 0, StringTable.CachedText1438(), Lcol, StringTable.DefaultStyle(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.GetString802() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                    LHTML = LHTML + ReportHelpers.BuildFormattedElement(10, 0, 0, StringTable.CachedText1438(), Lcol, StringTable.DefaultStyle(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.CachedString18218() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                    LHTML = LHTML + ReportHelpers.BuildFormattedElement(10, 0, 0, StringTable.CachedText1438(), Lcol, StringTable.DefaultStyle(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.GetText3525() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                    LHTML = LHTML + ReportHelpers.BuildFormattedElement(8, 0, 0, StringTable.CachedText1438(), Lcol, StringTable.DefaultStyle(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.CachedString18219() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                    ' CachedString18218 is also used two headers earlier, so two columns share the
                    ' same heading text. They are told apart only by position, holding record
                    ' indices 14 and 17 only through their places in the row.
                    LHTML = LHTML + ReportHelpers.BuildFormattedElement(10, 0, 0, StringTable.CachedText1438(), Lcol, StringTable.DefaultStyle(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.CachedString18218() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                    LHTML = LHTML + ReportHelpers.BuildFormattedElement(10, 0, 0, StringTable.CachedText1438(), Lcol, StringTable.DefaultStyle(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.AmountHeaderText() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                    LHTML = LHTML + ReportHelpers.BuildFormattedElement(5, 0, 0, StringTable.CachedText1438(), Lcol, StringTable.DefaultStyle(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.CachedString18212() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                    LHTML = LHTML + ReportHelpers.BuildFormattedElement(10, 0, 0, StringTable.CachedText1438(), Lcol, StringTable.DefaultStyle(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.CachedString18213() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                    LHTML += StringTable.GetString5844()
                    ' Each record must have at least 24 entries here. Indices 16 to 19 are folded
                    ' into one cell, so a record gives 13 detail cells from 20 values.
                    For Li = 0 To LmyArray.Count - 1
                        LHTML += StringTable.GetString5837()
                        LHTML += ReportHelpers.BuildFormattedElement(10, 0, 0, StringTable.CachedText1209(), Lcol, StringTable.DefaultStyle(), StringTable.BlankText(), False, False, False, 0, 0) + LmyArray(Li)(0) + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                        LHTML += ReportHelpers.BuildFormattedElement(5, 0, 0, StringTable.CachedText1209(), Lcol, StringTable.DefaultStyle(), StringTable.BlankText(), False, False, False, 0, 0) + LmyArray(Li)(1) + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                        If CheckBox3.Checked Then
                            LHTML += ReportHelpers.BuildFormattedElement(10, 0, 0, StringTable.CachedText1209(), Lcol, StringTable.DefaultStyle(), StringTable.BlankText(), False, False, False, 0, 0) + LmyArray(Li)(5) + ReportHelpers.BuildRowEnd(True, True, False, False, True)

                            If CheckBox58.Checked Then
                                'New Suffix ID
                                LHTML += ReportHelpers.BuildFormattedElement(10, 0, 0, StringTable.CachedText1209(), Lcol, StringTable.DefaultStyle(), StringTable.BlankText(), False, False, False, 0, 0) + LmyArray(Li)(6) + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                            End If

                            LHTML += ReportHelpers.BuildFormattedElement(10, 0, 0, StringTable.CachedText1209(), Lcol, StringTable.DefaultStyle(), StringTable.BlankText(), False, False, False, 0, 0) + LmyArray(Li)(7) + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                        Else
                            LHTML += ReportHelpers.BuildFormattedElement(10, 0, 0, StringTable.CachedText1209(), Lcol, StringTable.DefaultStyle(), StringTable.BlankText(), False, False, False, 0, 0) + LmyArray(Li)(2) + ReportHelpers.BuildRowEnd(True, True, False, False, True)

                            If CheckBox58.Checked Then
                                'New Suffix ID
                                LHTML += ReportHelpers.BuildFormattedElement(10, 0, 0, StringTable.CachedText1209(), Lcol, StringTable.DefaultStyle(), StringTable.BlankText(), False, False, False, 0, 0) + LmyArray(Li)(3) + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                            End If

                            If CheckBox59.Checked Then  'Customized Serial Number 
                                LHTML += ReportHelpers.BuildFormattedElement(10, 0, 0, StringTable.CachedText1209(), Lcol, StringTable.DefaultStyle(), StringTable.BlankText(), False, False, False, 0, 0) + LmyArray(Li)(5) + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                            Else
                                LHTML += ReportHelpers.BuildFormattedElement(10, 0, 0, StringTable.CachedText1209(), Lcol, StringTable.DefaultStyle(), StringTable.BlankText(), False, False, False, 0, 0) + LmyArray(Li)(4) + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                            End If
                        End If

                        ' Unlike layout 1, indices 8 to 15 and 20 to 23 are appended without
                        ' FormatNumberValue. Any number formatting must already be in the record
                        ' values.
                        LHTML += ReportHelpers.BuildFormattedElement(2, 0, 0, StringTable.CachedString700(), Lcol, StringTable.DefaultStyle(), StringTable.BlankText(), False, False, False, 0, 0) + LmyArray(Li)(8) + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                        ' This cell joins with &, which always concatenates. The neighbouring
                        ' cells use +, which under late binding concatenates only string operands
                        ' and tries numeric addition if a value is a number.
                        LHTML += ReportHelpers.BuildFormattedElement(15, 0, 0, StringTable.CachedText1209(), Lcol, StringTable.DefaultStyle(), StringTable.BlankText(), False, False, False, 0, 0) & LmyArray(Li)(9) + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                        LHTML += ReportHelpers.BuildFormattedElement(7, 0, 0, StringTable.CachedText1438(), Lcol, StringTable.DefaultStyle(), StringTable.BlankText(), False, False, False, 0, 0) + LmyArray(Li)(10) + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                        LHTML += ReportHelpers.BuildFormattedElement(7, 0, 0, StringTable.CachedText1438(), Lcol, StringTable.DefaultStyle(), StringTable.BlankText(), False, False, False, 0, 0) + LmyArray(Li)(11) + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                        LHTML += ReportHelpers.BuildFormattedElement(10, 0, 0, StringTable.CachedText1438(), Lcol, StringTable.DefaultStyle(), StringTable.BlankText(), False, False, False, 0, 0) + LmyArray(Li)(12) + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                        LHTML += ReportHelpers.BuildFormattedElement(10, 0, 0, StringTable.CachedText1438(), Lcol, StringTable.DefaultStyle(), StringTable.BlankText(), False, False, False, 0, 0) + LmyArray(Li)(13) + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                        LHTML += ReportHelpers.BuildFormattedElement(10, 0, 0, StringTable.CachedText1438(), Lcol, StringTable.DefaultStyle(), StringTable.BlankText(), False, False, False, 0, 0) + LmyArray(Li)(14) + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                        LHTML += ReportHelpers.BuildFormattedElement(10, 0, 0, StringTable.CachedText1438(), Lcol, StringTable.DefaultStyle(), StringTable.BlankText(), False, False, False, 0, 0) + LmyArray(Li)(15) + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                        ' The four values are added with Val, which reads the leading number using
                        ' a period as the decimal point and gives 0 for text with no leading
                        ' number. For example, "2.5", "1", "" and "x" sum to 3.5, which is then
                        ' formatted with CachedString18220.
                        LHTML += ReportHelpers.BuildFormattedElement(8, 0, 0, StringTable.CachedText1438(), Lcol, StringTable.DefaultStyle(), StringTable.BlankText(), False, False, False, 0, 0) + ReportHelpers.FormatNumberValue((Val(LmyArray(Li)(16)) + Val(LmyArray(Li)(17)) + Val(LmyArray(Li)(18)) + Val(LmyArray(Li)(19))), StringTable.CachedString18220()).Trim + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                        LHTML += ReportHelpers.BuildFormattedElement(10, 0, 0, StringTable.CachedText1438(), Lcol, StringTable.DefaultStyle(), StringTable.BlankText(), False, False, False, 0, 0) + LmyArray(Li)(20) + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                        LHTML += ReportHelpers.BuildFormattedElement(10, 0, 0, StringTable.CachedText1438(), Lcol, StringTable.DefaultStyle(), StringTable.BlankText(), False, False, False, 0, 0) + LmyArray(Li)(21) + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                        LHTML += ReportHelpers.BuildFormattedElement(5, 0, 0, StringTable.CachedText1438(), Lcol, StringTable.DefaultStyle(), StringTable.BlankText(), False, False, False, 0, 0) + LmyArray(Li)(22) + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                        LHTML += ReportHelpers.BuildFormattedElement(10, 0, 0, StringTable.CachedText1438(), Lcol, StringTable.DefaultStyle(), StringTable.BlankText(), False, False, False, 0, 0) + LmyArray(Li)(23) + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                        LHTML += StringTable.GetString5844()
                    Next
                    ' The totals row again needs two or more records. It repeats the blank text
                    ' columns with the same CheckBox58 rule so the sums align.
                    If LmyArray.Count > 1 Then
                        LHTML += StringTable.GetString5837()
                        LHTML = LHTML + ReportHelpers.BuildFormattedElement(10, 0, 0, StringTable.CachedText1209(), Lcol, StringTable.DefaultStyle(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.BlankText() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                        LHTML = LHTML + ReportHelpers.BuildFormattedElement(5, 0, 0, StringTable.CachedText1209(), Lcol, StringTable.DefaultStyle(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.BlankText() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                        LHTML = LHTML + ReportHelpers.BuildFormattedElement(10, 0, 0, StringTable.CachedText1209(), Lcol, StringTable.DefaultStyle(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.BlankText() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                        If CheckBox58.Checked Then
                            'New Suffix ID
                            LHTML = LHTML + ReportHelpers.BuildFormattedElement(10, 0, 0, StringTable.CachedText1209(), Lcol, StringTable.DefaultStyle(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.BlankText() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                        End If
                        If CheckBox59.Checked Then  'Customized Serial Number 
                            LHTML = LHTML + ReportHelpers.BuildFormattedElement(10, 0, 0, StringTable.CachedText1209(), Lcol, StringTable.DefaultStyle(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.BlankText() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                        Else
                            LHTML = LHTML + ReportHelpers.BuildFormattedElement(10, 0, 0, StringTable.CachedText1209(), Lcol, StringTable.DefaultStyle(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.BlankText() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                        End If

                        ' The two columns holding record indices 8 and 9 have no total and get
                        ' blank cells.
                        LHTML = LHTML + ReportHelpers.BuildFormattedElement(2, 0, 0, StringTable.CachedString700(), Lcol, StringTable.DefaultStyle(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.BlankText() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                        LHTML += ReportHelpers.BuildFormattedElement(15, 0, 0, StringTable.CachedText1209(), Lcol, StringTable.DefaultStyle(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.BlankText() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                        ' Ldana(0) sits under index 10, a blank under index 11, then Ldana(1) to
                        ' Ldana(4) under indices 12 to 15. These cells use format CachedText1486,
                        ' which differs from the record cells, which are not formatted at all.
                        LHTML = LHTML + ReportHelpers.BuildFormattedElement(7, 0, 0, StringTable.CachedText1438(), Lcol, StringTable.DefaultStyle(), StringTable.GetString5838(), False, False, False, 0, 0) + ReportHelpers.FormatNumberValue(Ldana(0), StringTable.CachedText1486()).Trim + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                        LHTML = LHTML + ReportHelpers.BuildFormattedElement(7, 0, 0, StringTable.CachedText1438(), Lcol, StringTable.DefaultStyle(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.BlankText() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                        LHTML = LHTML + ReportHelpers.BuildFormattedElement(10, 0, 0, StringTable.CachedText1438(), Lcol, StringTable.DefaultStyle(), StringTable.GetString5838(), False, False, False, 0, 0) + ReportHelpers.FormatNumberValue(Ldana(1), StringTable.CachedText1486()).Trim + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                        LHTML = LHTML + ReportHelpers.BuildFormattedElement(10, 0, 0, StringTable.CachedText1438(), Lcol, StringTable.DefaultStyle(), StringTable.GetString5838(), False, False, False, 0, 0) + ReportHelpers.FormatNumberValue(Ldana(2), StringTable.CachedText1486()).Trim + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                        LHTML = LHTML + ReportHelpers.BuildFormattedElement(10, 0, 0, StringTable.CachedText1438(), Lcol, StringTable.DefaultStyle(), StringTable.GetString5838(), False, False, False, 0, 0) + ReportHelpers.FormatNumberValue(Ldana(3), StringTable.CachedText1486()).Trim + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                        LHTML = LHTML + ReportHelpers.BuildFormattedElement(10, 0, 0, StringTable.CachedText1438(), Lcol, StringTable.DefaultStyle(), StringTable.GetString5838(), False, False, False, 0, 0) + ReportHelpers.FormatNumberValue(Ldana(4), StringTable.CachedText1486()).Trim + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                        ' This mirrors the per-record sum of indices 16 to 19. The four Ldana
                        ' values are added as Double before formatting, for example 1 + 2 + 0 +
                        ' 0.5 gives 3.5.
                        LHTML = LHTML + ReportHelpers.BuildFormattedElement(8, 0, 0, StringTable.CachedText1438(), Lcol, StringTable.DefaultStyle(), StringTable.GetString5838(), False, False, False, 0, 0) + ReportHelpers.FormatNumberValue((Ldana(5) + Ldana(6) + Ldana(7) + Ldana(8)), StringTable.CachedText1486()).Trim + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                        LHTML = LHTML + ReportHelpers.BuildFormattedElement(10, 0, 0, StringTable.CachedText1438(), Lcol, StringTable.DefaultStyle(), StringTable.GetString5838(), False, False, False, 0, 0) + ReportHelpers.FormatNumberValue(Ldana(9), StringTable.CachedText1486()).Trim + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                        ' Ldana(9) uses CachedText1486, but Ldana(10) here and Ldana(11) below
                        ' switch to CachedString18214. Between them the index 22 column gets a
                        ' blank cell.
                        LHTML = LHTML + ReportHelpers.BuildFormattedElement(10, 0, 0, StringTable.CachedText1438(), Lcol, StringTable.DefaultStyle(), StringTable.GetString5838(), False, False, False, 0, 0) + ReportHelpers.FormatNumberValue(Ldana(10), StringTable.CachedString18214()).Trim + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                        LHTML = LHTML + ReportHelpers.BuildFormattedElement(5, 0, 0, StringTable.CachedText1438(), Lcol, StringTable.DefaultStyle(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.BlankText() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                        LHTML = LHTML + ReportHelpers.BuildFormattedElement(10, 0, 0, StringTable.CachedText1438(), Lcol, StringTable.DefaultStyle(), StringTable.GetString5838(), False, False, False, 0, 0) + ReportHelpers.FormatNumberValue(Ldana(11), StringTable.CachedString18214()).Trim + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                        LHTML += StringTable.GetString5844()
                    End If
                    ' Closes layout 2, pairing with the opening string appended at the start of
                    ' this case.
                    LHTML += StringTable.GetString5846()
            End Select
            ' Because both parameters are ByRef, the caller's variables now point at new empty
            ' lists. The old list objects are not cleared, and any other reference to them still
            ' sees their contents.
            LDataArray = New ArrayList
            LmyArray = New ArrayList
            ' Ldana is handed to FillArrayRange only after both layouts have finished reading it.
            ' Running this before the totals rows would change the values they print.
            ReportHelpers.FillArrayRange(Ldana, 0, 0)
        End If

        ' Returns the text, which has grown by concatenation. For an empty LmyArray it is the
        ' starting BlankText value, and for an unknown Lpatch it holds at most the fetched prefix.
        Return LHTML
    End Function

End Class
End Namespace
