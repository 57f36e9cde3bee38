' Builds the column layout of the DgvReport grid for one of four report choices, each with a plain
' and an extended variant chosen by the control name passed in. ConfigureColumns runs one Select
' Case branch. Each branch adds columns in a fixed order, and a running index gives each column
' its position. Some columns are then styled by looking them up by name, and tooltips are attached
' through ReportExporter.SetColumnTooltip. Because styling and tooltips find columns by name, each
' of those steps must follow the add of its column in the same branch. After the branch, row
' height, header height and fonts are set, whichever option was passed.
Imports App.Forms
Imports Localization
Imports Reports

Namespace App
Partial Public Class ReportForm3
    Inherits Form

    ''' <summary>
    ''' optionName is compared with the Name property of the option controls. Both names in a Case
    ''' share one branch, and the extended name adds its extra columns through the later optionName
    ''' = ...Ext.Name checks. A name that matches no Case, including Nothing or an empty string,
    ''' adds no columns and goes straight to the grid styling at the end. Nothing in this method
    ''' removes columns already in DgvReport, so the grid must already be in the wanted state before
    ''' it runs.
    ''' </summary>
    Private Sub ConfigureColumns(ByVal optionName As String)
        ' Position passed to every add call. It is bumped after each add, so columns take
        ' consecutive positions 0, 1, 2 and so on in call order. The last add of each branch has
        ' no increment after it because nothing follows it. Inserting a column means adding its
        ' own increment so every later position moves up by one.
        Dim colIndex As Integer = 0
        ' The Case values are the controls' Name properties, read at run time rather than fixed
        ' strings. Renaming a control therefore changes which optionName reaches each branch.
        Select Case optionName
            Case OptReport1.Name, OptReport1Ext.Name
                ' Every add call uses the same argument order: two StringTable strings, an
                ' integer, six booleans, colIndex and a final boolean. The first string is the
                ' name later used with DgvReport.Columns(...) to find the column. Only this first
                ' column has a computed flag: IIf(CmbPeriod.SelectedIndex > 12, ...) is True for
                ' index 13 or above, and False for 0 to 12 and for -1 when nothing is selected.
                DataHelpers.AddColumn(DgvReport, StringTable.GetString3884(), StringTable.GetString10063(), 80, True, IIf(CmbPeriod.SelectedIndex > 12, True, False), False, True, True, False, colIndex, False)
                colIndex += 1
                DataHelpers.AddColumn(DgvReport, StringTable.GetString3913(), StringTable.GetString4685(), 60, True, True, False, True, True, False, colIndex, False)
                colIndex += 1
                DataHelpers.AddColumn(DgvReport, StringTable.GetString4686(), StringTable.GetString4687(), 70, True, False, False, False, True, False, colIndex, False)
                colIndex += 1
                ' The OptReport2 branch adds the same key with False as its fourth boolean instead
                ' of True, so the two branches are not copies and must be edited separately.
                DataHelpers.AddColumn(DgvReport, StringTable.GetString10064(), StringTable.GetString4691(), 60, True, True, False, True, True, False, colIndex, False)
                colIndex += 1
                ' In the OptReport2 branch the same key gets False as its second boolean, not
                ' True.
                DataHelpers.AddColumn(DgvReport, StringTable.GetString4692(), StringTable.GetString4693(), 65, True, True, False, False, True, False, colIndex, False)
                colIndex += 1
                DataHelpers.AddColumn(DgvReport, StringTable.CachedString5443(), StringTable.GetHeaderText1(), 60, True, False, False, True, True, False, colIndex, False)
                colIndex += 1
                DataHelpers.AddColumn(DgvReport, StringTable.GetStringSlot2312(), StringTable.LazyString2081(), 50, True, False, False, True, True, False, colIndex, False)
                colIndex += 1
                ' This column is later tinted LightCyan in this branch only. Its width-like
                ' integer is 75 here and 80 in the OptReport2 branch.
                DataHelpers.AddColumn(DgvReport, StringTable.GetString10065(), StringTable.GetString10066(), 75, True, True, False, False, True, False, colIndex, False)
                colIndex += 1
                DataHelpers.AddColumn(DgvReport, StringTable.GetString10067(), StringTable.GetString10068(), 85, True, False, False, False, True, False, colIndex, False)
                colIndex += 1
                ' This column and the one before it share the second string GetString10068. This
                ' one is later tinted LightYellow in this branch.
                DataHelpers.AddColumn(DgvReport, StringTable.GetString10069(), StringTable.GetString10068(), 90, True, True, False, False, True, False, colIndex, False)
                colIndex += 1
                DataHelpers.AddColumn(DgvReport, StringTable.GetString10070(), StringTable.CachedText1438(), 30, True, True, False, False, True, False, colIndex, False)
                ' The column was just added, so Columns(name) can find it. These two lines would
                ' not find it if moved above the add. It is LightSkyBlue here, while the
                ' OptReport2 branch gives the same column LightGray.
                DgvReport.Columns(StringTable.GetString10070()).DefaultCellStyle.BackColor = Color.LightSkyBlue
                DgvReport.Columns(StringTable.GetString10070()).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                ' The increment sits after the styling lines. colIndex was already passed for this
                ' column, so the order of these three lines does not change any position.
                colIndex += 1
                ' This pair shares the second string GetString3874. The first passes False as its
                ' second boolean and the second passes True, a pairing seen again with other keys
                ' further down.
                DataHelpers.AddColumn(DgvReport, StringTable.CachedText1407(), StringTable.GetString3874(), 105, True, False, False, False, True, False, colIndex, False)
                colIndex += 1
                DataHelpers.AddColumn(DgvReport, StringTable.GetString4922(), StringTable.GetString3874(), 105, True, True, False, False, True, False, colIndex, False)
                colIndex += 1
                DataHelpers.AddColumn(DgvReport, StringTable.CachedString717(), StringTable.GetString10071(), 150, True, True, False, False, True, False, colIndex, False)
                colIndex += 1
                DataHelpers.AddColumn(DgvReport, StringTable.GetStringSlot2616(), StringTable.GetString4658(), 150, True, True, False, False, True, False, colIndex, False)
                colIndex += 1
                DataHelpers.AddColumn(DgvReport, StringTable.GetString3815(), StringTable.GetString10072(), 250, True, True, False, False, True, False, colIndex, False)
                colIndex += 1
                DataHelpers.AddColumn(DgvReport, StringTable.GetString10073(), StringTable.GetCachedString2741(), 70, True, True, False, False, True, False, colIndex, False)
                colIndex += 1
                ' This column and the group starting with GetStringSlot2502 pass False as their
                ' first boolean, unlike most of the branch. The same keys keep False in every
                ' branch that adds them.
                DataHelpers.AddColumn(DgvReport, StringTable.GetString3828(), StringTable.GetString4679(), 120, False, True, False, False, True, False, colIndex, False)
                colIndex += 1
                DataHelpers.AddColumn(DgvReport, StringTable.GetStringSlot2644(), StringTable.GetString4675(), 100, True, True, False, False, True, False, colIndex, False)
                colIndex += 1
                DataHelpers.AddColumn(DgvReport, StringTable.GetString10074(), StringTable.GetString10075(), 60, True, True, False, False, True, False, colIndex, False)
                colIndex += 1
                DataHelpers.AddColumn(DgvReport, StringTable.GetStringSlot2502(), StringTable.CachedText6073(), 40, False, True, False, False, True, False, colIndex, False)
                colIndex += 1
                DataHelpers.AddColumn(DgvReport, StringTable.GetString3835(), StringTable.GetText3525(), 100, False, True, False, False, True, False, colIndex, False)
                colIndex += 1
                DataHelpers.AddColumn(DgvReport, StringTable.GetString4822(), StringTable.GetString10076(), 100, False, True, False, False, True, False, colIndex, False)
                colIndex += 1
                DataHelpers.AddColumn(DgvReport, StringTable.GetString4823(), StringTable.GetString10077(), 90, False, True, False, False, True, False, colIndex, False)
                colIndex += 1
                DataHelpers.AddColumn(DgvReport, StringTable.GetString4824(), StringTable.GetString10078(), 90, False, True, False, False, True, False, colIndex, False)
                colIndex += 1
                DataHelpers.AddColumn(DgvReport, StringTable.GetString4825(), StringTable.GetString5843(), 90, False, True, False, False, True, False, colIndex, False)
                colIndex += 1
                DataHelpers.AddColumn(DgvReport, StringTable.GetString3846(), StringTable.GetString3907(), 80, True, True, False, False, True, False, colIndex, False)
                colIndex += 1
                DataHelpers.AddColumn(DgvReport, StringTable.GetString3833(), StringTable.CachedText6024(), 120, True, True, False, False, True, False, colIndex, False)
                colIndex += 1
                DataHelpers.AddColumn(DgvReport, StringTable.GetString3858(), StringTable.GetString10079(), 120, True, True, False, False, True, False, colIndex, False)
                colIndex += 1
                ' This is the 30th add of the common part, so colIndex is 30 after the next line.
                DataHelpers.AddColumn(DgvReport, StringTable.GetString10080(), StringTable.GetString10081(), 100, True, True, False, False, True, False, colIndex, False)
                colIndex += 1
                ' The extended variant takes positions 30, 31 and 32 and leaves colIndex at 33.
                ' The plain variant continues from 30. The matching tooltip calls further down sit
                ' under the same condition, so the two checks must stay in step.
                If optionName = OptReport1Ext.Name Then
                    DataHelpers.AddColumn(DgvReport, StringTable.GetString10082(), StringTable.GetString10083(), 150, True, True, False, False, True, False, colIndex, False)
                    colIndex += 1
                    DataHelpers.AddColumn(DgvReport, StringTable.GetString10084(), StringTable.CachedString5456(), 120, True, False, False, False, True, False, colIndex, False)
                    colIndex += 1
                    DataHelpers.AddColumn(DgvReport, StringTable.GetString10085(), StringTable.CachedString5456(), 120, True, True, False, False, True, False, colIndex, False)
                    colIndex += 1
                End If
                ' Two columns go through myGTOOL.GridTool.GrdColAdd instead of
                ' DataHelpers.AddColumn, with the same argument order. They take the next two
                ' positions: 30 and 31 for the plain variant, or 33 and 34 for the extended one.
                ' Neither column gets a SetColumnTooltip call below.
                myGTOOL.GridTool.GrdColAdd(DgvReport, StringTable.GetString3849(), StringTable.DecodedText3169(), 50, True, True, False, True, True, False, colIndex, False)
                colIndex += 1
                myGTOOL.GridTool.GrdColAdd(DgvReport, StringTable.GetString3847(), StringTable.StringAt7129(), 80, True, True, False, False, True, False, colIndex, False)
                colIndex += 1
                ' The extra column is added only when DataHelpers.RunCounter is 2024 or more. At
                ' 2023 or below it is skipped, and the final column takes its position instead.
                If DataHelpers.RunCounter >= 2024 Then
                    myGTOOL.GridTool.GrdColAdd(DgvReport, StringTable.GetString3917(), StringTable.GetString3918(), 60, True, True, False, True, True, False, colIndex, False)
                    colIndex += 1
                    ' DisplayIndex 5 shows this column sixth from the left (display positions
                    ' start at 0), whatever its add position. The columns that were at display 5
                    ' or later shift one place right. colIndex still records only the add order.
                    DgvReport.Columns(StringTable.GetString3917()).DisplayIndex = 5
                    DgvReport.Columns(StringTable.GetString3917()).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                End If
                ' This is the last column of the branch, so no increment follows. Its position is
                ' 32 for the plain variant without the RunCounter column, 33 with it, 35 for the
                ' extended variant without it and 36 with it.
                DataHelpers.AddColumn(DgvReport, StringTable.GetText3667(), StringTable.GetString3946(), 50, True, False, False, True, True, False, colIndex, False)
                ' Centring is grouped after all the adds because each column is fetched by name.
                ' The GetString10074 column is added well after the other two, so it could not be
                ' found any earlier.
                DgvReport.Columns(StringTable.GetString3913()).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                DgvReport.Columns(StringTable.GetString10064()).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                DgvReport.Columns(StringTable.GetString10074()).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                ' Only the OptReport1 branch tints these two columns. The OptReport2 branch leaves
                ' them with the grid's default back colour.
                DgvReport.Columns(StringTable.GetString10065()).DefaultCellStyle.BackColor = Color.LightCyan
                DgvReport.Columns(StringTable.GetString10069()).DefaultCellStyle.BackColor = Color.LightYellow
                ' Each column added through DataHelpers.AddColumn gets one call, in add order,
                ' with the shared GetTooltipText string and a per-column boolean. The boolean is
                ' the only argument that changes between calls, so when a column is added above,
                ' its call and boolean must be added here to match.
                ReportExporter.SetColumnTooltip(DgvReport, StringTable.GetString3913(), True, StringTable.GetTooltipText())
                ReportExporter.SetColumnTooltip(DgvReport, StringTable.GetString10064(), False, StringTable.GetTooltipText())
                ReportExporter.SetColumnTooltip(DgvReport, StringTable.CachedString5443(), True, StringTable.GetTooltipText())
                ReportExporter.SetColumnTooltip(DgvReport, StringTable.GetStringSlot2312(), False, StringTable.GetTooltipText())
                ReportExporter.SetColumnTooltip(DgvReport, StringTable.GetString10065(), True, StringTable.GetTooltipText())
                ReportExporter.SetColumnTooltip(DgvReport, StringTable.GetString10067(), False, StringTable.GetTooltipText())
                ReportExporter.SetColumnTooltip(DgvReport, StringTable.GetString10069(), True, StringTable.GetTooltipText())
                ReportExporter.SetColumnTooltip(DgvReport, StringTable.GetString10070(), False, StringTable.GetTooltipText())
                ReportExporter.SetColumnTooltip(DgvReport, StringTable.CachedText1407(), False, StringTable.GetTooltipText())
                ReportExporter.SetColumnTooltip(DgvReport, StringTable.GetString4922(), True, StringTable.GetTooltipText())
                ReportExporter.SetColumnTooltip(DgvReport, StringTable.CachedString717(), True, StringTable.GetTooltipText())
                ReportExporter.SetColumnTooltip(DgvReport, StringTable.GetStringSlot2616(), True, StringTable.GetTooltipText())
                ReportExporter.SetColumnTooltip(DgvReport, StringTable.GetString3815(), True, StringTable.GetTooltipText())
                ReportExporter.SetColumnTooltip(DgvReport, StringTable.GetString10073(), True, StringTable.GetTooltipText())
                ReportExporter.SetColumnTooltip(DgvReport, StringTable.GetString3828(), False, StringTable.GetTooltipText())
                ReportExporter.SetColumnTooltip(DgvReport, StringTable.GetStringSlot2644(), True, StringTable.GetTooltipText())
                ReportExporter.SetColumnTooltip(DgvReport, StringTable.GetString10074(), True, StringTable.GetTooltipText())
                ReportExporter.SetColumnTooltip(DgvReport, StringTable.GetStringSlot2502(), False, StringTable.GetTooltipText())
                ReportExporter.SetColumnTooltip(DgvReport, StringTable.GetString3835(), False, StringTable.GetTooltipText())
                ReportExporter.SetColumnTooltip(DgvReport, StringTable.GetString4822(), False, StringTable.GetTooltipText())
                ReportExporter.SetColumnTooltip(DgvReport, StringTable.GetString4823(), False, StringTable.GetTooltipText())
                ReportExporter.SetColumnTooltip(DgvReport, StringTable.GetString4824(), False, StringTable.GetTooltipText())
                ReportExporter.SetColumnTooltip(DgvReport, StringTable.GetString4825(), False, StringTable.GetTooltipText())
                ReportExporter.SetColumnTooltip(DgvReport, StringTable.GetString3846(), True, StringTable.GetTooltipText())
                ReportExporter.SetColumnTooltip(DgvReport, StringTable.GetString3833(), True, StringTable.GetTooltipText())
                ReportExporter.SetColumnTooltip(DgvReport, StringTable.GetString3858(), False, StringTable.GetTooltipText())
                ReportExporter.SetColumnTooltip(DgvReport, StringTable.GetString10080(), True, StringTable.GetTooltipText())
                ' These three extended columns exist only when the extended add block ran, so this
                ' check must match that one. GetString10084 gets True here but False in the
                ' OptReport2 branch.
                If optionName = OptReport1Ext.Name Then
                    ReportExporter.SetColumnTooltip(DgvReport, StringTable.GetString10082(), True, StringTable.GetTooltipText())
                    ReportExporter.SetColumnTooltip(DgvReport, StringTable.GetString10084(), True, StringTable.GetTooltipText())
                    ReportExporter.SetColumnTooltip(DgvReport, StringTable.GetString10085(), True, StringTable.GetTooltipText())
                End If
                ReportExporter.SetColumnTooltip(DgvReport, StringTable.GetText3667(), False, StringTable.GetTooltipText())
                ' Three columns get fixed tooltip text written directly. Because this runs after
                ' the SetColumnTooltip calls, the direct text is what remains if that helper also
                ' writes ToolTipText.
                DgvReport.Columns(StringTable.GetString3913()).ToolTipText = StringTable.GetString10086()
                DgvReport.Columns(StringTable.GetString10064()).ToolTipText = StringTable.GetString4709()
                DgvReport.Columns(StringTable.GetString10070()).ToolTipText = StringTable.GetString10087()
            ' Same structure as the OptReport1 branch with differences a maintainer must carry by
            ' hand. There is an extra GetString10089 column, so the common part has 31 adds. Some
            ' widths and second strings differ. The GetString10070 column is LightGray, and
            ' GetString10065 and GetString10069 are not tinted.
            Case OptReport2.Name, OptReport2Ext.Name
                ' Same period-dependent flag as the first column of the OptReport1 branch: True
                ' only when CmbPeriod.SelectedIndex is 13 or more.
                DataHelpers.AddColumn(DgvReport, StringTable.GetString3884(), StringTable.GetString10063(), 80, True, IIf(CmbPeriod.SelectedIndex > 12, True, False), False, True, True, False, colIndex, False)
                colIndex += 1
                DataHelpers.AddColumn(DgvReport, StringTable.GetString3913(), StringTable.GetString4685(), 60, True, True, False, True, True, False, colIndex, False)
                colIndex += 1
                DataHelpers.AddColumn(DgvReport, StringTable.GetString4686(), StringTable.GetString4687(), 70, True, False, False, False, True, False, colIndex, False)
                colIndex += 1
                DataHelpers.AddColumn(DgvReport, StringTable.GetString10064(), StringTable.GetString4691(), 60, True, True, False, False, True, False, colIndex, False)
                colIndex += 1
                DataHelpers.AddColumn(DgvReport, StringTable.GetString4692(), StringTable.GetString4693(), 65, True, False, False, False, True, False, colIndex, False)
                colIndex += 1
                DataHelpers.AddColumn(DgvReport, StringTable.CachedString5443(), StringTable.GetHeaderText1(), 60, True, False, False, True, True, False, colIndex, False)
                colIndex += 1
                DataHelpers.AddColumn(DgvReport, StringTable.GetStringSlot2312(), StringTable.LazyString2081(), 50, True, False, False, True, True, False, colIndex, False)
                colIndex += 1
                DataHelpers.AddColumn(DgvReport, StringTable.GetString10065(), StringTable.GetString10066(), 80, True, True, False, False, True, False, colIndex, False)
                colIndex += 1
                DataHelpers.AddColumn(DgvReport, StringTable.GetString10067(), StringTable.GetString10068(), 80, True, False, False, False, True, False, colIndex, False)
                colIndex += 1
                DataHelpers.AddColumn(DgvReport, StringTable.GetString10069(), StringTable.GetString10068(), 100, True, True, False, False, True, False, colIndex, False)
                colIndex += 1
                DataHelpers.AddColumn(DgvReport, StringTable.GetString10070(), StringTable.CachedText1438(), 30, True, True, False, False, True, False, colIndex, False)
                ' Gray here instead of the LightSkyBlue used by the OptReport1 branch. As there,
                ' the lookup works only because the column was added on the previous line.
                DgvReport.Columns(StringTable.GetString10070()).DefaultCellStyle.BackColor = Color.LightGray
                DgvReport.Columns(StringTable.GetString10070()).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                colIndex += 1
                ' This pair shares GetHeaderText2 as its second string, where the OptReport1
                ' branch uses GetString3874. Widths are 120 instead of 105.
                DataHelpers.AddColumn(DgvReport, StringTable.CachedText1407(), StringTable.GetHeaderText2(), 120, True, False, False, False, True, False, colIndex, False)
                colIndex += 1
                DataHelpers.AddColumn(DgvReport, StringTable.GetString4922(), StringTable.GetHeaderText2(), 120, True, True, False, False, True, False, colIndex, False)
                colIndex += 1
                DataHelpers.AddColumn(DgvReport, StringTable.CachedString717(), StringTable.GetString10088(), 150, True, True, False, False, True, False, colIndex, False)
                colIndex += 1
                ' This column is in this branch but not in the OptReport1 branch. It moves every
                ' later column one position right compared with that branch, and it has its own
                ' SetColumnTooltip call below.
                DataHelpers.AddColumn(DgvReport, StringTable.GetString10089(), StringTable.CachedString9794(), 120, True, True, False, False, True, False, colIndex, False)
                colIndex += 1
                DataHelpers.AddColumn(DgvReport, StringTable.GetStringSlot2616(), StringTable.GetString4658(), 150, True, True, False, False, True, False, colIndex, False)
                colIndex += 1
                DataHelpers.AddColumn(DgvReport, StringTable.GetString3815(), StringTable.GetString10072(), 250, True, True, False, False, True, False, colIndex, False)
                colIndex += 1
                DataHelpers.AddColumn(DgvReport, StringTable.GetString10073(), StringTable.GetString10090(), 150, True, True, False, False, True, False, colIndex, False)
                colIndex += 1
                DataHelpers.AddColumn(DgvReport, StringTable.GetString3828(), StringTable.GetString10091(), 120, False, True, False, False, True, False, colIndex, False)
                colIndex += 1
                DataHelpers.AddColumn(DgvReport, StringTable.GetStringSlot2644(), StringTable.GetString4675(), 120, True, True, False, False, True, False, colIndex, False)
                colIndex += 1
                DataHelpers.AddColumn(DgvReport, StringTable.GetString10074(), StringTable.GetString10092(), 100, True, True, False, False, True, False, colIndex, False)
                colIndex += 1
                DataHelpers.AddColumn(DgvReport, StringTable.GetStringSlot2502(), StringTable.CachedText6073(), 50, False, True, False, False, True, False, colIndex, False)
                colIndex += 1
                DataHelpers.AddColumn(DgvReport, StringTable.GetString3835(), StringTable.GetText3525(), 100, False, True, False, False, True, False, colIndex, False)
                colIndex += 1
                DataHelpers.AddColumn(DgvReport, StringTable.GetString4822(), StringTable.GetString10076(), 100, False, True, False, False, True, False, colIndex, False)
                colIndex += 1
                DataHelpers.AddColumn(DgvReport, StringTable.GetString4823(), StringTable.GetString10077(), 100, False, True, False, False, True, False, colIndex, False)
                colIndex += 1
                DataHelpers.AddColumn(DgvReport, StringTable.GetString4824(), StringTable.GetString10078(), 100, False, True, False, False, True, False, colIndex, False)
                colIndex += 1
                DataHelpers.AddColumn(DgvReport, StringTable.GetString4825(), StringTable.GetString5843(), 100, False, True, False, False, True, False, colIndex, False)
                colIndex += 1
                DataHelpers.AddColumn(DgvReport, StringTable.GetString3846(), StringTable.GetString3907(), 80, True, True, False, False, True, False, colIndex, False)
                colIndex += 1
                DataHelpers.AddColumn(DgvReport, StringTable.GetString3833(), StringTable.CachedText6024(), 120, True, True, False, False, True, False, colIndex, False)
                colIndex += 1
                DataHelpers.AddColumn(DgvReport, StringTable.GetString3858(), StringTable.GetString10079(), 120, True, True, False, False, True, False, colIndex, False)
                colIndex += 1
                ' This is the 31st add of the common part, so colIndex is 31 after the next line.
                DataHelpers.AddColumn(DgvReport, StringTable.GetString10080(), StringTable.GetString10081(), 100, True, True, False, False, True, False, colIndex, False)
                colIndex += 1
                ' The extended block adds four columns, one more than in the OptReport1 branch
                ' (GetString10093 comes first). colIndex goes from 31 to 35, so the extended
                ' columns sit at positions 31 to 34.
                If optionName = OptReport2Ext.Name Then
                    DataHelpers.AddColumn(DgvReport, StringTable.GetString10093(), StringTable.GetString10094(), 100, True, True, False, False, True, False, colIndex, False)
                    colIndex += 1
                    DataHelpers.AddColumn(DgvReport, StringTable.GetString10082(), StringTable.GetString10083(), 150, True, True, False, False, True, False, colIndex, False)
                    colIndex += 1
                    DataHelpers.AddColumn(DgvReport, StringTable.GetString10084(), StringTable.CachedString5456(), 120, True, False, False, False, True, False, colIndex, False)
                    colIndex += 1
                    DataHelpers.AddColumn(DgvReport, StringTable.GetString10085(), StringTable.CachedString5456(), 120, True, True, False, False, True, False, colIndex, False)
                    colIndex += 1
                End If
                ' The two GrdColAdd columns take positions 31 and 32 for the plain variant, or 35
                ' and 36 for the extended one.
                myGTOOL.GridTool.GrdColAdd(DgvReport, StringTable.GetString3849(), StringTable.DecodedText3169(), 50, True, True, False, True, True, False, colIndex, False)
                colIndex += 1
                myGTOOL.GridTool.GrdColAdd(DgvReport, StringTable.GetString3847(), StringTable.StringAt7129(), 80, True, True, False, False, True, False, colIndex, False)
                colIndex += 1
                ' Same RunCounter threshold as the OptReport1 branch. Below 2024 the column is
                ' skipped and the final column moves up one position.
                If DataHelpers.RunCounter >= 2024 Then
                    myGTOOL.GridTool.GrdColAdd(DgvReport, StringTable.GetString3917(), StringTable.GetString3918(), 60, True, True, False, True, True, False, colIndex, False)
                    colIndex += 1
                    ' Moved to display position 5 as in the OptReport1 branch, whatever the add
                    ' position of 33 or 37.
                    DgvReport.Columns(StringTable.GetString3917()).DisplayIndex = 5
                    DgvReport.Columns(StringTable.GetString3917()).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                End If
                ' This is the final column. Its position is 33 or 34 for the plain variant and 37
                ' or 38 for the extended one, depending on whether the RunCounter column was
                ' added.
                DataHelpers.AddColumn(DgvReport, StringTable.GetText3667(), StringTable.GetString3946(), 50, True, False, False, True, True, False, colIndex, False)
                ' Same three centred columns as the OptReport1 branch, with no back colour lines
                ' after them.
                DgvReport.Columns(StringTable.GetString3913()).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                DgvReport.Columns(StringTable.GetString10064()).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                DgvReport.Columns(StringTable.GetString10074()).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                ReportExporter.SetColumnTooltip(DgvReport, StringTable.GetString3913(), True, StringTable.GetTooltipText())
                ReportExporter.SetColumnTooltip(DgvReport, StringTable.GetString10064(), False, StringTable.GetTooltipText())
                ReportExporter.SetColumnTooltip(DgvReport, StringTable.CachedString5443(), True, StringTable.GetTooltipText())
                ReportExporter.SetColumnTooltip(DgvReport, StringTable.GetStringSlot2312(), False, StringTable.GetTooltipText())
                ReportExporter.SetColumnTooltip(DgvReport, StringTable.GetString10065(), True, StringTable.GetTooltipText())
                ReportExporter.SetColumnTooltip(DgvReport, StringTable.GetString10067(), False, StringTable.GetTooltipText())
                ReportExporter.SetColumnTooltip(DgvReport, StringTable.GetString10069(), True, StringTable.GetTooltipText())
                ReportExporter.SetColumnTooltip(DgvReport, StringTable.GetString10070(), False, StringTable.GetTooltipText())
                ReportExporter.SetColumnTooltip(DgvReport, StringTable.CachedText1407(), False, StringTable.GetTooltipText())
                ReportExporter.SetColumnTooltip(DgvReport, StringTable.GetString4922(), True, StringTable.GetTooltipText())
                ReportExporter.SetColumnTooltip(DgvReport, StringTable.CachedString717(), True, StringTable.GetTooltipText())
                ' Matches the extra GetString10089 column, which only this branch and the
                ' OptReport3 branch add.
                ReportExporter.SetColumnTooltip(DgvReport, StringTable.GetString10089(), True, StringTable.GetTooltipText())
                ReportExporter.SetColumnTooltip(DgvReport, StringTable.GetStringSlot2616(), True, StringTable.GetTooltipText())
                ReportExporter.SetColumnTooltip(DgvReport, StringTable.GetString3815(), True, StringTable.GetTooltipText())
                ReportExporter.SetColumnTooltip(DgvReport, StringTable.GetString10073(), True, StringTable.GetTooltipText())
                ReportExporter.SetColumnTooltip(DgvReport, StringTable.GetString3828(), False, StringTable.GetTooltipText())
                ReportExporter.SetColumnTooltip(DgvReport, StringTable.GetStringSlot2644(), True, StringTable.GetTooltipText())
                ReportExporter.SetColumnTooltip(DgvReport, StringTable.GetString10074(), True, StringTable.GetTooltipText())
                ReportExporter.SetColumnTooltip(DgvReport, StringTable.GetStringSlot2502(), False, StringTable.GetTooltipText())
                ReportExporter.SetColumnTooltip(DgvReport, StringTable.GetString3835(), False, StringTable.GetTooltipText())
                ReportExporter.SetColumnTooltip(DgvReport, StringTable.GetString4822(), False, StringTable.GetTooltipText())
                ReportExporter.SetColumnTooltip(DgvReport, StringTable.GetString4823(), False, StringTable.GetTooltipText())
                ReportExporter.SetColumnTooltip(DgvReport, StringTable.GetString4824(), False, StringTable.GetTooltipText())
                ReportExporter.SetColumnTooltip(DgvReport, StringTable.GetString4825(), False, StringTable.GetTooltipText())
                ReportExporter.SetColumnTooltip(DgvReport, StringTable.GetString3846(), True, StringTable.GetTooltipText())
                ReportExporter.SetColumnTooltip(DgvReport, StringTable.GetString3833(), True, StringTable.GetTooltipText())
                ReportExporter.SetColumnTooltip(DgvReport, StringTable.GetString3858(), False, StringTable.GetTooltipText())
                ReportExporter.SetColumnTooltip(DgvReport, StringTable.GetString10080(), True, StringTable.GetTooltipText())
                ' Must match the extended add check above. Note that GetString10093 is added in
                ' the extended block but gets no SetColumnTooltip call in this branch.
                If optionName = OptReport2Ext.Name Then
                    ReportExporter.SetColumnTooltip(DgvReport, StringTable.GetString10082(), True, StringTable.GetTooltipText())
                    ReportExporter.SetColumnTooltip(DgvReport, StringTable.GetString10084(), False, StringTable.GetTooltipText())
                    ReportExporter.SetColumnTooltip(DgvReport, StringTable.GetString10085(), True, StringTable.GetTooltipText())
                End If
                ReportExporter.SetColumnTooltip(DgvReport, StringTable.GetText3667(), False, StringTable.GetTooltipText())
                ' The same three direct tooltip texts as the OptReport1 branch. They are written
                ' after the helper calls, so they are what remains on these columns.
                DgvReport.Columns(StringTable.GetString3913()).ToolTipText = StringTable.GetString10086()
                DgvReport.Columns(StringTable.GetString10064()).ToolTipText = StringTable.GetString4709()
                DgvReport.Columns(StringTable.GetString10070()).ToolTipText = StringTable.GetString10087()
            ' A different layout from the first two branches. It starts with the two columns the
            ' other branches add in the middle and puts the extended block right after them, so
            ' the common columns shift by four. It has no period-dependent flag, no GrdColAdd
            ' columns, no DisplayIndex move and no per-column colour, alignment or direct tooltip
            ' text.
            Case OptReport3.Name, OptReport3Ext.Name
                DataHelpers.AddColumn(DgvReport, StringTable.CachedString5443(), StringTable.GetHeaderText1(), 60, True, False, False, True, True, False, colIndex, False)
                colIndex += 1
                DataHelpers.AddColumn(DgvReport, StringTable.GetStringSlot2312(), StringTable.LazyString2081(), 50, True, False, False, True, True, False, colIndex, False)
                colIndex += 1
                ' The extended columns take positions 2 to 5, and colIndex goes from 2 to 6. Their
                ' second strings (GetString10095, 10096 and 10097) differ from those the other
                ' branches use for the same keys.
                If optionName = OptReport3Ext.Name Then
                    DataHelpers.AddColumn(DgvReport, StringTable.GetString10093(), StringTable.GetString10095(), 120, True, True, False, False, True, False, colIndex, False)
                    colIndex += 1
                    DataHelpers.AddColumn(DgvReport, StringTable.GetString10082(), StringTable.GetString10096(), 150, True, True, False, False, True, False, colIndex, False)
                    colIndex += 1
                    DataHelpers.AddColumn(DgvReport, StringTable.GetString10084(), StringTable.GetString10097(), 120, True, False, False, False, True, False, colIndex, False)
                    colIndex += 1
                    DataHelpers.AddColumn(DgvReport, StringTable.GetString10085(), StringTable.GetString10097(), 120, True, True, False, False, True, False, colIndex, False)
                    colIndex += 1
                End If
                ' The common columns start at position 2 for the plain variant and at 6 for the
                ' extended one.
                DataHelpers.AddColumn(DgvReport, StringTable.GetString10089(), StringTable.GetString10098(), 120, True, True, False, False, True, False, colIndex, False)
                colIndex += 1
                DataHelpers.AddColumn(DgvReport, StringTable.GetStringSlot2616(), StringTable.GetString10099(), 150, True, True, False, False, True, False, colIndex, False)
                colIndex += 1
                DataHelpers.AddColumn(DgvReport, StringTable.GetString3815(), StringTable.GetString10072(), 250, True, True, False, False, True, False, colIndex, False)
                colIndex += 1
                DataHelpers.AddColumn(DgvReport, StringTable.CachedString717(), StringTable.GetString10071(), 150, True, True, False, False, True, False, colIndex, False)
                colIndex += 1
                DataHelpers.AddColumn(DgvReport, StringTable.CachedText1407(), StringTable.GetString3874(), 120, True, False, False, False, True, False, colIndex, False)
                colIndex += 1
                DataHelpers.AddColumn(DgvReport, StringTable.GetString4922(), StringTable.GetString3874(), 120, True, True, False, False, True, False, colIndex, False)
                colIndex += 1
                ' These three keys appear only in this branch. They reuse GetString10083 and
                ' CachedString5456 as second strings, which other branches give to the extended
                ' GetString10082, 10084 and 10085 columns.
                DataHelpers.AddColumn(DgvReport, StringTable.GetString10100(), StringTable.GetString10083(), 120, True, True, False, False, True, False, colIndex, False)
                colIndex += 1
                DataHelpers.AddColumn(DgvReport, StringTable.GetString10101(), StringTable.CachedString5456(), 120, True, False, False, False, True, False, colIndex, False)
                colIndex += 1
                DataHelpers.AddColumn(DgvReport, StringTable.GetString10102(), StringTable.CachedString5456(), 120, True, True, False, False, True, False, colIndex, False)
                colIndex += 1
                DataHelpers.AddColumn(DgvReport, StringTable.GetString4822(), StringTable.GetString10076(), 100, False, True, False, False, True, False, colIndex, False)
                colIndex += 1
                DataHelpers.AddColumn(DgvReport, StringTable.GetString4823(), StringTable.GetString10077(), 100, False, True, False, False, True, False, colIndex, False)
                colIndex += 1
                DataHelpers.AddColumn(DgvReport, StringTable.GetString4824(), StringTable.GetString10078(), 100, False, True, False, False, True, False, colIndex, False)
                colIndex += 1
                DataHelpers.AddColumn(DgvReport, StringTable.GetString4825(), StringTable.GetString5843(), 100, False, True, False, False, True, False, colIndex, False)
                colIndex += 1
                ' These three keys are added in every branch except OptReport4, but here their
                ' second strings are GetString10103 and GetString10104.
                DataHelpers.AddColumn(DgvReport, StringTable.GetString10065(), StringTable.GetString10103(), 100, True, True, False, False, True, False, colIndex, False)
                colIndex += 1
                DataHelpers.AddColumn(DgvReport, StringTable.GetString10067(), StringTable.GetString10104(), 80, True, False, False, False, True, False, colIndex, False)
                colIndex += 1
                DataHelpers.AddColumn(DgvReport, StringTable.GetString10069(), StringTable.GetString10104(), 100, True, True, False, False, True, False, colIndex, False)
                colIndex += 1
                DataHelpers.AddColumn(DgvReport, StringTable.GetString3846(), StringTable.GetString3907(), 80, True, True, False, False, True, False, colIndex, False)
                colIndex += 1
                ' There are 17 common adds before this one, so the final column lands at position
                ' 19 for the plain variant or 23 for the extended one.
                DataHelpers.AddColumn(DgvReport, StringTable.GetText3667(), StringTable.GetString3946(), 50, True, False, False, True, True, False, colIndex, False)
                ' Tooltip calls follow the add order, and the extended ones sit under the same
                ' condition as the extended adds. Columns added in one place must get their call
                ' in the matching place here.
                ReportExporter.SetColumnTooltip(DgvReport, StringTable.CachedString5443(), True, StringTable.GetTooltipText())
                ReportExporter.SetColumnTooltip(DgvReport, StringTable.GetStringSlot2312(), False, StringTable.GetTooltipText())
                If optionName = OptReport3Ext.Name Then
                    ReportExporter.SetColumnTooltip(DgvReport, StringTable.GetString10093(), True, StringTable.GetTooltipText())
                    ReportExporter.SetColumnTooltip(DgvReport, StringTable.GetString10082(), True, StringTable.GetTooltipText())
                    ReportExporter.SetColumnTooltip(DgvReport, StringTable.GetString10084(), False, StringTable.GetTooltipText())
                    ReportExporter.SetColumnTooltip(DgvReport, StringTable.GetString10085(), True, StringTable.GetTooltipText())
                End If
                ReportExporter.SetColumnTooltip(DgvReport, StringTable.GetString10089(), True, StringTable.GetTooltipText())
                ReportExporter.SetColumnTooltip(DgvReport, StringTable.GetStringSlot2616(), True, StringTable.GetTooltipText())
                ReportExporter.SetColumnTooltip(DgvReport, StringTable.GetString3815(), True, StringTable.GetTooltipText())
                ReportExporter.SetColumnTooltip(DgvReport, StringTable.CachedString717(), True, StringTable.GetTooltipText())
                ReportExporter.SetColumnTooltip(DgvReport, StringTable.CachedText1407(), False, StringTable.GetTooltipText())
                ReportExporter.SetColumnTooltip(DgvReport, StringTable.GetString4922(), True, StringTable.GetTooltipText())
                ReportExporter.SetColumnTooltip(DgvReport, StringTable.GetString10100(), True, StringTable.GetTooltipText())
                ReportExporter.SetColumnTooltip(DgvReport, StringTable.GetString10101(), False, StringTable.GetTooltipText())
                ReportExporter.SetColumnTooltip(DgvReport, StringTable.GetString10102(), True, StringTable.GetTooltipText())
                ReportExporter.SetColumnTooltip(DgvReport, StringTable.GetString4822(), False, StringTable.GetTooltipText())
                ReportExporter.SetColumnTooltip(DgvReport, StringTable.GetString4823(), False, StringTable.GetTooltipText())
                ReportExporter.SetColumnTooltip(DgvReport, StringTable.GetString4824(), False, StringTable.GetTooltipText())
                ReportExporter.SetColumnTooltip(DgvReport, StringTable.GetString4825(), False, StringTable.GetTooltipText())
                ReportExporter.SetColumnTooltip(DgvReport, StringTable.GetString10065(), True, StringTable.GetTooltipText())
                ReportExporter.SetColumnTooltip(DgvReport, StringTable.GetString10067(), False, StringTable.GetTooltipText())
                ReportExporter.SetColumnTooltip(DgvReport, StringTable.GetString10069(), True, StringTable.GetTooltipText())
                ReportExporter.SetColumnTooltip(DgvReport, StringTable.GetString3846(), True, StringTable.GetTooltipText())
                ReportExporter.SetColumnTooltip(DgvReport, StringTable.GetText3667(), False, StringTable.GetTooltipText())
            ' The extended block inserts only two columns, at positions 2 and 3, before the ten
            ' common adds. colIndex is 2 or 4 when the common part starts.
            Case OptReport4.Name, OptReport4Ext.Name
                DataHelpers.AddColumn(DgvReport, StringTable.CachedString5443(), StringTable.GetHeaderText1(), 60, True, False, False, True, True, False, colIndex, False)
                colIndex += 1
                DataHelpers.AddColumn(DgvReport, StringTable.GetStringSlot2312(), StringTable.LazyString2081(), 50, True, False, False, True, True, False, colIndex, False)
                colIndex += 1
                If optionName = OptReport4Ext.Name Then
                    DataHelpers.AddColumn(DgvReport, StringTable.GetStringSlot2616(), StringTable.GetString4658(), 150, True, True, False, False, True, False, colIndex, False)
                    colIndex += 1
                    DataHelpers.AddColumn(DgvReport, StringTable.GetString3815(), StringTable.GetString10072(), 250, True, True, False, False, True, False, colIndex, False)
                    colIndex += 1
                End If
                ' This pair shares the second string GetString10106, following the False-then-True
                ' second boolean pairing used for GetString3874 and CachedString5456 pairs
                ' elsewhere.
                DataHelpers.AddColumn(DgvReport, StringTable.GetString10105(), StringTable.GetString10106(), 120, True, False, False, False, True, False, colIndex, False)
                colIndex += 1
                DataHelpers.AddColumn(DgvReport, StringTable.GetString10107(), StringTable.GetString10106(), 120, True, True, False, False, True, False, colIndex, False)
                colIndex += 1
                DataHelpers.AddColumn(DgvReport, StringTable.GetString10108(), StringTable.GetString10109(), 100, True, True, False, False, True, False, colIndex, False)
                colIndex += 1
                DataHelpers.AddColumn(DgvReport, StringTable.CachedString717(), StringTable.GetString10071(), 150, True, True, False, False, True, False, colIndex, False)
                colIndex += 1
                DataHelpers.AddColumn(DgvReport, StringTable.CachedText1407(), StringTable.GetString3874(), 120, True, False, False, False, True, False, colIndex, False)
                colIndex += 1
                DataHelpers.AddColumn(DgvReport, StringTable.GetString4922(), StringTable.GetString3874(), 120, True, True, False, False, True, False, colIndex, False)
                colIndex += 1
                ' This key, GetString4822 and GetString4825 keep False as their first boolean, as
                ' in the other branches. GetString4823 and GetString4824 are not added here.
                DataHelpers.AddColumn(DgvReport, StringTable.GetString3835(), StringTable.GetText3525(), 120, False, True, False, False, True, False, colIndex, False)
                colIndex += 1
                DataHelpers.AddColumn(DgvReport, StringTable.GetString4822(), StringTable.GetString10076(), 120, False, True, False, False, True, False, colIndex, False)
                colIndex += 1
                DataHelpers.AddColumn(DgvReport, StringTable.GetString4825(), StringTable.GetString5843(), 100, False, True, False, False, True, False, colIndex, False)
                colIndex += 1
                ' GetString3841 is added only in this branch.
                DataHelpers.AddColumn(DgvReport, StringTable.GetString3841(), StringTable.GetString10110(), 110, True, True, False, False, True, False, colIndex, False)
                colIndex += 1
                ' After ten common adds, the final column takes position 12 for the plain variant
                ' or 14 for the extended one.
                DataHelpers.AddColumn(DgvReport, StringTable.GetText3667(), StringTable.GetString3946(), 50, True, False, False, True, True, False, colIndex, False)
                ReportExporter.SetColumnTooltip(DgvReport, StringTable.CachedString5443(), True, StringTable.GetTooltipText())
                ReportExporter.SetColumnTooltip(DgvReport, StringTable.GetStringSlot2312(), False, StringTable.GetTooltipText())
                ' Must match the extended add check above. Only the two extended columns of this
                ' branch get calls here.
                If optionName = OptReport4Ext.Name Then
                    ReportExporter.SetColumnTooltip(DgvReport, StringTable.GetStringSlot2616(), True, StringTable.GetTooltipText())
                    ReportExporter.SetColumnTooltip(DgvReport, StringTable.GetString3815(), True, StringTable.GetTooltipText())
                End If
                ReportExporter.SetColumnTooltip(DgvReport, StringTable.GetString10105(), False, StringTable.GetTooltipText())
                ReportExporter.SetColumnTooltip(DgvReport, StringTable.GetString10107(), True, StringTable.GetTooltipText())
                ReportExporter.SetColumnTooltip(DgvReport, StringTable.GetString10108(), False, StringTable.GetTooltipText())
                ReportExporter.SetColumnTooltip(DgvReport, StringTable.CachedString717(), True, StringTable.GetTooltipText())
                ' This branch never adds the GetString10073 column. The Contains check means
                ' SetColumnTooltip runs for it only if a column with that name is already in the
                ' grid.
                If DgvReport.Columns.Contains(StringTable.GetString10073()) Then
                    ReportExporter.SetColumnTooltip(DgvReport, StringTable.GetString10073(), True, StringTable.GetTooltipText())
                End If
                ReportExporter.SetColumnTooltip(DgvReport, StringTable.CachedText1407(), False, StringTable.GetTooltipText())
                ReportExporter.SetColumnTooltip(DgvReport, StringTable.GetString4922(), True, StringTable.GetTooltipText())
                ReportExporter.SetColumnTooltip(DgvReport, StringTable.GetString3835(), False, StringTable.GetTooltipText())
                ReportExporter.SetColumnTooltip(DgvReport, StringTable.GetString4822(), False, StringTable.GetTooltipText())
                ReportExporter.SetColumnTooltip(DgvReport, StringTable.GetString4825(), False, StringTable.GetTooltipText())
                ReportExporter.SetColumnTooltip(DgvReport, StringTable.GetString3841(), True, StringTable.GetTooltipText())
                ReportExporter.SetColumnTooltip(DgvReport, StringTable.GetText3667(), False, StringTable.GetTooltipText())
        End Select
        ' This block runs after the Select Case for every optionName, including names that matched
        ' no branch. If any line throws, the empty Catch ends the block there, the later lines are
        ' skipped, and the columns built above stay as they are.
        Try
            ' RowTemplate.Height sets the height of rows created after this point. Rows already in
            ' the grid keep their height.
            DgvReport.RowTemplate.Height = 28
            DgvReport.ColumnHeadersHeight = 45
            ' A separate 10-point Font is created from the same GetFontName string for each style.
            ' RowsDefaultCellStyle and AlternatingRowsDefaultCellStyle take precedence over a
            ' column's DefaultCellStyle in the grid's style inheritance, so their font is the one
            ' data cells show. Only Font is set, which leaves the colours and alignments set on
            ' columns above in effect.
            DgvReport.ColumnHeadersDefaultCellStyle.Font = New Font(StringTable.GetFontName(), 10)
            DgvReport.ColumnHeadersBorderStyle = DataGridViewHeaderBorderStyle.Single
            DgvReport.DefaultCellStyle.Font = New Font(StringTable.GetFontName(), 10)
            DgvReport.RowsDefaultCellStyle.Font = New Font(StringTable.GetFontName(), 10)
            DgvReport.AlternatingRowsDefaultCellStyle.Font = New Font(StringTable.GetFontName(), 10)
        Catch
        End Try
    End Sub
End Class
End Namespace
