' Handles loading, closing, keys and selection for a report form. On load, the form configures a
' lookup grid control with its condition, data path, fields, widths, headings and help value, and
' copies its caption to the main window. On close, the main window's reports menu is restored.
' CollectSelectedRows gathers the checked party serial numbers, the report type and the period
' bounds, then calls BuildReport once or BuildReport2 per entry. BuildFilteredRows chains
' late-bound CallByName calls over a nested ArrayList to build a where-clause string.
Imports Localization

Namespace App.Forms
Partial Public Class ReportForm4
    Inherits System.Windows.Forms.Form

    Friend WithEvents TypeColumn As DataGridViewTextBoxColumn
    Friend WithEvents GstNoColumn As DataGridViewTextBoxColumn
    Friend WithEvents SerialNoColumn As DataGridViewTextBoxColumn
    Friend WithEvents SummaryLabel As Label
    Friend WithEvents SingleRadio As RadioButton
    Friend WithEvents TitleLabel As Label
    Friend WithEvents FilterButton As mySWTOOL.melraRel.MyButton.StylishButton

    ''' <summary>
    ''' The menu panel is always shown again. Unless the application is exiting, the reports
    ''' drop-down is reopened and focus goes to the report button that matches CurrentMode.
    ''' </summary>
    Private Sub HandleFormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        App.Forms2.MainForm.MainWindow.MenuPanel.Visible = True
        If Not DataHelpers.IsExiting Then
            App.Forms2.MainForm.MainWindow.ReportsMenu.ShowDropDown()
            If CurrentMode = ModeOne Then
                App.Forms2.MainForm.MainWindow.PrimaryReportButton.Select()
            Else
                App.Forms2.MainForm.MainWindow.SecondaryReportButton.Select()
            End If
        End If
    End Sub

    ''' <summary>
    ''' F10 submits. Escape or Alt+F4 is marked handled before OnCloseRequested runs, so the default
    ''' close handling is suppressed.
    ''' </summary>
    Private Sub HandleKeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F10 Then
            OnSubmitClicked(sender, e)
        ElseIf e.KeyCode = Keys.Escape Or (e.Alt And e.KeyCode = Keys.F4) Then
            e.Handled = True
            OnCloseRequested(sender, e)
        End If
    End Sub

    Private Sub HandleFormLoad(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try

            ' The form stays hidden while it is arranged and the grid control is configured, and
            ' is shown again only afterwards.
            Hide()
            DataHelpers.ArrangeChildForm(Me, -1, -1, -1, True)
            ' In the all mode, the option captions, caption label and group text are replaced, and
            ' the single-party option is hidden.
            If CurrentMode = AllModeValue Then
                RdDetailD.Text = StringTable.LazyStringAt32245()
                RdTotalD.Text = StringTable.LazyStringAt32246()
                RdRegiD.Text = StringTable.LazyStringAt32247()
                RdTradeD.Text = StringTable.LazyStringAt32248()
                RdAllD.Text = StringTable.LazyStringAt32235()
                RdSingleD.Visible = False
                LblCaption.Text = StringTable.GetText29896()
                GrpParty.Text = StringTable.LazyString2100()
                GloldvCtrl.DbGridHeadText(0) = StringTable.LazyString2100()
            End If

            App.Forms2.MainForm.MainWindow.CaptionLabel.Text = LblCaption.Text
            ' IIf evaluates both choices. Only the one matching CurrentMode is appended to the
            ' condition prefix.
            GloldvCtrl.DbCondition = StringTable.StringAt7195() & IIf(CurrentMode = ModeOne, BalanceTools.Choice27, BalanceTools.Choice28)
            GloldvCtrl.DbSourcePath = DataHelpers.CurrentPath
            GloldvCtrl.DbFieldNames = New String() {StringTable.FieldNameText1(), StringTable.FieldNameText2(), StringTable.FieldNameText3(), StringTable.FieldNameText4(), StringTable.FieldNameText5()}
            ' Widths scale with ScaleFactor; a factor of 1.5 gives 600, 150 and 150. The last two
            ' columns stay at width 1.
            GloldvCtrl.DbFieldWidth = New Integer() {400 * DataHelpers.ScaleFactor, 100 * DataHelpers.ScaleFactor, 100 * DataHelpers.ScaleFactor, 1, 1}
            GloldvCtrl.DbGridHeadText = New String() {StringTable.CachedString527(), StringTable.CachedString528(), StringTable.HeadTextAlt(), StringTable.GetString1035(), StringTable.FieldNameText5()}
            ' This is reapplied because the heading array was just replaced, which discards the
            ' heading set earlier in the mode block.
            If CurrentMode = AllModeValue Then GloldvCtrl.DbGridHeadText(0) = StringTable.LazyString2100()
            ' The help target index is chosen by mode, as for the condition.
            GloldvCtrl.SetHelpValue(DataHelpers.TargetObject(IIf(CurrentMode = AllModeValue, DataHelpers.HelpIndexAll, DataHelpers.HelpIndexDefault)))
            Show()
            DateP1.Text = DateHelper.FormatDate(DataHelpers.PeriodStart, True)
            DateP2.Text = DateHelper.FormatDate(DataHelpers.PeriodEnd, True)
            DbCollection.DbSourceFile = DataHelpers.CurrentPath & StringTable.GetString1020()
            LoadGridColumns()

            GloldvCtrl.Focus()
        Catch ex As Exception
            ' Any failure while loading is reported in a message box. Steps after the failing one
            ' are skipped.
            MsgBox(Err.Description, MsgBoxStyle.Information, Err.Source)
        End Try
    End Sub

    ''' <summary>
    ''' Key presses on the two party options are passed to the shared navigation handler.
    ''' </summary>
    Private Sub HandleKeyPress(ByVal sender As Object, ByVal e As KeyEventArgs) Handles SingleRadio.KeyDown, AllRadio.KeyDown
        DataHelpers.ProcessNavigationKey(sender, e.KeyCode)
    End Sub

    Public Function CollectSelectedRows() As Object
        ' PartyStr starts with indices 0 and 1. Selected serial numbers are stored from index 1
        ' upward, and index 0 is never filled here.
        Dim DBAWhere = GloldvCtrl.SetHelpIDArr(False), PartyStr As Object = New Object(1) {}, PDateF, PDateT As Object, tmpdataPT As Integer, Rptt As Object, A, k, tmpDataStr As Object
        Try
            If SingleRadio.Checked = True Then
                tmpdataPT = 1 : Dim DXX As Integer
                For DXX = 0 To DgP.RowCount - 1
                    ' If rows 0 and 2 are checked, PartyStr(1) and PartyStr(2) get their serial
                    ' numbers. The array is grown to length 3, and tmpdataPT ends at 3. If no row
                    ' is checked, the array keeps its two empty slots.
                    If DgP(DgPCheck.Name, DXX).Value Then
                        ReDim Preserve PartyStr(tmpdataPT)
                        PartyStr(tmpdataPT) = DgP(SerialNoColumn.Name, DXX).Value : tmpdataPT += 1
                    End If
                Next
            End If
        Catch
        End Try
        tmpDataStr = Space(8)
        ' The + binds tighter than &, so a RunCounter of 10 yields "11" followed by the end
        ' suffix.
        PDateF = DataHelpers.RunCounter & StringTable.GetString4023() : PDateT = DataHelpers.RunCounter + 1 & StringTable.ResourceString14359()

        ' k is one less than the count read by name, and the loops below cover indices 1 to k.
        k = CallByName(DBAWhere, StringTable.Text30762(), CallType.Get) - 1
        ' The checked option maps to a type: Detail 1, Total 2, Regi 3, Trade 4, All 5. If none of
        ' these is checked, the type is 6.
        Rptt = IIf(RdDetailD.Checked, 1, IIf(RdTotalD.Checked, 2, IIf(RdRegiD.Checked, 3, IIf(RdTradeD.Checked, 4, IIf(RdAllD.Checked, 5, 6)))))

        ' In combined mode, the whole selection goes to a single BuildReport call. Otherwise
        ' BuildReport2 runs once for each entry.
        If App.Forms2.MainForm.SettingsWindow.ChkCombined.Checked Then
            BuildReport(DBAWhere, CurrentMode, Handle, Rptt, RdBothG.Checked, RdAcDetail.Checked, PDateF, PDateT, PartyStr)
        Else
            For A = 1 To k
                Dim rWhere = BuildReport2(DBAWhere(A), CurrentMode, Handle, Rptt, RdBothG.Checked, RdAcDetail.Checked, PDateF, PDateT, PartyStr)
            Next
        End If

        If Not App.Forms2.MainForm.SettingsWindow.ChkCombined.Checked Then
            ' Only for ModeOne with type 6, a second pass runs per entry with type 7 and the
            ' both-flag forced to False.
            If CurrentMode = ModeOne And Rptt = 6 Then
                For A = 1 To k
                    BuildReport2(DBAWhere(A), CurrentMode, Handle, 7, False, RdAcDetail.Checked, PDateF, PDateT, PartyStr)
                Next
            End If
        End If
        ' The function returns True even when row collection failed.
        Return True
    End Function

    Public Function BuildFilteredRows(ByRef dinRes As ArrayList, ByVal FLG_reg As String, ByVal dinDate1 As String, ByVal dinDate2 As String, Optional ByVal chkAcDetail As Boolean = False, Optional ByVal RptType As String = "") As Object
        ' rWhere starts from element 2 of the dinDate1 date clause. Element 1 of each clause seeds
        ' per-value conditions, and element 3 of the dinDate2 clause may close the list.
        Dim rWhere = StringTable.InitialText(), mWhere = StringTable.InitialText(), varResult = DataHelpers.GetDateClause(StringTable.GetCachedString7940() & dinDate1 & StringTable.GetString5209(), StringTable.GetCachedString7941() & dinDate1 & StringTable.GetString5209(), FLG_reg), srcDate = DataHelpers.GetDateClause(StringTable.GetCachedString7940() & dinDate2 & StringTable.GetString5209(), StringTable.GetCachedString7941() & dinDate2 & StringTable.GetString5209(), FLG_reg), varResultG As Object = Nothing, varResultN As Integer = 0, preWhere = StringTable.InitialText() : rWhere = varResult(2)
        For A = 0 To dinRes.Count - 1
            Try
                ' Each entry holds a key at (0) and, at (1), a value list at (0) followed by extra
                ' arguments. List values are expanded one by one. Any other value is applied
                ' directly to rWhere.
                If dinRes(A)(1)(0).GetType.ToString = GetType(ArrayList).ToString Then
                    For i As Integer = 0 To CallByName(dinRes(A)(1)(0), StringTable.GetText3515(), CallType.Get) - 1
                        Try
                            ' The first matching case wins. A key matching neither date nor the
                            ' special text leaves mWhere unchanged from the previous value.
                            Select Case dinRes(A)(0)
                                Case dinDate1 : mWhere = varResult(1)
                                Case dinDate2 : mWhere = srcDate(1)
                                Case StringTable.CachedText1524()
                                    varResultG = DataHelpers.GetDateClause(StringTable.GetCachedString7940() & dinRes(A)(0) & StringTable.GetString5209(), StringTable.GetCachedString7941() & dinRes(A)(0) & StringTable.GetString5209(), FLG_reg)
                                    mWhere = varResultG(1)
                            End Select
                            ' For an array value {x, y}, the named method is chained on mWhere
                            ' with (argument 1, x) and then (argument 2, y). Each call's result
                            ' feeds the next call.
                            If dinRes(A)(1)(0)(i).GetType.IsArray Or dinRes(A)(1)(0)(i).GetType.ToString = StringTable.LazyStringAt32249() Then
                                For ii As Integer = 0 To CallByName(dinRes(A)(1)(0)(i), StringTable.MemberNameText(), CallType.Get) - 1
                                    mWhere = CallByName(mWhere, StringTable.MethodNameText(), CallType.Method, dinRes(A)(1)(ii + 1), dinRes(A)(1)(0)(i)(ii))
                                Next
                            Else
                                mWhere = CallByName(mWhere, StringTable.MethodNameText(), CallType.Method, dinRes(A)(1)(1), dinRes(A)(1)(0)(i))
                            End If
                            ' Each value's condition is appended. A failure skips that value
                            ' silently.
                            rWhere = rWhere & mWhere
                        Catch
                        End Try
                    Next
                    Select Case dinRes(A)(0)
                        ' After the dinDate2 values, the closing clause is appended unless the
                        ' current report type is Slot6 or Slot10.
                        Case dinDate2 : If ReportHelpers.CurrentReportType <> ReportHelpers.Slot6 And ReportHelpers.CurrentReportType <> ReportHelpers.Slot10 Then rWhere = rWhere + srcDate(3)
                    End Select
                Else
                    ' For a non-list value, the named method is called on rWhere with the key and
                    ' the value.
                    rWhere = CallByName(rWhere, StringTable.MethodNameText(), CallType.Method, dinRes(A)(0), dinRes(A)(1))
                End If
            Catch ex As Exception
                ' An error is shown for the failing entry, and the loop continues with the next
                ' entry.
                MsgBox(Err.Description, MsgBoxStyle.Critical)
            End Try
        Next : Return rWhere
    End Function
End Class
End Namespace
