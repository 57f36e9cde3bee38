' Keeps the form's detail controls in step with the current record and handles its small panels
' and amount inputs. RefreshDisplay reads RecordValues by field index and shows each label, text
' box and date picker only when its value differs from StringTable.DefaultText, with record types
' 37 and 38 remapping fields onto Panel14 and the items grid. The value-changed handler derives a
' discount from a price and a percentage, or a product in _focusOnMatch mode, then calls
' RecalculatePrices. ValidateAmount closes Panel012 only once the discount does not exceed the
' price. The remaining handlers open or close panels, move focus, and route Enter or activation on
' the list grid to OnDeleteClick while Button02 is enabled.
Imports DataEntry
Imports Localization

Namespace App
Partial Public Class DataEntryForm
    Inherits Form

    ''' <summary>
    ''' When HideDetails is set, only Button012 is hidden and every other control keeps its state.
    ''' Otherwise controls are set in layers: general text and visibility first, then per-type
    ''' overrides, so a later assignment to the same control wins. Any exception ends the refresh
    ''' without a message and leaves already-set controls as they are.
    ''' </summary>
    Private Sub RefreshDisplay()
        Try
            If HideDetails Then
                GetButton012().Visible = False
            Else
                ' Button012 shows if any of fields 1, 9 or 13 differs from DefaultText. Only field
                ' 1 is trimmed before that comparison, so surrounding blanks are ignored for field
                ' 1 but not for fields 9 and 13.
                GetButton012().Visible = IIf(Trim(RecordValues(FieldIndex1)) <> StringTable.DefaultText() Or RecordValues(FieldIndex9) <> StringTable.DefaultText() Or RecordValues(FieldIndex13) <> StringTable.DefaultText(), True, False)
                GetLabel124().Text = RecordValues(FieldIndex1)
                GetLabel115().Text = RecordValues(FieldIndex2)
                GetLabel105().Text = RecordValues(FieldIndex3)
                GetLabel092().Text = RecordValues(FieldIndex4)
                GetLabel022().Text = RecordValues(FieldIndex5)
                GetLabel012().Text = RecordValues(FieldIndex6)
                GetLabel002().Text = RecordValues(FieldIndex7)
                GetLabel001().Text = RecordValues(FieldIndex8)
                GetLabel082().Text = RecordValues(FieldIndex9)
                GetLabel072().Text = RecordValues(FieldIndex10)
                GetLabel062().Text = RecordValues(FieldIndex11)
                GetLabel052().Text = RecordValues(FieldIndex12)
                GetLabel042().Text = RecordValues(FieldIndex13)
                GetLabel032().Text = RecordValues(FieldIndex14)

                ' A label is visible exactly when its field differs from DefaultText, so an unused
                ' field hides both its caption and its matching input below.
                GetLabel124().Visible = IIf(RecordValues(FieldIndex1) <> StringTable.DefaultText(), True, False)
                GetLabel115().Visible = IIf(RecordValues(FieldIndex2) <> StringTable.DefaultText(), True, False)
                GetLabel105().Visible = IIf(RecordValues(FieldIndex3) <> StringTable.DefaultText(), True, False)
                GetLabel092().Visible = IIf(RecordValues(FieldIndex4) <> StringTable.DefaultText(), True, False)
                GetLabel022().Visible = IIf(RecordValues(FieldIndex5) <> StringTable.DefaultText(), True, False)
                GetLabel012().Visible = IIf(RecordValues(FieldIndex6) <> StringTable.DefaultText(), True, False)
                GetLabel002().Visible = IIf(RecordValues(FieldIndex7) <> StringTable.DefaultText(), True, False)
                GetLabel001().Visible = IIf(RecordValues(FieldIndex8) <> StringTable.DefaultText(), True, False)
                GetLabel082().Visible = IIf(RecordValues(FieldIndex9) <> StringTable.DefaultText(), True, False)
                GetLabel072().Visible = IIf(RecordValues(FieldIndex10) <> StringTable.DefaultText(), True, False)
                GetLabel062().Visible = IIf(RecordValues(FieldIndex11) <> StringTable.DefaultText(), True, False)
                GetLabel052().Visible = IIf(RecordValues(FieldIndex12) <> StringTable.DefaultText(), True, False)
                GetLabel042().Visible = IIf(RecordValues(FieldIndex13) <> StringTable.DefaultText(), True, False)
                GetLabel032().Visible = IIf(RecordValues(FieldIndex14) <> StringTable.DefaultText(), True, False)

                ' Text boxes here follow only fields 1 to 12; the inputs for fields 13 and 14 are
                ' decided by the record-type branches below.
                GetTextBox11().Visible = IIf(RecordValues(FieldIndex1) <> StringTable.DefaultText(), True, False)
                GetTextBox10().Visible = IIf(RecordValues(FieldIndex2) <> StringTable.DefaultText(), True, False)
                GetTextBox092().Visible = IIf(RecordValues(FieldIndex3) <> StringTable.DefaultText(), True, False)
                GetTextBox082().Visible = IIf(RecordValues(FieldIndex4) <> StringTable.DefaultText(), True, False)
                GetTextBox032().Visible = IIf(RecordValues(FieldIndex5) <> StringTable.DefaultText(), True, False)
                GetTextBox022().Visible = IIf(RecordValues(FieldIndex6) <> StringTable.DefaultText(), True, False)
                GetTextBox012().Visible = IIf(RecordValues(FieldIndex7) <> StringTable.DefaultText(), True, False)
                GetTextBox002().Visible = IIf(RecordValues(FieldIndex8) <> StringTable.DefaultText(), True, False)
                GetTextBox072().Visible = IIf(RecordValues(FieldIndex9) <> StringTable.DefaultText(), True, False)
                GetTextBox062().Visible = IIf(RecordValues(FieldIndex10) <> StringTable.DefaultText(), True, False)
                GetTextBox052().Visible = IIf(RecordValues(FieldIndex11) <> StringTable.DefaultText(), True, False)
                GetTextBox042().Visible = IIf(RecordValues(FieldIndex12) <> StringTable.DefaultText(), True, False)

                ' Record types 38 and 37 move field 13, together with field 1 or field 14, onto
                ' Panel14 and the items grid; all other types keep the standard layout.
                If RecordValues(TypeIndex) = 38 Then
                    ' For this type the button depends on fields 2 and 9, replacing the rule set
                    ' above.
                    GetButton012().Visible = IIf(Trim(RecordValues(FieldIndex2)) <> StringTable.DefaultText() Or RecordValues(FieldIndex9) <> StringTable.DefaultText(), True, False)
                    GetPanel14().Visible = True
                    GetPanel14().BringToFront()
                    GetLabel28().Text = RecordValues(FieldIndex13)
                    GetLabel110().Text = RecordValues(FieldIndex1)

                    ' The standard-layout controls for fields 1 and 13 are hidden because Panel14
                    ' now shows those fields. TextBox110 is hidden here and then shown again just
                    ' below when field 1 has a value.
                    GetLabel042().Visible = False
                    GetLabel124().Visible = False
                    GetTextBox15().Visible = False
                    GetTextBox11().Visible = False
                    GetTextBox110().Visible = False

                    GetLabel28().Visible = IIf(RecordValues(FieldIndex13) <> StringTable.DefaultText(), True, False)
                    GetLabel110().Visible = IIf(RecordValues(FieldIndex1) <> StringTable.DefaultText(), True, False)
                    GetDatePicker2().Visible = IIf(RecordValues(FieldIndex13) <> StringTable.DefaultText(), True, False)
                    GetTextBox110().Visible = IIf(RecordValues(FieldIndex1) <> StringTable.DefaultText(), True, False)

                    ' A column lookup by name throws if that column is absent; the empty Catch
                    ' leaves the old headers in place without ending the rest of the refresh.
                    Try
                        GetItemsGrid().Columns(StringTable.StringAt7107()).HeaderText = RecordValues(FieldIndex13)
                        GetItemsGrid().Columns(StringTable.StringAt7109()).HeaderText = RecordValues(FieldIndex1)
                        ' The field-1 column is also rebound to a different data property, which
                        ' the type-37 branch does not do.
                        GetItemsGrid().Columns(StringTable.StringAt7109()).DataPropertyName = StringTable.GetCachedString7819()
                    Catch

                    End Try

                ElseIf RecordValues(TypeIndex) = 37 Then
                    ' Same pattern as type 38, but field 14 is the second Panel14 field and fields
                    ' 1 and 9 drive the button.
                    GetButton012().Visible = IIf(Trim(RecordValues(FieldIndex1)) <> StringTable.DefaultText() Or RecordValues(FieldIndex9) <> StringTable.DefaultText(), True, False)
                    GetPanel14().Visible = True
                    GetPanel14().BringToFront()
                    GetLabel28().Text = RecordValues(FieldIndex13)
                    GetLabel110().Text = RecordValues(FieldIndex14)

                    GetLabel042().Visible = False
                    GetLabel032().Visible = False
                    GetTextBox15().Visible = False
                    GetTextBox16().Visible = False

                    GetLabel28().Visible = IIf(RecordValues(FieldIndex13) <> StringTable.DefaultText(), True, False)
                    GetLabel110().Visible = IIf(RecordValues(FieldIndex14) <> StringTable.DefaultText(), True, False)
                    GetDatePicker2().Visible = IIf(RecordValues(FieldIndex13) <> StringTable.DefaultText(), True, False)
                    ' Both Panel14 fields use date pickers here, whereas type 38 pairs a date
                    ' picker with TextBox110.
                    GetDatePicker1().Visible = IIf(RecordValues(FieldIndex14) <> StringTable.DefaultText(), True, False)

                    Try
                        GetItemsGrid().Columns(StringTable.StringAt7107()).HeaderText = RecordValues(FieldIndex13)
                        GetItemsGrid().Columns(StringTable.StringAt7109()).HeaderText = RecordValues(FieldIndex14)
                    Catch

                    End Try

                Else
                    ' In the standard layout the field 13 and 14 inputs follow their own fields;
                    ' TextBox11 repeats the earlier field-1 rule.
                    GetTextBox15().Visible = IIf(RecordValues(FieldIndex13) <> StringTable.DefaultText(), True, False)
                    GetTextBox16().Visible = IIf(RecordValues(FieldIndex14) <> StringTable.DefaultText(), True, False)
                    GetTextBox11().Visible = IIf(RecordValues(FieldIndex1) <> StringTable.DefaultText(), True, False)
                End If

            End If
        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Opens Panel03 above other controls and puts the cursor in TextBox11; HidePanelClick reverses
    ''' this and moves focus to StylishButton4.
    ''' </summary>
    Private Sub ShowPanelClick(sender As Object, e As EventArgs)
        GetPanel03().Visible = True
        GetPanel03().BringToFront()
        GetTextBox11().Focus()
    End Sub

    Private Sub HidePanelClick(sender As Object, e As EventArgs)
        GetPanel03().Visible = False
        Me.StylishButton4().Focus()
    End Sub

    ''' <summary>
    ''' Enter on a non-empty list grid acts like OnDeleteClick, but only while Button02 is enabled,
    ''' so the key obeys the same availability as the button. Setting Handled stops further default
    ''' processing of the key.
    ''' </summary>
    Private Sub OnEnterKeyDown(sender As Object, e As KeyEventArgs)
        If GetListGrid().Rows.Count > 0 Then
            If e.KeyCode = Keys.Enter Then
                If GetButton02().Enabled Then
                    e.Handled = True
                    OnDeleteClick(sender, e)
                End If

            End If
        End If
    End Sub

    ''' <summary>
    ''' Applies the same rule as OnEnterKeyDown to activation events, with no key check.
    ''' </summary>
    Private Sub OnGridActivated(sender As Object, e As EventArgs)
        If GetListGrid().Rows.Count > 0 Then
            If GetButton02().Enabled Then
                OnDeleteClick(sender, e)
            End If

        End If
    End Sub

    ''' <summary>
    ''' In _focusOnMatch mode TextBox13 is TextBox122 times TextBox14 rounded to two places, e.g. 4
    ''' × 2.5 = 10, copied into Textbox9 before prices are recalculated. Otherwise TextBox14 acts as
    ''' a percentage of TextBox122 that produces TextBox13.
    ''' </summary>
    Private Sub OnValueChanged(sender As Object, e As EventArgs)
        If _focusOnMatch Then
            GetTextBox13().Text = Math.Round(GetTextBox122().Value * GetTextBox14().Value, 2)
            Me.Textbox8().Enabled = True
            Me.Textbox9().Text = GetTextBox13().Value
            RecalculatePrices()
        Else
            ' A price of zero or less clears and disables the percentage and discount inputs and
            ' leaves Textbox8 editable by hand.
            If GetTextBox122().Value > 0 Then
                GetTextBox14().Enabled = True
                GetTextBox13().Enabled = True
                If GetTextBox14().Value <> 0 Then
                    ' A nonzero percentage fixes the discount: 200 at 15 gives 200 × 15 / 100 =
                    ' 30, rounded to TextBox122's decimal places. TextBox13 is then locked so it
                    ' cannot disagree with the percentage; with a zero percentage the discount is
                    ' typed directly.
                    GetTextBox13().Text = Math.Round(GetTextBox122().Value * GetTextBox14().Value / 100, GetTextBox122().DecimalsPlaces)
                    GetTextBox13().Enabled = False
                Else
                    GetTextBox13().Enabled = True
                End If
                ' The net is the price less the discount: 200 − 30 = 170. A discount at or above
                ' the price makes the net zero, and prices are recalculated either way.
                If GetTextBox122().Value >= GetTextBox13().Value Then
                    Me.Textbox8().Text = Math.Round(GetTextBox122().Value - GetTextBox13().Value, GetTextBox122().DecimalsPlaces)
                    RecalculatePrices()
                Else
                    Me.Textbox8().Text = 0
                    RecalculatePrices()
                End If
                ' Textbox8 is locked while it is computed from price and discount.
                Me.Textbox8().Enabled = False
            Else
                GetTextBox14().Text = 0
                GetTextBox13().Text = 0
                GetTextBox14().Enabled = False
                GetTextBox13().Enabled = False
                Me.Textbox8().Enabled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Closes Panel012 when leaving the amount inputs. Outside _focusOnMatch mode, a discount
    ''' larger than the price shows a message and returns focus to TextBox122 with the panel left
    ''' open; equal values pass, matching the net-zero case above.
    ''' </summary>
    Private Sub ValidateAmount(sender As Object, e As EventArgs)
        If _focusOnMatch Then
            GetPanel012().Visible = False
            Me.Textbox10().Focus()
        Else
            If GetTextBox122().Value < GetTextBox13().Value Then
                MsgBox(StringTable.GetString8937(), MsgBoxStyle.Information)
                GetTextBox122().Focus()
            Else
                GetPanel012().Visible = False
                ' Focus moves to Textbox9 only if it is both enabled and visible, otherwise to
                ' Button03; And evaluates both conditions.
                If Me.Textbox9().Enabled And Me.Textbox9().Visible Then
                    Me.Textbox9().Focus()
                Else
                    GetButton03().Focus()
                End If

            End If
        End If
    End Sub

    ''' <summary>
    ''' Closing Panel02 also re-enables Panel1, then focus returns to Button7 so keyboard input
    ''' resumes on the main panel.
    ''' </summary>
    Private Sub OnCancelClick(sender As Object, e As EventArgs)
        Me.Panel1().Enabled = True
        GetPanel02().Visible = False
        Me.Button7().Focus()
    End Sub
End Class
End Namespace
