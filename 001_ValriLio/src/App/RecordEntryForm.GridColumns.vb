' Builds the column sets of the form's two grids, GrdDG and GrdDG2, and handles a step-back action
' and window minimizing. Each grid builder feeds a sequence of name, header and number triples,
' all taken from StringTable, into GrdColAdd, and a local ColOrder counter passed as the order
' argument rises by one after each add. Which optional columns appear depends on form state read
' at build time: ColumnNumber against RecordCount, RecordCount2, _accessLevel, PeriodType,
' IsEditing and DataHelpers.RunCounter. The flags _firstGridBuilt and _isCalculating record that a
' build has run, so later calls skip or repeat it. GetFirstGrid undoes only the first matching
' item in a fixed priority list of open panels and dropdowns, and closes the form last.
Imports myGTOOL.GridTool
Imports Localization
Imports App.Forms

Namespace App
Partial Public Class RecordEntryForm
    Inherits Form


    ''' <summary>
    ''' Runs its body only while _firstGridBuilt is False, and sets the flag once all GrdColAdd
    ''' calls have been made, so the GrdDG layout is fixed by whatever form state exists on the
    ''' first call. Later changes to _accessLevel, RecordCount2, PeriodType or IsEditing do not
    ''' reshape the grid unless the flag is cleared elsewhere. After the columns are added it
    ''' appends an extra checkbox column, moves two columns forward when they exist, and applies row
    ''' height, header height, border style and fonts.
    ''' </summary>
    Private Sub BuildFirstGridColumns()
        If _firstGridBuilt = False Then
            ' An Integer local starts at 0 in VB, so the first column gets order 0. Each later add
            ' receives one more than the one before, which keeps the order values gap-free within
            ' each path through the method.
            Dim ColOrder As Integer

            Dim ColNm As String
            Dim ColHead As String

            ColNm = StringTable.GetText3662()
            ColHead = StringTable.GetString3865()
            GrdColAdd(GrdDG, ColNm, ColHead, 30, True, False, False, False, False, True, ColOrder, False)
            ColOrder = ColOrder + 1

            ColNm = StringTable.GetString3866()
            ColHead = StringTable.GetString3867()
            GrdColAdd(GrdDG, ColNm, ColHead, 70, True, True, False, True, True, False, ColOrder, False)
            ColOrder = ColOrder + 1

            ' Exactly one of these three branches adds the GetText3668 column, or none does. The
            ' first two both need ColumnNumber = RecordCount and differ only in the second Boolean
            ' passed, according to whether RecordCount2 is 1. The third is reached only when
            ' ColumnNumber differs from RecordCount and _accessLevel is 9. Any other state leaves
            ' this column out, and every column after it shifts down by one order position.
            If ColumnNumber = RecordCount And RecordCount2 = 1 Then
                ColNm = StringTable.GetText3668()
                ColHead = StringTable.GetString3868()
                GrdColAdd(GrdDG, ColNm, ColHead, 70, True, True, False, False, True, False, ColOrder, False)
                ColOrder = ColOrder + 1
            ElseIf ColumnNumber = RecordCount And RecordCount2 <> 1 Then
                ColNm = StringTable.GetText3668()
                ColHead = StringTable.GetString3868()
                GrdColAdd(GrdDG, ColNm, ColHead, 70, True, False, False, False, True, False, ColOrder, False)
                ColOrder = ColOrder + 1
            ElseIf _accessLevel = 9 Then
                ColNm = StringTable.GetText3668()
                ColHead = StringTable.GetString3868()
                GrdColAdd(GrdDG, ColNm, ColHead, 70, True, True, False, False, True, False, ColOrder, False)
                ColOrder = ColOrder + 1
            End If

            ' PeriodType 0 and PeriodType 1 add the same three column names (3830, 3870, 3829)
            ' with different header texts. Any other PeriodType value adds none of the three, so
            ' later columns get order values three lower.
            If PeriodType = 0 Then
                ColNm = StringTable.GetString3830()
                ColHead = StringTable.GetString3869()
                GrdColAdd(GrdDG, ColNm, ColHead, 100, True, False, False, True, True, False, ColOrder, False)
                ColOrder = ColOrder + 1
                ColNm = StringTable.GetString3870()
                ColHead = StringTable.GetString3869()
                GrdColAdd(GrdDG, ColNm, ColHead, 100, True, True, False, True, True, False, ColOrder, False)
                ColOrder = ColOrder + 1
                ColNm = StringTable.GetString3829()
                ColHead = StringTable.GetString3871()
                GrdColAdd(GrdDG, ColNm, ColHead, 140, True, True, False, True, True, False, ColOrder, False)
                ColOrder = ColOrder + 1
            ElseIf PeriodType = 1 Then
                ColNm = StringTable.GetString3830()
                ColHead = StringTable.GetString3872()
                GrdColAdd(GrdDG, ColNm, ColHead, 100, True, False, False, True, True, False, ColOrder, False)
                ColOrder = ColOrder + 1
                ColNm = StringTable.GetString3870()
                ColHead = StringTable.GetString3872()
                GrdColAdd(GrdDG, ColNm, ColHead, 100, True, True, False, True, True, False, ColOrder, False)
                ColOrder = ColOrder + 1
                ColNm = StringTable.GetString3829()
                ColHead = StringTable.GetString3873()
                GrdColAdd(GrdDG, ColNm, ColHead, 140, True, True, False, True, True, False, ColOrder, False)
                ColOrder = ColOrder + 1
            End If

            ColNm = StringTable.GetString3815()
            ColHead = StringTable.ColumnText1()
            GrdColAdd(GrdDG, ColNm, ColHead, 230, True, True, False, True, True, False, ColOrder, False)
            ColOrder = ColOrder + 1

            ColNm = StringTable.GetStringSlot2616()
            ColHead = StringTable.ColumnText2()
            GrdColAdd(GrdDG, ColNm, ColHead, 170, True, True, False, True, True, False, ColOrder, False)
            ColOrder = ColOrder + 1

            ColNm = StringTable.GetString3827()
            ColHead = StringTable.GetString3874()
            GrdColAdd(GrdDG, ColNm, ColHead, 100, True, False, False, True, True, False, ColOrder, False)
            ColOrder = ColOrder + 1

            ColNm = StringTable.GetString3875()
            ColHead = StringTable.GetString3874()
            GrdColAdd(GrdDG, ColNm, ColHead, 100, True, True, False, True, True, False, ColOrder, False)
            ColOrder = ColOrder + 1

            ColNm = StringTable.GetText3673()
            ColHead = StringTable.GetString3876()
            GrdColAdd(GrdDG, ColNm, ColHead, 120, True, True, False, True, True, False, ColOrder, False)
            ColOrder = ColOrder + 1

            ColNm = StringTable.GetString3826()
            ColHead = StringTable.ColumnText3()
            GrdColAdd(GrdDG, ColNm, ColHead, 70, True, True, False, True, True, False, ColOrder, False)
            ColOrder = ColOrder + 1

            ColNm = StringTable.CachedText1281()
            ColHead = StringTable.GetString951()
            GrdColAdd(GrdDG, ColNm, ColHead, 55, True, True, False, True, True, False, ColOrder, False)
            ColOrder = ColOrder + 1

            ' From here to the GetString3838 column, each call passes False as its first Boolean,
            ' while the columns before pass True. Otherwise these calls match their neighbours'
            ' arguments except for the name, header and number.
            ColNm = StringTable.GetString3839()
            ColHead = StringTable.GetText3527()
            GrdColAdd(GrdDG, ColNm, ColHead, 150, False, True, False, True, True, False, ColOrder, False)
            ColOrder = ColOrder + 1

            ColNm = StringTable.GetString3835()
            ColHead = StringTable.GetString3877()
            GrdColAdd(GrdDG, ColNm, ColHead, 150, False, True, False, True, True, False, ColOrder, False)
            ColOrder = ColOrder + 1

            ColNm = StringTable.CachedText1283()
            ColHead = StringTable.ColumnText4()
            GrdColAdd(GrdDG, ColNm, ColHead, 140, False, True, False, True, True, False, ColOrder, False)
            ColOrder = ColOrder + 1

            ColNm = StringTable.GetString3837()
            ColHead = StringTable.ColumnText5()
            GrdColAdd(GrdDG, ColNm, ColHead, 140, False, True, False, True, True, False, ColOrder, False)
            ColOrder = ColOrder + 1

            ColNm = StringTable.GetString3836()
            ColHead = StringTable.ColumnText6()
            GrdColAdd(GrdDG, ColNm, ColHead, 140, False, True, False, True, True, False, ColOrder, False)
            ColOrder = ColOrder + 1

            ColNm = StringTable.GetString3838()
            ColHead = StringTable.GetStringSlot2476()
            GrdColAdd(GrdDG, ColNm, ColHead, 130, False, True, False, True, True, False, ColOrder, False)
            ColOrder = ColOrder + 1


            ' These two columns, and the one added by the second _accessLevel = 1 block further
            ' down, exist only for access level 1. Any code that looks them up by name must allow
            ' for their absence at other levels.
            If _accessLevel = 1 Then
                ColNm = StringTable.GetString3848()
                ColHead = StringTable.DecodedText3163()
                GrdColAdd(GrdDG, ColNm, ColHead, 110, True, True, False, True, True, False, ColOrder, False)
                ColOrder = ColOrder + 1

                ColNm = StringTable.GetString3846()
                ColHead = StringTable.GetString3878()
                GrdColAdd(GrdDG, ColNm, ColHead, 70, True, True, False, True, True, False, ColOrder, False)
                ColOrder = ColOrder + 1
            End If

            ColNm = StringTable.GetString3840()
            ColHead = StringTable.GetString3879()
            GrdColAdd(GrdDG, ColNm, ColHead, 30, False, True, False, True, True, False, ColOrder, False)
            ColOrder = ColOrder + 1


            ' This test uses ColumnNumber = RecordCount alone, without the RecordCount2 part of
            ' the earlier branch. The two columns are therefore added whenever the first or second
            ' branch of that earlier test was taken.
            If ColumnNumber = RecordCount Then
                ColNm = StringTable.GetString3850()
                ColHead = StringTable.GetString3880()
                GrdColAdd(GrdDG, ColNm, ColHead, 100, False, True, False, True, True, False, ColOrder, False)
                ColOrder = ColOrder + 1

                ColNm = StringTable.GetString3852()
                ColHead = StringTable.GetString3881()
                GrdColAdd(GrdDG, ColNm, ColHead, 80, False, True, False, True, True, False, ColOrder, False)
                ColOrder = ColOrder + 1
            End If

            ColNm = StringTable.DecodedText3409()
            ColHead = StringTable.GetString802()
            GrdColAdd(GrdDG, ColNm, ColHead, 70, False, True, False, True, True, False, ColOrder, False)
            ColOrder = ColOrder + 1

            ColNm = StringTable.GetString3859()
            ColHead = StringTable.GetString3882()
            GrdColAdd(GrdDG, ColNm, ColHead, 50, True, True, False, True, True, False, ColOrder, False)
            ColOrder = ColOrder + 1

            ColNm = StringTable.GetString3845()
            ColHead = StringTable.GetString3883()
            GrdColAdd(GrdDG, ColNm, ColHead, 50, True, True, False, True, True, False, ColOrder, False)
            ColOrder = ColOrder + 1

            ColNm = StringTable.GetStringSlot2312()
            ColHead = StringTable.LazyString2081()
            GrdColAdd(GrdDG, ColNm, ColHead, 50, True, True, False, True, True, False, ColOrder, False)
            ColOrder = ColOrder + 1

            If _accessLevel = 1 Then
                ColNm = StringTable.GetString3849()
                ColHead = StringTable.DecodedText3169()
                GrdColAdd(GrdDG, ColNm, ColHead, 60, True, True, False, True, True, False, ColOrder, False)
                ColOrder = ColOrder + 1
            End If

            ColNm = StringTable.GetString3884()
            ColHead = StringTable.GetString3885()
            GrdColAdd(GrdDG, ColNm, ColHead, 100, True, True, False, True, True, False, ColOrder, False)
            ColOrder = ColOrder + 1

            ColNm = StringTable.GetString3886()
            ColHead = StringTable.GetString3887()
            GrdColAdd(GrdDG, ColNm, ColHead, 70, True, True, False, True, True, False, ColOrder, False)
            ColOrder = ColOrder + 1

            ColNm = StringTable.GetString3841()
            ColHead = StringTable.GetString3888()
            GrdColAdd(GrdDG, ColNm, ColHead, 30, True, True, False, True, True, False, ColOrder, False)
            ColOrder = ColOrder + 1

            ColNm = StringTable.GetString3889()
            ColHead = StringTable.GetString3890()
            GrdColAdd(GrdDG, ColNm, ColHead, 100, True, False, False, True, True, False, ColOrder, False)
            ColOrder = ColOrder + 1

            ColNm = StringTable.GetString3891()
            ColHead = StringTable.GetString3890()
            GrdColAdd(GrdDG, ColNm, ColHead, 100, True, False, False, True, True, False, ColOrder, False)
            ColOrder = ColOrder + 1

            ColNm = StringTable.GetString3892()
            ColHead = StringTable.GetString3893()
            GrdColAdd(GrdDG, ColNm, ColHead, 120, True, False, False, True, True, False, ColOrder, False)
            ColOrder = ColOrder + 1

            ColNm = StringTable.GetText3684()
            ColHead = StringTable.GetString3894()
            GrdColAdd(GrdDG, ColNm, ColHead, 30, True, True, False, True, True, False, ColOrder, False)
            ColOrder = ColOrder + 1

            ColNm = StringTable.GetText3683()
            ColHead = StringTable.GetString3895()
            GrdColAdd(GrdDG, ColNm, ColHead, 40, True, True, False, True, True, False, ColOrder, False)
            ColOrder = ColOrder + 1


            ' VB's And does not short-circuit, so all four comparisons are evaluated. The block
            ' runs only when RunCounter is at least 2020, ColumnNumber differs from RecordCount,
            ' RecordCount2 is not 1 and _accessLevel is 1. For example, RunCounter 2023 with
            ' access level 1 still adds nothing if RecordCount2 is 1.
            If DataHelpers.RunCounter >= 2020 And ColumnNumber <> RecordCount And RecordCount2 <> 1 And _accessLevel = 1 Then
                ColNm = StringTable.GetString3896()
                ColHead = StringTable.GetString3897()
                GrdColAdd(GrdDG, ColNm, ColHead, 60, True, True, False, True, True, False, ColOrder, False)
                ColOrder = ColOrder + 1

                ColNm = StringTable.GetString3898()
                ColHead = StringTable.GetString3899()
                GrdColAdd(GrdDG, ColNm, ColHead, 75, True, True, False, True, True, False, ColOrder, False)
                ColOrder = ColOrder + 1

                ' Columns.Item is looked up by the same StringTable name given to GrdColAdd, so
                ' these alignment lines must stay after the adds. They are inside the If because
                ' the columns exist only when the block ran.
                GrdDG.Columns.Item(StringTable.GetString3896()).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                GrdDG.Columns.Item(StringTable.GetString3898()).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            End If

            ColNm = StringTable.GetText3663()
            ColHead = StringTable.GetString3900()
            GrdColAdd(GrdDG, ColNm, ColHead, 50, True, True, False, True, True, False, ColOrder, False)
            ColOrder = ColOrder + 1

            ' The two columns added only for RecordCount2 = 1 pass False for the last three
            ' Booleans where most columns pass True. Callers should not assume they share the
            ' common settings.
            If RecordCount2 = 1 Then
                ColNm = StringTable.DecodedText3245()
                ColHead = StringTable.DecodedText3140()
                GrdColAdd(GrdDG, ColNm, ColHead, 50, False, True, False, False, False, False, ColOrder, False)
                ColOrder = ColOrder + 1

                ColNm = StringTable.GetText3665()
                ColHead = StringTable.GetString3901()
                GrdColAdd(GrdDG, ColNm, ColHead, 100, False, True, False, False, False, False, ColOrder, False)
                ColOrder = ColOrder + 1
            End If

            ' The GetText3667 column uses its name as its header. ColOrder is not advanced after
            ' it; the increment happens only as the first step of whichever branch below is taken.
            ' If ColOrder was 30 when this column was added, the first column of either branch
            ' gets 31. If neither branch runs, ColOrder stays at 30, which does no harm because no
            ' later GrdColAdd call in this method uses it.
            ColNm = StringTable.GetText3667()
            ColHead = StringTable.GetText3667()
            GrdColAdd(GrdDG, ColNm, ColHead, 50, False, False, False, False, True, False, ColOrder, False)

            ' Both this branch and the ElseIf need _accessLevel = 1. This one takes RecordCount2 =
            ' 1 regardless of RunCounter, and the ElseIf covers RecordCount2 other than 1 only
            ' when RunCounter is at least 2020. The same two conditions are repeated in the
            ' DisplayIndex block further down, so the two places must be changed together.
            If RecordCount2 = 1 And _accessLevel = 1 Then
                ColOrder = ColOrder + 1

                ColNm = StringTable.GetString3902()
                ColHead = StringTable.GetString3903()
                GrdColAdd(GrdDG, ColNm, ColHead, 120, True, True, False, True, True, False, ColOrder, False)
                ColOrder = ColOrder + 1

                ColNm = StringTable.GetString3904()
                ColHead = StringTable.GetString3905()
                GrdColAdd(GrdDG, ColNm, ColHead, 100, True, True, False, True, True, False, ColOrder, False)
                ColOrder = ColOrder + 1

                ColNm = StringTable.GetString3906()
                ColHead = StringTable.GetString3907()
                GrdColAdd(GrdDG, ColNm, ColHead, 60, True, True, False, True, True, False, ColOrder, False)
                ColOrder = ColOrder + 1

                ColNm = StringTable.GetString3908()
                ColHead = StringTable.GetString3909()
                GrdColAdd(GrdDG, ColNm, ColHead, 150, True, True, False, True, True, False, ColOrder, False)
                ColOrder = ColOrder + 1

                ColNm = StringTable.GetString3858()
                ColHead = StringTable.GetString3910()
                GrdColAdd(GrdDG, ColNm, ColHead, 60, True, True, False, True, True, False, ColOrder, False)
                ColOrder = ColOrder + 1

                ColNm = StringTable.GetString3911()
                ColHead = StringTable.GetString3912()
                GrdColAdd(GrdDG, ColNm, ColHead, 100, True, True, False, True, True, False, ColOrder, False)
                ColOrder = ColOrder + 1

                ColNm = StringTable.GetString3913()
                ColHead = StringTable.GetString3914()
                GrdColAdd(GrdDG, ColNm, ColHead, 60, True, True, False, True, True, False, ColOrder, False)
                ColOrder = ColOrder + 1

                ColNm = StringTable.GetString3915()
                ColHead = StringTable.GetString3916()
                GrdColAdd(GrdDG, ColNm, ColHead, 80, True, True, False, True, True, False, ColOrder, False)
                ColOrder = ColOrder + 1

                ' Both the IsEditing test and the RunCounter threshold must pass. Not (RunCounter
                ' < 2024) is the same as RunCounter >= 2024, so these two columns appear only from
                ' 2024 upward and only when the grid is built outside editing.
                If Not IsEditing Then
                    If Not (DataHelpers.RunCounter < 2024) Then
                        ColNm = StringTable.GetString3917()
                        ColHead = StringTable.GetString3918()
                        GrdColAdd(GrdDG, ColNm, ColHead, 60, True, True, False, True, True, False, ColOrder, False)
                        ColOrder = ColOrder + 1

                        ColNm = StringTable.GetString3919()
                        ColHead = StringTable.GetString3920()
                        GrdColAdd(GrdDG, ColNm, ColHead, 65, True, True, False, True, True, False, ColOrder, False)
                        ColOrder = ColOrder + 1
                    End If
                End If

                ' The GetString3921 and GetString3923 columns share the header GetString3922. They
                ' differ in the second Boolean, matching the True then False pattern of the other
                ' same-header pairs in this method.
                ColNm = StringTable.GetString3921()
                ColHead = StringTable.GetString3922()
                GrdColAdd(GrdDG, ColNm, ColHead, 100, True, False, False, True, True, False, ColOrder, False)
                ColOrder = ColOrder + 1

                ColNm = StringTable.GetString3923()
                ColHead = StringTable.GetString3922()
                GrdColAdd(GrdDG, ColNm, ColHead, 100, True, True, False, True, True, False, ColOrder, False)
                ColOrder = ColOrder + 1

                ColNm = StringTable.GetString3924()
                ColHead = StringTable.GetString3925()
                GrdColAdd(GrdDG, ColNm, ColHead, 100, True, True, False, True, True, False, ColOrder, False)
                ColOrder = ColOrder + 1

                ColNm = StringTable.GetString3926()
                ColHead = StringTable.GetString3927()
                GrdColAdd(GrdDG, ColNm, ColHead, 100, True, True, False, True, True, False, ColOrder, False)
                ColOrder = ColOrder + 1

                ' Set after the GetString3913 column has been added a few lines above, because
                ' Columns.Item can only find a column that is already in the collection.
                GrdDG.Columns.Item(StringTable.GetString3913()).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            ElseIf _accessLevel = 1 And DataHelpers.RunCounter >= 2020 Then
                ' The increment pays for the GetText3667 column added before the If. In this
                ' branch the GetString3915 column is skipped while IsEditing is True, so the
                ' columns that follow move up one order position.
                ColOrder = ColOrder + 1

                ColNm = StringTable.GetString3913()
                ColHead = StringTable.GetString3914()
                GrdColAdd(GrdDG, ColNm, ColHead, 60, True, True, False, True, True, False, ColOrder, False)
                ColOrder = ColOrder + 1
                If Not IsEditing Then
                    ColNm = StringTable.GetString3915()
                    ColHead = StringTable.GetString3916()
                    GrdColAdd(GrdDG, ColNm, ColHead, 80, True, True, False, True, True, False, ColOrder, False)
                    ColOrder = ColOrder + 1
                End If
                GrdDG.Columns.Item(StringTable.GetString3913()).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                ' Not (RunCounter < 2021) means RunCounter >= 2021. Because this branch already
                ' needs 2020 or more, RunCounter exactly 2020 gets the GetString3913 and
                ' GetString3915 columns but not these three.
                If Not (DataHelpers.RunCounter < 2021) Then
                    ColNm = StringTable.GetString3861()
                    ColHead = StringTable.GetStringSlot2647()
                    GrdColAdd(GrdDG, ColNm, ColHead, 110, True, True, False, True, True, False, ColOrder, False)
                    ColOrder = ColOrder + 1
                    ColNm = StringTable.GetString3862()
                    ColHead = StringTable.GetStringSlot2650()
                    GrdColAdd(GrdDG, ColNm, ColHead, 75, True, True, False, True, True, False, ColOrder, False)
                    ColOrder = ColOrder + 1
                    ColNm = StringTable.GetString3863()
                    ColHead = StringTable.GetString3928()
                    GrdColAdd(GrdDG, ColNm, ColHead, 100, True, True, False, True, True, False, ColOrder, False)
                    ColOrder = ColOrder + 1
                End If
            End If

            ' The flag is set before the Try blocks below, so a failure in the checkbox,
            ' display-order or styling steps does not cause the columns to be added again on the
            ' next call.
            _firstGridBuilt = True
            Try
                ' This checkbox column receives the same Name and HeaderText strings as the first
                ' GrdColAdd column and the same 30 as that call's numeric argument. Any exception
                ' from building or adding it is caught here, so the display-order and styling
                ' blocks still run.
                Dim TradeNameCol As New DataGridViewCheckBoxColumn

                TradeNameCol.Name = StringTable.GetText3662()
                TradeNameCol.HeaderText = StringTable.GetString3865()
                ' DisplayIndex sets the on-screen position separately from the column's place in
                ' the Columns collection, so this column is shown first even though it is added
                ' last.
                TradeNameCol.DisplayIndex = 0
                TradeNameCol.Width = 30
                TradeNameCol.ReadOnly = False

                GrdDG.Columns.Add(TradeNameCol)

            Catch err As Exception
            End Try

            Try
                ' These conditions repeat the two branches that added the GetString3913 and
                ' GetString3915 columns, so the lookups target columns added on those paths. Both
                ' assignments share one Try, so if the first throws, the second is not reached.
                ' Display index 0 is left for the checkbox column set just above.
                If RecordCount2 = 1 And _accessLevel = 1 Then
                    GrdDG.Columns.Item(StringTable.GetString3913()).DisplayIndex = 1
                    GrdDG.Columns.Item(StringTable.GetString3915()).DisplayIndex = 2
                ElseIf _accessLevel = 1 And DataHelpers.RunCounter >= 2020 Then
                    GrdDG.Columns.Item(StringTable.GetString3913()).DisplayIndex = 1
                    GrdDG.Columns.Item(StringTable.GetString3915()).DisplayIndex = 2
                End If
            Catch err As Exception
            End Try

            Try
                ' Styling is applied last and inside its own Try, so an exception here, for
                ' example from creating the font, leaves the columns already built in place.
                GrdDG.RowTemplate.Height = 25
                GrdDG.ColumnHeadersHeight = 40
                GrdDG.ColumnHeadersDefaultCellStyle.Font = New Font(StringTable.FontName(), 11)
                GrdDG.ColumnHeadersBorderStyle = DataGridViewHeaderBorderStyle.Single
                GrdDG.DefaultCellStyle.Font = New Font(StringTable.FontName(), 11, FontStyle.Regular)
            Catch err As Exception

            End Try

        End If
    End Sub
    ''' <summary>
    ''' Builds GrdDG2 when _isCalculating is False or _accessLevel is 1. Because the method sets
    ''' _isCalculating to True after its adds, other access levels build the grid once, while level
    ''' 1 calls GrdColAdd again with the full column list on every call.
    ''' </summary>
    Private Sub BuildSecondGridColumns()
        ' Or here is the non-short-circuit VB operator; both sides are cheap field reads, so
        ' evaluating both has no side effects.
        If _isCalculating = False Or _accessLevel = 1 Then
            Dim ColOrder As Integer


            ' ColOrder again starts at 0 for this grid and is independent of the counter used for
            ' GrdDG.
            Dim ColNm As String = StringTable.GetString3929()
            Dim ColHead As String = StringTable.GetString3930()
            GrdColAdd(GrdDG2, ColNm, ColHead, 290, True, True, False, True, True, False, ColOrder, False)
            ColOrder = ColOrder + 1


            ColNm = StringTable.GetString3835()
            ColHead = StringTable.GetString3877()
            GrdColAdd(GrdDG2, ColNm, ColHead, 150, False, True, False, True, True, False, ColOrder, False)
            ColOrder = ColOrder + 1

            ColNm = StringTable.GetStringSlot2502()
            ColHead = StringTable.GetText3566()
            GrdColAdd(GrdDG2, ColNm, ColHead, 100, False, True, False, True, True, False, ColOrder, False)
            ColOrder = ColOrder + 1

            ColNm = StringTable.GetString3836()
            ColHead = StringTable.GetString3931()
            GrdColAdd(GrdDG2, ColNm, ColHead, 120, False, True, False, True, True, False, ColOrder, False)
            ColOrder = ColOrder + 1

            ColNm = StringTable.GetString3837()
            ColHead = StringTable.GetString3932()
            GrdColAdd(GrdDG2, ColNm, ColHead, 120, False, True, False, True, True, False, ColOrder, False)
            ColOrder = ColOrder + 1

            ColNm = StringTable.CachedText1283()
            ColHead = StringTable.GetString3933()
            GrdColAdd(GrdDG2, ColNm, ColHead, 120, False, True, False, True, True, False, ColOrder, False)
            ColOrder = ColOrder + 1

            ColNm = StringTable.GetString3838()
            ColHead = StringTable.GetString3934()
            GrdColAdd(GrdDG2, ColNm, ColHead, 120, False, True, False, True, True, False, ColOrder, False)
            ColOrder = ColOrder + 1

            ColNm = StringTable.GetString3935()
            ColHead = StringTable.GetString836()
            GrdColAdd(GrdDG2, ColNm, ColHead, 150, False, True, False, True, True, False, ColOrder, False)
            ColOrder = ColOrder + 1

            ' Only access level 1 gets the GetString3847 column. Its name, header and number are
            ' identical in both branches; the only difference is the second Boolean, True when
            ' cb_Mode has index 2 selected and False otherwise.
            If _accessLevel = 1 Then
                If cb_Mode.SelectedIndex = 2 Then
                    ColNm = StringTable.GetString3847()
                    ColHead = StringTable.GetString3936()
                    GrdColAdd(GrdDG2, ColNm, ColHead, 225, False, True, False, True, True, False, ColOrder, False)
                Else
                    ColNm = StringTable.GetString3847()
                    ColHead = StringTable.GetString3936()
                    GrdColAdd(GrdDG2, ColNm, ColHead, 225, False, False, False, True, True, False, ColOrder, False)
                End If
                ' One increment after the inner If/Else covers whichever branch added the column.
                ' It is inside the outer If so that ColOrder is not advanced when no column was
                ' added.
                ColOrder = ColOrder + 1
            End If

            ' The GetText3667 column also appears in GrdDG, where its fifth Boolean is False; here
            ' it is True. Together with the next three columns, it uses its name string, or the
            ' same string, as the header.
            ColNm = StringTable.GetText3667()
            ColHead = StringTable.GetText3667()
            GrdColAdd(GrdDG2, ColNm, ColHead, 50, True, False, False, True, True, False, ColOrder, False)
            ColOrder = ColOrder + 1

            ColNm = StringTable.GetString3937()
            ColHead = StringTable.GetString3937()
            GrdColAdd(GrdDG2, ColNm, ColHead, 50, True, False, False, False, True, False, ColOrder, False)
            ColOrder = ColOrder + 1

            ColNm = StringTable.GetString3938()
            ColHead = StringTable.GetString3938()
            GrdColAdd(GrdDG2, ColNm, ColHead, 50, True, False, False, True, True, False, ColOrder, False)
            ColOrder = ColOrder + 1

            ColNm = StringTable.GetString3939()
            ColHead = StringTable.GetString3940()
            ' This is the last column, so ColOrder is not advanced after it.
            GrdColAdd(GrdDG2, ColNm, ColHead, 50, True, False, False, True, True, False, ColOrder, False)

            ' The flag is set after all adds but before styling, so a styling failure does not
            ' reopen the non-level-1 path to a second build.
            _isCalculating = True

            Try
                GrdDG2.RowTemplate.Height = 25
                GrdDG2.ColumnHeadersHeight = 40
                GrdDG2.ColumnHeadersDefaultCellStyle.Font = New Font(StringTable.FontName(), 11)
                GrdDG2.ColumnHeadersBorderStyle = DataGridViewHeaderBorderStyle.Single
                GrdDG2.DefaultCellStyle.Font = New Font(StringTable.FontName(), 11, FontStyle.Regular)
            Catch err As Exception

            End Try
        End If
    End Sub
    ''' <summary>
    ''' Has the standard event-handler signature and passes its sender and e on to whichever handler
    ''' it calls. Only the first true condition in the chain acts: open panels are closed first,
    ''' then an open dropdown, then the transfer edit, and only then does the call return to the
    ''' grid view or close the form. For example, with ReportPage_Upload and InputPage both visible,
    ''' only HideEditPanel runs, and a second call is needed to leave InputPage.
    ''' </summary>
    Public Sub GetFirstGrid(ByVal sender As Object, ByVal e As System.EventArgs)
        If ReportPage_Detail.Visible = True Then
            OnCancelEditClick(sender, e)
        ElseIf ReportPage_Upload.Visible = True Then
            HideEditPanel(sender, e)

        ElseIf TxPsworker.Visible = True Then
            HidePanelAndFocusGrid(sender, e)

        ElseIf TxPsScanEWCAM_Page.Visible = True Then
            OnBackClicked(sender, e)

        ElseIf InputPage.Visible = True Then
            ReturnToInput(sender, e)

        ElseIf cb_Customer.DroppedDown = True Then
            cb_Customer.DroppedDown = False
        ElseIf cb_OldFileType.DroppedDown = True Then
            cb_OldFileType.DroppedDown = False
        ElseIf cb_Group1.DroppedDown = True Then
            cb_Group1.DroppedDown = False
        ElseIf Cb_Transfer.Visible = True And Cb_Transfer.Enabled = True Then
            CancelEditing(sender, e)
        ElseIf btn_In.Enabled = True And ReportMain.Visible = False Then
            ShowGridView(sender, e)
        ElseIf ReportMain.Visible = True Then
            Close()
        End If
    End Sub

    ''' <summary>
    ''' Only changes WindowState. It has the event-handler signature but ignores sender and e.
    ''' </summary>
    Private Sub MinimizeWindow(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.WindowState = FormWindowState.Minimized
    End Sub
End Class
End Namespace
