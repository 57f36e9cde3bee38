' Builds the column set of the form's grid for whichever report button asked for it, then applies
' one shared row, header and font style. ApplyGridLayout compares the incoming control name
' against four Case clauses that cover seven buttons. The matching branch adds its columns one at
' a time through DataHelpers.AddColumn, then attaches StringTable.ColumnToolTipText() to columns
' through ReportExporter.SetColumnTooltip. Every edit follows the same cycle: read the grid with
' GetGridView, change it through a helper, hand it back with SetGridView. A running counter, TT,
' goes to every AddColumn call and grows by one per column, so the order of the blocks fixes the
' value each column receives.
Imports App.Forms
Imports Localization
Imports Reports

Namespace App
Partial Public Class ReportForm3
    Inherits Form

    ''' <summary>
    ''' Takes the Name of the control that asked for a layout and builds the matching grid columns.
    ''' The first matching Case wins, so if two controls shared a name, both would get the earlier
    ''' layout. A name that matches no Case adds no columns and no tooltips, but the styling block
    ''' after End Select still runs. The method never removes columns, so whatever the grid holds
    ''' when it is called stays, and the new columns are added to it.
    ''' </summary>
    Private Sub ApplyGridLayout(controlName As String)
        ' Local handle on the grid. Each block reads it again from GetGridView and passes it back
        ' to SetGridView, so it carries nothing from one block to the next.
        Dim dgvkh As DataGridView
        ' THS and lcnd are two string slots whose roles swap from block to block: some blocks pass
        ' THS first to AddColumn, others pass lcnd first. Only the position of the argument in the
        ' call matters. When copying a block, check the order of the AddColumn arguments rather
        ' than the order of the assignments.
        Dim THS As String
        ' Whichever of lcnd and THS is passed first to AddColumn holds the string that the tooltip
        ' phase of the same branch later hands to SetColumnTooltip.
        Dim lcnd As String
        ' Fourth argument of AddColumn, set again in every block. The values in this method are
        ' 50, 60, 80, 100, 110, 120, 150 and 250.
        Dim RW As Integer
        ' Running position counter. It starts at 0, goes to each AddColumn call and is incremented
        ' right after it, so the nth column added in a branch receives n minus 1. For example,
        ' Button10's GetStringSlot2616 column gets 2, while under Button9 the four extra columns
        ' take 2 to 5 and that same column gets 6.
        Dim TT As Integer = 0

        ' Each Case value is read at run time from a button's current Name property, not from a
        ' constant. The clauses are tested from top to bottom, and the first clause with an equal
        ' name runs.
        Select Case controlName
            ' Button10 and Button9 share one layout, and Button9 adds four columns and their four
            ' tooltips inside the two If blocks. Button10 ends with 19 columns (TT 0 to 18) whose
            ' width arguments add up to 2110. Button9 ends with 23 columns (TT 0 to 22) whose
            ' width arguments add up to 2620.
            Case Me.GetButton10().Name, Me.GetButton9().Name
                ' Opening column of every branch: the first string is CachedString5443, the width
                ' 60 and the flag pattern True, False, False, True, True, False. The tooltip phase
                ' of each branch later names the same string with True.
                dgvkh = Me.GetGridView()       '--------------------------------------------------------------------
                THS = StringTable.CachedString5443()
                lcnd = StringTable.SerialHeaderText()
                RW = 60
                ' The first string passed here is the one SetColumnTooltip receives further down.
                ' If it changes in one place it must change in the other, or the tooltip call will
                ' name a different string than the column was given.
                DataHelpers.AddColumn(dgvkh, THS, lcnd, RW, True, False, False, True, True, False, TT, False)
                Me.SetGridView(dgvkh)
                ' One increment after each AddColumn. Dropping one would give two columns the same
                ' TT and make every later column one lower. Adding an extra one would leave a gap
                ' in the sequence.
                TT += 1
                dgvkh = Me.GetGridView()       '--------------------------------------------------------------------
                ' Second fixed column of every branch: first string GetStringSlot2312, width 50,
                ' the same flag pattern as the opening column. Here lcnd goes first to AddColumn,
                ' the reverse of the block above.
                lcnd = StringTable.GetStringSlot2312()
                THS = StringTable.LazyString2081()
                RW = 50
                DataHelpers.AddColumn(dgvkh, lcnd, THS, RW, True, False, False, True, True, False, TT, False)
                Me.SetGridView(dgvkh)
                TT += 1

                ' Button9 only. Inserts four columns between the two leading columns and the
                ' GetStringSlot2616 column, so every column after this block gets a TT four higher
                ' than under Button10.
                If controlName = Me.GetButton9().Name Then
                    dgvkh = Me.GetGridView()       '--------------------------------------------------------------------
                    THS = StringTable.GetString10093()
                    lcnd = StringTable.GetString10095()
                    RW = 120
                    ' True, True, False, False, True, False is the flag pattern most ordinary
                    ' columns use. In every branch, only the two leading columns and the closing
                    ' GetText3667 column pass True in the fourth flag position after the width.
                    DataHelpers.AddColumn(dgvkh, THS, lcnd, RW, True, True, False, False, True, False, TT, False)
                    Me.SetGridView(dgvkh)
                    TT += 1
                    dgvkh = Me.GetGridView()       '--------------------------------------------------------------------
                    lcnd = StringTable.GetString10082()
                    THS = StringTable.GetString10096()
                    RW = 150
                    ' Widest of the Button9-only columns (150). The string comes from
                    ' GetString10082, and lcnd again leads the call.
                    DataHelpers.AddColumn(dgvkh, lcnd, THS, RW, True, True, False, False, True, False, TT, False)
                    Me.SetGridView(dgvkh)
                    TT += 1
                    dgvkh = Me.GetGridView()       '--------------------------------------------------------------------
                    THS = StringTable.GetString10084()
                    lcnd = StringTable.GetString10097()
                    RW = 120
                    ' Unlike its neighbours, this column passes False as the second flag. The
                    ' CachedText1407 and GetString10101 columns later in this branch do the same,
                    ' and their tooltip calls also pass False.
                    DataHelpers.AddColumn(dgvkh, THS, lcnd, RW, True, False, False, False, True, False, TT, False)
                    Me.SetGridView(dgvkh)
                    TT += 1
                    dgvkh = Me.GetGridView()       '--------------------------------------------------------------------
                    lcnd = StringTable.GetString10085()
                    ' GetString10097 is the second string of both this column and the previous
                    ' one. Second strings may repeat within a branch, while each first string in a
                    ' branch is distinct.
                    THS = StringTable.GetString10097()
                    RW = 120
                    DataHelpers.AddColumn(dgvkh, lcnd, THS, RW, True, True, False, False, True, False, TT, False)
                    Me.SetGridView(dgvkh)
                    TT += 1
                End If
                ' Shared tail of the Button10/Button9 layout starts here. Under Button10 this
                ' GetStringSlot2616 column gets TT 2, and under Button9 it gets TT 6.
                dgvkh = Me.GetGridView()       '--------------------------------------------------------------------
                THS = StringTable.GetStringSlot2616()
                lcnd = StringTable.GetString10099()
                RW = 150
                DataHelpers.AddColumn(dgvkh, THS, lcnd, RW, True, True, False, False, True, False, TT, False)
                Me.SetGridView(dgvkh)
                TT += 1
                dgvkh = Me.GetGridView()       '--------------------------------------------------------------------
                lcnd = StringTable.GetString3815()
                THS = StringTable.GetString10072()
                ' Each branch that adds the GetString3815 column gives it a width of 250, the
                ' largest width used in this method.
                RW = 250
                DataHelpers.AddColumn(dgvkh, lcnd, THS, RW, True, True, False, False, True, False, TT, False)
                Me.SetGridView(dgvkh)
                TT += 1
                dgvkh = Me.GetGridView()       '--------------------------------------------------------------------
                THS = StringTable.GetString10089()
                lcnd = StringTable.GetString10098()
                RW = 120
                DataHelpers.AddColumn(dgvkh, THS, lcnd, RW, True, True, False, False, True, False, TT, False)
                Me.SetGridView(dgvkh)
                TT += 1
                dgvkh = Me.GetGridView()       '--------------------------------------------------------------------
                ' CachedString717 leads this call through lcnd. The same string appears in the
                ' Button8/Button7 layout with the same width of 150 and the same second string,
                ' GetString10071.
                lcnd = StringTable.CachedString717()
                THS = StringTable.GetString10071()
                RW = 150
                DataHelpers.AddColumn(dgvkh, lcnd, THS, RW, True, True, False, False, True, False, TT, False)
                Me.SetGridView(dgvkh)
                TT += 1
                dgvkh = Me.GetGridView()       '--------------------------------------------------------------------
                THS = StringTable.CachedText1407()
                ' GetString3874 is the second string of both this CachedText1407 column and the
                ' following GetString4922 column, and the Button8/Button7 layout pairs them the
                ' same way.
                lcnd = StringTable.GetString3874()
                RW = 120
                DataHelpers.AddColumn(dgvkh, THS, lcnd, RW, True, False, False, False, True, False, TT, False)
                Me.SetGridView(dgvkh)
                TT += 1
                dgvkh = Me.GetGridView()       '--------------------------------------------------------------------
                lcnd = StringTable.GetString4922()
                THS = StringTable.GetString3874()
                RW = 120
                DataHelpers.AddColumn(dgvkh, lcnd, THS, RW, True, True, False, False, True, False, TT, False)
                Me.SetGridView(dgvkh)
                TT += 1
                dgvkh = Me.GetGridView()       '--------------------------------------------------------------------
                ' These three columns all use width 120. The middle one, GetString10101, passes
                ' False as the second flag, and the outer two pass True.
                THS = StringTable.GetString10100()
                lcnd = StringTable.GetString10083()
                RW = 120
                DataHelpers.AddColumn(dgvkh, THS, lcnd, RW, True, True, False, False, True, False, TT, False)
                Me.SetGridView(dgvkh)
                TT += 1
                dgvkh = Me.GetGridView()       '--------------------------------------------------------------------
                lcnd = StringTable.GetString10101()
                ' CachedString5456 is the second string of both this column and the next one.
                THS = StringTable.CachedString5456()
                RW = 120
                DataHelpers.AddColumn(dgvkh, lcnd, THS, RW, True, False, False, False, True, False, TT, False)
                Me.SetGridView(dgvkh)
                TT += 1
                dgvkh = Me.GetGridView()       '--------------------------------------------------------------------
                THS = StringTable.GetString10102()
                lcnd = StringTable.CachedString5456()
                RW = 120
                DataHelpers.AddColumn(dgvkh, THS, lcnd, RW, True, True, False, False, True, False, TT, False)
                Me.SetGridView(dgvkh)
                TT += 1

                ' Start of four columns (GetString4822 to GetString4825) that pass False as the
                ' first flag, unlike the columns before them. All four use width 100, and their
                ' tooltip calls later pass False.
                dgvkh = Me.GetGridView()       '--------------------------------------------------------------------
                lcnd = StringTable.GetString4822()
                THS = StringTable.GetString10076()
                RW = 100
                DataHelpers.AddColumn(dgvkh, lcnd, THS, RW, False, True, False, False, True, False, TT, False)
                Me.SetGridView(dgvkh)
                TT += 1

                dgvkh = Me.GetGridView()       '--------------------------------------------------------------------
                THS = StringTable.GetString4823()
                lcnd = StringTable.GetString10077()
                RW = 100
                DataHelpers.AddColumn(dgvkh, THS, lcnd, RW, False, True, False, False, True, False, TT, False)
                Me.SetGridView(dgvkh)
                TT += 1

                ' GetString4824 and its second string, GetString10078, reappear with the same
                ' width and flags in the Button5/Button4 and Button3 layouts.
                dgvkh = Me.GetGridView()       '--------------------------------------------------------------------
                lcnd = StringTable.GetString4824()
                THS = StringTable.GetString10078()
                RW = 100
                DataHelpers.AddColumn(dgvkh, lcnd, THS, RW, False, True, False, False, True, False, TT, False)
                Me.SetGridView(dgvkh)
                TT += 1

                dgvkh = Me.GetGridView()       '--------------------------------------------------------------------
                THS = StringTable.GetString4825()
                lcnd = StringTable.GetString5843()
                RW = 100
                DataHelpers.AddColumn(dgvkh, THS, lcnd, RW, False, True, False, False, True, False, TT, False)
                Me.SetGridView(dgvkh)
                TT += 1

                dgvkh = Me.GetGridView()       '--------------------------------------------------------------------
                ' Three more columns with the common flag pattern. The GetString10114 column at
                ' width 80 is the only use of 80 in this method; Button4 gives the same first
                ' string a width of 150.
                lcnd = StringTable.GetString10111()
                THS = StringTable.GetString10112()
                RW = 100
                DataHelpers.AddColumn(dgvkh, lcnd, THS, RW, True, True, False, False, True, False, TT, False)
                Me.SetGridView(dgvkh)
                TT += 1
                dgvkh = Me.GetGridView()       '--------------------------------------------------------------------
                THS = StringTable.GetString10113()
                lcnd = StringTable.GetString3925()
                RW = 100
                DataHelpers.AddColumn(dgvkh, THS, lcnd, RW, True, True, False, False, True, False, TT, False)
                Me.SetGridView(dgvkh)
                TT += 1
                dgvkh = Me.GetGridView()       '--------------------------------------------------------------------
                lcnd = StringTable.GetString10114()
                THS = StringTable.GetString3927()
                RW = 80
                DataHelpers.AddColumn(dgvkh, lcnd, THS, RW, True, True, False, False, True, False, TT, False)
                Me.SetGridView(dgvkh)
                TT += 1
                dgvkh = Me.GetGridView()       '--------------------------------------------------------------------
                ' Closing column of every branch: GetText3667 at width 50 with the same flags as
                ' the two leading columns. No TT increment follows because no further column is
                ' added.
                THS = StringTable.GetText3667()
                lcnd = StringTable.GetString3946()
                RW = 50
                DataHelpers.AddColumn(dgvkh, THS, lcnd, RW, True, False, False, True, True, False, TT, False)
                Me.SetGridView(dgvkh)          '--------------------------------------------------------------------
                dgvkh = Me.GetGridView()
                ' Tooltip phase. It runs after every AddColumn call of the branch, so each column
                ' this branch adds is in place before any tooltip is set. In all four branches the
                ' two leading columns get True and then False, and the closing column gets False.
                ReportExporter.SetColumnTooltip(dgvkh, StringTable.CachedString5443(), True, StringTable.ColumnToolTipText())
                Me.SetGridView(dgvkh)          '--------------------------------------------------------------------
                dgvkh = Me.GetGridView()
                ReportExporter.SetColumnTooltip(dgvkh, StringTable.GetStringSlot2312(), False, StringTable.ColumnToolTipText())
                Me.SetGridView(dgvkh)          '--------------------------------------------------------------------
                dgvkh = Me.GetGridView()
                ReportExporter.SetColumnTooltip(dgvkh, StringTable.GetString3846(), True, StringTable.ColumnToolTipText())
                Me.SetGridView(dgvkh)          '--------------------------------------------------------------------

                ' Tooltips for the four Button9-only columns. They sit behind the same test as the
                ' AddColumn block above, so Button10 does not reach them.
                If controlName = Me.GetButton9().Name Then
                    dgvkh = Me.GetGridView()
                    ReportExporter.SetColumnTooltip(dgvkh, StringTable.GetString10093(), True, StringTable.ColumnToolTipText())
                    Me.SetGridView(dgvkh)          '--------------------------------------------------------------------
                    dgvkh = Me.GetGridView()
                    ReportExporter.SetColumnTooltip(dgvkh, StringTable.GetString10082(), True, StringTable.ColumnToolTipText())
                    Me.SetGridView(dgvkh)          '--------------------------------------------------------------------
                    dgvkh = Me.GetGridView()
                    ReportExporter.SetColumnTooltip(dgvkh, StringTable.GetString10084(), False, StringTable.ColumnToolTipText())
                    Me.SetGridView(dgvkh)          '--------------------------------------------------------------------
                    dgvkh = Me.GetGridView()
                    ReportExporter.SetColumnTooltip(dgvkh, StringTable.GetString10085(), True, StringTable.ColumnToolTipText())
                    Me.SetGridView(dgvkh)          '--------------------------------------------------------------------
                End If

                ' Tooltips for the shared tail, named in the same order the columns were added.
                dgvkh = Me.GetGridView()
                ReportExporter.SetColumnTooltip(dgvkh, StringTable.GetStringSlot2616(), True, StringTable.ColumnToolTipText())
                Me.SetGridView(dgvkh)          '--------------------------------------------------------------------
                dgvkh = Me.GetGridView()
                ReportExporter.SetColumnTooltip(dgvkh, StringTable.GetString3815(), True, StringTable.ColumnToolTipText())
                Me.SetGridView(dgvkh)          '--------------------------------------------------------------------
                dgvkh = Me.GetGridView()
                ReportExporter.SetColumnTooltip(dgvkh, StringTable.GetString10089(), True, StringTable.ColumnToolTipText())
                Me.SetGridView(dgvkh)          '--------------------------------------------------------------------
                dgvkh = Me.GetGridView()
                ReportExporter.SetColumnTooltip(dgvkh, StringTable.CachedString717(), True, StringTable.ColumnToolTipText())
                Me.SetGridView(dgvkh)          '--------------------------------------------------------------------
                dgvkh = Me.GetGridView()
                ReportExporter.SetColumnTooltip(dgvkh, StringTable.CachedText1407(), False, StringTable.ColumnToolTipText())
                Me.SetGridView(dgvkh)          '--------------------------------------------------------------------
                dgvkh = Me.GetGridView()
                ReportExporter.SetColumnTooltip(dgvkh, StringTable.GetString4922(), True, StringTable.ColumnToolTipText())
                Me.SetGridView(dgvkh)          '--------------------------------------------------------------------
                dgvkh = Me.GetGridView()
                ReportExporter.SetColumnTooltip(dgvkh, StringTable.GetString10100(), True, StringTable.ColumnToolTipText())
                Me.SetGridView(dgvkh)          '--------------------------------------------------------------------
                dgvkh = Me.GetGridView()
                ReportExporter.SetColumnTooltip(dgvkh, StringTable.GetString10101(), False, StringTable.ColumnToolTipText())
                Me.SetGridView(dgvkh)          '--------------------------------------------------------------------
                dgvkh = Me.GetGridView()
                ReportExporter.SetColumnTooltip(dgvkh, StringTable.GetString10102(), True, StringTable.ColumnToolTipText())
                Me.SetGridView(dgvkh)          '--------------------------------------------------------------------
                dgvkh = Me.GetGridView()
                ' The four columns that passed False as their first AddColumn flag also receive
                ' False here.
                ReportExporter.SetColumnTooltip(dgvkh, StringTable.GetString4822(), False, StringTable.ColumnToolTipText())
                Me.SetGridView(dgvkh)          '--------------------------------------------------------------------
                dgvkh = Me.GetGridView()
                ReportExporter.SetColumnTooltip(dgvkh, StringTable.GetString4823(), False, StringTable.ColumnToolTipText())
                Me.SetGridView(dgvkh)          '--------------------------------------------------------------------
                dgvkh = Me.GetGridView()
                ReportExporter.SetColumnTooltip(dgvkh, StringTable.GetString4824(), False, StringTable.ColumnToolTipText())
                Me.SetGridView(dgvkh)          '--------------------------------------------------------------------
                dgvkh = Me.GetGridView()
                ReportExporter.SetColumnTooltip(dgvkh, StringTable.GetString4825(), False, StringTable.ColumnToolTipText())
                Me.SetGridView(dgvkh)          '--------------------------------------------------------------------
                ' GetString10111, GetString10113 and GetString10114 pass True, matching the common
                ' flag pattern they were added with.
                dgvkh = Me.GetGridView()
                ReportExporter.SetColumnTooltip(dgvkh, StringTable.GetString10111(), True, StringTable.ColumnToolTipText())
                Me.SetGridView(dgvkh)          '--------------------------------------------------------------------
                dgvkh = Me.GetGridView()
                ReportExporter.SetColumnTooltip(dgvkh, StringTable.GetString10113(), True, StringTable.ColumnToolTipText())
                Me.SetGridView(dgvkh)          '--------------------------------------------------------------------
                dgvkh = Me.GetGridView()
                ReportExporter.SetColumnTooltip(dgvkh, StringTable.GetString10114(), True, StringTable.ColumnToolTipText())
                Me.SetGridView(dgvkh)          '--------------------------------------------------------------------
                dgvkh = Me.GetGridView()
                ReportExporter.SetColumnTooltip(dgvkh, StringTable.GetText3667(), False, StringTable.ColumnToolTipText())
                Me.SetGridView(dgvkh)          '--------------------------------------------------------------------

            ' Button5 and Button4 share a layout: four common leading columns, then one column
            ' (Button5) or two (Button4) from the If/Else, then four columns at width 100 and the
            ' closing column. Button5 ends with 10 columns (TT 0 to 9) and Button4 with 11 (TT 0
            ' to 10).
            Case Me.GetButton5().Name, Me.GetButton4().Name
                dgvkh = Me.GetGridView()       '--------------------------------------------------------------------
                lcnd = StringTable.CachedString5443()
                THS = StringTable.SerialHeaderText()
                RW = 60
                DataHelpers.AddColumn(dgvkh, lcnd, THS, RW, True, False, False, True, True, False, TT, False)
                Me.SetGridView(dgvkh)
                TT += 1
                dgvkh = Me.GetGridView()       '--------------------------------------------------------------------
                THS = StringTable.GetStringSlot2312()
                lcnd = StringTable.LazyString2081()
                RW = 50
                DataHelpers.AddColumn(dgvkh, THS, lcnd, RW, True, False, False, True, True, False, TT, False)
                Me.SetGridView(dgvkh)
                TT += 1
                dgvkh = Me.GetGridView()       '--------------------------------------------------------------------
                ' Same first string and width as the GetStringSlot2616 column of the
                ' Button10/Button9 layout, but paired with a different second string,
                ' GetString10115.
                lcnd = StringTable.GetStringSlot2616()
                THS = StringTable.GetString10115()
                RW = 150
                DataHelpers.AddColumn(dgvkh, lcnd, THS, RW, True, True, False, False, True, False, TT, False)
                Me.SetGridView(dgvkh)
                TT += 1
                dgvkh = Me.GetGridView()       '--------------------------------------------------------------------
                THS = StringTable.GetString3815()
                ' The GetString3815 column again gets width 250, here with second string
                ' GetString10116.
                lcnd = StringTable.GetString10116()
                RW = 250
                DataHelpers.AddColumn(dgvkh, THS, lcnd, RW, True, True, False, False, True, False, TT, False)
                Me.SetGridView(dgvkh)
                TT += 1
                ' Both arms add the GetString10117 column with identical arguments, and Button4
                ' then adds a GetString10114 column at width 150. A change to the shared column
                ' has to be made in both arms.
                If controlName = Me.GetButton4().Name Then
                    dgvkh = Me.GetGridView()    '-------------------------------------------------------------
                    lcnd = StringTable.GetString10117()
                    THS = StringTable.GetString10118()
                    RW = 120
                    DataHelpers.AddColumn(dgvkh, lcnd, THS, RW, True, True, False, False, True, False, TT, False)
                    Me.SetGridView(dgvkh)
                    TT += 1
                    dgvkh = Me.GetGridView()    '-------------------------------------------------------------
                    ' THS leads this call and carries GetString10114, the same first string the
                    ' Button10/Button9 layout adds at width 80.
                    THS = StringTable.GetString10114()
                    lcnd = StringTable.GetString10119()
                    RW = 150
                    DataHelpers.AddColumn(dgvkh, THS, lcnd, RW, True, True, False, False, True, False, TT, False)
                    Me.SetGridView(dgvkh)
                    TT += 1
                Else
                    dgvkh = Me.GetGridView()    '-------------------------------------------------------------
                    lcnd = StringTable.GetString10117()
                    THS = StringTable.GetString10118()
                    RW = 120
                    DataHelpers.AddColumn(dgvkh, lcnd, THS, RW, True, True, False, False, True, False, TT, False)
                    Me.SetGridView(dgvkh)
                    TT += 1
                End If
                ' From here on, TT is one higher under Button4 than under Button5. For example,
                ' this GetString3835 column gets 6 under Button4 and 5 under Button5.
                dgvkh = Me.GetGridView()       '--------------------------------------------------------------------
                THS = StringTable.GetString3835()
                lcnd = StringTable.GetString10120()
                RW = 100
                DataHelpers.AddColumn(dgvkh, THS, lcnd, RW, False, True, False, False, True, False, TT, False)
                Me.SetGridView(dgvkh)
                TT += 1

                ' Same GetString4822 to GetString4824 trio, with identical widths, flags and
                ' second strings as in the Button10/Button9 layout, but without the GetString4825
                ' column.
                dgvkh = Me.GetGridView()       '--------------------------------------------------------------------
                lcnd = StringTable.GetString4822()
                THS = StringTable.GetString10076()
                RW = 100
                DataHelpers.AddColumn(dgvkh, lcnd, THS, RW, False, True, False, False, True, False, TT, False)
                Me.SetGridView(dgvkh)
                TT += 1

                dgvkh = Me.GetGridView()       '--------------------------------------------------------------------
                THS = StringTable.GetString4823()
                lcnd = StringTable.GetString10077()
                RW = 100
                DataHelpers.AddColumn(dgvkh, THS, lcnd, RW, False, True, False, False, True, False, TT, False)
                Me.SetGridView(dgvkh)
                TT += 1

                dgvkh = Me.GetGridView()       '--------------------------------------------------------------------
                lcnd = StringTable.GetString4824()
                THS = StringTable.GetString10078()
                RW = 100
                DataHelpers.AddColumn(dgvkh, lcnd, THS, RW, False, True, False, False, True, False, TT, False)
                Me.SetGridView(dgvkh)
                TT += 1

                ' Closing column. Under Button4 it gets TT 10 and under Button5 TT 9.
                dgvkh = Me.GetGridView()       '--------------------------------------------------------------------
                THS = StringTable.GetText3667()
                lcnd = StringTable.GetString3946()
                RW = 50
                DataHelpers.AddColumn(dgvkh, THS, lcnd, RW, True, False, False, True, True, False, TT, False)
                Me.SetGridView(dgvkh)          '--------------------------------------------------------------------
                dgvkh = Me.GetGridView()
                ' The tooltips for the two leading columns repeat the True/False pair used in
                ' every branch.
                ReportExporter.SetColumnTooltip(dgvkh, StringTable.CachedString5443(), True, StringTable.ColumnToolTipText())
                Me.SetGridView(dgvkh)          '--------------------------------------------------------------------
                dgvkh = Me.GetGridView()
                ReportExporter.SetColumnTooltip(dgvkh, StringTable.GetStringSlot2312(), False, StringTable.ColumnToolTipText())
                Me.SetGridView(dgvkh)          '--------------------------------------------------------------------

                If controlName = Me.GetChkMnth9().Name Then
                    dgvkh = Me.GetGridView()
                    ReportExporter.SetColumnTooltip(dgvkh, StringTable.GetString10093(), True, StringTable.ColumnToolTipText())
                    Me.SetGridView(dgvkh)          '--------------------------------------------------------------------
                    dgvkh = Me.GetGridView()
                    ReportExporter.SetColumnTooltip(dgvkh, StringTable.GetString10082(), True, StringTable.ColumnToolTipText())
                    Me.SetGridView(dgvkh)          '--------------------------------------------------------------------
                    dgvkh = Me.GetGridView()
                    ReportExporter.SetColumnTooltip(dgvkh, StringTable.GetString10084(), False, StringTable.ColumnToolTipText())
                    Me.SetGridView(dgvkh)          '--------------------------------------------------------------------
                    dgvkh = Me.GetGridView()
                    ReportExporter.SetColumnTooltip(dgvkh, StringTable.GetString10085(), True, StringTable.ColumnToolTipText())
                    Me.SetGridView(dgvkh)          '--------------------------------------------------------------------
                End If

                ' The remaining calls in this branch each pass StringTable.ColumnToolTipText()
                ' with a per-name Boolean. Each call again goes through the
                ' GetGridView/SetGridView cycle.
                dgvkh = Me.GetGridView()
                ReportExporter.SetColumnTooltip(dgvkh, StringTable.GetString10089(), True, StringTable.ColumnToolTipText())
                Me.SetGridView(dgvkh)          '--------------------------------------------------------------------
                dgvkh = Me.GetGridView()
                ReportExporter.SetColumnTooltip(dgvkh, StringTable.GetStringSlot2616(), True, StringTable.ColumnToolTipText())
                Me.SetGridView(dgvkh)          '--------------------------------------------------------------------
                dgvkh = Me.GetGridView()
                ReportExporter.SetColumnTooltip(dgvkh, StringTable.GetString3815(), True, StringTable.ColumnToolTipText())
                Me.SetGridView(dgvkh)          '--------------------------------------------------------------------
                dgvkh = Me.GetGridView()
                ReportExporter.SetColumnTooltip(dgvkh, StringTable.CachedString717(), True, StringTable.ColumnToolTipText())
                Me.SetGridView(dgvkh)          '--------------------------------------------------------------------
                dgvkh = Me.GetGridView()
                ReportExporter.SetColumnTooltip(dgvkh, StringTable.CachedText1407(), False, StringTable.ColumnToolTipText())
                Me.SetGridView(dgvkh)          '--------------------------------------------------------------------
                dgvkh = Me.GetGridView()
                ReportExporter.SetColumnTooltip(dgvkh, StringTable.GetString4922(), True, StringTable.ColumnToolTipText())
                Me.SetGridView(dgvkh)          '--------------------------------------------------------------------
                dgvkh = Me.GetGridView()
                ReportExporter.SetColumnTooltip(dgvkh, StringTable.GetString10100(), True, StringTable.ColumnToolTipText())
                Me.SetGridView(dgvkh)          '--------------------------------------------------------------------
                dgvkh = Me.GetGridView()
                ReportExporter.SetColumnTooltip(dgvkh, StringTable.GetString10101(), False, StringTable.ColumnToolTipText())
                Me.SetGridView(dgvkh)          '--------------------------------------------------------------------
                dgvkh = Me.GetGridView()
                ReportExporter.SetColumnTooltip(dgvkh, StringTable.GetString10102(), True, StringTable.ColumnToolTipText())
                Me.SetGridView(dgvkh)          '--------------------------------------------------------------------
                dgvkh = Me.GetGridView()
                ReportExporter.SetColumnTooltip(dgvkh, StringTable.GetString4822(), False, StringTable.ColumnToolTipText())
                Me.SetGridView(dgvkh)          '--------------------------------------------------------------------
                dgvkh = Me.GetGridView()
                ReportExporter.SetColumnTooltip(dgvkh, StringTable.GetString4823(), False, StringTable.ColumnToolTipText())
                Me.SetGridView(dgvkh)          '--------------------------------------------------------------------
                dgvkh = Me.GetGridView()
                ReportExporter.SetColumnTooltip(dgvkh, StringTable.GetString4824(), False, StringTable.ColumnToolTipText())
                Me.SetGridView(dgvkh)          '--------------------------------------------------------------------
                dgvkh = Me.GetGridView()
                ReportExporter.SetColumnTooltip(dgvkh, StringTable.GetString4825(), False, StringTable.ColumnToolTipText())
                Me.SetGridView(dgvkh)          '--------------------------------------------------------------------
                dgvkh = Me.GetGridView()
                ReportExporter.SetColumnTooltip(dgvkh, StringTable.GetString10065(), True, StringTable.ColumnToolTipText())
                Me.SetGridView(dgvkh)          '--------------------------------------------------------------------
                dgvkh = Me.GetGridView()
                ReportExporter.SetColumnTooltip(dgvkh, StringTable.GetString10067(), False, StringTable.ColumnToolTipText())
                Me.SetGridView(dgvkh)          '--------------------------------------------------------------------
                dgvkh = Me.GetGridView()
                ReportExporter.SetColumnTooltip(dgvkh, StringTable.GetString10069(), True, StringTable.ColumnToolTipText())
                Me.SetGridView(dgvkh)          '--------------------------------------------------------------------
                dgvkh = Me.GetGridView()
                ReportExporter.SetColumnTooltip(dgvkh, StringTable.GetString3846(), True, StringTable.ColumnToolTipText())
                Me.SetGridView(dgvkh)          '--------------------------------------------------------------------
                dgvkh = Me.GetGridView()
                ReportExporter.SetColumnTooltip(dgvkh, StringTable.GetText3667(), False, StringTable.ColumnToolTipText())
                Me.SetGridView(dgvkh)          '--------------------------------------------------------------------

            ' Button3 alone: twelve columns, TT 0 to 11, with no conditional blocks. It is the
            ' only layout that adds columns for GetString10124 and GetString3828.
            Case Me.GetButton3().Name
                dgvkh = Me.GetGridView()       '--------------------------------------------------------------------
                lcnd = StringTable.CachedString5443()
                THS = StringTable.SerialHeaderText()
                RW = 60
                DataHelpers.AddColumn(dgvkh, lcnd, THS, RW, True, False, False, True, True, False, TT, False)
                Me.SetGridView(dgvkh)
                TT += 1
                dgvkh = Me.GetGridView()       '--------------------------------------------------------------------
                THS = StringTable.GetStringSlot2312()
                lcnd = StringTable.LazyString2081()
                RW = 50
                DataHelpers.AddColumn(dgvkh, THS, lcnd, RW, True, False, False, True, True, False, TT, False)
                Me.SetGridView(dgvkh)
                TT += 1
                dgvkh = Me.GetGridView()       '--------------------------------------------------------------------
                ' GetStringSlot2616 again leads at width 150, here paired with GetString10121.
                lcnd = StringTable.GetStringSlot2616()
                THS = StringTable.GetString10121()
                RW = 150
                DataHelpers.AddColumn(dgvkh, lcnd, THS, RW, True, True, False, False, True, False, TT, False)
                Me.SetGridView(dgvkh)
                TT += 1
                dgvkh = Me.GetGridView()       '--------------------------------------------------------------------
                THS = StringTable.GetString3815()
                lcnd = StringTable.GetString10122()
                RW = 250
                DataHelpers.AddColumn(dgvkh, THS, lcnd, RW, True, True, False, False, True, False, TT, False)
                Me.SetGridView(dgvkh)
                TT += 1
                dgvkh = Me.GetGridView()       '--------------------------------------------------------------------
                ' GetString10111 also appears in the Button10/Button9 layout, but here it has
                ' width 120 and second string GetString10123 instead of width 100 and
                ' GetString10112.
                lcnd = StringTable.GetString10111()
                THS = StringTable.GetString10123()
                RW = 120
                DataHelpers.AddColumn(dgvkh, lcnd, THS, RW, True, True, False, False, True, False, TT, False)
                Me.SetGridView(dgvkh)
                TT += 1
                ' Six columns in a row, from GetString10124 to GetString4824, pass False as the
                ' first flag and width 100, and their tooltip calls below also pass False.
                dgvkh = Me.GetGridView()       '--------------------------------------------------------------------
                THS = StringTable.GetString10124()
                lcnd = StringTable.GetString10125()
                RW = 100
                DataHelpers.AddColumn(dgvkh, THS, lcnd, RW, False, True, False, False, True, False, TT, False)
                Me.SetGridView(dgvkh)
                TT += 1
                dgvkh = Me.GetGridView()       '--------------------------------------------------------------------
                lcnd = StringTable.GetString3828()
                THS = StringTable.GetString10126()
                RW = 100
                DataHelpers.AddColumn(dgvkh, lcnd, THS, RW, False, True, False, False, True, False, TT, False)
                Me.SetGridView(dgvkh)
                TT += 1

                ' The GetString3835 column uses the same width and flags as in the Button5/Button4
                ' layout but a different second string, GetString10127.
                dgvkh = Me.GetGridView()       '--------------------------------------------------------------------
                THS = StringTable.GetString3835()
                lcnd = StringTable.GetString10127()
                RW = 100
                DataHelpers.AddColumn(dgvkh, THS, lcnd, RW, False, True, False, False, True, False, TT, False)
                Me.SetGridView(dgvkh)
                TT += 1

                dgvkh = Me.GetGridView()       '--------------------------------------------------------------------
                lcnd = StringTable.GetString4822()
                THS = StringTable.GetString10076()
                RW = 100
                DataHelpers.AddColumn(dgvkh, lcnd, THS, RW, False, True, False, False, True, False, TT, False)
                Me.SetGridView(dgvkh)
                TT += 1

                dgvkh = Me.GetGridView()       '--------------------------------------------------------------------
                THS = StringTable.GetString4823()
                lcnd = StringTable.GetString10077()
                RW = 100
                DataHelpers.AddColumn(dgvkh, THS, lcnd, RW, False, True, False, False, True, False, TT, False)
                Me.SetGridView(dgvkh)
                TT += 1

                dgvkh = Me.GetGridView()       '--------------------------------------------------------------------
                lcnd = StringTable.GetString4824()
                THS = StringTable.GetString10078()
                RW = 100
                DataHelpers.AddColumn(dgvkh, lcnd, THS, RW, False, True, False, False, True, False, TT, False)
                Me.SetGridView(dgvkh)
                TT += 1

                ' Closing column, TT 11.
                dgvkh = Me.GetGridView()       '--------------------------------------------------------------------
                THS = StringTable.GetText3667()
                lcnd = StringTable.GetString3946()
                RW = 50
                DataHelpers.AddColumn(dgvkh, THS, lcnd, RW, True, False, False, True, True, False, TT, False)
                Me.SetGridView(dgvkh)          '--------------------------------------------------------------------
                dgvkh = Me.GetGridView()
                ReportExporter.SetColumnTooltip(dgvkh, StringTable.CachedString5443(), True, StringTable.ColumnToolTipText())
                Me.SetGridView(dgvkh)          '--------------------------------------------------------------------
                dgvkh = Me.GetGridView()
                ReportExporter.SetColumnTooltip(dgvkh, StringTable.GetStringSlot2312(), False, StringTable.ColumnToolTipText())
                Me.SetGridView(dgvkh)          '--------------------------------------------------------------------
                ' Unlike the Button10/Button9 layout, this branch puts the tooltips for the
                ' GetStringSlot2616 and GetString3815 columns right after the two leading columns,
                ' matching the order the columns were added.
                dgvkh = Me.GetGridView()
                ReportExporter.SetColumnTooltip(dgvkh, StringTable.GetStringSlot2616(), True, StringTable.ColumnToolTipText())
                Me.SetGridView(dgvkh)          '--------------------------------------------------------------------
                dgvkh = Me.GetGridView()
                ReportExporter.SetColumnTooltip(dgvkh, StringTable.GetString3815(), True, StringTable.ColumnToolTipText())
                Me.SetGridView(dgvkh)          '--------------------------------------------------------------------

                dgvkh = Me.GetGridView()
                ReportExporter.SetColumnTooltip(dgvkh, StringTable.GetString10111(), True, StringTable.ColumnToolTipText())
                Me.SetGridView(dgvkh)          '--------------------------------------------------------------------
                dgvkh = Me.GetGridView()
                ' All six False-flag columns get False here, in the same order they were added.
                ReportExporter.SetColumnTooltip(dgvkh, StringTable.GetString10124(), False, StringTable.ColumnToolTipText())
                Me.SetGridView(dgvkh)          '--------------------------------------------------------------------
                dgvkh = Me.GetGridView()
                ReportExporter.SetColumnTooltip(dgvkh, StringTable.GetString3828(), False, StringTable.ColumnToolTipText())
                Me.SetGridView(dgvkh)          '--------------------------------------------------------------------
                dgvkh = Me.GetGridView()
                ReportExporter.SetColumnTooltip(dgvkh, StringTable.GetString3835(), False, StringTable.ColumnToolTipText())
                Me.SetGridView(dgvkh)          '--------------------------------------------------------------------
                dgvkh = Me.GetGridView()
                ReportExporter.SetColumnTooltip(dgvkh, StringTable.GetString4822(), False, StringTable.ColumnToolTipText())
                Me.SetGridView(dgvkh)          '--------------------------------------------------------------------
                dgvkh = Me.GetGridView()
                ReportExporter.SetColumnTooltip(dgvkh, StringTable.GetString4823(), False, StringTable.ColumnToolTipText())
                Me.SetGridView(dgvkh)          '--------------------------------------------------------------------
                dgvkh = Me.GetGridView()
                ReportExporter.SetColumnTooltip(dgvkh, StringTable.GetString4824(), False, StringTable.ColumnToolTipText())
                Me.SetGridView(dgvkh)          '--------------------------------------------------------------------
                dgvkh = Me.GetGridView()
                ReportExporter.SetColumnTooltip(dgvkh, StringTable.GetText3667(), False, StringTable.ColumnToolTipText())
                Me.SetGridView(dgvkh)          '--------------------------------------------------------------------

            ' Button8 and Button7 share a layout. Button7 adds the GetStringSlot2616 and
            ' GetString3815 columns right after the two leading columns, so Button7 ends with 15
            ' columns (TT 0 to 14) and Button8 with 13 (TT 0 to 12).
            Case Me.GetButton8().Name, Me.GetButton7().Name
                dgvkh = Me.GetGridView()       '--------------------------------------------------------------------
                lcnd = StringTable.CachedString5443()
                THS = StringTable.SerialHeaderText()
                RW = 60
                DataHelpers.AddColumn(dgvkh, lcnd, THS, RW, True, False, False, True, True, False, TT, False)
                Me.SetGridView(dgvkh)
                TT += 1
                dgvkh = Me.GetGridView()       '--------------------------------------------------------------------
                THS = StringTable.GetStringSlot2312()
                lcnd = StringTable.LazyString2081()
                RW = 50
                DataHelpers.AddColumn(dgvkh, THS, lcnd, RW, True, False, False, True, True, False, TT, False)
                Me.SetGridView(dgvkh)
                TT += 1
                ' Button7 only. These two columns use the same widths as in the other layouts,
                ' with second strings GetString4658 and GetString10072.
                If controlName = Me.GetButton7().Name Then
                    dgvkh = Me.GetGridView()       '--------------------------------------------------------------------
                    lcnd = StringTable.GetStringSlot2616()
                    THS = StringTable.GetString4658()
                    RW = 150
                    DataHelpers.AddColumn(dgvkh, lcnd, THS, RW, True, True, False, False, True, False, TT, False)
                    Me.SetGridView(dgvkh)
                    TT += 1
                    dgvkh = Me.GetGridView()       '--------------------------------------------------------------------
                    THS = StringTable.GetString3815()
                    lcnd = StringTable.GetString10072()
                    RW = 250
                    DataHelpers.AddColumn(dgvkh, THS, lcnd, RW, True, True, False, False, True, False, TT, False)
                    Me.SetGridView(dgvkh)
                    TT += 1
                End If
                ' First shared column after the optional pair: TT 4 under Button7 and TT 2 under
                ' Button8. Like the GetString10101 column elsewhere, it passes False as the second
                ' flag and later False in its tooltip call.
                dgvkh = Me.GetGridView()       '--------------------------------------------------------------------
                lcnd = StringTable.GetString10105()
                THS = StringTable.GetString10106()
                RW = 120
                DataHelpers.AddColumn(dgvkh, lcnd, THS, RW, True, False, False, False, True, False, TT, False)
                Me.SetGridView(dgvkh)
                TT += 1
                dgvkh = Me.GetGridView()       '--------------------------------------------------------------------
                THS = StringTable.GetString10107()
                ' GetString10106 is the second string of both this column and the previous one.
                lcnd = StringTable.GetString10106()
                RW = 120
                DataHelpers.AddColumn(dgvkh, THS, lcnd, RW, True, True, False, False, True, False, TT, False)
                Me.SetGridView(dgvkh)
                TT += 1
                dgvkh = Me.GetGridView()       '--------------------------------------------------------------------
                ' GetString10108 is the only column here at width 100 that keeps the common flag
                ' pattern. Its tooltip call still passes False.
                lcnd = StringTable.GetString10108()
                THS = StringTable.GetString10109()
                RW = 100
                DataHelpers.AddColumn(dgvkh, lcnd, THS, RW, True, True, False, False, True, False, TT, False)
                Me.SetGridView(dgvkh)
                TT += 1
                dgvkh = Me.GetGridView()       '--------------------------------------------------------------------
                THS = StringTable.CachedString717()
                lcnd = StringTable.GetString10071()
                RW = 150
                DataHelpers.AddColumn(dgvkh, THS, lcnd, RW, True, True, False, False, True, False, TT, False)
                Me.SetGridView(dgvkh)
                TT += 1
                dgvkh = Me.GetGridView()       '--------------------------------------------------------------------
                ' Same CachedText1407 and GetString4922 pair as in the Button10/Button9 layout,
                ' with the same widths, flags and shared second string GetString3874.
                lcnd = StringTable.CachedText1407()
                THS = StringTable.GetString3874()
                RW = 120
                DataHelpers.AddColumn(dgvkh, lcnd, THS, RW, True, False, False, False, True, False, TT, False)
                Me.SetGridView(dgvkh)
                TT += 1
                dgvkh = Me.GetGridView()       '--------------------------------------------------------------------
                THS = StringTable.GetString4922()
                lcnd = StringTable.GetString3874()
                RW = 120
                DataHelpers.AddColumn(dgvkh, THS, lcnd, RW, True, True, False, False, True, False, TT, False)
                Me.SetGridView(dgvkh)
                TT += 1

                dgvkh = Me.GetGridView()       '--------------------------------------------------------------------
                ' Three columns with False as the first flag. In this layout the GetString3835 and
                ' GetString4822 columns are 120 wide, while the other layouts give them 100.
                lcnd = StringTable.GetString3835()
                THS = StringTable.GetText3525()
                RW = 120
                DataHelpers.AddColumn(dgvkh, lcnd, THS, RW, False, True, False, False, True, False, TT, False)
                Me.SetGridView(dgvkh)
                TT += 1

                dgvkh = Me.GetGridView()       '--------------------------------------------------------------------
                THS = StringTable.GetString4822()
                lcnd = StringTable.GetString10076()
                RW = 120
                DataHelpers.AddColumn(dgvkh, THS, lcnd, RW, False, True, False, False, True, False, TT, False)
                Me.SetGridView(dgvkh)
                TT += 1

                dgvkh = Me.GetGridView()       '--------------------------------------------------------------------
                lcnd = StringTable.GetString4825()
                THS = StringTable.GetString5843()
                RW = 100
                DataHelpers.AddColumn(dgvkh, lcnd, THS, RW, False, True, False, False, True, False, TT, False)
                Me.SetGridView(dgvkh)
                TT += 1
                dgvkh = Me.GetGridView()       '--------------------------------------------------------------------
                ' The GetString3841 column at width 110 appears only in this layout, and 110 is
                ' used nowhere else in this method.
                THS = StringTable.GetString3841()
                lcnd = StringTable.GetString10110()
                RW = 110
                DataHelpers.AddColumn(dgvkh, THS, lcnd, RW, True, True, False, False, True, False, TT, False)
                Me.SetGridView(dgvkh)
                TT += 1
                dgvkh = Me.GetGridView()       '--------------------------------------------------------------------
                ' Closing column. Here lcnd carries GetText3667 and leads the call, the reverse of
                ' the other branches, but the argument order is the same. It gets TT 14 under
                ' Button7 and TT 12 under Button8.
                lcnd = StringTable.GetText3667()
                THS = StringTable.GetString3946()
                RW = 50
                DataHelpers.AddColumn(dgvkh, lcnd, THS, RW, True, False, False, True, True, False, TT, False)
                Me.SetGridView(dgvkh)         '--------------------------------------------------------------------
                dgvkh = Me.GetGridView()
                ReportExporter.SetColumnTooltip(dgvkh, StringTable.CachedString5443(), True, StringTable.ColumnToolTipText())
                Me.SetGridView(dgvkh)         '--------------------------------------------------------------------
                dgvkh = Me.GetGridView()
                ReportExporter.SetColumnTooltip(dgvkh, StringTable.GetStringSlot2312(), False, StringTable.ColumnToolTipText())
                Me.SetGridView(dgvkh)         '--------------------------------------------------------------------
                ' Tooltips for the two Button7-only columns, behind the same test as their
                ' AddColumn block.
                If controlName = Me.GetButton7().Name Then
                    dgvkh = Me.GetGridView()
                    ReportExporter.SetColumnTooltip(dgvkh, StringTable.GetStringSlot2616(), True, StringTable.ColumnToolTipText())
                    Me.SetGridView(dgvkh)          '--------------------------------------------------------------------
                    dgvkh = Me.GetGridView()
                    ReportExporter.SetColumnTooltip(dgvkh, StringTable.GetString3815(), True, StringTable.ColumnToolTipText())
                    Me.SetGridView(dgvkh)          '--------------------------------------------------------------------
                End If
                ' Remaining tooltips for this layout. The False values fall on GetString10105,
                ' GetString10108, CachedText1407 and the three first-flag-False columns.
                dgvkh = Me.GetGridView()
                ReportExporter.SetColumnTooltip(dgvkh, StringTable.GetString10105(), False, StringTable.ColumnToolTipText())
                Me.SetGridView(dgvkh)         '--------------------------------------------------------------------
                dgvkh = Me.GetGridView()
                ReportExporter.SetColumnTooltip(dgvkh, StringTable.GetString10107(), True, StringTable.ColumnToolTipText())
                Me.SetGridView(dgvkh)         '--------------------------------------------------------------------
                dgvkh = Me.GetGridView()
                ReportExporter.SetColumnTooltip(dgvkh, StringTable.GetString10108(), False, StringTable.ColumnToolTipText())
                Me.SetGridView(dgvkh)         '--------------------------------------------------------------------
                dgvkh = Me.GetGridView()
                ReportExporter.SetColumnTooltip(dgvkh, StringTable.CachedString717(), True, StringTable.ColumnToolTipText())
                Me.SetGridView(dgvkh)          '--------------------------------------------------------------------
                dgvkh = Me.GetGridView()
                ReportExporter.SetColumnTooltip(dgvkh, StringTable.GetString10073(), True, StringTable.ColumnToolTipText())
                Me.SetGridView(dgvkh)          '--------------------------------------------------------------------
                dgvkh = Me.GetGridView()
                ReportExporter.SetColumnTooltip(dgvkh, StringTable.CachedText1407(), False, StringTable.ColumnToolTipText())
                Me.SetGridView(dgvkh)          '--------------------------------------------------------------------
                dgvkh = Me.GetGridView()
                ReportExporter.SetColumnTooltip(dgvkh, StringTable.GetString4922(), True, StringTable.ColumnToolTipText())
                Me.SetGridView(dgvkh)          '--------------------------------------------------------------------
                dgvkh = Me.GetGridView()
                ReportExporter.SetColumnTooltip(dgvkh, StringTable.GetString3835(), False, StringTable.ColumnToolTipText())
                Me.SetGridView(dgvkh)          '--------------------------------------------------------------------
                dgvkh = Me.GetGridView()
                ReportExporter.SetColumnTooltip(dgvkh, StringTable.GetString4822(), False, StringTable.ColumnToolTipText())
                Me.SetGridView(dgvkh)          '--------------------------------------------------------------------
                dgvkh = Me.GetGridView()
                ReportExporter.SetColumnTooltip(dgvkh, StringTable.GetString4825(), False, StringTable.ColumnToolTipText())
                Me.SetGridView(dgvkh)          '--------------------------------------------------------------------
                dgvkh = Me.GetGridView()
                ReportExporter.SetColumnTooltip(dgvkh, StringTable.GetString3841(), True, StringTable.ColumnToolTipText())
                Me.SetGridView(dgvkh)          '--------------------------------------------------------------------
                dgvkh = Me.GetGridView()
                ReportExporter.SetColumnTooltip(dgvkh, StringTable.GetText3667(), False, StringTable.ColumnToolTipText())
                Me.SetGridView(dgvkh)          '--------------------------------------------------------------------
        End Select
        ' Styling runs after End Select for any control name, including one that matched no Case.
        ' The bare Catch discards any exception. Because all seven assignments share one Try, a
        ' failure at one line skips every line after it: for example, if the header font
        ' assignment throws, the border style and the three cell fonts keep their earlier values.
        Try
            ' RowTemplate only shapes rows created after this point, so rows already in the grid
            ' keep their height.
            GetGridView().RowTemplate.Height = 30
            GetGridView().ColumnHeadersHeight = 45
            ' Each font line builds its own Font from StringTable.GridFontName() at size 10, and
            ' this constructor measures the size in points. The four assignments receive four
            ' separate Font instances.
            GetGridView().ColumnHeadersDefaultCellStyle.Font = New Drawing.Font(StringTable.GridFontName(), 10)
            GetGridView().ColumnHeadersBorderStyle = DataGridViewHeaderBorderStyle.Single
            GetGridView().DefaultCellStyle.Font = New Drawing.Font(StringTable.GridFontName(), 10)
            ' RowsDefaultCellStyle and AlternatingRowsDefaultCellStyle rank above a column's own
            ' DefaultCellStyle in the grid's style inheritance. Their fonts therefore win over any
            ' font a column carries, while the grid-wide DefaultCellStyle above ranks below a
            ' column's style.
            GetGridView().RowsDefaultCellStyle.Font = New Drawing.Font(StringTable.GridFontName(), 10)
            GetGridView().AlternatingRowsDefaultCellStyle.Font = New Drawing.Font(StringTable.GridFontName(), 10)
        Catch
        End Try
    End Sub

End Class
End Namespace
