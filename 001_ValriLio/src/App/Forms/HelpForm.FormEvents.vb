' Drives a two-panel form that loads pairs of MyHelpBox controls from DataHelpers.HelpDefaults and
' writes their last selected values back through two database commands. Behaviour splits on
' whether CurrentIndex equals DataHelpers.ZeroIdValue. That test picks the data accessor, the
' boxes' data sources, whether RecordId is appended to the written commands, and which form is
' shown on close. HandleLoad reads the settings row, then ConfigureHelpBoxes seeds each pair.
' HandleSave first moves from Panel01 to Panel02 and only writes on a second call, after which it
' rereads the row and closes; HandleCancel walks back the same panels, and HandleKeyDown maps
' Escape and F10 onto cancel and save.
Imports mySWTOOL, myGTOOL
Namespace App.Forms
Partial Public Class HelpForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Chosen in HandleLoad by mode: DataHelpers.Accessor when CurrentIndex equals
    ''' DataHelpers.ZeroIdValue, otherwise DataHelpers.DataConnection. Every query in this form goes
    ''' through its Connection, so HandleSave relies on HandleLoad having run first.
    ''' </summary>
    Dim dbAccessor As DataHelpers.DataAccessor
    ''' <summary>
    ''' Identifies the row that is read and written. In the ZeroIdValue mode nothing here assigns
    ''' it, so it keeps whatever was set on this public field before loading (0 if nothing was). In
    ''' the other mode HandleLoad replaces it from DataHelpers.SettingsStore.
    ''' </summary>
    Public RecordId As Integer

    ''' <summary>
    ''' Returns the last entry of the box's HelpValues as an Integer. It returns 0 when HelpValues
    ''' is Nothing, when it is empty (index -1 throws and the empty Catch swallows it), or when the
    ''' entry cannot be converted. For HelpValues holding 4 then 9 the result is 9; HandleSave
    ''' writes this number for every box.
    ''' </summary>
    Private Function GetLastHelpValue(ByVal helpBox As mySWTOOL.imsTools.MyHelpTextBox.MyHelpBox) As Integer
        Dim lastValue As Integer = 0
        Try
            If (Not IsNothing(helpBox.HelpValues)) Then
                lastValue = CInt(helpBox.HelpValues(helpBox.HelpValues.Length - 1))
            End If
        Catch
        End Try
        Return lastValue
    End Function

    ''' <summary>
    ''' Two-step save. While Panel01 is visible, the first call only swaps to Panel02 and moves
    ''' focus to TxtCPDBSch, so nothing is written until a call arrives with Panel02 showing.
    ''' HandleKeyDown also reaches this method on F10.
    ''' </summary>
    Private Sub HandleSave(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim sql As String = Localization.StringTable.EmptyText()
        If Panel01.Visible Then
            Panel01.Visible = False
            Panel02.Visible = True
            SecondaryButton.Text = Localization.StringTable.StringEntry11115()
            TxtCPDBSch.Focus()
        Else
            ' Makes sure a row exists for RecordId before the updates. The scalar result goes
            ' through Val, so non-numeric text also reads as 0 and triggers the extra command.
            If Val(DataHelpers.ExecuteScalar(dbAccessor.Connection, Localization.StringTable.GetTableString27069() & RecordId, True)) = 0 Then
                DataHelpers.ExecuteCommand(dbAccessor.Connection, Localization.StringTable.GetTableString27071() & RecordId & Localization.StringTable.QueryTail(), True, True, Localization.StringTable.EmptyText())
            End If
            ' First command: a fixed prefix followed by box values in pairs, with the
            ' GetString1076 separator after each pair except the last. The boxes follow the same
            ' order as the HelpDefaults calls in HandleLoad (HelpBoxTwenty with index 1,
            ' HelpBoxNineteen with 2, on through 36), so adding a box means editing both places in
            ' step.
            sql = Localization.StringTable.GetTableString27067()
            sql &= Localization.StringTable.GetTableString27072() & GetLastHelpValue(HelpBoxTwenty) & Localization.StringTable.GetTableString27073() & GetLastHelpValue(HelpBoxNineteen) & Localization.StringTable.GetString1076()
            sql &= Localization.StringTable.GetTableString27074() & GetLastHelpValue(HelpBoxEighteen) & Localization.StringTable.GetTableString27075() & GetLastHelpValue(HelpBoxSeventeen) & Localization.StringTable.GetString1076()
            sql &= Localization.StringTable.GetTableString27076() & GetLastHelpValue(HelpBoxSixteen) & Localization.StringTable.GetTableString27077() & GetLastHelpValue(HelpBoxFifteen) & Localization.StringTable.GetString1076()
            sql &= Localization.StringTable.GetTableString27078() & GetLastHelpValue(HelpBoxFourteen) & Localization.StringTable.GetTableString27079() & GetLastHelpValue(HelpBoxThirteen) & Localization.StringTable.GetString1076()
            sql &= Localization.StringTable.GetTableString27080() & GetLastHelpValue(HelpBoxTwelve) & Localization.StringTable.GetTableString27081() & GetLastHelpValue(HelpBoxEleven) & Localization.StringTable.GetString1076()
            sql &= Localization.StringTable.GetTableString27082() & GetLastHelpValue(HelpBoxTen) & Localization.StringTable.GetTableString27083() & GetLastHelpValue(HelpBoxNine) & Localization.StringTable.GetString1076()
            sql &= Localization.StringTable.GetTableString27084() & GetLastHelpValue(HelpBoxEight) & Localization.StringTable.GetTableString27085() & GetLastHelpValue(HelpBoxSeven) & Localization.StringTable.GetString1076()
            sql &= Localization.StringTable.GetTableString27086() & GetLastHelpValue(HelpBoxSix) & Localization.StringTable.GetTableString27087() & GetLastHelpValue(HelpBoxFive) & Localization.StringTable.GetString1076()
            sql &= Localization.StringTable.GetTableString27088() & GetLastHelpValue(HelpBoxFour) & Localization.StringTable.GetTableString27089() & GetLastHelpValue(HelpBoxThree) & Localization.StringTable.GetString1076()
            sql &= Localization.StringTable.GetTableString27090() & GetLastHelpValue(HelpBoxTwo) & Localization.StringTable.GetTableString27091() & GetLastHelpValue(HelpBoxOne) & Localization.StringTable.GetString1076()
            sql &= Localization.StringTable.GetTableString27092() & GetLastHelpValue(HelpBoxThirty) & Localization.StringTable.GetTableString27093() & GetLastHelpValue(HelpBoxTwentyNine) & Localization.StringTable.GetString1076()
            sql &= Localization.StringTable.GetTableString27094() & GetLastHelpValue(HelpBoxTwentySix) & Localization.StringTable.GetTableString27095() & GetLastHelpValue(HelpBoxTwentyFive) & Localization.StringTable.GetString1076()
            sql &= Localization.StringTable.GetTableString27096() & GetLastHelpValue(HelpBoxTwentyEight) & Localization.StringTable.GetTableString27097() & GetLastHelpValue(HelpBoxTwentySeven) & Localization.StringTable.GetString1076()
            sql &= Localization.StringTable.GetTableString27098() & GetLastHelpValue(HelpBoxTwentyFour) & Localization.StringTable.GetTableString27099() & GetLastHelpValue(HelpBoxTwentyThree) & Localization.StringTable.GetString1076()
            sql &= Localization.StringTable.GetTableString27100() & GetLastHelpValue(HelpBox02) & Localization.StringTable.GetTableString27101() & GetLastHelpValue(HelpBox01) & Localization.StringTable.GetString1076()
            sql &= Localization.StringTable.GetTableString27102() & GetLastHelpValue(HelpBox04) & Localization.StringTable.GetTableString27103() & GetLastHelpValue(HelpBox03) & Localization.StringTable.GetString1076()
            sql &= Localization.StringTable.GetTableString27104() & GetLastHelpValue(HelpBox06) & Localization.StringTable.GetTableString27105() & GetLastHelpValue(HelpBox05) & Localization.StringTable.GetString1076()
            sql &= Localization.StringTable.GetTableString27106() & GetLastHelpValue(HelpBoxTwentyTwo) & Localization.StringTable.GetTableString27107() & GetLastHelpValue(HelpBoxTwentyOne)

            ' Only in the ZeroIdValue mode is GetString1046 plus RecordId appended. In the other
            ' mode the text ends right after the last value.
            If (CurrentIndex = DataHelpers.ZeroIdValue) Then
                sql &= Localization.StringTable.GetString1046() & RecordId
            End If

            DataHelpers.ExecuteCommand(dbAccessor.Connection, sql, True, True, Localization.StringTable.EmptyText())
            ' Second command, built the same way from the seven pairs that HandleLoad fills from
            ' HelpDefaults 37 to 50, again in the same order.
            sql = Localization.StringTable.GetTableString27067()
            sql &= Localization.StringTable.GetTableString27167() & GetLastHelpValue(HelpBox12) & Localization.StringTable.GetTableString27168() & GetLastHelpValue(HelpBox11) & Localization.StringTable.GetString1076()
            sql &= Localization.StringTable.GetTableString27169() & GetLastHelpValue(TxtCPDBSch) & Localization.StringTable.GetTableString27170() & GetLastHelpValue(TxtCPCRSch) & Localization.StringTable.GetString1076()
            sql &= Localization.StringTable.GetTableString27171() & GetLastHelpValue(TxtTEDBSch) & Localization.StringTable.GetTableString27172() & GetLastHelpValue(HelpBox14) & Localization.StringTable.GetString1076()
            sql &= Localization.StringTable.GetTableString27173() & GetLastHelpValue(HelpBox10) & Localization.StringTable.GetTableString27174() & GetLastHelpValue(HelpBox09) & Localization.StringTable.GetString1076()
            sql &= Localization.StringTable.GetTableString27175() & GetLastHelpValue(TxtSLDBSch) & Localization.StringTable.GetTableString27176() & GetLastHelpValue(TxtSLCRSch) & Localization.StringTable.GetString1076()
            sql &= Localization.StringTable.GetTableString27177() & GetLastHelpValue(HelpBox15) & Localization.StringTable.GetTableString27178() & GetLastHelpValue(HelpBox13) & Localization.StringTable.GetString1076()
            sql &= Localization.StringTable.GetTableString27179() & GetLastHelpValue(HelpBox08) & Localization.StringTable.GetTableString27180() & GetLastHelpValue(HelpBox07)

            If (CurrentIndex = DataHelpers.ZeroIdValue) Then
                sql &= Localization.StringTable.GetString1046() & RecordId
            End If

            DataHelpers.ExecuteCommand(dbAccessor.Connection, sql, True, True, Localization.StringTable.EmptyText())
            ' Rereads the settings row after both writes. Me.Close then raises FormClosing, which
            ' shows the follow-up form.
            DataHelpers.ReadSettingsRow(CurrentIndex, dbAccessor.Connection, RecordId)
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Mirrors HandleSave's first step. From Panel02 it returns to Panel01 and restores the button
    ''' caption and the focus on HelpBoxTwenty, writing nothing. From Panel01 it closes the form
    ''' with no write at all.
    ''' </summary>
    Private Sub HandleCancel(sender As System.Object, e As System.EventArgs)
        If Panel02.Visible Then
            SecondaryButton.Text = Localization.StringTable.GetTableString27109()
            Panel01.Visible = True
            Panel02.Visible = False
            HelpBoxTwenty.Focus()
        Else
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Runs on every close, whether from save, cancel or the window itself. It shows RecordForm in
    ''' the ZeroIdValue mode and SettingsForm otherwise.
    ''' </summary>
    Private Sub HandleFormClosing(sender As System.Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If (CurrentIndex = DataHelpers.ZeroIdValue) Then
            Global.App.Forms2.MainForm.RecordForm().Show()
        Else
            Global.App.Forms2.MainForm.SettingsForm().Show()
        End If
    End Sub

    ''' <summary>
    ''' Escape is marked handled before cancelling. F10 calls HandleSave directly, so from Panel01
    ''' it only switches panels and a second F10 writes. The KeyEventArgs is passed on as the plain
    ''' EventArgs those handlers take.
    ''' </summary>
    Private Sub HandleKeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            e.Handled = True
            HandleCancel(sender, e)
        ElseIf e.KeyCode = Keys.F10 Then
            HandleSave(sender, e)
        End If
    End Sub

    Private Sub HandleLoad(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The mode test decides layout and data source. The ZeroIdValue branch scales the form and
        ' places it at 0,0. The other branch loads RecordId from the settings store, fixes the
        ' height at 517 and lets ArrangeChildForm place the form.
        If CurrentIndex = DataHelpers.ZeroIdValue Then
            ScreenScaler.ScaleForm(Me, True)
            Me.Left = 0
            Me.Top = 0
            dbAccessor = DataHelpers.Accessor
        Else
            RecordId = CInt(DataHelpers.SettingsStore(DataHelpers.CurrentKey))
            Me.Height = 517
            dbAccessor = DataHelpers.DataConnection
            DataHelpers.ArrangeChildForm(Me, -1, -1, -1, True)
        End If

        ' The row is read before any HelpDefaults access. Each later call takes an adjacent pair
        ' of indices, for example 1 and 2 for HelpBoxTwenty and HelpBoxNineteen, up to 35 and 36.
        DataHelpers.ReadSettingsRow(CurrentIndex, dbAccessor.Connection, RecordId)
        ConfigureHelpBoxes(HelpBoxTwenty, HelpBoxNineteen, CInt(DataHelpers.HelpDefaults(1)), CInt(DataHelpers.HelpDefaults(2)))
        ConfigureHelpBoxes(HelpBoxEighteen, HelpBoxSeventeen, CInt(DataHelpers.HelpDefaults(3)), CInt(DataHelpers.HelpDefaults(4)))
        ConfigureHelpBoxes(HelpBoxSixteen, HelpBoxFifteen, CInt(DataHelpers.HelpDefaults(5)), CInt(DataHelpers.HelpDefaults(6)))
        ConfigureHelpBoxes(HelpBoxFourteen, HelpBoxThirteen, CInt(DataHelpers.HelpDefaults(7)), CInt(DataHelpers.HelpDefaults(8)))
        ConfigureHelpBoxes(HelpBoxTwelve, HelpBoxEleven, CInt(DataHelpers.HelpDefaults(9)), CInt(DataHelpers.HelpDefaults(10)))
        ConfigureHelpBoxes(HelpBoxTen, HelpBoxNine, CInt(DataHelpers.HelpDefaults(11)), CInt(DataHelpers.HelpDefaults(12)))
        ConfigureHelpBoxes(HelpBoxEight, HelpBoxSeven, CInt(DataHelpers.HelpDefaults(13)), CInt(DataHelpers.HelpDefaults(14)))
        ConfigureHelpBoxes(HelpBoxSix, HelpBoxFive, CInt(DataHelpers.HelpDefaults(15)), CInt(DataHelpers.HelpDefaults(16)))
        ConfigureHelpBoxes(HelpBoxFour, HelpBoxThree, CInt(DataHelpers.HelpDefaults(17)), CInt(DataHelpers.HelpDefaults(18)))
        ConfigureHelpBoxes(HelpBoxTwo, HelpBoxOne, CInt(DataHelpers.HelpDefaults(19)), CInt(DataHelpers.HelpDefaults(20)))
        ConfigureHelpBoxes(HelpBoxThirty, HelpBoxTwentyNine, CInt(DataHelpers.HelpDefaults(21)), CInt(DataHelpers.HelpDefaults(22)))
        ConfigureHelpBoxes(HelpBoxTwentySix, HelpBoxTwentyFive, CInt(DataHelpers.HelpDefaults(23)), CInt(DataHelpers.HelpDefaults(24)))
        ConfigureHelpBoxes(HelpBoxTwentyEight, HelpBoxTwentySeven, CInt(DataHelpers.HelpDefaults(25)), CInt(DataHelpers.HelpDefaults(26)))
        ConfigureHelpBoxes(HelpBoxTwentyFour, HelpBoxTwentyThree, CInt(DataHelpers.HelpDefaults(27)), CInt(DataHelpers.HelpDefaults(28)))
        ConfigureHelpBoxes(HelpBox02, HelpBox01, CInt(DataHelpers.HelpDefaults(29)), CInt(DataHelpers.HelpDefaults(30)))
        ConfigureHelpBoxes(HelpBox04, HelpBox03, CInt(DataHelpers.HelpDefaults(31)), CInt(DataHelpers.HelpDefaults(32)))
        ConfigureHelpBoxes(HelpBox06, HelpBox05, CInt(DataHelpers.HelpDefaults(33)), CInt(DataHelpers.HelpDefaults(34)))
        ConfigureHelpBoxes(HelpBoxTwentyTwo, HelpBoxTwentyOne, CInt(DataHelpers.HelpDefaults(35)), CInt(DataHelpers.HelpDefaults(36)))

        ' Pairs using indices 37 to 50 sit inside an empty Catch. If one call throws, the
        ' remaining calls in this block are skipped and those boxes keep what they held, while
        ' loading still finishes and focus still moves to HelpBoxTwenty.
        Try
            ConfigureHelpBoxes(HelpBox12, HelpBox11, CInt(DataHelpers.HelpDefaults(37)), CInt(DataHelpers.HelpDefaults(38)))
            ConfigureHelpBoxes(TxtCPDBSch, TxtCPCRSch, CInt(DataHelpers.HelpDefaults(39)), CInt(DataHelpers.HelpDefaults(40)))
            ConfigureHelpBoxes(TxtTEDBSch, HelpBox14, CInt(DataHelpers.HelpDefaults(41)), CInt(DataHelpers.HelpDefaults(42)))
            ConfigureHelpBoxes(HelpBox10, HelpBox09, CInt(DataHelpers.HelpDefaults(43)), CInt(DataHelpers.HelpDefaults(44)))
            ConfigureHelpBoxes(TxtSLDBSch, TxtSLCRSch, CInt(DataHelpers.HelpDefaults(45)), CInt(DataHelpers.HelpDefaults(46)))
            ConfigureHelpBoxes(HelpBox15, HelpBox13, CInt(DataHelpers.HelpDefaults(47)), CInt(DataHelpers.HelpDefaults(48)))
            ConfigureHelpBoxes(HelpBox08, HelpBox07, CInt(DataHelpers.HelpDefaults(49)), CInt(DataHelpers.HelpDefaults(50)))
        Catch

        End Try

        HelpBoxTwenty.Focus()
    End Sub

    ''' <summary>
    ''' Points both boxes at their data source, clears their text, then seeds them with the given
    ''' values. In the ZeroIdValue mode the source lies under DataHelpers.ArchiveRoot, and each
    ''' condition embeds RecordId between GetTableString27181 and a per-box tail (27182 for the
    ''' first box, 27183 for the second). Otherwise both boxes use DataHelpers.BasePath and fixed
    ''' conditions that do not depend on RecordId.
    ''' </summary>
    Private Sub ConfigureHelpBoxes(ByVal firstBox As mySWTOOL.imsTools.MyHelpTextBox.MyHelpBox, ByVal secondBox As mySWTOOL.imsTools.MyHelpTextBox.MyHelpBox, ByVal firstValue As Integer, ByVal secondValue As Integer)
        If CurrentIndex = DataHelpers.ZeroIdValue Then
            firstBox.DbSourceFile = Localization.StringTable.GetString19655()
            firstBox.DbTableName = Localization.StringTable.GetString4895()
            firstBox.DbSourcePath = DataHelpers.ArchiveRoot
            firstBox.DbCondition = Localization.StringTable.GetTableString27181() & RecordId & Localization.StringTable.GetTableString27182()

            secondBox.DbSourceFile = Localization.StringTable.GetString19655()
            secondBox.DbTableName = Localization.StringTable.GetString4895()
            secondBox.DbSourcePath = DataHelpers.ArchiveRoot
            secondBox.DbCondition = Localization.StringTable.GetTableString27181() & RecordId & Localization.StringTable.GetTableString27183()
        Else
            firstBox.DbSourceFile = Localization.StringTable.SourceFileName()
            firstBox.DbTableName = Localization.StringTable.GetString4895()
            firstBox.DbSourcePath = DataHelpers.BasePath

            secondBox.DbSourceFile = Localization.StringTable.SourceFileName()
            secondBox.DbTableName = Localization.StringTable.GetString4895()
            secondBox.DbSourcePath = DataHelpers.BasePath
            firstBox.DbCondition = Localization.StringTable.ResourceString14075()
            secondBox.DbCondition = Localization.StringTable.ResourceString14069()
        End If
        ' Clearing happens before SetHelpValue, so on every load the value is applied to an empty
        ' box.
        firstBox.Text = Localization.StringTable.EmptyText()
        secondBox.Text = Localization.StringTable.EmptyText()
        firstBox.SetHelpValue(firstValue)
        secondBox.SetHelpValue(secondValue)
    End Sub

End Class
End Namespace
