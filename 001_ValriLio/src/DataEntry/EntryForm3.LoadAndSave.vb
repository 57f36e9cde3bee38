' Validates a data-entry form and leads it into a second panel, with fields, lookups and checks
' that depend on the Cmb_Coa index. On load, each index from 0 to 3 sets its own labels, lookup
' filters (DbCondition), preset item and _recordTotal. On save, the lookups' HelpValues are read
' into _currentHelpValue, _currentItemId and _parentItemId, required inputs are checked in a fixed
' order, and if all pass the Pnl_Hmrc_Coa panel is shown over a disabled main panel. Back undoes
' that switch first, and closes the form only when the panel is already hidden.
Imports App.Forms
Imports ns = Localization.StringTable

Namespace DataEntry
Partial Public Class EntryForm3
    Inherits Form
    Private Sub OnSaveClick(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            ' The last HelpValues entry is the item id; it is read before validation so the
            ' same-item check below compares current values, and when the field is blank the old
            ' value is kept.
            If Txt_Item_Code.Text.Trim <> ns.BlankText Then _currentHelpValue = CInt(Txt_Item_Code.HelpValues(Txt_Item_Code.HelpValues.Length - 1))
            If Txt_Item_Code_To.Text.Trim <> ns.BlankText Then
                _currentItemId = CInt(Txt_Item_Code_To.HelpValues(Txt_Item_Code_To.HelpValues.Length - 1))
                ' Assumes at least two HelpValues entries: the last is taken as the item, the one
                ' before it as its parent.
                _parentItemId = CInt(Txt_Item_Code_To.HelpValues(Txt_Item_Code_To.HelpValues.Length - 2))
            End If
            If Txt_Item_Code.Text.Trim = ns.BlankText Then
                MsgBox(ns.LookupString23358, MsgBoxStyle.Information, ns.GetString1067)
                Txt_Item_Code.Focus()
            ElseIf Txt_Item_Code_To.Text.Trim = ns.BlankText Then
                MsgBox(ns.LookupString23358, MsgBoxStyle.Information, ns.GetString1067)
                Txt_Item_Code_To.Focus()
            ElseIf Mtxt_Start_Date.IsBlankDate(ns.BlankText, False) Then
                MsgBox(ns.GetString1069, MsgBoxStyle.Information, ns.GetString1067)
                Mtxt_Start_Date.Focus()
            ElseIf Not (DateHelper.IsDateInRange(Mtxt_Start_Date.Text, ns.GetString1070 & DataHelpers.RunCounter, ns.GetString1071 & DataHelpers.RunCounter + 1)) Then
                Mtxt_Start_Date.Focus()
            ElseIf _currentItemId = _currentHelpValue Then
                MsgBox(ns.GetString1056, MsgBoxStyle.Information, ns.GetString1067)
                Txt_Item_Code_To.Focus()
            ElseIf Txt_Qty_Stk.Value = 0 Then
                MsgBox(ns.GetString1072, MsgBoxStyle.Information, ns.GetString1067)
                Txt_Qty_Stk.Focus()
            Else
                ' Index 3 is the mode where load shows the brand option and date panel; its extra
                ' fields are checked with early exits, one message at a time.
                If Cmb_Coa.SelectedIndex = 3 Then
                    If rb_Coa_Specified_Brand.Checked And Txt_Coa_Brand.Text.Trim = ns.BlankText Then
                        MsgBox(ns.LookupString23359, MsgBoxStyle.Information, ns.GetString1067)
                        Txt_Coa_Brand.Focus()
                        Exit Sub
                    End If
                    If Cmb_Coa_Rtn.SelectedIndex <= 0 Then
                        MsgBox(ns.StringAt7311, MsgBoxStyle.Information, ns.GetString1067)
                        Cmb_Coa_Rtn.Focus()
                        Exit Sub
                    End If
                    ' A trader is missing only when the text is blank and the combo is at index 0;
                    ' either one is enough.
                    If Txt_Coa_Trader.Text.Trim = ns.BlankText And Cmb_Coa_Trd.SelectedIndex = 0 Then
                        MsgBox(ns.StringAt7312, MsgBoxStyle.Information, ns.GetString1067)
                        Txt_Coa_Trader.Focus()
                        Exit Sub
                    End If
                    If Txt_Coa_Charges.Text.Trim = ns.BlankText Then
                        MsgBox(ns.LocalizedText7690, MsgBoxStyle.Information)
                        Txt_Coa_Charges.Focus()
                        Exit Sub
                    End If
                Else
                    ' The duplicate check runs only when _recordTotal equals Choice02, which load
                    ' sets for index 0.
                    If _recordTotal = BalanceTools.Choice02 Then
                        If Txt_Qty_Eco.Text.Trim <> ns.BlankText Then
                            ' Single quotes are doubled before being placed into the query text. A
                            ' result of 0 lets the save go on silently, any other value asks the
                            ' user to confirm, and No stops with focus on the field.
                            If CInt(DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, ns.LazyString2132 & _recordTotal & ns.GetString1049 & _currentHelpValue & ns.GetString1058 & UCase(Txt_Qty_Eco.Text.Trim).Replace("'", "''") & ns.GetString1059, True)) = 0 Then
                            Else
                                If MsgBox(ns.LookupString23360 & Txt_Qty_Eco.Text & ns.LookupString23361, MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                                    Txt_Qty_Eco.Focus()
                                    Exit Sub
                                End If
                            End If
                        End If
                    End If
                End If
                ' Reached only after all checks pass; the main panel is disabled so only the new
                ' panel takes input until Back.
                FillHmrcCoaPanel()
                Pnl_Main.Enabled = False
                Pnl_Hmrc_Coa.Visible = True
                Pnl_Hmrc_Coa.BringToFront()
                Txt_Hmrc_Coa.Focus()
            End If
        Catch
            ' Any error, including a failed CInt on a lookup value, is shown as a message instead
            ' of being raised.
            MsgBox(Err.Description, MsgBoxStyle.Information, ns.GetString1156)
        End Try


    End Sub
    Private Sub OnBackClick(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Back first returns from the second panel to the main one; only a Back with that panel
        ' hidden closes the form.
        If Pnl_Hmrc_Coa.Visible = True Then
            Pnl_Main.Enabled = True
            Pnl_Hmrc_Coa.Visible = False
            Btn_Ok.Focus()
        Else
            Me.Close()
        End If
    End Sub
    Private Sub OnFormLoad(ByVal sender As Object, ByVal e As System.EventArgs)
        Lbl_Item.Text = ns.LookupString23362
        Lbl_Item_To.Text = ns.LookupString23341
        Lbl_Value.Text = ns.GetString8783
        Txt_Item_Code_To.DbCondition = ns.LookupString23356 _
        & BalanceTools.Choice27 & ns.GetString8638 & BalanceTools.Choice28
        Pnl_NewRule_Date.Visible = False
        rb_Coa_Specified_Brand.Visible = IIf(Cmb_Coa.SelectedIndex = 3, True, False)
        Select Case Cmb_Coa.SelectedIndex
            Case 0
                ' _recordTotal set here decides whether save runs the duplicate check.
                _recordTotal = CInt(BalanceTools.Choice02)
                Txt_Item_Code.DbCondition = ns.StringAt12311 _
                & BalanceTools.Choice28
                Txt_Item_Code.SetHelpValue(CInt(DataHelpers.TargetObject(DataHelpers.CurrentKey)))
            Case 1
                _recordTotal = CInt(BalanceTools.Choice01)
                Txt_Item_Code.DbCondition = ns.StringAt12311 _
                & BalanceTools.Choice28
                Txt_Item_Code.SetHelpValue(CInt(DataHelpers.TargetObject(DataHelpers.CurrentKey)))
            Case 2
                ' Indexes 2 and 3 set _recordTotal to 0.
                _recordTotal = 0
                Txt_Item_Code.DbCondition = ns.LookupString23356 _
                & BalanceTools.Choice27 & ns.GetString8638 & BalanceTools.Choice28
                Txt_Item_Code.Text = ns.BlankText
                Lbl_Item.Text = ns.LookupString23363
                Lbl_Item_To.Text = ns.LookupString23364
            Case 3
                _recordTotal = 0
                Lbl_Value.Text = ns.GetStringSlot2563
                Lbl_Item.Text = ns.GetString5874
                Lbl_Item_To.Text = ns.ItemToCaption
                Txt_Item_Code_To.Text = ns.BlankText
                Txt_Item_Code_To.DbCondition = ns.StringAt12311 _
                & BalanceTools.Choice29 & ns.LookupString23365
                Txt_Item_Code.DbCondition = ns.StringAt7195 _
                & BalanceTools.Choice35
                ' Presets the source item from ImportModule's record at RecordIndex.
                Txt_Item_Code.SetHelpValue(CInt(ImportModule.RecordValues(CInt(ImportModule.RecordIndex))))
                Pnl_NewRule_Date.Visible = True
        End Select
    End Sub
    Private Overloads Sub OnKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        ' Key presses are passed to the shared navigation handler with the sending control.
        DataHelpers.HandleNavigationKey(sender, e.KeyCode)

    End Sub

End Class
End Namespace
