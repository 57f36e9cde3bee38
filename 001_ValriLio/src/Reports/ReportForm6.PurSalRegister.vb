' Builds a register-style report by loading a template file into ReportHelpers.OutputBuffer and
' filling it with rows read through OLE DB, in one of five layouts picked by the view options. The
' work runs in a fixed order: read the form's filters, choose the template and filter captions,
' build the query text in sHISItemCondition and CB, cut unwanted tagged sections out of the
' buffer, set the column headings, optionally read rows from the previous run's database, then
' read the current rows. Each row becomes an object array in calInterestGroup while running totals
' build up in rPRinter. Rows are then either rendered group by group through RenderGroup into BB,
' or added with a totals table to allHistoryGroup and rendered once at the end. The method shares
' the buffer, DataHelpers.Db and the _dbCommand and _dbReader fields with the rest of the form.
Imports System.Data.OleDb
Imports Microsoft.VisualBasic.CompilerServices
Imports mySWTOOL.melraRel
Imports App.Forms
Imports DataEntry
Imports Localization

Namespace Reports
    Partial Public Class ReportForm6
        Inherits System.Windows.Forms.Form

        ''' <summary>
        ''' The result is left in ReportHelpers.OutputBuffer, and the single Return gives True.
        ''' Several blocks swallow their own exceptions, but the main current-year query and the
        ''' final rendering are not wrapped in a Try, so errors there reach the caller. If the
        ''' template file is missing, the buffer is left exactly as it was and the method still
        ''' returns True.
        ''' </summary>
        Public Function GenerateReport() As Object
            Dim cqu As Boolean = False
            Dim msRecordCount As Object = 0
            Dim msHasDepositFund As Object = False
            Dim msHasCurrentDeposit As Object = False
            Dim msHasSaveDeposit As Object = False
            Dim msHasFixDeposit As Object = False
            Dim HideAccount(3) As Object
            HideAccount(1) = True
            HideAccount(2) = False
            HideAccount(3) = False
            ' nAnnualRateNumber and nDayBase feed every interest formula in the form amount × days
            ' × nAnnualRateNumber / (nDayBase × 100). When the rate is zero, each interest branch
            ' leaves the interest at 0 and never calls the Math helper.
            Dim nAnnualRateNumber As Object = RateBox.Value()
            Dim nDayBase As Object = DayBaseBox.Value()
            Dim GTerm As Object = Space(8)
            ' LastEndDate is read from StartDateBox and LastBDate from EndDateBox. Their only use
            ' is to decide whether the period caption includes the start text and the end text.
            Dim LastEndDate As Object = StartDateBox.SetDateInSaveFormat()
            Dim LastBDate As Object = EndDateBox.SetDateInSaveFormat()
            ' LastRecordData starts with a single empty slot at index 0. Selected codes are stored
            ' from index 1 on, and the loops that read them back also start at 1.
            Dim LastRecordData As Object = New Object(0) {}

            Try
                ' Collects the codes of the ticked grid rows. The array grows by one slot for each
                ' ticked row: three ticked rows end with indexes 0 to 3, where 0 is empty. A
                ' Nothing cell reads as False through CBool. A cell that cannot convert throws,
                ' and the empty Catch then ends the scan, keeping only the codes gathered before
                ' that row.
                If SelectedItemsCheck.Checked Then
                    Dim rowPos As Integer = 1
                    For n As Integer = 0 To ItemGrid.RowCount - 1
                        If CBool(ItemGrid(ItemSelectColumn.Name, n).Value) Then
                            ReDim Preserve LastRecordData(rowPos)
                            LastRecordData(rowPos) = ItemGrid(ItemCodeColumn.Name, n).Value
                            rowPos = rowPos + 1
                        End If
                    Next
                End If
            Catch ex As Exception
            End Try

            ' Only helpMessage(1) is read later, as the account id placed in the query when
            ' AccountBox has text. The array built on this line is replaced at once by
            ' AccountBox.HelpIDArr.
            Dim helpMessage As Object = New Object(1) {}
            helpMessage = AccountBox.HelpIDArr
            Dim helpParameter As Object = New Object(1) {}
            helpParameter = CategoryBox.HelpIDArr
            ' cFDx picks the layout: 1 for SummaryOption, 2 for DetailOption, 3 for
            ' InterestOption, 5 for ColumnarOption, and 4 when none of those is checked. The
            ' earlier options win, so if Summary and Detail were both checked the result would be
            ' 1. The value is an Object and is compared late-bound throughout the method.
            Dim cFDx As Object = IIf(SummaryOption.Checked, 1, IIf(DetailOption.Checked, 2, IIf(InterestOption.Checked, 3, IIf(ColumnarOption.Checked, 5, 4))))

            ' The template path is TemplateFolder plus a layout-specific file part and a shared
            ' ending. IIf always evaluates every argument, so each lookup in the chain runs even
            ' though only one result is kept.
            Dim nFilterXMLCondition As String = DataHelpers.TemplateFolder & StringTable.LookupString18510() & IIf(cFDx = 1, StringTable.LookupString18511(), IIf(cFDx = 5, StringTable.LookupString18512(), IIf(cFDx = 2, StringTable.LookupString18513(), IIf(cFDx = 3, StringTable.StringAt6464(), StringTable.LookupString18514())))) & StringTable.CachedText1499()
            ' The filter caption text starts with a part chosen by Mode. When IsLinked is true,
            ' this start is replaced outright rather than extended. Either way, the
            ' layout-specific ending is appended next.
            Dim sfilterXMLCondition As String = StringTable.CachedString18222() & IIf(Mode = BalanceTools.Choice33, StringTable.GetString14551(), StringTable.CachedString18223()) & StringTable.LookupString18515()
            If IsLinked Then sfilterXMLCondition = StringTable.LookupString18516() & IIf(Mode = BalanceTools.Choice35, StringTable.GetString4015(), StringTable.GetString4016()) & StringTable.LookupString18515()
            sfilterXMLCondition = sfilterXMLCondition + IIf(cFDx = 5, StringTable.LookupString18517(), IIf(cFDx = 1, StringTable.CachedString18225(), IIf(cFDx = 2, StringTable.LookupString18518(), IIf(cFDx = 3, StringTable.LookupString18519(), StringTable.LookupString18520()))))
            If msRecordCount > 0 Then sfilterXMLCondition = sfilterXMLCondition & StringTable.LookupString18521() & DataHelpers.QuoteValue(CStr(msRecordCount)) & StringTable.LookupString18522()
            ' The filtered detail view uses its own template and a new filter text. This discards
            ' everything assigned to both strings above.
            If IsFiltered And DetailOption.Checked Then
                nFilterXMLCondition = DataHelpers.TemplateFolder & StringTable.LookupString18523()
                sfilterXMLCondition = StringTable.LookupString18524() & IIf(Mode = BalanceTools.Choice35, StringTable.CachedString18223(), StringTable.GetString14551()) & StringTable.LookupString18525()
            End If

            ' Everything that follows runs only when the template file exists. Otherwise no query
            ' is made and the output buffer stays untouched.
            If My.Computer.FileSystem.FileExists(nFilterXMLCondition) Then
                ' rPRinter is sized per layout when the headings are set. Each slot is one column
                ' of running totals, which becomes the totals row or is handed to RenderGroup.
                ' cPrint accumulates computed interest, Balanceinterest the type-2 detail amounts,
                ' and cFilterD the type-1 detail amounts.
                Dim rPRinter() As Double = Nothing
                Dim irst As Integer = 1
                Dim cDailyBalance As Double = 0.0
                Dim depthsi As Double = 0.0
                Dim lDuration As Double = 0.0
                Dim cPrint As Double = 0.0
                Dim cFilterD As Double = 0.0
                Dim Balanceinterest As Double = 0.0
                Dim depodthsi As Double = 0.0
                ' allHistoryGroup collects caption and value pairs for RenderTableList, and later
                ' whole tables. calInterestGroup collects one object array per printed row.
                Dim allHistoryGroup As New ArrayList
                Dim calInterestGroup As New ArrayList
                ' The row width per layout (upper bound of cPrintArr) is 7 for summary, 10 for
                ' columnar and for interest, and 14 for layout 4. For detail it is 19 plus one for
                ' each extra column whose RecordValues entry equals GetString1018. With both
                ' extras on, detail rows run from index 0 to 21, matching the highest slot the
                ' detail row code writes.
                Dim cPrintArr(CInt(IIf(cFDx = 1, 7, IIf(cFDx = 5, 10, IIf(cFDx = 2, 19 + IIf(ImportModule.RecordValues(ImportModule.FirstExtraIndex) = StringTable.GetString1018(), 1, 0) + IIf(ImportModule.RecordValues(ImportModule.SecondExtraIndex) = StringTable.GetString1018(), 1, 0), IIf(cFDx = 3, 10, 14)))))) As Object

                If IsFiltered And DetailOption.Checked Then
                    ' Adds six caption pairs for the filtered detail header. Each value is taken
                    ' from RecordValues, unless that entry is blank, in which case a fixed lookup
                    ' string is used instead.
                    allHistoryGroup.Add(New Object() {StringTable.GetCachedString7993(), IIf(ImportModule.RecordValues(ImportModule.CaptionIndex1) = StringTable.BlankText(), StringTable.LookupString18526(), ImportModule.RecordValues(ImportModule.CaptionIndex1))})
                    allHistoryGroup.Add(New Object() {StringTable.GetCachedString7994(), IIf(ImportModule.RecordValues(ImportModule.CaptionIndex2) = StringTable.BlankText(), StringTable.LookupString18527(), ImportModule.RecordValues(ImportModule.CaptionIndex2))})
                    allHistoryGroup.Add(New Object() {StringTable.GetCachedString7996(), IIf(ImportModule.RecordValues(ImportModule.CaptionIndex3) = StringTable.BlankText(), StringTable.LookupString18528(), ImportModule.RecordValues(ImportModule.CaptionIndex3))})
                    allHistoryGroup.Add(New Object() {StringTable.GetCachedString7979(), IIf(ImportModule.RecordValues(ImportModule.CaptionIndex4) = StringTable.BlankText(), StringTable.LookupString18529(), ImportModule.RecordValues(ImportModule.CaptionIndex4))})
                    allHistoryGroup.Add(New Object() {StringTable.GetCachedString8108(), IIf(ImportModule.RecordValues(ImportModule.CaptionIndex5) = StringTable.BlankText(), StringTable.LookupString18530(), ImportModule.RecordValues(ImportModule.CaptionIndex5))})
                    allHistoryGroup.Add(New Object() {StringTable.GetCachedString8175(), IIf(ImportModule.RecordValues(ImportModule.CaptionIndex6) = StringTable.BlankText(), StringTable.LookupString18531(), ImportModule.RecordValues(ImportModule.CaptionIndex6))})
                    ' The filtered detail row fills indexes 0 to 13, so the array is resized to
                    ' that width here, in place of the detail width computed above.
                    If DetailOption.Checked Then ReDim cPrintArr(13)
                End If

                ' cHeaderArr has one slot more than cPrintArr has elements. Slot 0 is kept for the
                ' row list, and headings go in slots 1 and up. Example: a summary row has 8
                ' elements, so cHeaderArr runs 0 to 8, with headings in 1 to 8.
                Dim cHeaderArr(cPrintArr.Length) As Object
                Dim printf As Double = 0
                Dim printS As Double = 0
                Dim fd As Integer = 0
                Dim gLessdiff As Boolean = False
                ' sHISItemCondition is the current-year query text, and CB is appended to it at
                ' every execution. The opening part depends on Mode. Each later filter is attached
                ' with GetString1053 when no filter clause has been added yet and GetString1052
                ' otherwise, and gLessdiff records which of the two applies next.
                Dim sHISItemCondition As String = StringTable.CachedString18226() & IIf(Mode = BalanceTools.Choice33, StringTable.CachedText1277(), StringTable.CachedText1276()) & StringTable.CachedString18227()

                ' The account filter is always joined with GetString1052 and sets gLessdiff. The
                ' id appended is helpMessage(1), taken from AccountBox.HelpIDArr, not the text
                ' typed in the box.
                If CType(AccountBox, TextBox).Text.Trim() <> StringTable.BlankText() Then
                    gLessdiff = True
                    sHISItemCondition = sHISItemCondition & StringTable.GetString1052()
                    sHISItemCondition = sHISItemCondition + IIf(CType(AccountBox, TextBox).Text.Trim() <> StringTable.BlankText(), StringTable.LookupString18532() & helpMessage(1), StringTable.BlankText())
                End If

                ' The category list is added only when all four DataHelpers option flags are
                ' false. The array size is read late-bound through CallByName with the member name
                ' from ArraySizeMember. Items from index 1 up are joined with GetString1076, no
                ' separator follows the last one, and ListEndText closes the list.
                If Not DataHelpers.OptionFlag1 And Not DataHelpers.OptionFlag2 And Not DataHelpers.OptionFlag3 And Not DataHelpers.OptionFlag4 Then
                    helpParameter = CategoryBox.HelpIDArr
                    If CallByName(helpParameter, StringTable.ArraySizeMember(), CallType.Get) > 1 Then
                        If gLessdiff Then
                            sHISItemCondition = sHISItemCondition & StringTable.GetString1052()
                        Else
                            sHISItemCondition = sHISItemCondition & StringTable.GetString1053()
                            gLessdiff = True
                        End If
                        sHISItemCondition = sHISItemCondition & StringTable.CachedString18228()
                        For fd = 1 To CallByName(helpParameter, StringTable.ArraySizeMember(), CallType.Get) - 1
                            sHISItemCondition = sHISItemCondition + (helpParameter(fd).ToString() & IIf(fd < CallByName(helpParameter, StringTable.ArraySizeMember(), CallType.Get) - 1, StringTable.GetString1076(), StringTable.BlankText()))
                        Next
                        sHISItemCondition = sHISItemCondition & StringTable.ListEndText()
                    End If
                End If

                ' The selected item codes are added the same way as the categories, after them and
                ' with the same join rule. Index 0 of LastRecordData is skipped because it is
                ' never filled.
                If CallByName(LastRecordData, StringTable.ArraySizeMember(), CallType.Get) > 1 Then
                    If gLessdiff Then
                        sHISItemCondition = sHISItemCondition & StringTable.GetString1052()
                    Else
                        sHISItemCondition = sHISItemCondition & StringTable.GetString1053()
                        gLessdiff = True
                    End If
                    sHISItemCondition = sHISItemCondition & StringTable.CachedString18229()
                    For fd = 1 To CallByName(LastRecordData, StringTable.ArraySizeMember(), CallType.Get) - 1
                        sHISItemCondition = sHISItemCondition + (LastRecordData(fd).ToString() & IIf(fd < CallByName(LastRecordData, StringTable.ArraySizeMember(), CallType.Get) - 1, StringTable.GetString1076(), StringTable.BlankText()))
                    Next
                    sHISItemCondition = sHISItemCondition & StringTable.ListEndText()
                End If

                Dim rTimes As Integer = 1
                Dim interestDetail As ArrayList = Nothing
                Dim interestHolder() As Object = Nothing
                ' Loads the template text into the shared ReportHelpers.OutputBuffer. From here
                ' on, every SplitBetweenTags call and every render step reads this buffer and
                ' writes it back.
                ReportHelpers.OutputBuffer = My.Computer.FileSystem.ReadAllText(nFilterXMLCondition)
                ' AppendFilterItems receives allHistoryGroup and the filter text. It runs before
                ' any option-dependent pairs are added, so whatever it contributes comes ahead of
                ' them in the list.
                Me.AppendFilterItems(allHistoryGroup, sfilterXMLCondition, False, StringTable.BlankText())
                Dim maccOb As Object = Nothing
                ' BB collects the rendered groups in grouped output. CB is the query tail appended
                ' after every condition. fb names the template section that holds the row block
                ' and is changed by the layout choices below. gb is a caption value used by the
                ' summary kinds.
                Dim BB As String = StringTable.BlankText()
                Dim CB As String = StringTable.QueryTailText()
                Dim fb As String = StringTable.LookupString18533()
                Dim gb As String = StringTable.GetString849()

                ' Throughout, a call to SplitBetweenTags followed by rejoining parts 2 and 3
                ' removes one tagged section from the buffer. Part 1 is left out of the rejoin,
                ' and the buffer is only changed when part 2 was found. Of the three sections
                ' bounded by 18534/18535, 18536/18537 and 18539/18540, exactly one is kept: the
                ' third when both extras are on, the second when one is on, and the first when
                ' neither is.
                If ExtraColumnsCheck.Checked And DetailOption.Checked Then
                    If ImportModule.RecordValues(ImportModule.FirstExtraIndex) = StringTable.GetString1018() And ImportModule.RecordValues(ImportModule.SecondExtraIndex) = StringTable.GetString1018() Then
                        maccOb = DataHelpers.SplitBetweenTags(StringTable.LookupString18534(), StringTable.LookupString18535(), ReportHelpers.OutputBuffer)
                        If Not IsNothing(maccOb(2)) Then ReportHelpers.OutputBuffer = maccOb(2) & maccOb(3)
                        maccOb = DataHelpers.SplitBetweenTags(StringTable.LookupString18536(), StringTable.LookupString18537(), ReportHelpers.OutputBuffer)
                        If Not IsNothing(maccOb(2)) Then ReportHelpers.OutputBuffer = maccOb(2) & maccOb(3)
                        fb = StringTable.LookupString18538()
                    ElseIf ImportModule.RecordValues(ImportModule.FirstExtraIndex) = StringTable.GetString1018() Or ImportModule.RecordValues(ImportModule.SecondExtraIndex) = StringTable.GetString1018() Then
                        maccOb = DataHelpers.SplitBetweenTags(StringTable.LookupString18534(), StringTable.LookupString18535(), ReportHelpers.OutputBuffer)
                        If Not IsNothing(maccOb(2)) Then ReportHelpers.OutputBuffer = maccOb(2) & maccOb(3)
                        maccOb = DataHelpers.SplitBetweenTags(StringTable.LookupString18539(), StringTable.LookupString18540(), ReportHelpers.OutputBuffer)
                        If Not IsNothing(maccOb(2)) Then ReportHelpers.OutputBuffer = maccOb(2) & maccOb(3)
                        fb = StringTable.LookupString18541()
                    Else
                        maccOb = DataHelpers.SplitBetweenTags(StringTable.LookupString18536(), StringTable.LookupString18537(), ReportHelpers.OutputBuffer)
                        If Not IsNothing(maccOb(2)) Then ReportHelpers.OutputBuffer = maccOb(2) & maccOb(3)
                        maccOb = DataHelpers.SplitBetweenTags(StringTable.LookupString18539(), StringTable.LookupString18540(), ReportHelpers.OutputBuffer)
                        If Not IsNothing(maccOb(2)) Then ReportHelpers.OutputBuffer = maccOb(2) & maccOb(3)
                        fb = StringTable.LookupString18542()
                    End If
                    ' With extra columns, the section bounded by CachedString18238 and
                    ' CachedString18239 is always removed, whichever extras are on.
                    maccOb = DataHelpers.SplitBetweenTags(StringTable.CachedString18238(), StringTable.CachedString18239(), ReportHelpers.OutputBuffer)
                    If Not IsNothing(maccOb(2)) Then ReportHelpers.OutputBuffer = maccOb(2) & maccOb(3)
                    ' The caption under LookupString18543 comes from LabelIndexA only when the
                    ' first extra equals GetString1102 and the second equals GetString1018.
                    ' Otherwise it comes from LabelIndexB. A second pair always takes LabelIndexA.
                    If ImportModule.RecordValues(ImportModule.FirstExtraIndex) = StringTable.GetString1102() And ImportModule.RecordValues(ImportModule.SecondExtraIndex) = StringTable.GetString1018() Then
                        allHistoryGroup.Add(New Object() {StringTable.LookupString18543(), ImportModule.RecordValues(ImportModule.LabelIndexA)})
                    Else
                        allHistoryGroup.Add(New Object() {StringTable.LookupString18543(), ImportModule.RecordValues(ImportModule.LabelIndexB)})
                    End If
                    allHistoryGroup.Add(New Object() {StringTable.GetCachedString7998(), ImportModule.RecordValues(ImportModule.LabelIndexA)})
                Else
                    ' Without extra columns, or outside the detail view, all three alternative
                    ' sections are removed and fb keeps its starting value.
                    maccOb = DataHelpers.SplitBetweenTags(StringTable.LookupString18534(), StringTable.LookupString18535(), ReportHelpers.OutputBuffer)
                    If Not IsNothing(maccOb(2)) Then ReportHelpers.OutputBuffer = maccOb(2) & maccOb(3)
                    maccOb = DataHelpers.SplitBetweenTags(StringTable.LookupString18536(), StringTable.LookupString18537(), ReportHelpers.OutputBuffer)
                    If Not IsNothing(maccOb(2)) Then ReportHelpers.OutputBuffer = maccOb(2) & maccOb(3)
                    maccOb = DataHelpers.SplitBetweenTags(StringTable.LookupString18539(), StringTable.LookupString18540(), ReportHelpers.OutputBuffer)
                    If Not IsNothing(maccOb(2)) Then ReportHelpers.OutputBuffer = maccOb(2) & maccOb(3)
                End If

                Dim cTagrt As String
                ' The summary layout branches on how many of KindFour, KindThree and KindTwo are
                ' checked: none, all three, exactly two, or exactly one. Each branch removes a
                ' different set of sections and sets fb. Later, that fb value decides which amount
                ' column each row kind is written to.
                If SummaryOption.Checked Then
                    If Not KindFourCheck.Checked And Not KindThreeCheck.Checked And Not KindTwoCheck.Checked Then
                        maccOb = DataHelpers.SplitBetweenTags(StringTable.LookupString18544(), StringTable.LookupString18545(), ReportHelpers.OutputBuffer)
                        If Not IsNothing(maccOb(2)) Then ReportHelpers.OutputBuffer = maccOb(2) & maccOb(3)
                        maccOb = DataHelpers.SplitBetweenTags(StringTable.LookupString18546(), StringTable.LookupString18547(), ReportHelpers.OutputBuffer)
                        If Not IsNothing(maccOb(2)) Then ReportHelpers.OutputBuffer = maccOb(2) & maccOb(3)
                        maccOb = DataHelpers.SplitBetweenTags(StringTable.LookupString18548(), StringTable.LookupString18549(), ReportHelpers.OutputBuffer)
                        If Not IsNothing(maccOb(2)) Then ReportHelpers.OutputBuffer = maccOb(2) & maccOb(3)
                    ElseIf KindFourCheck.Checked And KindThreeCheck.Checked And KindTwoCheck.Checked Then
                        maccOb = DataHelpers.SplitBetweenTags(StringTable.CachedString18238(), StringTable.CachedString18239(), ReportHelpers.OutputBuffer)
                        If Not IsNothing(maccOb(2)) Then ReportHelpers.OutputBuffer = maccOb(2) & maccOb(3)
                        maccOb = DataHelpers.SplitBetweenTags(StringTable.LookupString18544(), StringTable.LookupString18545(), ReportHelpers.OutputBuffer)
                        If Not IsNothing(maccOb(2)) Then ReportHelpers.OutputBuffer = maccOb(2) & maccOb(3)
                        maccOb = DataHelpers.SplitBetweenTags(StringTable.LookupString18546(), StringTable.LookupString18547(), ReportHelpers.OutputBuffer)
                        If Not IsNothing(maccOb(2)) Then ReportHelpers.OutputBuffer = maccOb(2) & maccOb(3)
                        fb = StringTable.LookupString18550()
                    ElseIf KindFourCheck.Checked And KindThreeCheck.Checked And Not KindTwoCheck.Checked Or KindFourCheck.Checked And Not KindThreeCheck.Checked And KindTwoCheck.Checked Or Not KindFourCheck.Checked And KindThreeCheck.Checked And KindTwoCheck.Checked Then
                        maccOb = DataHelpers.SplitBetweenTags(StringTable.CachedString18238(), StringTable.CachedString18239(), ReportHelpers.OutputBuffer)
                        If Not IsNothing(maccOb(2)) Then ReportHelpers.OutputBuffer = maccOb(2) & maccOb(3)
                        maccOb = DataHelpers.SplitBetweenTags(StringTable.LookupString18544(), StringTable.LookupString18545(), ReportHelpers.OutputBuffer)
                        If Not IsNothing(maccOb(2)) Then ReportHelpers.OutputBuffer = maccOb(2) & maccOb(3)
                        maccOb = DataHelpers.SplitBetweenTags(StringTable.LookupString18548(), StringTable.LookupString18549(), ReportHelpers.OutputBuffer)
                        If Not IsNothing(maccOb(2)) Then ReportHelpers.OutputBuffer = maccOb(2) & maccOb(3)
                        fb = StringTable.LookupString18551()
                        ' Sets the caption values for the two-kind case. Four and Three give
                        ' cTagrt GetString5076 with gb unchanged. Four and Two give cTagrt
                        ' GetString5981 with gb unchanged. Three and Two give cTagrt GetString5981
                        ' and gb GetString5076.
                        cTagrt = StringTable.GetString5076()
                        If KindTwoCheck.Checked Then
                            cTagrt = StringTable.GetString5981()
                            If Not KindFourCheck.Checked And KindThreeCheck.Checked Then gb = StringTable.GetString5076()
                        End If
                        allHistoryGroup.Add(New Object() {StringTable.LookupString18552(), gb})
                        allHistoryGroup.Add(New Object() {StringTable.LookupString18553(), cTagrt})
                    ElseIf KindFourCheck.Checked And Not KindThreeCheck.Checked And Not KindTwoCheck.Checked Or Not KindFourCheck.Checked And KindThreeCheck.Checked And Not KindTwoCheck.Checked Or Not KindFourCheck.Checked And Not KindThreeCheck.Checked And KindTwoCheck.Checked Then
                        maccOb = DataHelpers.SplitBetweenTags(StringTable.CachedString18238(), StringTable.CachedString18239(), ReportHelpers.OutputBuffer)
                        If Not IsNothing(maccOb(2)) Then ReportHelpers.OutputBuffer = maccOb(2) & maccOb(3)
                        maccOb = DataHelpers.SplitBetweenTags(StringTable.LookupString18546(), StringTable.LookupString18547(), ReportHelpers.OutputBuffer)
                        If Not IsNothing(maccOb(2)) Then ReportHelpers.OutputBuffer = maccOb(2) & maccOb(3)
                        maccOb = DataHelpers.SplitBetweenTags(StringTable.LookupString18548(), StringTable.LookupString18549(), ReportHelpers.OutputBuffer)
                        If Not IsNothing(maccOb(2)) Then ReportHelpers.OutputBuffer = maccOb(2) & maccOb(3)
                        fb = StringTable.LookupString18554()
                        If Not KindFourCheck.Checked And KindThreeCheck.Checked And Not KindTwoCheck.Checked Then
                            gb = StringTable.GetString5076()
                        ElseIf Not KindFourCheck.Checked And Not KindThreeCheck.Checked And KindTwoCheck.Checked Then
                            gb = StringTable.GetString5981()
                        End If
                        allHistoryGroup.Add(New Object() {StringTable.LookupString18552(), gb})
                    End If
                ElseIf InterestOption.Checked Then
                    ' In the interest view, AlternateViewCheck removes the 18238 section and
                    ' switches fb to LookupString18554. Without it, only the 18544 section is
                    ' removed.
                    If AlternateViewCheck.Checked Then
                        maccOb = DataHelpers.SplitBetweenTags(StringTable.CachedString18238(), StringTable.CachedString18239(), ReportHelpers.OutputBuffer)
                        If Not IsNothing(maccOb(2)) Then ReportHelpers.OutputBuffer = maccOb(2) & maccOb(3)
                        fb = StringTable.LookupString18554()
                    Else
                        maccOb = DataHelpers.SplitBetweenTags(StringTable.LookupString18544(), StringTable.LookupString18545(), ReportHelpers.OutputBuffer)
                        If Not IsNothing(maccOb(2)) Then ReportHelpers.OutputBuffer = maccOb(2) & maccOb(3)
                    End If
                End If

                Dim cCurrentCust As Object
                ' Indexes 1, 2 and 4 of GroupByCombo are the grouped modes: rows are split by a
                ' key and rendered group by group. Any other index produces a single table, and in
                ' that case the section bounded by CachedString18236 and CachedString18237 is
                ' removed. That removal tests part 1 of the split result rather than part 2.
                Select Case GroupByCombo.SelectedIndex
                    Case 1
                        allHistoryGroup.Add(New Object() {StringTable.CachedString18235(), ImportModule.RecordValues(ImportModule.GroupCaptionIndex)})
                        ' Grouping by the first key adds a caption from RecordValues and extends
                        ' the query tail. The ShowSubName part is included only when
                        ' ShowSubNameCheck is ticked, which matches the sub-name that the key
                        ' building later adds.
                        CB = CB + (StringTable.CachedString18244() & IIf(ShowSubNameCheck.Checked, StringTable.CachedString18246(), StringTable.BlankText()) & StringTable.GetStringSlot2395())
                    Case 2
                        allHistoryGroup.Add(New Object() {StringTable.CachedString18235(), StringTable.LazyString2009()})
                        If Mode = BalanceTools.Choice35 Then
                            CB = CB & StringTable.LookupString18555()
                        Else
                            CB = CB & StringTable.LookupString18555()
                        End If
                    Case 4
                        allHistoryGroup.Add(New Object() {StringTable.CachedString18235(), StringTable.GroupLabel()})
                        If Mode = BalanceTools.Choice35 Then
                            CB = CB & StringTable.LookupString18556()
                        Else
                            CB = CB & StringTable.LookupString18556()
                        End If
                    Case Else
                        cCurrentCust = DataHelpers.SplitBetweenTags(StringTable.CachedString18236(), StringTable.CachedString18237(), ReportHelpers.OutputBuffer)
                        If Not IsNothing(cCurrentCust(1)) Then ReportHelpers.OutputBuffer = cCurrentCust(2) & cCurrentCust(3)
                        If Mode = BalanceTools.Choice35 Then
                            CB = CB & StringTable.LookupString18557()
                        Else
                            CB = CB & StringTable.LookupString18558()
                        End If
                End Select

                ' The period caption is built from the start text and the end text. Each part
                ' appears only when the matching save-format date is not blank, so with both blank
                ' the value is empty.
                allHistoryGroup.Add(New Object() {StringTable.LookupString17206(), IIf(LastEndDate <> StringTable.BlankText(), StringTable.GetCachedString8130() & CType(StartDateBox, MaskedTextBox).Text, StringTable.BlankText()) & IIf(LastBDate <> StringTable.BlankText(), StringTable.GetCachedString8131() & CType(EndDateBox, MaskedTextBox).Text, StringTable.BlankText())})
                ' Renders all caption pairs gathered so far into the buffer. The list is then
                ' replaced with a new one, so later rows and totals are added on their own rather
                ' than rendered a second time with the captions.
                ReportHelpers.OutputBuffer = ReportHelpers.RenderTableList(allHistoryGroup, ReportHelpers.OutputBuffer)
                allHistoryGroup = New ArrayList
                ' maccOb is kept from this split, and the buffer is not rewritten here. Its parts
                ' 2 and 3 surround the row block named by fb. Grouped output later places BB
                ' between them, and RenderGroup receives the whole split result.
                maccOb = DataHelpers.SplitBetweenTags(StringTable.GetCachedString7940() & fb & StringTable.GetString5209(), StringTable.GetCachedString7941() & fb & StringTable.GetString5209(), ReportHelpers.OutputBuffer)

                ' Sets the headings in cHeaderArr from slot 1 and sizes rPRinter for each layout.
                ' Summary totals use 4 slots, columnar 8, filtered detail 4, unfiltered detail 13,
                ' interest 6 and layout 4 8. The totals row later takes its width from
                ' rPRinter.Length.
                Select Case cFDx
                    Case 1
                        rPRinter = New Double(3) {}
                        cHeaderArr(1) = StringTable.LookupString17194()
                        cHeaderArr(2) = StringTable.LookupString17193()
                        cHeaderArr(3) = StringTable.LookupString17195()
                        cHeaderArr(4) = StringTable.HeaderText01()
                        cHeaderArr(5) = StringTable.CachedText1506()
                        cHeaderArr(6) = StringTable.LookupString18559()
                        cHeaderArr(7) = StringTable.LookupString18560()
                        cHeaderArr(8) = StringTable.LookupString18561()
                    Case 5
                        rPRinter = New Double(7) {}
                        cHeaderArr(1) = StringTable.LookupString17194()
                        cHeaderArr(2) = StringTable.LookupString17193()
                        cHeaderArr(3) = StringTable.LookupString17195()
                        cHeaderArr(4) = StringTable.LookupString18562()
                        cHeaderArr(5) = StringTable.LookupString18563()
                        cHeaderArr(6) = StringTable.LookupString18564()
                        cHeaderArr(7) = StringTable.LookupString18565()
                        cHeaderArr(8) = StringTable.LookupString18566()
                        cHeaderArr(9) = StringTable.LookupString18567()
                        cHeaderArr(10) = StringTable.LookupString18568()
                        cHeaderArr(11) = StringTable.CachedText1506()
                    Case 2
                        ' The filtered detail view has 14 headings, one for each of cPrintArr's
                        ' slots 0 to 13. Its four totals hold printS, column 2501, deposit plus
                        ' balance, and the amount.
                        If IsFiltered Then
                            rPRinter = New Double(3) {}
                            cHeaderArr(1) = StringTable.LookupString18569()
                            cHeaderArr(2) = StringTable.LookupString17194()
                            cHeaderArr(3) = StringTable.LookupString17193()
                            cHeaderArr(4) = StringTable.LookupString18570()
                            cHeaderArr(5) = StringTable.LookupString18571()
                            cHeaderArr(6) = StringTable.LookupString18572()
                            cHeaderArr(7) = StringTable.LookupString17196()
                            cHeaderArr(8) = StringTable.CachedString18398()
                            cHeaderArr(9) = StringTable.LookupString18573()
                            cHeaderArr(10) = StringTable.LookupString18574()
                            cHeaderArr(11) = StringTable.LookupString18575()
                            cHeaderArr(12) = StringTable.LookupString18562()
                            cHeaderArr(13) = StringTable.LookupString18568()
                            cHeaderArr(14) = StringTable.CachedText1506()
                        Else
                            rPRinter = New Double(12) {}
                            cHeaderArr(1) = StringTable.LookupString18569()
                            cHeaderArr(2) = StringTable.LookupString17194()
                            cHeaderArr(3) = StringTable.LookupString17193()
                            cHeaderArr(4) = StringTable.LookupString17195()
                            cHeaderArr(5) = StringTable.HeaderText01()
                            cHeaderArr(6) = StringTable.LookupString18576()
                            cHeaderArr(7) = StringTable.LookupString17196()
                            cHeaderArr(8) = StringTable.CachedString18398()
                            cHeaderArr(9) = StringTable.CachedString18399()
                            cHeaderArr(10) = StringTable.CachedString18400()
                            cHeaderArr(11) = StringTable.LookupString18577()
                            cHeaderArr(12) = StringTable.LookupString18578()
                            cHeaderArr(13) = StringTable.LookupString18562()
                            cHeaderArr(14) = StringTable.LookupString18579()
                            cHeaderArr(15) = StringTable.LookupString18580()
                            cHeaderArr(16) = StringTable.LookupString18581()
                            cHeaderArr(17) = StringTable.LookupString18566()
                            cHeaderArr(18) = StringTable.LookupString18568()
                            cHeaderArr(19) = StringTable.CachedText1506()
                            cHeaderArr(20) = StringTable.LookupString18582()
                            ' Heading 21 is added when either extra column is on, and heading 22
                            ' only when both are, matching the width set when cPrintArr was sized.
                            If ImportModule.RecordValues(ImportModule.FirstExtraIndex) = StringTable.GetString1018() And ImportModule.RecordValues(ImportModule.SecondExtraIndex) = StringTable.GetString1018() Then
                                cHeaderArr(21) = StringTable.LookupString18583()
                                cHeaderArr(22) = StringTable.LookupString18584()
                            ElseIf ImportModule.RecordValues(ImportModule.FirstExtraIndex) = StringTable.GetString1018() Or ImportModule.RecordValues(ImportModule.SecondExtraIndex) = StringTable.GetString1018() Then
                                cHeaderArr(21) = StringTable.LookupString18583()
                            End If
                        End If
                    Case 3, 4
                        cHeaderArr(1) = StringTable.LookupString17194()
                        cHeaderArr(2) = StringTable.LookupString17193()
                        cHeaderArr(3) = StringTable.LookupString17195()
                        cHeaderArr(4) = StringTable.LookupString18585()
                        cHeaderArr(5) = StringTable.LookupString18586()
                        ' Layout 3 has 11 headings and 6 totals. It also adds a condition built
                        ' from Val(DataHelpers.ClosingDate) to the query text, and because the
                        ' previous-year condition is copied later, that copy includes it as well.
                        ' Layout 4 has 15 headings and 8 totals.
                        If cFDx = 3 Then
                            cHeaderArr(6) = StringTable.LookupString18587()
                            cHeaderArr(7) = StringTable.LookupString18588()
                            cHeaderArr(8) = StringTable.HeaderText06()
                            cHeaderArr(9) = StringTable.LookupString18589()
                            cHeaderArr(10) = StringTable.LookupString18590()
                            cHeaderArr(11) = StringTable.LookupString18591()
                            rPRinter = New Double(5) {}
                            sHISItemCondition = sHISItemCondition & StringTable.LookupString18592() & Val(DataHelpers.ClosingDate) & StringTable.LookupString18593()
                        Else
                            rPRinter = New Double(7) {}
                            cHeaderArr(7) = StringTable.LookupString18594()
                            cHeaderArr(8) = StringTable.LookupString18589()
                            cHeaderArr(9) = StringTable.LookupString18591()
                            cHeaderArr(10) = StringTable.GetString8921()
                            cHeaderArr(11) = StringTable.LookupString18587()
                            cHeaderArr(12) = StringTable.LookupString18588()
                            cHeaderArr(13) = StringTable.LookupString18595()
                            cHeaderArr(14) = StringTable.LookupString18585()
                            cHeaderArr(15) = StringTable.CachedText1506()
                        End If
                End Select

                Dim CboConnObj As OleDbConnection = Nothing
                Dim CbotrueAll As OleDbCommand
                Dim rSqlRearder As OleDbDataReader
                Dim Moneyinterest As Double
                Dim creindexint, rCol As Integer
                Dim sItemName, sItemDetail As String
                ' These accumulators are recomputed for every row from five numbered column sets.
                ' cTotalDeposit, csumrecord, cDeductInterest and cqA take the qualifying sets, and
                ' Tbalance takes the rest.
                Dim cTotalDeposit, Tbalance, csumrecord, cDeductInterest, cqA As Double
                Dim cmdGroup As OleDbCommand
                Dim readerGroup As OleDbDataReader
                Dim groupInterest As Double
                Dim groupDays, groupCol, itemCol As Integer
                Dim detailRows As ArrayList
                Dim firstDeposit, firstBalance As Double
                Dim entryRows As ArrayList
                Dim rowDeposit, rowBalance, rowSum, rowDeduct, rowAccrued As Double
                Dim decimalsA, decimalsB As Integer
                Dim itemInterest As Double
                Dim itemDays As Integer
                Dim cmdPrev As OleDbCommand
                Dim readerPrev As OleDbDataReader
                Dim prevInterest As Double
                Dim prevDays, prevCol As Integer
                Dim closeTag As Object

                ' Rows from the previous run's database are read before the current query. The
                ' file name is built from PreviousBasePath, GetString1043 and RunCounter minus 1.
                ' The connection stays open for the grouped and post-loop previous-year queries
                ' and is disposed at the end. Any failure in this block is swallowed, and the
                ' report continues with current data only.
                If PreviousYearCheck.Checked Then
                    Try
                        If My.Computer.FileSystem.FileExists(DataHelpers.PreviousBasePath & StringTable.GetString1043() & (DataHelpers.RunCounter - 1) & StringTable.GetString1020()) Then
                            CboConnObj = New OleDbConnection(StringTable.LazyString1955() & DataHelpers.PreviousBasePath & StringTable.GetString1043() & (DataHelpers.RunCounter - 1) & StringTable.LazyString1956() & StatusFiles.TitleText & StringTable.ConnectionTailText())
                            CboConnObj.Open()
                            ' In the ungrouped modes (index 0 or 3), all previous-year rows go
                            ' into calInterestGroup first, so they come before the current rows in
                            ' the single table. Grouped modes read previous-year rows per key
                            ' later.
                            If GroupByCombo.SelectedIndex = 0 Or GroupByCombo.SelectedIndex = 3 Then
                                CbotrueAll = New OleDbCommand(sHISItemCondition & CB, CboConnObj)
                                rSqlRearder = CbotrueAll.ExecuteReader()
                                While rSqlRearder.Read()
                                    ' ReDim without Preserve gives a fresh, empty array of the
                                    ' same width for each row. calInterestGroup stores references,
                                    ' so reusing one array would make every stored row show the
                                    ' last row's values.
                                    ReDim cPrintArr(cPrintArr.Length - 1)
                                    Try
                                        cTotalDeposit = 0
                                        cqA = 0
                                        cDeductInterest = 0
                                        csumrecord = 0
                                        ' Tbalance starts from column 2512. For layouts 2 and 5,
                                        ' sets 1 to 5 are then checked: a set whose 2491 value is
                                        ' positive, whose amount is nonzero and whose 2484 value
                                        ' is positive adds its amount to cTotalDeposit and its
                                        ' 2495, 2494 and 2493 values to the matching sums. Any
                                        ' other set adds its amount to Tbalance. Example: set 1
                                        ' qualifies with 100 and set 2 has 50 but 2491 is 0, so
                                        ' cTotalDeposit is 100 and Tbalance is the start plus 50.
                                        Tbalance = CDbl(rSqlRearder(StringTable.GetStringSlot2512()))
                                        If cFDx = 2 Or cFDx = 5 Then
                                            rCol = 1
                                            ' Do … Loop While tests at the bottom, so the body
                                            ' always runs for exactly the five sets 1 to 5.
                                            Do
                                                If rSqlRearder(StringTable.GetStringSlot2491() & rCol) > 0 And rSqlRearder(StringTable.AmountColumnPrefix() & rCol) <> 0 Then
                                                    If rSqlRearder(StringTable.GetStringSlot2484() & rCol) > 0 Then
                                                        cTotalDeposit += rSqlRearder(StringTable.AmountColumnPrefix() & rCol)
                                                        csumrecord += rSqlRearder(StringTable.GetStringSlot2495() & rCol)
                                                        cDeductInterest += rSqlRearder(StringTable.GetStringSlot2494() & rCol)
                                                        cqA += rSqlRearder(StringTable.GetStringSlot2493() & rCol)
                                                    Else
                                                        Tbalance += rSqlRearder(StringTable.AmountColumnPrefix() & rCol)
                                                    End If
                                                Else
                                                    Tbalance += rSqlRearder(StringTable.AmountColumnPrefix() & rCol)
                                                End If
                                                rCol += 1
                                            Loop While rCol <= 5
                                        End If
                                        Moneyinterest = 0
                                        ' This runs only when interestDetail holds a list. Each
                                        ' detail entry of the record is read, and its day count
                                        ' runs from column 7231 to the entry date, with negative
                                        ' counts clamped to 0. Interest is computed only for type
                                        ' 1 entries with a nonzero rate. The entry amounts are
                                        ' summed by type: type 1 into cFilterD, type 2 into
                                        ' Balanceinterest and type 3 into depodthsi.
                                        If Not IsNothing(interestDetail) Then
                                            _dbCommand = New OleDbCommand(StringTable.LookupString18596() & IIf(Mode = BalanceTools.Choice33, 1, 2) & StringTable.StringAt7263() & rSqlRearder(StringTable.IdColumn()), CboConnObj)
                                            _dbReader = _dbCommand.ExecuteReader()
                                            While _dbReader.Read()
                                                lDuration = ToolModule.GetDateDifference(CStr(rSqlRearder(StringTable.StringAt7231())), CStr(_dbReader(StringTable.DateColumn())), True)
                                                lDuration = IIf(lDuration > 0, lDuration, 0)
                                                If nAnnualRateNumber <> 0 Then
                                                    If _dbReader(StringTable.TypeColumn()) = 1 Then
                                                        ' The interest is amount × days × rate / (dayBase ×
                                                        ' 100), passed with 2 to the Math method named by
                                                        ' StringAt7285 through late binding. Example: 1000 ×
                                                        ' 30 × 6 / (365 × 100) gives about 4.93 before that
                                                        ' call.
                                                        Moneyinterest = NewLateBinding.LateGet(Nothing, GetType(Math), StringTable.StringAt7285(), New Object() {_dbReader(StringTable.AmountColumn()) * lDuration * nAnnualRateNumber / (nDayBase * 100), 2}, Nothing, Nothing, Nothing)
                                                        cPrint += Moneyinterest
                                                    Else
                                                        Moneyinterest = 0
                                                    End If
                                                Else
                                                    Moneyinterest = 0
                                                End If
                                                interestDetail.Add(New Object() {StartDateBox.SetDateInShowFormat(CStr(_dbReader(StringTable.DateColumn())), True), ReportHelpers.FormatNumberValue(_dbReader(StringTable.AmountColumn()), StringTable.AmountFormat()), IIf(_dbReader(StringTable.TypeColumn()) = 1, StringTable.TypeOneLabel(), IIf(_dbReader(StringTable.TypeColumn()) = 2, StringTable.GetString3807(), StringTable.LazyString2147())), ReportHelpers.FormatNumberValue(lDuration, StringTable.LookupString15360()), ReportHelpers.FormatNumberValue(Moneyinterest, StringTable.CachedString18220())})
                                                cFilterD += IIf(_dbReader(StringTable.TypeColumn()) = 1, _dbReader(StringTable.AmountColumn()), 0)
                                                Balanceinterest += IIf(_dbReader(StringTable.TypeColumn()) = 2, _dbReader(StringTable.AmountColumn()), 0)
                                                depodthsi += IIf(_dbReader(StringTable.TypeColumn()) = 3, _dbReader(StringTable.AmountColumn()), 0)
                                            End While
                                            DataHelpers.CloseReader(_dbCommand, _dbReader, Nothing)
                                        End If
                                        ' In this loop, cPrint, cFilterD and Balanceinterest are
                                        ' not reset between rows. Each row's interest therefore
                                        ' adds to a sum carried across the previous-year rows, and
                                        ' the interest column shows that running value.
                                        cDailyBalance = CDbl(rSqlRearder(StringTable.StringAt6508()))
                                        ' When column 18597 equals the amount, the day count runs
                                        ' from StringAt7231 to column 18598 via GetDateDifference,
                                        ' and only if 18598 is not blank. Otherwise the
                                        ' days run from StringAt7231 to ClosingDate via
                                        ' GetDateDifference, but only when ClosingDate is
                                        ' numerically greater. If neither branch assigns,
                                        ' lDuration keeps its earlier value.
                                        If rSqlRearder(StringTable.LookupString18597()) = rSqlRearder(StringTable.AmountColumn()) Then
                                            If rSqlRearder(StringTable.LookupString18598()) <> StringTable.BlankText() Then lDuration = ToolModule.GetDateDifference(CStr(rSqlRearder(StringTable.StringAt7231())), CStr(rSqlRearder(StringTable.LookupString18598())), True)
                                        Else
                                            If Val(DataHelpers.ClosingDate) > Val(rSqlRearder(StringTable.StringAt7231())) Then lDuration = ReportHelpers.FormatNumberValue(ToolModule.GetDateDifference(CStr(rSqlRearder(StringTable.StringAt7231())), DataHelpers.ClosingDate, True), StringTable.GetString9040())
                                        End If
                                        ' Balance interest uses the daily balance from column 6508
                                        ' and the day count converted with CInt, which rounds
                                        ' halves to even. Example: balance 10000 for 30 days at
                                        ' rate 6 with day base 365 gives 10000 × 30 × 6 / 36500,
                                        ' about 49.32, before the Math call. A balance of zero or
                                        ' less gives 0.
                                        Moneyinterest = 0
                                        creindexint = CInt(lDuration)
                                        If nAnnualRateNumber <> 0 Then
                                            If cDailyBalance > 0 Then
                                                Moneyinterest = NewLateBinding.LateGet(Nothing, GetType(Math), StringTable.StringAt7285(), New Object() {cDailyBalance * creindexint * nAnnualRateNumber / (nDayBase * 100), 2}, Nothing, Nothing, Nothing)
                                                cPrint += Moneyinterest
                                            Else
                                                Moneyinterest = 0
                                            End If
                                            If Not IsNothing(interestDetail) Then
                                                ' A balance line is added to the detail list only
                                                ' when balance, days and type-1 total are all
                                                ' positive. Then creindexint is reused: it becomes
                                                ' the day count from 7231 to 18598, or 0 when 18598
                                                ' is blank.
                                                If cDailyBalance > 0 And creindexint > 0 And cFilterD > 0 Then interestDetail.Add(New Object() {StringTable.StringAt6392(), ReportHelpers.FormatNumberValue(cDailyBalance, StringTable.AmountFormat()), StringTable.LazyString2010(), ReportHelpers.FormatNumberValue(creindexint, StringTable.LookupString15360()), ReportHelpers.FormatNumberValue(Moneyinterest, StringTable.CachedString18220())})
                                            End If
                                            If rSqlRearder(StringTable.LookupString18598()) <> StringTable.BlankText() Then
                                                creindexint = CInt(ToolModule.GetDateDifference(CStr(rSqlRearder(StringTable.StringAt7231())), CStr(rSqlRearder(StringTable.LookupString18598())), True))
                                            Else
                                                creindexint = 0
                                            End If
                                            ' Interest on column 18597 is added to both the row
                                            ' interest and cPrint without the Math call. Example:
                                            ' 5000 over 73 days at rate 5 with base 365 adds 5000
                                            ' × 73 × 5 / 36500 = 50.
                                            If creindexint > 0 Then
                                                Moneyinterest += rSqlRearder(StringTable.LookupString18597()) * creindexint * nAnnualRateNumber / (nDayBase * 100)
                                                cPrint += rSqlRearder(StringTable.LookupString18597()) * creindexint * nAnnualRateNumber / (nDayBase * 100)
                                            End If
                                            ' depthsi is cPrint minus Balanceinterest, floored at
                                            ' zero. With cPrint 60 and Balanceinterest 80, it is
                                            ' 0.
                                            depthsi = IIf(cPrint - Balanceinterest > 0, cPrint - Balanceinterest, 0)
                                        End If
                                        ' A positive value in column 6533 means the name comes
                                        ' from column 6439 of the row. Otherwise it is looked up
                                        ' with ReadScalar using NameQueryPrefix and the row's
                                        ' column 2009. Either way the text goes through PadText
                                        ' with 21 and is trimmed.
                                        cPrintArr(0) = ToolModule.SetDateInShowFormat(CStr(rSqlRearder(StringTable.DateColumn())))
                                        cPrintArr(1) = Me.FormatReference(CStr(rSqlRearder(StringTable.GetCachedString7866())))
                                        If rSqlRearder(StringTable.StringAt6533()) > 0 Then
                                            cPrintArr(2) = DataHelpers.PadText(rSqlRearder(StringTable.StringAt6439()).ToString(), 21, " "c).Trim()
                                        Else
                                            cPrintArr(2) = DataHelpers.PadText(CStr(DataHelpers.ReadScalar(DataHelpers.DataConnection.connectionString, CStr(StringTable.NameQueryPrefix() & rSqlRearder(StringTable.LazyString2009())), True)), 21, " "c).Trim()
                                        End If
                                        ' Layout 4 fills columns 0 to 14 and totals 0 to 7, with
                                        ' the daily balance and depthsi shown separately and
                                        ' summed. Column 5 is never set in this layout, so it
                                        ' stays Nothing in the fresh array.
                                        If cFDx = 4 Then
                                            cPrintArr(3) = ReportHelpers.FormatNumberValue(rSqlRearder(StringTable.AmountColumn()), StringTable.CachedText1523())
                                            ' Column 4 is GetString802 plus StringAt7416. If
                                            ' reading or adding the second value throws, column 4
                                            ' shows GetString802 alone. The total handles failure
                                            ' the same way: the 7416 part is added in its own Try,
                                            ' so its failure keeps the 802 part.
                                            Try
                                                cPrintArr(4) = ReportHelpers.FormatNumberValue(rSqlRearder(StringTable.GetString802()) + rSqlRearder(StringTable.StringAt7416()), StringTable.CachedText1523())
                                            Catch ex As Exception
                                                cPrintArr(4) = ReportHelpers.FormatNumberValue(rSqlRearder(StringTable.GetString802()), StringTable.CachedText1523())
                                            End Try
                                            cPrintArr(6) = StartDateBox.SetDateInShowFormat(CStr(rSqlRearder(StringTable.LookupString18598())), True)
                                            cPrintArr(7) = ReportHelpers.FormatNumberValue(rSqlRearder(StringTable.LookupString18597()), StringTable.CachedText1523())
                                            cPrintArr(8) = ReportHelpers.FormatNumberValue(rSqlRearder(StringTable.StringAt6511()), StringTable.CachedText1523())
                                            cPrintArr(9) = ReportHelpers.FormatNumberValue(rSqlRearder(StringTable.LookupString18597()) + rSqlRearder(StringTable.StringAt6511()), StringTable.CachedText1523())
                                            cPrintArr(10) = StartDateBox.SetDateInShowFormat(CStr(rSqlRearder(StringTable.StringAt7231())), True)
                                            cPrintArr(11) = ReportHelpers.FormatNumberValue(lDuration, StringTable.GetString9040())
                                            cPrintArr(12) = ReportHelpers.FormatNumberValue(cDailyBalance, StringTable.CachedText1523())
                                            cPrintArr(13) = ReportHelpers.FormatNumberValue(depthsi, StringTable.CachedText1523())
                                            cPrintArr(14) = ReportHelpers.FormatNumberValue(cDailyBalance + depthsi, StringTable.CachedText1523())
                                            rPRinter(0) += rSqlRearder(StringTable.AmountColumn())
                                            rPRinter(1) += rSqlRearder(StringTable.GetString802())
                                            Try
                                                rPRinter(1) += rSqlRearder(StringTable.StringAt7416())
                                            Catch ex As Exception
                                            End Try
                                            rPRinter(2) += rSqlRearder(StringTable.LookupString18597())
                                            rPRinter(3) += rSqlRearder(StringTable.StringAt6511())
                                            rPRinter(4) += rSqlRearder(StringTable.LookupString18597()) + rSqlRearder(StringTable.StringAt6511())
                                            rPRinter(5) += cDailyBalance
                                            rPRinter(6) += depthsi
                                            rPRinter(7) += cDailyBalance + depthsi
                                        Else
                                            ' The other layouts fill columns 0 to 9, plus column
                                            ' 10 for layout 3. Column 10 shows cPrint and total 5
                                            ' adds it; for layout 3 total 4 also adds column 7603.
                                            cPrintArr(3) = ReportHelpers.FormatNumberValue(rSqlRearder(StringTable.AmountColumn()), StringTable.CachedText1523())
                                            Try
                                                cPrintArr(4) = ReportHelpers.FormatNumberValue(rSqlRearder(StringTable.GetString802()) + rSqlRearder(StringTable.StringAt7416()), StringTable.CachedText1523())
                                            Catch ex As Exception
                                                cPrintArr(4) = ReportHelpers.FormatNumberValue(rSqlRearder(StringTable.GetString802()), StringTable.CachedText1523())
                                            End Try
                                            cPrintArr(5) = StartDateBox.SetDateInShowFormat(CStr(rSqlRearder(StringTable.StringAt7231())), True)
                                            cPrintArr(6) = ReportHelpers.FormatNumberValue(lDuration, StringTable.GetString9040())
                                            cPrintArr(7) = ReportHelpers.FormatNumberValue(rSqlRearder(StringTable.LookupString18597()), StringTable.CachedText1523())
                                            cPrintArr(8) = ReportHelpers.FormatNumberValue(rSqlRearder(StringTable.GetString8738()), StringTable.CachedText1523())
                                            If cFDx = 3 Then cPrintArr(9) = ReportHelpers.FormatNumberValue(rSqlRearder(StringTable.LocalizedText7603()), StringTable.CachedText1523())
                                            rPRinter(0) += rSqlRearder(StringTable.AmountColumn())
                                            rPRinter(1) += rSqlRearder(StringTable.GetString802())
                                            Try
                                                rPRinter(1) += rSqlRearder(StringTable.StringAt7416())
                                            Catch ex As Exception
                                            End Try
                                            rPRinter(2) += rSqlRearder(StringTable.LookupString18597())
                                            rPRinter(3) += rSqlRearder(StringTable.GetString8738())
                                            If cFDx = 3 Then
                                                rPRinter(4) += rSqlRearder(StringTable.LocalizedText7603())
                                                cPrintArr(10) = ReportHelpers.FormatNumberValue(cPrint, StringTable.CachedText1523())
                                                rPRinter(5) += cPrint
                                            End If
                                        End If
                                    Catch ex As Exception
                                    End Try
                                    ' The row is added even when the empty Catch above cut it
                                    ' short, so a failed row shows up with whatever columns were
                                    ' filled before the error. irst counts these rows too, so
                                    ' later row numbers continue after them.
                                    calInterestGroup.Add(cPrintArr)
                                    irst += 1
                                End While
                                DataHelpers.CloseReader(CbotrueAll, rSqlRearder, Nothing)
                            End If
                        End If
                    Catch ex As Exception
                    End Try
                End If

                ' The previous-year condition is copied before the date bounds are added, so
                ' previous-year queries get every filter except the start and end dates.
                Dim sPrevYearCondition As String = sHISItemCondition
                Dim cIdList As String = StringTable.BlankText()
                ' The date bounds are added only for boxes that are not blank, using the
                ' save-format date text.
                If Not StartDateBox.IsBlankDate(StringTable.BlankText(), False) Then sHISItemCondition = sHISItemCondition & StringTable.CachedString18230() & StartDateBox.SetDateInSaveFormat()
                If Not EndDateBox.IsBlankDate(StringTable.BlankText(), False) Then sHISItemCondition = sHISItemCondition & StringTable.CachedString18231() & EndDateBox.SetDateInSaveFormat()
                Dim PrevAccountNo As String = StringTable.BlankText()
                Dim CurrentAccountNo As String = StringTable.BlankText()
                ' Opens the current-year reader on the shared DataHelpers.Db command and reader.
                ' It is not inside a Try, so a failing query ends the method with an exception.
                DataHelpers.Db.command = New OleDbCommand(sHISItemCondition & CB, DataHelpers.Db.connectionString)
                DataHelpers.Db.reader = DataHelpers.Db.command.ExecuteReader()
                While DataHelpers.Db.reader.Read()
                    Try
                        ' Each current row starts from a cleared row array and zeroed
                        ' accumulators, so interest, printf and printS here belong to one record
                        ' only, unlike the previous-year loop above.
                        ReDim cPrintArr(cPrintArr.Length - 1)
                        cDailyBalance = 0
                        depthsi = 0
                        lDuration = 0
                        cPrint = 0
                        cFilterD = 0
                        Balanceinterest = 0
                        depodthsi = 0
                        printf = 0
                        printS = 0
                        ' Grouped modes derive a key for each row and compare it, trimmed and
                        ' lowercased, with the previous key. A change closes the previous group.
                        ' Keys that differ only in case or surrounding spaces stay in one group.
                        If GroupByCombo.SelectedIndex = 1 Or GroupByCombo.SelectedIndex = 2 Or GroupByCombo.SelectedIndex = 4 Then
                            If GroupByCombo.SelectedIndex = 1 Then
                                ' The key from the first grouping is column 6469. When
                                ' ShowSubNameCheck is ticked, CachedText1480 and column 6028 are
                                ' appended, with the separator left out when 6469 is blank.
                                CurrentAccountNo = DataHelpers.Db.reader(StringTable.StringAt6469()).ToString().Trim() & IIf(ShowSubNameCheck.Checked, IIf(DataHelpers.Db.reader(StringTable.StringAt6469()).ToString().Trim() = StringTable.BlankText(), StringTable.BlankText(), StringTable.CachedText1480()) & DataHelpers.Db.reader(StringTable.CachedText6028()), StringTable.BlankText())
                            ElseIf GroupByCombo.SelectedIndex = 4 Then
                                ' In mode 4, a row with a positive 6533 value and a nonblank 18250
                                ' gets a blank key and so does not start a group. Otherwise the
                                ' key is column 18249, which is also used when reading those
                                ' columns throws.
                                Try
                                    If DataHelpers.Db.reader(StringTable.StringAt6533()) > 0 And DataHelpers.Db.reader(StringTable.CachedString18250()).ToString().Trim() <> StringTable.BlankText() Then
                                        CurrentAccountNo = StringTable.BlankText()
                                    Else
                                        CurrentAccountNo = DataHelpers.Db.reader(StringTable.CachedString18249()).ToString().Trim()
                                    End If
                                Catch ex As Exception
                                    CurrentAccountNo = DataHelpers.Db.reader(StringTable.CachedString18249()).ToString().Trim()
                                End Try
                            Else
                                CurrentAccountNo = DataHelpers.Db.reader(StringTable.CachedString18251()).ToString().Trim()
                            End If
                            If PrevAccountNo.Trim().ToLower() <> CurrentAccountNo.Trim().ToLower() Then
                                ' With previous-year data on, the first key is simply adopted. On
                                ' a later change, the group just finished is rendered under its
                                ' plain key before the new key is taken.
                                If PreviousYearCheck.Checked Then
                                    If PrevAccountNo.Trim() = StringTable.BlankText() Then
                                        PrevAccountNo = CurrentAccountNo
                                    ElseIf PrevAccountNo.Trim().ToLower() <> CurrentAccountNo.Trim().ToLower() Then
                                        ' Groups are joined into BB with nothing before the first
                                        ' one. Between groups, ReportHelpers.DefaultSlot is used
                                        ' when PageBreakCheck is ticked and GroupSeparator
                                        ' otherwise. calInterestGroup and rPRinter are passed to
                                        ' RenderGroup as the same objects, and this method does
                                        ' not clear them afterwards.
                                        BB = BB + (IIf(BB.Trim() = StringTable.BlankText(), StringTable.BlankText(), IIf(PageBreakCheck.Checked, ReportHelpers.DefaultSlot, StringTable.GroupSeparator())) & Me.RenderGroup(calInterestGroup, allHistoryGroup, cHeaderArr, PrevAccountNo, maccOb, CInt(cFDx), rPRinter))
                                        PrevAccountNo = CurrentAccountNo
                                    End If
                                    ' The new key's row id is added to cIdList, which the
                                    ' post-loop pass uses. That key's previous-year rows are then
                                    ' read on the previous-year connection, matched on column 6469
                                    ' for the first grouping, and otherwise on 18249 or NameColumn
                                    ' depending on ShowSubNameCheck. Doubling each single quote
                                    ' keeps a key containing an apostrophe inside the quoted text.
                                    If PrevAccountNo.Trim() <> StringTable.BlankText() Then
                                        cIdList = cIdList + (IIf(cIdList.Trim() <> StringTable.BlankText(), StringTable.GetString1076(), StringTable.BlankText()) + DataHelpers.Db.reader(StringTable.CachedString784()).ToString())
                                        cmdGroup = New OleDbCommand(StringTable.LookupString18599() & IIf(GroupByCombo.SelectedIndex = 1, StringTable.StringAt6469(), IIf(ShowSubNameCheck.Checked, StringTable.CachedString18249(), StringTable.NameColumn())) & StringTable.CachedString9693() & PrevAccountNo.Replace("'", "''") & StringTable.GetString1059() & CB, CboConnObj)
                                        readerGroup = cmdGroup.ExecuteReader()
                                        While readerGroup.Read()
                                            ' The previous-year rows for a key are built with the
                                            ' same steps as the ungrouped previous-year rows:
                                            ' numbered sets, optional detail entries, balance
                                            ' interest and the 18597 interest. Here too cPrint
                                            ' carries across these rows, since it is only reset
                                            ' for each current row.
                                            ReDim cPrintArr(cPrintArr.Length - 1)
                                            cTotalDeposit = 0
                                            cqA = 0
                                            cDeductInterest = 0
                                            csumrecord = 0
                                            Tbalance = CDbl(readerGroup(StringTable.GetStringSlot2512()))
                                            If cFDx = 2 Or cFDx = 5 Then
                                                groupCol = 1
                                                Do
                                                    If readerGroup(StringTable.GetStringSlot2491() & groupCol) > 0 And readerGroup(StringTable.AmountColumnPrefix() & groupCol) <> 0 Then
                                                        If readerGroup(StringTable.GetStringSlot2484() & groupCol) > 0 Then
                                                            cTotalDeposit += readerGroup(StringTable.AmountColumnPrefix() & groupCol)
                                                            csumrecord += readerGroup(StringTable.GetStringSlot2495() & groupCol)
                                                            cDeductInterest += readerGroup(StringTable.GetStringSlot2494() & groupCol)
                                                            cqA += readerGroup(StringTable.GetStringSlot2493() & groupCol)
                                                        Else
                                                            Tbalance += readerGroup(StringTable.AmountColumnPrefix() & groupCol)
                                                        End If
                                                    Else
                                                        Tbalance += readerGroup(StringTable.AmountColumnPrefix() & groupCol)
                                                    End If
                                                    groupCol += 1
                                                Loop While groupCol <= 5
                                            End If
                                            groupInterest = 0
                                            If Not IsNothing(interestDetail) Then
                                                _dbCommand = New OleDbCommand(StringTable.LookupString18596() & IIf(Mode = BalanceTools.Choice33, 1, 2) & StringTable.StringAt7263() & readerGroup(StringTable.IdColumn()), CboConnObj)
                                                _dbReader = _dbCommand.ExecuteReader()
                                                While _dbReader.Read()
                                                    lDuration = ToolModule.GetDateDifference(CStr(readerGroup(StringTable.StringAt7231())), CStr(_dbReader(StringTable.DateColumn())), True)
                                                    lDuration = IIf(lDuration > 0, lDuration, 0)
                                                    If nAnnualRateNumber <> 0 Then
                                                        If _dbReader(StringTable.TypeColumn()) = 1 Then
                                                            groupInterest = NewLateBinding.LateGet(Nothing, GetType(Math), StringTable.StringAt7285(), New Object() {_dbReader(StringTable.AmountColumn()) * lDuration * nAnnualRateNumber / (nDayBase * 100), 2}, Nothing, Nothing, Nothing)
                                                            cPrint += groupInterest
                                                        Else
                                                            groupInterest = 0
                                                        End If
                                                    Else
                                                        groupInterest = 0
                                                    End If
                                                    interestDetail.Add(New Object() {StartDateBox.SetDateInShowFormat(CStr(_dbReader(StringTable.DateColumn())), True), ReportHelpers.FormatNumberValue(_dbReader(StringTable.AmountColumn()), StringTable.AmountFormat()), IIf(_dbReader(StringTable.TypeColumn()) = 1, StringTable.TypeOneLabel(), IIf(_dbReader(StringTable.TypeColumn()) = 2, StringTable.GetString3807(), StringTable.LazyString2147())), ReportHelpers.FormatNumberValue(lDuration, StringTable.LookupString15360()), ReportHelpers.FormatNumberValue(groupInterest, StringTable.CachedString18220())})
                                                    cFilterD += IIf(_dbReader(StringTable.TypeColumn()) = 1, _dbReader(StringTable.AmountColumn()), 0)
                                                    Balanceinterest += IIf(_dbReader(StringTable.TypeColumn()) = 2, _dbReader(StringTable.AmountColumn()), 0)
                                                    depodthsi += IIf(_dbReader(StringTable.TypeColumn()) = 3, _dbReader(StringTable.AmountColumn()), 0)
                                                End While
                                                DataHelpers.CloseReader(_dbCommand, _dbReader, Nothing)
                                            End If
                                            cDailyBalance = CDbl(readerGroup(StringTable.StringAt6508()))
                                            If readerGroup(StringTable.LookupString18597()) = readerGroup(StringTable.AmountColumn()) Then
                                                If readerGroup(StringTable.LookupString18598()) <> StringTable.BlankText() Then lDuration = ToolModule.GetDateDifference(CStr(readerGroup(StringTable.StringAt7231())), CStr(readerGroup(StringTable.LookupString18598())), True)
                                            Else
                                                If Val(DataHelpers.ClosingDate) > Val(readerGroup(StringTable.StringAt7231())) Then lDuration = ReportHelpers.FormatNumberValue(ToolModule.GetDateDifference(CStr(readerGroup(StringTable.StringAt7231())), DataHelpers.ClosingDate, True), StringTable.GetString9040())
                                            End If
                                            groupInterest = 0
                                            groupDays = CInt(lDuration)
                                            If nAnnualRateNumber <> 0 Then
                                                If cDailyBalance > 0 Then
                                                    groupInterest = NewLateBinding.LateGet(Nothing, GetType(Math), StringTable.StringAt7285(), New Object() {cDailyBalance * groupDays * nAnnualRateNumber / (nDayBase * 100), 2}, Nothing, Nothing, Nothing)
                                                    cPrint += groupInterest
                                                Else
                                                    groupInterest = 0
                                                End If
                                                If Not IsNothing(interestDetail) Then
                                                    If cDailyBalance > 0 And groupDays > 0 And cFilterD > 0 Then interestDetail.Add(New Object() {StringTable.StringAt6392(), ReportHelpers.FormatNumberValue(cDailyBalance, StringTable.AmountFormat()), StringTable.LazyString2010(), ReportHelpers.FormatNumberValue(groupDays, StringTable.LookupString15360()), ReportHelpers.FormatNumberValue(groupInterest, StringTable.CachedString18220())})
                                                End If
                                                If readerGroup(StringTable.LookupString18598()) <> StringTable.BlankText() Then
                                                    groupDays = CInt(ToolModule.GetDateDifference(CStr(readerGroup(StringTable.StringAt7231())), CStr(readerGroup(StringTable.LookupString18598())), True))
                                                Else
                                                    groupDays = 0
                                                End If
                                                If groupDays > 0 Then
                                                    groupInterest += readerGroup(StringTable.LookupString18597()) * groupDays * nAnnualRateNumber / (nDayBase * 100)
                                                    cPrint += readerGroup(StringTable.LookupString18597()) * groupDays * nAnnualRateNumber / (nDayBase * 100)
                                                End If
                                                depthsi = IIf(cPrint - Balanceinterest > 0, cPrint - Balanceinterest, 0)
                                            End If
                                            cPrintArr(0) = ToolModule.SetDateInShowFormat(CStr(readerGroup(StringTable.DateColumn())))
                                            cPrintArr(1) = Me.FormatReference(CStr(readerGroup(StringTable.GetCachedString7866())))
                                            If readerGroup(StringTable.StringAt6533()) > 0 Then
                                                cPrintArr(2) = DataHelpers.PadText(readerGroup(StringTable.StringAt6439()).ToString(), 21, " "c).Trim()
                                            Else
                                                cPrintArr(2) = DataHelpers.PadText(CStr(DataHelpers.ReadScalar(DataHelpers.DataConnection.connectionString, CStr(StringTable.NameQueryPrefix() & readerGroup(StringTable.LazyString2009())), True)), 21, " "c).Trim()
                                            End If
                                            If cFDx = 4 Then
                                                cPrintArr(3) = ReportHelpers.FormatNumberValue(readerGroup(StringTable.AmountColumn()), StringTable.CachedText1523())
                                                Try
                                                    cPrintArr(4) = ReportHelpers.FormatNumberValue(readerGroup(StringTable.GetString802()) + readerGroup(StringTable.StringAt7416()), StringTable.CachedText1523())
                                                Catch ex As Exception
                                                    cPrintArr(4) = ReportHelpers.FormatNumberValue(readerGroup(StringTable.GetString802()), StringTable.CachedText1523())
                                                End Try
                                                cPrintArr(6) = StartDateBox.SetDateInShowFormat(CStr(readerGroup(StringTable.LookupString18598())), True)
                                                cPrintArr(7) = ReportHelpers.FormatNumberValue(readerGroup(StringTable.LookupString18597()), StringTable.CachedText1523())
                                                cPrintArr(8) = ReportHelpers.FormatNumberValue(readerGroup(StringTable.StringAt6511()), StringTable.CachedText1523())
                                                cPrintArr(9) = ReportHelpers.FormatNumberValue(readerGroup(StringTable.LookupString18597()) + readerGroup(StringTable.StringAt6511()), StringTable.CachedText1523())
                                                cPrintArr(10) = StartDateBox.SetDateInShowFormat(CStr(readerGroup(StringTable.StringAt7231())), True)
                                                cPrintArr(11) = ReportHelpers.FormatNumberValue(lDuration, StringTable.GetString9040())
                                                cPrintArr(12) = ReportHelpers.FormatNumberValue(cDailyBalance, StringTable.CachedText1523())
                                                cPrintArr(13) = ReportHelpers.FormatNumberValue(depthsi, StringTable.CachedText1523())
                                                cPrintArr(14) = ReportHelpers.FormatNumberValue(cDailyBalance + depthsi, StringTable.CachedText1523())
                                                rPRinter(0) += readerGroup(StringTable.AmountColumn())
                                                rPRinter(1) += readerGroup(StringTable.GetString802())
                                                Try
                                                    rPRinter(1) += readerGroup(StringTable.StringAt7416())
                                                Catch ex As Exception
                                                End Try
                                                rPRinter(2) += readerGroup(StringTable.LookupString18597())
                                                rPRinter(3) += readerGroup(StringTable.StringAt6511())
                                                rPRinter(4) += readerGroup(StringTable.LookupString18597()) + readerGroup(StringTable.StringAt6511())
                                                rPRinter(5) += cDailyBalance
                                                rPRinter(6) += depthsi
                                                rPRinter(7) += cDailyBalance + depthsi
                                            Else
                                                cPrintArr(3) = ReportHelpers.FormatNumberValue(readerGroup(StringTable.AmountColumn()), StringTable.CachedText1523())
                                                Try
                                                    cPrintArr(4) = ReportHelpers.FormatNumberValue(readerGroup(StringTable.GetString802()) + readerGroup(StringTable.StringAt7416()), StringTable.CachedText1523())
                                                Catch ex As Exception
                                                    cPrintArr(4) = ReportHelpers.FormatNumberValue(readerGroup(StringTable.GetString802()), StringTable.CachedText1523())
                                                End Try
                                                cPrintArr(5) = StartDateBox.SetDateInShowFormat(CStr(readerGroup(StringTable.StringAt7231())), True)
                                                cPrintArr(6) = ReportHelpers.FormatNumberValue(lDuration, StringTable.GetString9040())
                                                cPrintArr(7) = ReportHelpers.FormatNumberValue(readerGroup(StringTable.LookupString18597()), StringTable.CachedText1523())
                                                cPrintArr(8) = ReportHelpers.FormatNumberValue(readerGroup(StringTable.GetString8738()), StringTable.CachedText1523())
                                                cPrintArr(9) = ReportHelpers.FormatNumberValue(readerGroup(StringTable.LocalizedText7603()), StringTable.CachedText1523())
                                                rPRinter(0) += readerGroup(StringTable.AmountColumn())
                                                rPRinter(1) += readerGroup(StringTable.GetString802())
                                                Try
                                                    rPRinter(1) += readerGroup(StringTable.StringAt7416())
                                                Catch ex As Exception
                                                End Try
                                                rPRinter(2) += readerGroup(StringTable.LookupString18597())
                                                rPRinter(3) += readerGroup(StringTable.GetString8738())
                                                rPRinter(4) += readerGroup(StringTable.LocalizedText7603())
                                                cPrintArr(10) = ReportHelpers.FormatNumberValue(cPrint, StringTable.CachedText1523())
                                                rPRinter(5) += cPrint
                                            End If
                                            ' Every previous-year row for the key is added to
                                            ' calInterestGroup, and irst moves on for each, so
                                            ' numbering stays continuous with the current rows.
                                            calInterestGroup.Add(cPrintArr)
                                            irst += 1
                                        End While
                                        DataHelpers.CloseReader(cmdGroup, readerGroup, Nothing)
                                    End If
                                End If
                                ' Without previous-year data, a key change renders the finished
                                ' group only when a previous key exists, which skips the very
                                ' first row. The new key then becomes the current group.
                                If Not PreviousYearCheck.Checked Then
                                    If PrevAccountNo.Trim() <> StringTable.BlankText() Then BB = BB + (IIf(BB.Trim() = StringTable.BlankText(), StringTable.BlankText(), IIf(PageBreakCheck.Checked, ReportHelpers.DefaultSlot, StringTable.GroupSeparator())) & Me.RenderGroup(calInterestGroup, allHistoryGroup, cHeaderArr, PrevAccountNo, maccOb, CInt(cFDx), rPRinter))
                                Else
                                    ' With previous-year data, the group is labelled with the key
                                    ' plus a suffix made from RunCounter minus 1, CachedText1480
                                    ' and characters 3 and 4 of RunCounter. For a RunCounter of
                                    ' 1234 the pieces are 1233 and "34". This happens before the
                                    ' current row is added below.
                                    BB = BB + (IIf(BB.Trim() = StringTable.BlankText(), StringTable.BlankText(), IIf(PageBreakCheck.Checked, ReportHelpers.DefaultSlot, StringTable.GroupSeparator())) & Me.RenderGroup(calInterestGroup, allHistoryGroup, cHeaderArr, PrevAccountNo & StringTable.YearSuffixOpen() & (DataHelpers.RunCounter - 1) & StringTable.CachedText1480() & Mid(CStr(DataHelpers.RunCounter), 3, 2) & StringTable.ListEndText(), maccOb, CInt(cFDx), rPRinter))
                                End If
                                PrevAccountNo = CurrentAccountNo
                            End If
                            ' A blank previous key takes the current key even when no change was
                            ' detected, so a group that starts with blank keys is named after the
                            ' first nonblank one.
                            If PrevAccountNo.Trim() = StringTable.BlankText() Then PrevAccountNo = CurrentAccountNo
                        End If

                        ' The name and detail come from two ReadScalar lookups on column 2009.
                        ' When 6533 is positive they are replaced by columns 6439 and 7613 of the
                        ' row. Both lookups run in either case.
                        sItemName = CStr(DataHelpers.ReadScalar(DataHelpers.DataConnection.connectionString, CStr(StringTable.NameQueryPrefix() & DataHelpers.Db.reader(StringTable.LazyString2009())), True))
                        sItemDetail = CStr(DataHelpers.ReadScalar(DataHelpers.DataConnection.connectionString, CStr(StringTable.CachedText1527() & DataHelpers.Db.reader(StringTable.LazyString2009())), True))
                        If DataHelpers.Db.reader(StringTable.StringAt6533()) > 0 Then
                            sItemName = DataHelpers.Db.reader(StringTable.StringAt6439()).ToString().Trim()
                            sItemDetail = DataHelpers.Db.reader(StringTable.LocalizedText7613()).ToString()
                        End If
                        cTotalDeposit = 0
                        csumrecord = 0
                        cDeductInterest = 0
                        cqA = 0
                        ' The same five-set split as in the previous-year loops runs here for
                        ' layouts 2 and 5. It fills cTotalDeposit, csumrecord, cDeductInterest,
                        ' cqA and Tbalance for the current row.
                        Tbalance = CDbl(DataHelpers.Db.reader(StringTable.GetStringSlot2512()))
                        If cFDx = 2 Or cFDx = 5 Then
                            itemCol = 1
                            Do
                                If DataHelpers.Db.reader(StringTable.GetStringSlot2491() & itemCol) > 0 And DataHelpers.Db.reader(StringTable.AmountColumnPrefix() & itemCol) <> 0 Then
                                    If DataHelpers.Db.reader(StringTable.GetStringSlot2484() & itemCol) > 0 Then
                                        cTotalDeposit += DataHelpers.Db.reader(StringTable.AmountColumnPrefix() & itemCol)
                                        csumrecord += DataHelpers.Db.reader(StringTable.GetStringSlot2495() & itemCol)
                                        cDeductInterest += DataHelpers.Db.reader(StringTable.GetStringSlot2494() & itemCol)
                                        cqA += DataHelpers.Db.reader(StringTable.GetStringSlot2493() & itemCol)
                                    Else
                                        Tbalance += DataHelpers.Db.reader(StringTable.AmountColumnPrefix() & itemCol)
                                    End If
                                Else
                                    Tbalance += DataHelpers.Db.reader(StringTable.AmountColumnPrefix() & itemCol)
                                End If
                                itemCol += 1
                            Loop While itemCol <= 5
                        End If

                        ' A summary row holds the date, reference, name, detail, amount, and three
                        ' kind columns that start as a formatted 0. The amount is always added to
                        ' total 0, even when the kind goes to no column.
                        Select Case cFDx
                            Case 1
                                cPrintArr(0) = StartDateBox.SetDateInShowFormat(CStr(DataHelpers.Db.reader(StringTable.DateColumn())), True)
                                cPrintArr(1) = Me.FormatReference(CStr(DataHelpers.Db.reader(StringTable.GetCachedString7866())))
                                cPrintArr(2) = sItemName
                                cPrintArr(3) = sItemDetail
                                cPrintArr(4) = ReportHelpers.FormatNumberValue(DataHelpers.Db.reader(StringTable.AmountColumn()), StringTable.CachedText1523())
                                cPrintArr(5) = ReportHelpers.FormatNumberValue(0, StringTable.CachedText1523())
                                cPrintArr(6) = ReportHelpers.FormatNumberValue(0, StringTable.CachedText1523())
                                cPrintArr(7) = ReportHelpers.FormatNumberValue(0, StringTable.CachedText1523())
                                ' Column 2388 holds the row's kind. A kind whose box is not
                                ' checked leaves all three kind columns at 0 and adds nothing to
                                ' totals 1 to 3.
                                Select Case DataHelpers.Db.reader(StringTable.GetStringSlot2388())
                                    Case 4
                                        If KindFourCheck.Checked Then
                                            cPrintArr(5) = ReportHelpers.FormatNumberValue(DataHelpers.Db.reader(StringTable.LocalizedText7603()), StringTable.CachedText1523())
                                            rPRinter(1) += DataHelpers.Db.reader(StringTable.LocalizedText7603())
                                        End If
                                    Case 3
                                        If KindThreeCheck.Checked Then
                                            ' The checked kinds fill columns 5, 6 and 7 from left
                                            ' to right in the order Four, Three, Two. A kind-3 row
                                            ' goes to column 5 when Three is alone, or paired with
                                            ' Two, since And binds tighter than Or in this test.
                                            ' Otherwise it goes to column 6, for example with Four
                                            ' and Three checked, or with all three. Kinds 4 and 3
                                            ' show column 7603.
                                            If fb = StringTable.LookupString18554() Or fb = StringTable.LookupString18551() And KindTwoCheck.Checked Then
                                                cPrintArr(5) = ReportHelpers.FormatNumberValue(DataHelpers.Db.reader(StringTable.LocalizedText7603()), StringTable.CachedText1523())
                                                rPRinter(1) += DataHelpers.Db.reader(StringTable.LocalizedText7603())
                                            Else
                                                cPrintArr(6) = ReportHelpers.FormatNumberValue(DataHelpers.Db.reader(StringTable.LocalizedText7603()), StringTable.CachedText1523())
                                                rPRinter(2) += DataHelpers.Db.reader(StringTable.LocalizedText7603())
                                            End If
                                        End If
                                    ' A kind-2 row shows the amount column. It goes to column 5
                                    ' when Two is the only kind checked, to column 6 when exactly
                                    ' two are checked, and to column 7 when all three are.
                                    Case 2
                                        If KindTwoCheck.Checked Then
                                            If fb = StringTable.LookupString18554() Then
                                                cPrintArr(5) = ReportHelpers.FormatNumberValue(DataHelpers.Db.reader(StringTable.AmountColumn()), StringTable.CachedText1523())
                                                rPRinter(1) += DataHelpers.Db.reader(StringTable.AmountColumn())
                                            ElseIf fb = StringTable.LookupString18551() Then
                                                cPrintArr(6) = ReportHelpers.FormatNumberValue(DataHelpers.Db.reader(StringTable.AmountColumn()), StringTable.CachedText1523())
                                                rPRinter(2) += DataHelpers.Db.reader(StringTable.AmountColumn())
                                            Else
                                                cPrintArr(7) = ReportHelpers.FormatNumberValue(DataHelpers.Db.reader(StringTable.AmountColumn()), StringTable.CachedText1523())
                                                rPRinter(3) += DataHelpers.Db.reader(StringTable.AmountColumn())
                                            End If
                                        End If
                                End Select
                                calInterestGroup.Add(cPrintArr)
                                rPRinter(0) += DataHelpers.Db.reader(StringTable.AmountColumn())
                            ' A columnar row shows column 2501 plus cTotalDeposit, the three part
                            ' columns and 2476, their sum, Tbalance and the amount. Example: parts
                            ' 10, 20, 30 and 40 give a sum of 100. Totals 0 to 7 follow the same
                            ' columns.
                            Case 5
                                cPrintArr(0) = StartDateBox.SetDateInShowFormat(CStr(DataHelpers.Db.reader(StringTable.DateColumn())), True)
                                cPrintArr(1) = Me.FormatReference(CStr(DataHelpers.Db.reader(StringTable.GetCachedString7866())))
                                cPrintArr(2) = sItemName
                                cPrintArr(3) = ReportHelpers.FormatNumberValue(DataHelpers.Db.reader(StringTable.GetStringSlot2501()) + cTotalDeposit, StringTable.CachedText1523())
                                cPrintArr(4) = ReportHelpers.FormatNumberValue(DataHelpers.Db.reader(StringTable.PartColumn1()), StringTable.CachedText1523())
                                cPrintArr(5) = ReportHelpers.FormatNumberValue(DataHelpers.Db.reader(StringTable.PartColumn2()), StringTable.CachedText1523())
                                cPrintArr(6) = ReportHelpers.FormatNumberValue(DataHelpers.Db.reader(StringTable.PartColumn3()), StringTable.CachedText1523())
                                cPrintArr(7) = ReportHelpers.FormatNumberValue(DataHelpers.Db.reader(StringTable.GetStringSlot2476()), StringTable.CachedText1523())
                                cPrintArr(8) = ReportHelpers.FormatNumberValue(DataHelpers.Db.reader(StringTable.PartColumn1()) + DataHelpers.Db.reader(StringTable.PartColumn2()) + DataHelpers.Db.reader(StringTable.PartColumn3()) + DataHelpers.Db.reader(StringTable.GetStringSlot2476()), StringTable.CachedText1523())
                                cPrintArr(9) = ReportHelpers.FormatNumberValue(Tbalance, StringTable.CachedText1523())
                                cPrintArr(10) = ReportHelpers.FormatNumberValue(DataHelpers.Db.reader(StringTable.AmountColumn()), StringTable.CachedText1523())
                                calInterestGroup.Add(cPrintArr)
                                rPRinter(0) += DataHelpers.Db.reader(StringTable.GetStringSlot2501()) + cTotalDeposit
                                rPRinter(1) += DataHelpers.Db.reader(StringTable.PartColumn1())
                                rPRinter(2) += DataHelpers.Db.reader(StringTable.PartColumn2())
                                rPRinter(3) += DataHelpers.Db.reader(StringTable.PartColumn3())
                                rPRinter(4) += DataHelpers.Db.reader(StringTable.GetStringSlot2476())
                                rPRinter(5) += DataHelpers.Db.reader(StringTable.PartColumn1()) + DataHelpers.Db.reader(StringTable.PartColumn2()) + DataHelpers.Db.reader(StringTable.PartColumn3()) + DataHelpers.Db.reader(StringTable.GetStringSlot2476())
                                rPRinter(6) += Tbalance
                                rPRinter(7) += DataHelpers.Db.reader(StringTable.AmountColumn())
                            Case 2
                                ' Filtered detail rows start with irst as the row number, followed
                                ' by fields from the record. LoadEntryDetails then fills
                                ' detailRows for the record's id. printf and printS were zeroed
                                ' for this row and are read after the call for the totals.
                                If IsFiltered Then
                                    cPrintArr(0) = irst
                                    cPrintArr(1) = ToolModule.SetDateInShowFormat(CStr(DataHelpers.Db.reader(StringTable.DateColumn())))
                                    cPrintArr(2) = Me.FormatReference(CStr(DataHelpers.Db.reader(StringTable.GetCachedString7866())))
                                    cPrintArr(3) = Trim(DataHelpers.Db.reader(StringTable.StringAt6474()).ToString() & StringTable.GetString1155() & ToolModule.SetDateInShowFormat(CStr(DataHelpers.Db.reader(StringTable.StringAt6471()))))
                                    cPrintArr(4) = StringTable.BlankText()
                                    cPrintArr(5) = DataHelpers.Db.reader(StringTable.LocalizedText7599())
                                    cPrintArr(6) = StringTable.BlankText()
                                    cPrintArr(7) = StringTable.BlankText()
                                    cPrintArr(8) = Trim(DataHelpers.Db.reader(StringTable.CachedText1306()).ToString() & StringTable.GetString1155() & ToolModule.SetDateInShowFormat(CStr(DataHelpers.Db.reader(StringTable.CachedText1305()))))
                                    cPrintArr(9) = DataHelpers.Db.reader(StringTable.LookupString18600())
                                    cPrintArr(10) = DataHelpers.Db.reader(StringTable.LocalizedText7598())
                                    cPrintArr(11) = ReportHelpers.FormatNumberValue(DataHelpers.Db.reader(StringTable.GetStringSlot2501()), StringTable.CachedString18257())
                                    cPrintArr(12) = ReportHelpers.FormatNumberValue(cTotalDeposit + Tbalance, StringTable.CachedText1523())
                                    cPrintArr(13) = ReportHelpers.FormatNumberValue(DataHelpers.Db.reader(StringTable.AmountColumn()), StringTable.CachedString18257())
                                    detailRows = New ArrayList
                                    Me.LoadEntryDetails(detailRows, printf, printS, CInt(DataHelpers.Db.reader(StringTable.IdColumn())), Mode, DataHelpers.Db.connectionString)
                                    ' A record expands into one printed line per detail row. Only
                                    ' the first line carries the record's header fields and the
                                    ' deposit and balance. From the second line on, those header
                                    ' fields are blanked once, and the blanks stay because the
                                    ' same array is reused. If detailRows is empty, the record
                                    ' prints no line but still adds to the totals.
                                    firstDeposit = cTotalDeposit
                                    firstBalance = Tbalance
                                    For detailIndex As Integer = 0 To detailRows.Count - 1
                                        If detailIndex = 1 Then
                                            cPrintArr(0) = StringTable.BlankText()
                                            cPrintArr(1) = StringTable.BlankText()
                                            cPrintArr(2) = StringTable.BlankText()
                                            cPrintArr(3) = StringTable.BlankText()
                                            cPrintArr(5) = StringTable.BlankText()
                                            cPrintArr(8) = StringTable.BlankText()
                                            cPrintArr(9) = StringTable.BlankText()
                                            cPrintArr(10) = StringTable.BlankText()
                                        End If
                                        ' Each line shows detail fields 18, 8 and 3. Column 13 is
                                        ' detail field 14 plus the deposit and balance, which only
                                        ' the first line includes. Example: deposit 100, balance
                                        ' 20 and field 14 values of 5 and 7 give 125 and 7.
                                        cPrintArr(4) = detailRows(detailIndex)(18)
                                        cPrintArr(6) = detailRows(detailIndex)(8)
                                        cPrintArr(7) = detailRows(detailIndex)(3)
                                        cPrintArr(11) = ReportHelpers.FormatNumberValue(detailRows(detailIndex)(14), StringTable.GetString5828())
                                        cPrintArr(12) = ReportHelpers.FormatNumberValue(firstDeposit + firstBalance, StringTable.CachedText1523())
                                        cPrintArr(13) = ReportHelpers.FormatNumberValue(detailRows(detailIndex)(14) + firstDeposit + firstBalance, StringTable.AmountFormat())
                                        ' A clone is added because the same array is changed for
                                        ' the next detail line. Adding cPrintArr itself would make
                                        ' every line show the last one's values.
                                        calInterestGroup.Add(cPrintArr.Clone())
                                        firstDeposit = 0
                                        firstBalance = 0
                                    Next
                                    rPRinter(0) += printS
                                    rPRinter(1) += DataHelpers.Db.reader(StringTable.GetStringSlot2501())
                                    rPRinter(2) += cTotalDeposit + Tbalance
                                    rPRinter(3) += DataHelpers.Db.reader(StringTable.AmountColumn())
                                    ' An emphasised subtotal line is added only when the record
                                    ' has more than one detail line and calInterestGroup already
                                    ' holds more than one row. It is wrapped in EmphasisOpen and
                                    ' GetCachedString8031.
                                    If calInterestGroup.Count > 1 And detailRows.Count > 1 Then
                                        ReDim cPrintArr(cPrintArr.Length - 1)
                                        cPrintArr(0) = StringTable.BlankText()
                                        cPrintArr(1) = StringTable.BlankText()
                                        cPrintArr(2) = StringTable.BlankText()
                                        cPrintArr(3) = StringTable.BlankText()
                                        cPrintArr(4) = StringTable.BlankText()
                                        cPrintArr(5) = StringTable.BlankText()
                                        cPrintArr(6) = StringTable.BlankText()
                                        cPrintArr(7) = StringTable.BlankText()
                                        cPrintArr(8) = StringTable.BlankText()
                                        cPrintArr(9) = StringTable.BlankText()
                                        cPrintArr(10) = StringTable.BlankText()
                                        cPrintArr(11) = StringTable.EmphasisOpen() & ReportHelpers.FormatNumberValue(DataHelpers.Db.reader(StringTable.GetStringSlot2501()), StringTable.CachedText1523()) & StringTable.GetCachedString8031()
                                        cPrintArr(12) = StringTable.EmphasisOpen() & ReportHelpers.FormatNumberValue(cTotalDeposit + Tbalance, StringTable.CachedString18220()) & StringTable.GetCachedString8031()
                                        cPrintArr(13) = StringTable.EmphasisOpen() & ReportHelpers.FormatNumberValue(DataHelpers.Db.reader(StringTable.AmountColumn()), StringTable.CachedString18257()) & StringTable.GetCachedString8031()
                                        calInterestGroup.Add(cPrintArr.Clone())
                                    End If
                                Else
                                    ' Unfiltered detail rows show the row number, date, reference,
                                    ' name and detail. After that come the columns 6445 and 2464,
                                    ' the deposit total, 2501 plus deposit, the four parts,
                                    ' Tbalance and the amount. Columns 5 to 8 and 19 are then
                                    ' filled per entry.
                                    cPrintArr(0) = irst
                                    cPrintArr(1) = ToolModule.SetDateInShowFormat(CStr(DataHelpers.Db.reader(StringTable.DateColumn())))
                                    cPrintArr(2) = Me.FormatReference(CStr(DataHelpers.Db.reader(StringTable.GetCachedString7866())))
                                    cPrintArr(3) = sItemName
                                    cPrintArr(4) = sItemDetail
                                    cPrintArr(5) = StringTable.BlankText()
                                    cPrintArr(6) = StringTable.BlankText()
                                    cPrintArr(7) = StringTable.BlankText()
                                    cPrintArr(8) = StringTable.BlankText()
                                    cPrintArr(9) = ReportHelpers.FormatNumberValue(DataHelpers.Db.reader(StringTable.StringAt6445()), StringTable.CachedString18257())
                                    cPrintArr(10) = ReportHelpers.FormatNumberValue(DataHelpers.Db.reader(StringTable.GetStringSlot2464()), StringTable.CachedString18257())
                                    cPrintArr(11) = ReportHelpers.FormatNumberValue(cTotalDeposit, StringTable.CachedString18257())
                                    cPrintArr(12) = ReportHelpers.FormatNumberValue(DataHelpers.Db.reader(StringTable.GetStringSlot2501()) + cTotalDeposit, StringTable.CachedString18257())
                                    cPrintArr(13) = ReportHelpers.FormatNumberValue(DataHelpers.Db.reader(StringTable.PartColumn1()), StringTable.AmountFormat())
                                    cPrintArr(14) = ReportHelpers.FormatNumberValue(DataHelpers.Db.reader(StringTable.PartColumn2()), StringTable.AmountFormat())
                                    cPrintArr(15) = ReportHelpers.FormatNumberValue(DataHelpers.Db.reader(StringTable.PartColumn3()), StringTable.AmountFormat())
                                    cPrintArr(16) = ReportHelpers.FormatNumberValue(DataHelpers.Db.reader(StringTable.GetStringSlot2476()), StringTable.AmountFormat())
                                    cPrintArr(17) = ReportHelpers.FormatNumberValue(Tbalance, StringTable.CachedText1523())
                                    cPrintArr(18) = ReportHelpers.FormatNumberValue(DataHelpers.Db.reader(StringTable.AmountColumn()), StringTable.CachedString18257())
                                    cPrintArr(19) = StringTable.BlankText()
                                    entryRows = New ArrayList
                                    Me.LoadEntryDetails(entryRows, printf, printS, CInt(DataHelpers.Db.reader(StringTable.IdColumn())), Mode, DataHelpers.Db.connectionString)
                                    ' The record's deposit, accrued, deducted, summed and balance
                                    ' figures are added only into the first entry line's figures
                                    ' and then zeroed. Later lines show only their own entry
                                    ' values.
                                    rowDeposit = cTotalDeposit
                                    rowAccrued = cqA
                                    rowDeduct = cDeductInterest
                                    rowSum = csumrecord
                                    rowBalance = Tbalance
                                    For entryIndex As Integer = 0 To entryRows.Count - 1
                                        If entryIndex = 1 Then
                                            cPrintArr(0) = StringTable.BlankText()
                                            cPrintArr(1) = StringTable.BlankText()
                                            cPrintArr(2) = StringTable.BlankText()
                                            cPrintArr(3) = StringTable.BlankText()
                                            cPrintArr(4) = StringTable.BlankText()
                                        End If
                                        cPrintArr(5) = entryRows(entryIndex)(9)
                                        cPrintArr(6) = entryRows(entryIndex)(8)
                                        ' The decimal places for columns 7 and 8 are read per
                                        ' entry with ReadScalar, keyed on entry field 2. Column 7
                                        ' is blank when entry field 3 is empty. Column 8 uses 2
                                        ' decimals whenever the second count is 0 or less.
                                        decimalsA = CInt(DataHelpers.ReadScalar(DataHelpers.DataConnection.connectionString, CStr(StringTable.GetString8695() & entryRows(entryIndex)(2)), False))
                                        decimalsB = CInt(DataHelpers.ReadScalar(DataHelpers.DataConnection.connectionString, CStr(StringTable.GetString8696() & entryRows(entryIndex)(2)), False))
                                        If Len(entryRows(entryIndex)(3)) > 0 Then
                                            cPrintArr(7) = ReportHelpers.FormatNumberValue(entryRows(entryIndex)(3), StringTable.FormatPrefix() & DataHelpers.BuildDecimalFormat(StringTable.CachedText1466(), decimalsA))
                                        Else
                                            cPrintArr(7) = StringTable.BlankText()
                                        End If
                                        cPrintArr(8) = ReportHelpers.FormatNumberValue(entryRows(entryIndex)(4), StringTable.FormatPrefix() & DataHelpers.BuildDecimalFormat(StringTable.CachedText1466(), CInt(IIf(decimalsB > 0, decimalsB, 2))))
                                        cPrintArr(9) = ReportHelpers.FormatNumberValue(entryRows(entryIndex)(5), StringTable.GetString5828())
                                        cPrintArr(10) = ReportHelpers.FormatNumberValue(entryRows(entryIndex)(6), StringTable.GetString5828())
                                        cPrintArr(11) = ReportHelpers.FormatNumberValue(rowDeposit, StringTable.GetString5828())
                                        cPrintArr(12) = ReportHelpers.FormatNumberValue(entryRows(entryIndex)(7) + rowDeposit, StringTable.GetString5828())
                                        cPrintArr(13) = ReportHelpers.FormatNumberValue(entryRows(entryIndex)(10) + rowAccrued, StringTable.GetString5828())
                                        cPrintArr(14) = ReportHelpers.FormatNumberValue(entryRows(entryIndex)(11) + rowDeduct, StringTable.GetString5828())
                                        cPrintArr(15) = ReportHelpers.FormatNumberValue(entryRows(entryIndex)(12) + rowSum, StringTable.GetString5828())
                                        cPrintArr(16) = ReportHelpers.FormatNumberValue(entryRows(entryIndex)(13), StringTable.GetString5828())
                                        cPrintArr(17) = ReportHelpers.FormatNumberValue(rowBalance, StringTable.CachedText1523())
                                        ' Column 18 adds entry field 14 to all five carried record
                                        ' figures, so on the first line it includes the whole
                                        ' record and on later lines only field 14.
                                        cPrintArr(18) = ReportHelpers.FormatNumberValue(entryRows(entryIndex)(14) + rowDeposit + rowBalance + rowAccrued + rowDeduct + rowSum, StringTable.AmountFormat())
                                        cPrintArr(19) = entryRows(entryIndex)(17)
                                        ' The extra columns follow the enabled extras. With both
                                        ' on, column 20 takes field 15 and column 21 takes field
                                        ' 16, and they add to totals 11 and 12 when their total
                                        ' flags equal GetString1018 and the values are numeric.
                                        ' With only one extra on, that extra always uses column 20
                                        ' and total 11.
                                        If ImportModule.RecordValues(ImportModule.FirstExtraIndex) = StringTable.GetString1018() And ImportModule.RecordValues(ImportModule.SecondExtraIndex) = StringTable.GetString1018() Then
                                            cPrintArr(20) = entryRows(entryIndex)(15)
                                            If ImportModule.RecordValues(ImportModule.FirstExtraTotalIndex) = StringTable.GetString1018() And IsNumeric(entryRows(entryIndex)(15)) Then rPRinter(11) += entryRows(entryIndex)(15)
                                            cPrintArr(21) = entryRows(entryIndex)(16)
                                            If ImportModule.RecordValues(ImportModule.SecondExtraTotalIndex) = StringTable.GetString1018() And IsNumeric(entryRows(entryIndex)(16)) Then rPRinter(12) += entryRows(entryIndex)(16)
                                        ElseIf ImportModule.RecordValues(ImportModule.FirstExtraIndex) = StringTable.GetString1018() Then
                                            cPrintArr(20) = entryRows(entryIndex)(15)
                                            If ImportModule.RecordValues(ImportModule.FirstExtraTotalIndex) = StringTable.GetString1018() And IsNumeric(entryRows(entryIndex)(15)) Then rPRinter(11) += entryRows(entryIndex)(15)
                                        ElseIf ImportModule.RecordValues(ImportModule.SecondExtraIndex) = StringTable.GetString1018() Then
                                            cPrintArr(20) = entryRows(entryIndex)(16)
                                            If ImportModule.RecordValues(ImportModule.SecondExtraTotalIndex) = StringTable.GetString1018() And IsNumeric(entryRows(entryIndex)(16)) Then rPRinter(11) += entryRows(entryIndex)(16)
                                        End If
                                        calInterestGroup.Add(cPrintArr.Clone())
                                        rowDeposit = 0
                                        rowAccrued = 0
                                        rowDeduct = 0
                                        rowSum = 0
                                        rowBalance = 0
                                    Next
                                    ' Record totals are added once per record, not once per entry
                                    ' line, except printS and printf, which come from
                                    ' LoadEntryDetails for the whole record.
                                    rPRinter(0) += printS
                                    rPRinter(1) += printf
                                    rPRinter(2) += DataHelpers.Db.reader(StringTable.GetStringSlot2464())
                                    rPRinter(3) += cTotalDeposit
                                    rPRinter(4) += DataHelpers.Db.reader(StringTable.GetStringSlot2501()) + cTotalDeposit
                                    rPRinter(5) += DataHelpers.Db.reader(StringTable.PartColumn1())
                                    rPRinter(6) += DataHelpers.Db.reader(StringTable.PartColumn2())
                                    rPRinter(7) += DataHelpers.Db.reader(StringTable.PartColumn3())
                                    rPRinter(8) += DataHelpers.Db.reader(StringTable.GetStringSlot2476())
                                    rPRinter(9) += Tbalance
                                    rPRinter(10) += DataHelpers.Db.reader(StringTable.AmountColumn())
                                    ' The subtotal line has the same width as the row. Column 10
                                    ' is shown only when column 2464 is nonzero, and extra column
                                    ' 20, and column 21 when both extras are on, are blanked so
                                    ' the line lines up with the detail rows.
                                    If calInterestGroup.Count > 1 And entryRows.Count > 1 Then
                                        ReDim cPrintArr(cPrintArr.Length - 1)
                                        cPrintArr(0) = StringTable.BlankText()
                                        cPrintArr(1) = StringTable.BlankText()
                                        cPrintArr(2) = StringTable.BlankText()
                                        cPrintArr(3) = StringTable.BlankText()
                                        cPrintArr(4) = StringTable.BlankText()
                                        cPrintArr(5) = StringTable.BlankText()
                                        cPrintArr(6) = StringTable.BlankText()
                                        cPrintArr(7) = StringTable.BlankText()
                                        cPrintArr(8) = StringTable.BlankText()
                                        cPrintArr(8) = StringTable.BlankText()
                                        cPrintArr(9) = StringTable.EmphasisOpen() & ReportHelpers.FormatNumberValue(printf, StringTable.CachedText1523()) & StringTable.GetCachedString8031()
                                        If DataHelpers.Db.reader(StringTable.GetStringSlot2464()) <> 0 Then
                                            cPrintArr(10) = StringTable.EmphasisOpen() & ReportHelpers.FormatNumberValue(DataHelpers.Db.reader(StringTable.GetStringSlot2464()), StringTable.AmountFormat()) & StringTable.GetCachedString8031()
                                        Else
                                            cPrintArr(10) = StringTable.BlankText()
                                        End If
                                        cPrintArr(11) = StringTable.EmphasisOpen() & ReportHelpers.FormatNumberValue(cTotalDeposit, StringTable.CachedText1523()) & StringTable.GetCachedString8031()
                                        cPrintArr(12) = StringTable.EmphasisOpen() & ReportHelpers.FormatNumberValue(DataHelpers.Db.reader(StringTable.GetStringSlot2501()) + cTotalDeposit, StringTable.CachedText1523()) & StringTable.GetCachedString8031()
                                        cPrintArr(13) = StringTable.EmphasisOpen() & ReportHelpers.FormatNumberValue(DataHelpers.Db.reader(StringTable.PartColumn1()), StringTable.CachedString18220()) & StringTable.GetCachedString8031()
                                        cPrintArr(14) = StringTable.EmphasisOpen() & ReportHelpers.FormatNumberValue(DataHelpers.Db.reader(StringTable.PartColumn2()), StringTable.CachedString18220()) & StringTable.GetCachedString8031()
                                        cPrintArr(15) = StringTable.EmphasisOpen() & ReportHelpers.FormatNumberValue(DataHelpers.Db.reader(StringTable.PartColumn3()), StringTable.CachedString18220()) & StringTable.GetCachedString8031()
                                        cPrintArr(16) = StringTable.EmphasisOpen() & ReportHelpers.FormatNumberValue(DataHelpers.Db.reader(StringTable.GetStringSlot2476()), StringTable.CachedString18220()) & StringTable.GetCachedString8031()
                                        cPrintArr(17) = StringTable.EmphasisOpen() & ReportHelpers.FormatNumberValue(Tbalance, StringTable.CachedString18220()) & StringTable.GetCachedString8031()
                                        cPrintArr(18) = StringTable.EmphasisOpen() & ReportHelpers.FormatNumberValue(DataHelpers.Db.reader(StringTable.AmountColumn()), StringTable.CachedString18257()) & StringTable.GetCachedString8031()
                                        cPrintArr(19) = StringTable.BlankText()
                                        If ImportModule.RecordValues(ImportModule.FirstExtraIndex) = StringTable.GetString1018() Or ImportModule.RecordValues(ImportModule.SecondExtraIndex) = StringTable.GetString1018() Then
                                            cPrintArr(20) = StringTable.BlankText()
                                            If ImportModule.RecordValues(ImportModule.FirstExtraIndex) = StringTable.GetString1018() And ImportModule.RecordValues(ImportModule.SecondExtraIndex) = StringTable.GetString1018() Then cPrintArr(21) = StringTable.BlankText()
                                        End If
                                        calInterestGroup.Add(cPrintArr.Clone())
                                    End If
                                End If
                            ' Layouts 3 and 4 use the same interest steps as the previous-year
                            ' rows, but on the current connection and with accumulators zeroed for
                            ' each row. cPrint in column 10 is therefore the interest for this
                            ' record alone.
                            Case 3, 4
                                itemInterest = 0
                                If Not IsNothing(interestDetail) Then
                                    _dbCommand = New OleDbCommand(StringTable.LookupString18596() & IIf(Mode = BalanceTools.Choice33, 1, 2) & StringTable.StringAt7263() & DataHelpers.Db.reader(StringTable.IdColumn()), DataHelpers.Db.connectionString)
                                    _dbReader = _dbCommand.ExecuteReader()
                                    While _dbReader.Read()
                                        lDuration = ToolModule.GetDateDifference(CStr(DataHelpers.Db.reader(StringTable.StringAt7231())), CStr(_dbReader(StringTable.DateColumn())), True)
                                        lDuration = IIf(lDuration > 0, lDuration, 0)
                                        If nAnnualRateNumber <> 0 Then
                                            If _dbReader(StringTable.TypeColumn()) = 1 Then
                                                itemInterest = NewLateBinding.LateGet(Nothing, GetType(Math), StringTable.StringAt7285(), New Object() {_dbReader(StringTable.AmountColumn()) * lDuration * nAnnualRateNumber / (nDayBase * 100), 2}, Nothing, Nothing, Nothing)
                                                cPrint += itemInterest
                                            Else
                                                itemInterest = 0
                                            End If
                                        Else
                                            itemInterest = 0
                                        End If
                                        interestDetail.Add(New Object() {StartDateBox.SetDateInShowFormat(CStr(_dbReader(StringTable.DateColumn())), True), ReportHelpers.FormatNumberValue(_dbReader(StringTable.AmountColumn()), StringTable.AmountFormat()), IIf(_dbReader(StringTable.TypeColumn()) = 1, StringTable.TypeOneLabel(), IIf(_dbReader(StringTable.TypeColumn()) = 2, StringTable.GetString3807(), StringTable.LazyString2147())), ReportHelpers.FormatNumberValue(lDuration, StringTable.LookupString15360()), ReportHelpers.FormatNumberValue(itemInterest, StringTable.CachedString18220())})
                                        cFilterD += IIf(_dbReader(StringTable.TypeColumn()) = 1, _dbReader(StringTable.AmountColumn()), 0)
                                        Balanceinterest += IIf(_dbReader(StringTable.TypeColumn()) = 2, _dbReader(StringTable.AmountColumn()), 0)
                                        depodthsi += IIf(_dbReader(StringTable.TypeColumn()) = 3, _dbReader(StringTable.AmountColumn()), 0)
                                    End While
                                    DataHelpers.CloseReader(_dbCommand, _dbReader, Nothing)
                                End If
                                ' cDailyBalance comes from column 6508. Here lDuration was zeroed
                                ' at the start of the row, so when neither branch sets it, the day
                                ' count stays 0 and no balance interest is computed.
                                cDailyBalance = CDbl(DataHelpers.Db.reader(StringTable.StringAt6508()))
                                If DataHelpers.Db.reader(StringTable.LookupString18597()) = DataHelpers.Db.reader(StringTable.AmountColumn()) Then
                                    If DataHelpers.Db.reader(StringTable.LookupString18598()) <> StringTable.BlankText() Then lDuration = ToolModule.GetDateDifference(CStr(DataHelpers.Db.reader(StringTable.StringAt7231())), CStr(DataHelpers.Db.reader(StringTable.LookupString18598())), True)
                                Else
                                    If Val(DataHelpers.ClosingDate) > Val(DataHelpers.Db.reader(StringTable.StringAt7231())) Then lDuration = ReportHelpers.FormatNumberValue(ToolModule.GetDateDifference(CStr(DataHelpers.Db.reader(StringTable.StringAt7231())), DataHelpers.ClosingDate, True), StringTable.GetString9040())
                                End If
                                itemInterest = 0
                                itemDays = CInt(lDuration)
                                If nAnnualRateNumber <> 0 Then
                                    If cDailyBalance > 0 Then
                                        itemInterest = NewLateBinding.LateGet(Nothing, GetType(Math), StringTable.StringAt7285(), New Object() {cDailyBalance * itemDays * nAnnualRateNumber / (nDayBase * 100), 2}, Nothing, Nothing, Nothing)
                                        cPrint += itemInterest
                                    Else
                                        itemInterest = 0
                                    End If
                                    If Not IsNothing(interestDetail) Then
                                        If cDailyBalance > 0 And itemDays > 0 And cFilterD > 0 Then interestDetail.Add(New Object() {StringTable.StringAt6392(), ReportHelpers.FormatNumberValue(cDailyBalance, StringTable.AmountFormat()), StringTable.LazyString2010(), ReportHelpers.FormatNumberValue(itemDays, StringTable.LookupString15360()), ReportHelpers.FormatNumberValue(itemInterest, StringTable.CachedString18220())})
                                    End If
                                    If DataHelpers.Db.reader(StringTable.LookupString18598()) <> StringTable.BlankText() Then
                                        itemDays = CInt(ToolModule.GetDateDifference(CStr(DataHelpers.Db.reader(StringTable.StringAt7231())), CStr(DataHelpers.Db.reader(StringTable.LookupString18598())), True))
                                    Else
                                        itemDays = 0
                                    End If
                                    If itemDays > 0 Then
                                        itemInterest += DataHelpers.Db.reader(StringTable.LookupString18597()) * itemDays * nAnnualRateNumber / (nDayBase * 100)
                                        cPrint += DataHelpers.Db.reader(StringTable.LookupString18597()) * itemDays * nAnnualRateNumber / (nDayBase * 100)
                                    End If
                                    depthsi = IIf(cPrint - Balanceinterest > 0, cPrint - Balanceinterest, 0)
                                End If
                                cPrintArr(0) = ToolModule.SetDateInShowFormat(CStr(DataHelpers.Db.reader(StringTable.DateColumn())))
                                cPrintArr(1) = Me.FormatReference(CStr(DataHelpers.Db.reader(StringTable.GetCachedString7866())))
                                ' The name column is not padded here, unlike the previous-year
                                ' rows. The text is taken from column 6439 or from the ReadScalar
                                ' lookup and trimmed.
                                If DataHelpers.Db.reader(StringTable.StringAt6533()) > 0 Then
                                    cPrintArr(2) = DataHelpers.Db.reader(StringTable.StringAt6439()).ToString().Trim()
                                Else
                                    cPrintArr(2) = DataHelpers.ReadScalar(DataHelpers.DataConnection.connectionString, CStr(StringTable.NameQueryPrefix() & DataHelpers.Db.reader(StringTable.LazyString2009())), True).ToString().Trim()
                                End If
                                If cFDx = 4 Then
                                    cPrintArr(3) = ReportHelpers.FormatNumberValue(DataHelpers.Db.reader(StringTable.AmountColumn()), StringTable.CachedText1523())
                                    Try
                                        cPrintArr(4) = ReportHelpers.FormatNumberValue(DataHelpers.Db.reader(StringTable.GetString802()) + DataHelpers.Db.reader(StringTable.StringAt7416()), StringTable.CachedText1523())
                                    Catch ex As Exception
                                        cPrintArr(4) = ReportHelpers.FormatNumberValue(DataHelpers.Db.reader(StringTable.GetString802()), StringTable.CachedText1523())
                                    End Try
                                    cPrintArr(6) = StartDateBox.SetDateInShowFormat(CStr(DataHelpers.Db.reader(StringTable.LookupString18598())), True)
                                    cPrintArr(7) = ReportHelpers.FormatNumberValue(DataHelpers.Db.reader(StringTable.LookupString18597()), StringTable.CachedText1523())
                                    cPrintArr(8) = ReportHelpers.FormatNumberValue(DataHelpers.Db.reader(StringTable.StringAt6511()), StringTable.CachedText1523())
                                    cPrintArr(9) = ReportHelpers.FormatNumberValue(DataHelpers.Db.reader(StringTable.LookupString18597()) + DataHelpers.Db.reader(StringTable.StringAt6511()), StringTable.CachedText1523())
                                    cPrintArr(10) = StartDateBox.SetDateInShowFormat(CStr(DataHelpers.Db.reader(StringTable.StringAt7231())), True)
                                    cPrintArr(11) = ReportHelpers.FormatNumberValue(lDuration, StringTable.GetString9040())
                                    cPrintArr(12) = ReportHelpers.FormatNumberValue(cDailyBalance, StringTable.CachedText1523())
                                    cPrintArr(13) = ReportHelpers.FormatNumberValue(depthsi, StringTable.CachedText1523())
                                    cPrintArr(14) = ReportHelpers.FormatNumberValue(cDailyBalance + depthsi, StringTable.CachedText1523())
                                    rPRinter(0) += DataHelpers.Db.reader(StringTable.AmountColumn())
                                    rPRinter(1) += DataHelpers.Db.reader(StringTable.GetString802())
                                    Try
                                        rPRinter(1) += DataHelpers.Db.reader(StringTable.StringAt7416())
                                    Catch ex As Exception
                                    End Try
                                    rPRinter(2) += DataHelpers.Db.reader(StringTable.LookupString18597())
                                    rPRinter(3) += DataHelpers.Db.reader(StringTable.StringAt6511())
                                    rPRinter(4) += DataHelpers.Db.reader(StringTable.LookupString18597()) + DataHelpers.Db.reader(StringTable.StringAt6511())
                                    rPRinter(5) += cDailyBalance
                                    rPRinter(6) += depthsi
                                    rPRinter(7) += cDailyBalance + depthsi
                                Else
                                    cPrintArr(3) = ReportHelpers.FormatNumberValue(DataHelpers.Db.reader(StringTable.AmountColumn()), StringTable.CachedText1523())
                                    Try
                                        cPrintArr(4) = ReportHelpers.FormatNumberValue(DataHelpers.Db.reader(StringTable.GetString802()) + DataHelpers.Db.reader(StringTable.StringAt7416()), StringTable.CachedText1523())
                                    Catch ex As Exception
                                        cPrintArr(4) = ReportHelpers.FormatNumberValue(DataHelpers.Db.reader(StringTable.GetString802()), StringTable.CachedText1523())
                                    End Try
                                    cPrintArr(5) = StartDateBox.SetDateInShowFormat(CStr(DataHelpers.Db.reader(StringTable.StringAt7231())), True)
                                    cPrintArr(6) = ReportHelpers.FormatNumberValue(lDuration, StringTable.GetString9040())
                                    cPrintArr(7) = ReportHelpers.FormatNumberValue(DataHelpers.Db.reader(StringTable.LookupString18597()), StringTable.CachedText1523())
                                    cPrintArr(8) = ReportHelpers.FormatNumberValue(DataHelpers.Db.reader(StringTable.GetString8738()), StringTable.CachedText1523())
                                    cPrintArr(9) = ReportHelpers.FormatNumberValue(DataHelpers.Db.reader(StringTable.LocalizedText7603()), StringTable.CachedText1523())
                                    cPrintArr(10) = ReportHelpers.FormatNumberValue(cPrint, StringTable.CachedText1523())
                                    rPRinter(5) += cPrint
                                    rPRinter(0) += DataHelpers.Db.reader(StringTable.AmountColumn())
                                    rPRinter(1) += DataHelpers.Db.reader(StringTable.GetString802())
                                    Try
                                        rPRinter(1) += DataHelpers.Db.reader(StringTable.StringAt7416())
                                    Catch ex As Exception
                                    End Try
                                    rPRinter(2) += DataHelpers.Db.reader(StringTable.LookupString18597())
                                    rPRinter(3) += DataHelpers.Db.reader(StringTable.GetString8738())
                                    rPRinter(4) += DataHelpers.Db.reader(StringTable.LocalizedText7603())
                                End If
                                ' The row is added once per record for both layouts. An exception
                                ' before this point skips the row, since the Add is inside the
                                ' Try.
                                calInterestGroup.Add(cPrintArr)
                                If Not IsNothing(interestDetail) Then
                                    ' The heading row is inserted only when the record produced
                                    ' detail entries. With a nonzero rate, a summary of the type-1
                                    ' total and cPrint follows, plus a line for cPrint minus
                                    ' Balanceinterest when Balanceinterest is positive. With a
                                    ' zero rate, only the combined type-1 and type-2 amount is
                                    ' shown.
                                    If interestDetail.Count > 0 Then
                                        interestDetail.Insert(0, New Object() {StringTable.LookupString18601(), StringTable.AmountColumn(), StringTable.TypeColumn(), StringTable.CachedText5999(), StringTable.StringAt6511()})
                                        If nAnnualRateNumber <> 0 Then
                                            interestDetail.Add(New Object() {StringTable.LookupString18602(), ReportHelpers.FormatNumberValue(cFilterD, StringTable.AmountFormat()), StringTable.BlankText(), StringTable.LookupString18603(), ReportHelpers.FormatNumberValue(cPrint, StringTable.GetString5828())})
                                            If Balanceinterest > 0 Then interestDetail.Add(New Object() {StringTable.LookupString18604(), ReportHelpers.FormatNumberValue(Balanceinterest, StringTable.AmountFormat()), StringTable.BlankText(), StringTable.LookupString18605(), ReportHelpers.FormatNumberValue(cPrint - Balanceinterest, StringTable.GetString5828())})
                                        Else
                                            interestDetail.Add(New Object() {StringTable.BlankText(), StringTable.BlankText(), StringTable.BlankText(), StringTable.BlankText(), ReportHelpers.FormatNumberValue(cFilterD + Balanceinterest, StringTable.AmountFormat())})
                                        End If
                                    End If
                                    ' Each record becomes its own table in allHistoryGroup. The
                                    ' header array is cloned so the stored copy keeps this
                                    ' record's row list, and calInterestGroup then gets a new list
                                    ' for the next record.
                                    cHeaderArr(0) = calInterestGroup
                                    allHistoryGroup.Add(New Object() {StringTable.LookupString17190(), cHeaderArr.Clone()})
                                    calInterestGroup = New ArrayList
                                    interestHolder(0) = interestDetail
                                    allHistoryGroup.Add(New Object() {StringTable.LookupString18606(), interestHolder.Clone()})
                                    interestDetail = New ArrayList
                                End If
                        End Select
                    Catch ex As Exception
                        ' A row that fails shows its error in a message box, and the loop
                        ' continues with the next record. irst still moves on, so the row numbers
                        ' skip the failed record.
                        MsgBox(Err.Description)
                    End Try
                    irst += 1
                End While
                DataHelpers.CloseReader(DataHelpers.Db.command, DataHelpers.Db.reader, Nothing)

                ' In grouped modes, the remaining previous-year rows are read after the current
                ' ones, using the condition without dates. When ids were collected, cIdList is
                ' appended between LookupString18607 and ListEndText. The last group is always
                ' rendered afterwards, even without previous-year data.
                If GroupByCombo.SelectedIndex = 1 Or GroupByCombo.SelectedIndex = 2 Or GroupByCombo.SelectedIndex = 4 Then
                    If PreviousYearCheck.Checked And Not IsNothing(CboConnObj) Then
                        If cIdList.Trim() <> StringTable.BlankText() Then sPrevYearCondition = sPrevYearCondition & StringTable.LookupString18607() & cIdList & StringTable.ListEndText()
                        cmdPrev = New OleDbCommand(sPrevYearCondition & CB, CboConnObj)
                        readerPrev = cmdPrev.ExecuteReader()
                        While readerPrev.Read()
                            ' Each post-loop row uses the same steps as the other previous-year
                            ' rows, but cPrint, cFilterD and the other accumulators are zeroed for
                            ' every row here.
                            ReDim cPrintArr(cPrintArr.Length - 1)
                            Try
                                cDailyBalance = 0
                                depthsi = 0
                                lDuration = 0
                                cPrint = 0
                                cFilterD = 0
                                Balanceinterest = 0
                                depodthsi = 0
                                printf = 0
                                printS = 0
                                If GroupByCombo.SelectedIndex = 1 Or GroupByCombo.SelectedIndex = 2 Or GroupByCombo.SelectedIndex = 4 Then
                                    If GroupByCombo.SelectedIndex = 1 Then
                                        CurrentAccountNo = readerPrev(StringTable.StringAt6469()).ToString().Trim() & IIf(ShowSubNameCheck.Checked, IIf(readerPrev(StringTable.StringAt6469()).ToString().Trim() = StringTable.BlankText(), StringTable.BlankText(), StringTable.CachedText1480()) & readerPrev(StringTable.CachedText6028()), StringTable.BlankText())
                                    ElseIf GroupByCombo.SelectedIndex = 4 Then
                                        If readerPrev(StringTable.StringAt6533()) > 0 And readerPrev(StringTable.CachedString18250()).ToString().Trim() <> StringTable.BlankText() Then
                                            CurrentAccountNo = StringTable.BlankText()
                                        Else
                                            CurrentAccountNo = readerPrev(StringTable.CachedString18249()).ToString().Trim()
                                        End If
                                    Else
                                        ' In this pass, the second grouping uses column 18250 when
                                        ' 6533 is positive and 18250 is not blank, and column
                                        ' 18251 otherwise. Mode 4 blanks the key in the same case
                                        ' instead.
                                        If readerPrev(StringTable.StringAt6533()) > 0 And readerPrev(StringTable.CachedString18250()).ToString().Trim() <> StringTable.BlankText() Then
                                            CurrentAccountNo = readerPrev(StringTable.CachedString18250()).ToString().Trim()
                                        Else
                                            CurrentAccountNo = readerPrev(StringTable.CachedString18251()).ToString().Trim()
                                        End If
                                    End If
                                    ' Every post-loop key gets the previous-run suffix, built as
                                    ' in the labels above. This keeps these groups apart from
                                    ' current-year keys, and each change renders the group before
                                    ' it.
                                    CurrentAccountNo = CurrentAccountNo & StringTable.YearSuffixOpen() & (DataHelpers.RunCounter - 1) & StringTable.CachedText1480() & Mid(CStr(DataHelpers.RunCounter), 3, 2) & StringTable.ListEndText()
                                    If PrevAccountNo.Trim().ToLower() <> CurrentAccountNo.Trim().ToLower() Then
                                        BB = BB + (IIf(BB.Trim() = StringTable.BlankText(), StringTable.BlankText(), IIf(PageBreakCheck.Checked, ReportHelpers.DefaultSlot, StringTable.GroupSeparator())) & Me.RenderGroup(calInterestGroup, allHistoryGroup, cHeaderArr, PrevAccountNo, maccOb, CInt(cFDx), rPRinter))
                                        PrevAccountNo = CurrentAccountNo
                                    End If
                                    If PrevAccountNo.Trim() = StringTable.BlankText() Then PrevAccountNo = CurrentAccountNo
                                End If
                                cTotalDeposit = 0
                                cqA = 0
                                cDeductInterest = 0
                                csumrecord = 0
                                Tbalance = CDbl(readerPrev(StringTable.GetStringSlot2512()))
                                If cFDx = 2 Or cFDx = 5 Then
                                    prevCol = 1
                                    Do
                                        If readerPrev(StringTable.GetStringSlot2491() & prevCol) > 0 And readerPrev(StringTable.AmountColumnPrefix() & prevCol) <> 0 Then
                                            If readerPrev(StringTable.GetStringSlot2484() & prevCol) > 0 Then
                                                cTotalDeposit += readerPrev(StringTable.AmountColumnPrefix() & prevCol)
                                                csumrecord += readerPrev(StringTable.GetStringSlot2495() & prevCol)
                                                cDeductInterest += readerPrev(StringTable.GetStringSlot2494() & prevCol)
                                                cqA += readerPrev(StringTable.GetStringSlot2493() & prevCol)
                                            Else
                                                Tbalance += readerPrev(StringTable.AmountColumnPrefix() & prevCol)
                                            End If
                                        Else
                                            Tbalance += readerPrev(StringTable.AmountColumnPrefix() & prevCol)
                                        End If
                                        prevCol += 1
                                    Loop While prevCol <= 5
                                End If
                                prevInterest = 0
                                If Not IsNothing(interestDetail) Then
                                    _dbCommand = New OleDbCommand(StringTable.LookupString18596() & IIf(Mode = BalanceTools.Choice33, 1, 2) & StringTable.StringAt7263() & readerPrev(StringTable.IdColumn()), CboConnObj)
                                    _dbReader = _dbCommand.ExecuteReader()
                                    While _dbReader.Read()
                                        lDuration = ToolModule.GetDateDifference(CStr(readerPrev(StringTable.StringAt7231())), CStr(_dbReader(StringTable.DateColumn())), True)
                                        lDuration = IIf(lDuration > 0, lDuration, 0)
                                        If nAnnualRateNumber <> 0 Then
                                            If _dbReader(StringTable.TypeColumn()) = 1 Then
                                                prevInterest = NewLateBinding.LateGet(Nothing, GetType(Math), StringTable.StringAt7285(), New Object() {_dbReader(StringTable.AmountColumn()) * lDuration * nAnnualRateNumber / (nDayBase * 100), 2}, Nothing, Nothing, Nothing)
                                                cPrint += prevInterest
                                            Else
                                                prevInterest = 0
                                            End If
                                        Else
                                            prevInterest = 0
                                        End If
                                        interestDetail.Add(New Object() {StartDateBox.SetDateInShowFormat(CStr(_dbReader(StringTable.DateColumn())), True), ReportHelpers.FormatNumberValue(_dbReader(StringTable.AmountColumn()), StringTable.AmountFormat()), IIf(_dbReader(StringTable.TypeColumn()) = 1, StringTable.TypeOneLabel(), IIf(_dbReader(StringTable.TypeColumn()) = 2, StringTable.GetString3807(), StringTable.LazyString2147())), ReportHelpers.FormatNumberValue(lDuration, StringTable.LookupString15360()), ReportHelpers.FormatNumberValue(prevInterest, StringTable.CachedString18220())})
                                        cFilterD += IIf(_dbReader(StringTable.TypeColumn()) = 1, _dbReader(StringTable.AmountColumn()), 0)
                                        Balanceinterest += IIf(_dbReader(StringTable.TypeColumn()) = 2, _dbReader(StringTable.AmountColumn()), 0)
                                        depodthsi += IIf(_dbReader(StringTable.TypeColumn()) = 3, _dbReader(StringTable.AmountColumn()), 0)
                                    End While
                                    DataHelpers.CloseReader(_dbCommand, _dbReader, Nothing)
                                End If
                                cDailyBalance = CDbl(readerPrev(StringTable.StringAt6508()))
                                If readerPrev(StringTable.LookupString18597()) = readerPrev(StringTable.AmountColumn()) Then
                                    If readerPrev(StringTable.LookupString18598()) <> StringTable.BlankText() Then lDuration = ToolModule.GetDateDifference(CStr(readerPrev(StringTable.StringAt7231())), CStr(readerPrev(StringTable.LookupString18598())), True)
                                Else
                                    If Val(DataHelpers.ClosingDate) > Val(readerPrev(StringTable.StringAt7231())) Then lDuration = ReportHelpers.FormatNumberValue(ToolModule.GetDateDifference(CStr(readerPrev(StringTable.StringAt7231())), DataHelpers.ClosingDate, True), StringTable.GetString9040())
                                End If
                                prevInterest = 0
                                prevDays = CInt(lDuration)
                                If nAnnualRateNumber <> 0 Then
                                    If cDailyBalance > 0 Then
                                        prevInterest = NewLateBinding.LateGet(Nothing, GetType(Math), StringTable.StringAt7285(), New Object() {cDailyBalance * prevDays * nAnnualRateNumber / (nDayBase * 100), 2}, Nothing, Nothing, Nothing)
                                        cPrint += prevInterest
                                    Else
                                        prevInterest = 0
                                    End If
                                    If Not IsNothing(interestDetail) Then
                                        If cDailyBalance > 0 And prevDays > 0 And cFilterD > 0 Then interestDetail.Add(New Object() {StringTable.StringAt6392(), ReportHelpers.FormatNumberValue(cDailyBalance, StringTable.AmountFormat()), StringTable.LazyString2010(), ReportHelpers.FormatNumberValue(prevDays, StringTable.LookupString15360()), ReportHelpers.FormatNumberValue(prevInterest, StringTable.CachedString18220())})
                                    End If
                                    If readerPrev(StringTable.LookupString18598()) <> StringTable.BlankText() Then
                                        prevDays = CInt(ToolModule.GetDateDifference(CStr(readerPrev(StringTable.StringAt7231())), CStr(readerPrev(StringTable.LookupString18598())), True))
                                    Else
                                        prevDays = 0
                                    End If
                                    If prevDays > 0 Then
                                        prevInterest += readerPrev(StringTable.LookupString18597()) * prevDays * nAnnualRateNumber / (nDayBase * 100)
                                        cPrint += readerPrev(StringTable.LookupString18597()) * prevDays * nAnnualRateNumber / (nDayBase * 100)
                                    End If
                                    depthsi = IIf(cPrint - Balanceinterest > 0, cPrint - Balanceinterest, 0)
                                End If
                                cPrintArr(0) = ToolModule.SetDateInShowFormat(CStr(readerPrev(StringTable.DateColumn())))
                                cPrintArr(1) = Me.FormatReference(CStr(readerPrev(StringTable.GetCachedString7866())))
                                If readerPrev(StringTable.StringAt6533()) > 0 Then
                                    cPrintArr(2) = DataHelpers.PadText(readerPrev(StringTable.StringAt6439()).ToString(), 21, " "c).Trim()
                                Else
                                    cPrintArr(2) = DataHelpers.PadText(CStr(DataHelpers.ReadScalar(DataHelpers.DataConnection.connectionString, CStr(StringTable.NameQueryPrefix() & readerPrev(StringTable.LazyString2009())), True)), 21, " "c).Trim()
                                End If
                                ' Layout 4 fills columns 0 to 14, as for the current rows. Other
                                ' layouts fill 0 to 10, with column 10 showing this row's cPrint.
                                If cFDx = 4 Then
                                    cPrintArr(3) = ReportHelpers.FormatNumberValue(readerPrev(StringTable.AmountColumn()), StringTable.CachedText1523())
                                    Try
                                        cPrintArr(4) = ReportHelpers.FormatNumberValue(readerPrev(StringTable.GetString802()) + readerPrev(StringTable.StringAt7416()), StringTable.CachedText1523())
                                    Catch ex As Exception
                                        cPrintArr(4) = ReportHelpers.FormatNumberValue(readerPrev(StringTable.GetString802()), StringTable.CachedText1523())
                                    End Try
                                    cPrintArr(6) = StartDateBox.SetDateInShowFormat(CStr(readerPrev(StringTable.LookupString18598())), True)
                                    cPrintArr(7) = ReportHelpers.FormatNumberValue(readerPrev(StringTable.LookupString18597()), StringTable.CachedText1523())
                                    cPrintArr(8) = ReportHelpers.FormatNumberValue(readerPrev(StringTable.StringAt6511()), StringTable.CachedText1523())
                                    cPrintArr(9) = ReportHelpers.FormatNumberValue(readerPrev(StringTable.LookupString18597()) + readerPrev(StringTable.StringAt6511()), StringTable.CachedText1523())
                                    cPrintArr(10) = StartDateBox.SetDateInShowFormat(CStr(readerPrev(StringTable.StringAt7231())), True)
                                    cPrintArr(11) = ReportHelpers.FormatNumberValue(lDuration, StringTable.GetString9040())
                                    cPrintArr(12) = ReportHelpers.FormatNumberValue(cDailyBalance, StringTable.CachedText1523())
                                    cPrintArr(13) = ReportHelpers.FormatNumberValue(depthsi, StringTable.CachedText1523())
                                    cPrintArr(14) = ReportHelpers.FormatNumberValue(cDailyBalance + depthsi, StringTable.CachedText1523())
                                    rPRinter(0) += readerPrev(StringTable.AmountColumn())
                                    rPRinter(1) += readerPrev(StringTable.GetString802())
                                    Try
                                        rPRinter(1) += readerPrev(StringTable.StringAt7416())
                                    Catch ex As Exception
                                    End Try
                                    rPRinter(2) += readerPrev(StringTable.LookupString18597())
                                    rPRinter(3) += readerPrev(StringTable.StringAt6511())
                                    rPRinter(4) += readerPrev(StringTable.LookupString18597()) + readerPrev(StringTable.StringAt6511())
                                    rPRinter(5) += cDailyBalance
                                    rPRinter(6) += depthsi
                                    rPRinter(7) += cDailyBalance + depthsi
                                Else
                                    cPrintArr(3) = ReportHelpers.FormatNumberValue(readerPrev(StringTable.AmountColumn()), StringTable.CachedText1523())
                                    Try
                                        cPrintArr(4) = ReportHelpers.FormatNumberValue(readerPrev(StringTable.GetString802()) + readerPrev(StringTable.StringAt7416()), StringTable.CachedText1523())
                                    Catch ex As Exception
                                        ' Column 4 falls back twice here: first to GetString802
                                        ' alone, and if that also fails, to a formatted 0.
                                        Try
                                            cPrintArr(4) = ReportHelpers.FormatNumberValue(readerPrev(StringTable.GetString802()), StringTable.CachedText1523())
                                        Catch ex2 As Exception
                                            cPrintArr(4) = ReportHelpers.FormatNumberValue(0, StringTable.CachedText1523())
                                        End Try
                                    End Try
                                    cPrintArr(5) = StartDateBox.SetDateInShowFormat(CStr(readerPrev(StringTable.StringAt7231())), True)
                                    cPrintArr(6) = ReportHelpers.FormatNumberValue(lDuration, StringTable.GetString9040())
                                    cPrintArr(7) = ReportHelpers.FormatNumberValue(readerPrev(StringTable.LookupString18597()), StringTable.CachedText1523())
                                    cPrintArr(8) = ReportHelpers.FormatNumberValue(readerPrev(StringTable.GetString8738()), StringTable.CachedText1523())
                                    cPrintArr(9) = ReportHelpers.FormatNumberValue(readerPrev(StringTable.LocalizedText7603()), StringTable.CachedText1523())
                                    cPrintArr(10) = ReportHelpers.FormatNumberValue(cPrint, StringTable.CachedText1523())
                                    rPRinter(5) += cPrint
                                    rPRinter(0) += readerPrev(StringTable.AmountColumn())
                                    rPRinter(1) += readerPrev(StringTable.GetString802())
                                    Try
                                        rPRinter(1) += readerPrev(StringTable.StringAt7416())
                                    Catch ex As Exception
                                    End Try
                                    rPRinter(2) += readerPrev(StringTable.LookupString18597())
                                    rPRinter(3) += readerPrev(StringTable.GetString8738())
                                    rPRinter(4) += readerPrev(StringTable.LocalizedText7603())
                                End If
                            Catch ex As Exception
                                MsgBox(Err.Description)
                            End Try
                            ' The row is added after the Try, so a row that failed partway is
                            ' still added with the columns filled before the error.
                            calInterestGroup.Add(cPrintArr)
                            irst += 1
                        End While
                        DataHelpers.CloseReader(DataHelpers.Db.command, readerPrev, Nothing)
                    End If
                    ' Renders the final group, which holds whatever is in calInterestGroup under
                    ' the last key. BB gets a separator before it unless it is the only group.
                    BB = BB + (IIf(BB.Trim() = StringTable.BlankText(), StringTable.BlankText(), IIf(PageBreakCheck.Checked, ReportHelpers.DefaultSlot, StringTable.GroupSeparator())) & Me.RenderGroup(calInterestGroup, allHistoryGroup, cHeaderArr, PrevAccountNo, maccOb, CInt(cFDx), rPRinter))
                Else
                    ' In ungrouped output, the row list goes into cHeaderArr slot 0 and the whole
                    ' array is added as one table under LookupString17190.
                    cHeaderArr(0) = calInterestGroup
                    allHistoryGroup.Add(New Object() {StringTable.LookupString17190(), cHeaderArr})
                    ' With at most one row, the totals section bounded by 18608 and 18609 is
                    ' removed from the buffer. This split result is used without checking whether
                    ' the section was found.
                    If Not (calInterestGroup.Count > 1) Then
                        closeTag = Nothing
                        closeTag = DataHelpers.SplitBetweenTags(StringTable.LookupString18608(), StringTable.LookupString18609(), ReportHelpers.OutputBuffer)
                        ReportHelpers.OutputBuffer = closeTag(2) & closeTag(3)
                    Else
                        ' The totals replace calInterestGroup and cHeaderArr with new objects. The
                        ' table added just before keeps the old list and header array, so it is
                        ' unaffected. The totals row has one slot for each rPRinter value.
                        calInterestGroup = New ArrayList
                        ReDim cPrintArr(rPRinter.Length - 1)
                        ReDim cHeaderArr(rPRinter.Length)
                        Select Case cFDx
                            ' Summary totals show total 0 in CachedString18214 format and the
                            ' three kind totals in CachedText1523 format, under four headings.
                            Case 1
                                cPrintArr(0) = ReportHelpers.FormatNumberValue(rPRinter(0), StringTable.CachedString18214())
                                cPrintArr(1) = ReportHelpers.FormatNumberValue(rPRinter(1), StringTable.CachedText1523())
                                cPrintArr(2) = ReportHelpers.FormatNumberValue(rPRinter(2), StringTable.CachedText1523())
                                cPrintArr(3) = ReportHelpers.FormatNumberValue(rPRinter(3), StringTable.CachedText1523())
                                calInterestGroup.Add(cPrintArr)
                                cHeaderArr = New Object() {calInterestGroup, StringTable.CachedString18411(), StringTable.LookupString18494(), StringTable.LookupString18495(), StringTable.LookupString18496()}
                            Case 5
                                cPrintArr(0) = ReportHelpers.FormatNumberValue(rPRinter(0), StringTable.CachedString18214())
                                cPrintArr(1) = ReportHelpers.FormatNumberValue(rPRinter(1), StringTable.CachedString18214())
                                cPrintArr(2) = ReportHelpers.FormatNumberValue(rPRinter(2), StringTable.CachedString18214())
                                cPrintArr(3) = ReportHelpers.FormatNumberValue(rPRinter(3), StringTable.CachedString18214())
                                cPrintArr(4) = ReportHelpers.FormatNumberValue(rPRinter(4), StringTable.CachedString18214())
                                cPrintArr(5) = ReportHelpers.FormatNumberValue(rPRinter(5), StringTable.CachedString18214())
                                cPrintArr(6) = ReportHelpers.FormatNumberValue(rPRinter(6), StringTable.CachedString18214())
                                cPrintArr(7) = ReportHelpers.FormatNumberValue(rPRinter(7), StringTable.CachedString18214())
                                calInterestGroup.Add(cPrintArr)
                                cHeaderArr = New Object() {calInterestGroup, StringTable.LookupString18497(), StringTable.HeaderText02(), StringTable.HeaderText03(), StringTable.HeaderText04(), StringTable.LookupString18498(), StringTable.LookupString18499(), StringTable.LookupString18500(), StringTable.CachedString18411()}
                            Case 2
                                If IsFiltered Then
                                    ' Filtered detail totals show total 0, the summed printS,
                                    ' unformatted. The other three totals are formatted and
                                    ' trimmed.
                                    cPrintArr(0) = rPRinter(0)
                                    cPrintArr(1) = ReportHelpers.FormatNumberValue(rPRinter(1), StringTable.CachedText1486()).Trim()
                                    cPrintArr(2) = ReportHelpers.FormatNumberValue(rPRinter(2), StringTable.AmountFormat()).Trim()
                                    cPrintArr(3) = ReportHelpers.FormatNumberValue(rPRinter(3), StringTable.CachedText1486()).Trim()
                                    calInterestGroup.Add(cPrintArr)
                                    cHeaderArr = New Object() {calInterestGroup, StringTable.LookupString18501(), StringTable.LookupString18497(), StringTable.LookupString18500(), StringTable.CachedString18411()}
                                Else
                                    cPrintArr(0) = ReportHelpers.FormatNumberValue(rPRinter(0), StringTable.LookupString18610())
                                    cPrintArr(1) = ReportHelpers.FormatNumberValue(rPRinter(1), StringTable.CachedText1486())
                                    cPrintArr(2) = ReportHelpers.FormatNumberValue(rPRinter(2), StringTable.AmountFormat())
                                    cPrintArr(3) = ReportHelpers.FormatNumberValue(rPRinter(3), StringTable.CachedText1486())
                                    cPrintArr(4) = ReportHelpers.FormatNumberValue(rPRinter(4), StringTable.CachedText1486())
                                    cPrintArr(5) = ReportHelpers.FormatNumberValue(rPRinter(5), StringTable.CachedText1486())
                                    cPrintArr(6) = ReportHelpers.FormatNumberValue(rPRinter(6), StringTable.CachedText1486())
                                    cPrintArr(7) = ReportHelpers.FormatNumberValue(rPRinter(7), StringTable.CachedText1486())
                                    cPrintArr(8) = ReportHelpers.FormatNumberValue(rPRinter(8), StringTable.CachedText1486())
                                    cPrintArr(9) = ReportHelpers.FormatNumberValue(rPRinter(9), StringTable.CachedText1486())
                                    cPrintArr(10) = ReportHelpers.FormatNumberValue(rPRinter(10), StringTable.CachedString18214())
                                    ' The totals for the two extra columns are shown only when
                                    ' positive. A zero or negative sum leaves the cell blank.
                                    If rPRinter(11) > 0 Then
                                        cPrintArr(11) = ReportHelpers.FormatNumberValue(rPRinter(11), StringTable.CachedText1486())
                                    Else
                                        cPrintArr(11) = StringTable.BlankText()
                                    End If
                                    If rPRinter(12) > 0 Then
                                        cPrintArr(12) = ReportHelpers.FormatNumberValue(rPRinter(12), StringTable.CachedText1486())
                                    Else
                                        cPrintArr(12) = StringTable.BlankText()
                                    End If
                                    calInterestGroup.Add(cPrintArr)
                                    cHeaderArr = New Object() {calInterestGroup, StringTable.LookupString18501(), StringTable.CachedString18407(), StringTable.LookupString18502(), StringTable.LookupString18503(), StringTable.LookupString18497(), StringTable.HeaderText02(), StringTable.HeaderText03(), StringTable.HeaderText04(), StringTable.LookupString18498(), StringTable.LookupString18500(), StringTable.CachedString18411(), StringTable.LookupString18504(), StringTable.LookupString18505()}
                                End If
                            Case 3
                                cPrintArr(0) = ReportHelpers.FormatNumberValue(rPRinter(0), StringTable.CachedText1523())
                                cPrintArr(1) = ReportHelpers.FormatNumberValue(rPRinter(1), StringTable.CachedText1486())
                                cPrintArr(2) = ReportHelpers.FormatNumberValue(rPRinter(2), StringTable.AmountFormat())
                                cPrintArr(3) = ReportHelpers.FormatNumberValue(rPRinter(3), StringTable.CachedText1486())
                                cPrintArr(4) = ReportHelpers.FormatNumberValue(rPRinter(4), StringTable.CachedText1486())
                                cPrintArr(5) = ReportHelpers.FormatNumberValue(rPRinter(5), StringTable.CachedText1486())
                                calInterestGroup.Add(cPrintArr)
                                cHeaderArr = New Object() {calInterestGroup, StringTable.LookupString18506(), StringTable.StringAt17857(), StringTable.HeaderText05(), StringTable.LookupString18507(), StringTable.LookupString18508(), StringTable.LookupString18509()}
                            Case 4
                                cPrintArr(0) = ReportHelpers.FormatNumberValue(rPRinter(0), StringTable.CachedText1523())
                                cPrintArr(1) = ReportHelpers.FormatNumberValue(rPRinter(1), StringTable.CachedString18257())
                                cPrintArr(2) = ReportHelpers.FormatNumberValue(rPRinter(2), StringTable.CachedString18257())
                                cPrintArr(3) = ReportHelpers.FormatNumberValue(rPRinter(3), StringTable.CachedString18257())
                                cPrintArr(4) = ReportHelpers.FormatNumberValue(rPRinter(4), StringTable.CachedString18257())
                                cPrintArr(5) = ReportHelpers.FormatNumberValue(rPRinter(5), StringTable.CachedString18257())
                                cPrintArr(6) = ReportHelpers.FormatNumberValue(rPRinter(6), StringTable.CachedString18257())
                                cPrintArr(7) = ReportHelpers.FormatNumberValue(rPRinter(7), StringTable.CachedString18257())
                                calInterestGroup.Add(cPrintArr)
                                cHeaderArr = New Object() {calInterestGroup, StringTable.LookupString18611(), StringTable.StringAt17857(), StringTable.LookupString18507(), StringTable.LookupString18509(), StringTable.LookupString18612(), StringTable.LookupString18613(), StringTable.LookupString18506(), StringTable.CachedString18411()}
                        End Select
                        ' The totals table is added after the detail table, so rendering places it
                        ' after the rows.
                        allHistoryGroup.Add(New Object() {StringTable.CachedText1524(), cHeaderArr})
                    End If
                End If

                ' Three outputs are possible. When interestDetail is set,
                ' MainForm.BuildTableMarkup renders the per-record tables and their detail lists.
                ' In grouped modes, BB replaces the row block between maccOb parts 2 and 3.
                ' Otherwise RenderTableList renders the detail and totals tables into the buffer.
                If Not IsNothing(interestDetail) Then
                    ReportHelpers.OutputBuffer = CStr(My.Forms.MainForm.BuildTableMarkup(allHistoryGroup, ReportHelpers.OutputBuffer, StringTable.LookupString17190(), StringTable.LookupString18606(), False, StringTable.BlankText()))
                ElseIf GroupByCombo.SelectedIndex = 1 Or GroupByCombo.SelectedIndex = 2 Or GroupByCombo.SelectedIndex = 4 Then
                    ReportHelpers.OutputBuffer = maccOb(2) & BB & maccOb(3)
                Else
                    ReportHelpers.OutputBuffer = ReportHelpers.RenderTableList(allHistoryGroup, ReportHelpers.OutputBuffer)
                End If
                ' The previous-year connection is disposed only here. An exception earlier in the
                ' method skips this step.
                If Not IsNothing(CboConnObj) Then CboConnObj.Dispose()
            End If
            ' True is returned whether or not any rows were found or any template section was
            ' filled.
            Return True
        End Function
    End Class
End Namespace
