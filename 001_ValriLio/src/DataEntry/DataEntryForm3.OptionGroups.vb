' Keeps five input fields in step with their help boxes and with OptionCheck1; HelpBox05 through
' HelpBox01 drive EditBox03, EditBox02, ValueBox3, ValueBox2 and ValueBox1. When a help box's
' HelpValues(1) matches StringTable.GetString1018, the field takes _defaultValue and is locked
' while OptionCheck1 is checked, or is left editable while it is not. Any other value forces the
' field to 0 and locks it. The group handlers apply this to one group, clearing its related boxes
' when the help box is empty. The check box handler reapplies it to all five, then calls
' RecalculateTotals, as the refresh and reload handlers do.
Namespace DataEntry
Partial Public Class DataEntryForm3
    Inherits Form

    ''' <summary>
    ''' Reapplies the option rule to all five groups whenever OptionCheck1 changes. Groups whose
    ''' trimmed help box text matches GetEmptyString are skipped in both branches, so their fields
    ''' keep whatever they held.
    ''' </summary>
    Private Sub OnCheckBoxChanged(sender As Object, e As EventArgs)
        ' While checked, each filled group ends in one of two states: on a match the field gets
        ' _defaultValue, otherwise it gets 0, and in both cases it is disabled so the user cannot
        ' override it.
        If OptionCheck1.Checked Then
            ' DirectCast needs HelpBox05 to be a TextBox at run time, or it throws
            ' InvalidCastException; Trim keeps leading and trailing spaces out of the comparison.
            If DirectCast(HelpBox05, TextBox).Text.Trim = Localization.StringTable.GetEmptyString Then
            Else
                If HelpBox05.HelpValues(1) = Localization.StringTable.GetString1018 Then
                    DirectCast(EditBox03, TextBox).Text = _defaultValue
                    EditBox03.Enabled = False
                Else
                    If HelpBox05.HelpValues(1) = Localization.StringTable.GetString1018 Then
                        EditBox03.Enabled = True
                    Else
                        ' Assigning the integer 0 to Text relies on implicit conversion, so the
                        ' field shows "0".
                        DirectCast(EditBox03, TextBox).Text = 0
                        EditBox03.Enabled = False
                    End If
                End If
            End If
            ' Same rule for HelpBox04 and EditBox02; the five blocks differ only in which pair
            ' they touch, so a change to the rule must be made in every block and in the matching
            ' group handler.
            If DirectCast(HelpBox04, TextBox).Text.Trim = Localization.StringTable.GetEmptyString Then
            Else
                If HelpBox04.HelpValues(1) = Localization.StringTable.GetString1018 Then
                    DirectCast(EditBox02, TextBox).Text = _defaultValue
                    EditBox02.Enabled = False
                Else
                    If HelpBox04.HelpValues(1) = Localization.StringTable.GetString1018 Then
                        EditBox02.Enabled = True
                    Else
                        DirectCast(EditBox02, TextBox).Text = 0
                        EditBox02.Enabled = False
                    End If
                End If
            End If
            If DirectCast(HelpBox03, TextBox).Text.Trim = Localization.StringTable.GetEmptyString Then
            Else
                If HelpBox03.HelpValues(1) = Localization.StringTable.GetString1018 Then
                    DirectCast(ValueBox3, TextBox).Text = _defaultValue
                    ValueBox3.Enabled = False
                Else
                    If HelpBox03.HelpValues(1) = Localization.StringTable.GetString1018 Then
                        ValueBox3.Enabled = True
                    Else
                        DirectCast(ValueBox3, TextBox).Text = 0
                        ValueBox3.Enabled = False
                    End If
                End If
            End If
            If DirectCast(HelpBox02, TextBox).Text.Trim = Localization.StringTable.GetEmptyString Then
            Else
                If HelpBox02.HelpValues(1) = Localization.StringTable.GetString1018 Then
                    DirectCast(ValueBox2, TextBox).Text = _defaultValue
                    ValueBox2.Enabled = False
                Else
                    If HelpBox02.HelpValues(1) = Localization.StringTable.GetString1018 Then
                        ValueBox2.Enabled = True
                    Else
                        DirectCast(ValueBox2, TextBox).Text = 0
                        ValueBox2.Enabled = False
                    End If
                End If
            End If
            If DirectCast(HelpBox01, TextBox).Text.Trim = Localization.StringTable.GetEmptyString Then
            Else
                If HelpBox01.HelpValues(1) = Localization.StringTable.GetString1018 Then
                    DirectCast(ValueBox1, TextBox).Text = _defaultValue
                    ValueBox1.Enabled = False
                Else
                    If HelpBox01.HelpValues(1) = Localization.StringTable.GetString1018 Then
                        ValueBox1.Enabled = True
                    Else
                        DirectCast(ValueBox1, TextBox).Text = 0
                        ValueBox1.Enabled = False
                    End If
                End If
            End If
        Else
            ' When unchecked, only groups whose HelpValues(1) matches are re-enabled, and their
            ' text keeps _defaultValue from the checked state rather than being cleared. Groups
            ' that do not match are not touched. Example: with HelpBox03 filled and not matching,
            ' checking sets ValueBox3 to 0 and disables it, and unchecking leaves it exactly so.
            If DirectCast(HelpBox05, TextBox).Text.Trim = Localization.StringTable.GetEmptyString Then
            Else
                If HelpBox05.HelpValues(1) = Localization.StringTable.GetString1018 Then
                    EditBox03.Enabled = True
                End If
            End If
            If DirectCast(HelpBox04, TextBox).Text.Trim = Localization.StringTable.GetEmptyString Then
            Else
                If HelpBox04.HelpValues(1) = Localization.StringTable.GetString1018 Then
                    EditBox02.Enabled = True
                End If
            End If
            If DirectCast(HelpBox03, TextBox).Text.Trim = Localization.StringTable.GetEmptyString Then
            Else
                If HelpBox03.HelpValues(1) = Localization.StringTable.GetString1018 Then
                    ValueBox3.Enabled = True
                End If
            End If
            If DirectCast(HelpBox02, TextBox).Text.Trim = Localization.StringTable.GetEmptyString Then
            Else
                If HelpBox02.HelpValues(1) = Localization.StringTable.GetString1018 Then
                    ValueBox2.Enabled = True
                End If
            End If
            If DirectCast(HelpBox01, TextBox).Text.Trim = Localization.StringTable.GetEmptyString Then
            Else
                If HelpBox01.HelpValues(1) = Localization.StringTable.GetString1018 Then
                    ValueBox1.Enabled = True
                End If
            End If
        End If
        ' Runs once after every group has been updated, in both branches, so the totals read the
        ' field values just written.
        RecalculateTotals()
    End Sub

    ''' <summary>
    ''' Handles a change in the HelpBox05 group. It does not call RecalculateTotals itself; in this
    ''' code totals are recalculated by the check box, refresh and reload handlers.
    ''' </summary>
    Private Sub OnFirstGroupChanged(sender As Object, e As EventArgs)
        ' When the help box matches GetEmptyString, the field and its four related boxes
        ' EditBox23, EditBox16, EditBox18 and EditBox17 are all set to GetEmptyString; their
        ' Enabled state is left as it was.
        If DirectCast(HelpBox05, TextBox).Text.Trim = Localization.StringTable.GetEmptyString Then
            DirectCast(EditBox03, TextBox).Text = Localization.StringTable.GetEmptyString
            DirectCast(EditBox23, TextBox).Text = Localization.StringTable.GetEmptyString
            DirectCast(EditBox16, TextBox).Text = Localization.StringTable.GetEmptyString
            DirectCast(EditBox18, TextBox).Text = Localization.StringTable.GetEmptyString
            DirectCast(EditBox17, TextBox).Text = Localization.StringTable.GetEmptyString
        Else
            ' Three outcomes: match and checked gives _defaultValue locked, match and unchecked
            ' enables the field, no match gives 0 locked. And evaluates both operands, so
            ' HelpValues(1) and Checked are always read.
            If HelpBox05.HelpValues(1) = Localization.StringTable.GetString1018 And OptionCheck1.Checked Then
                DirectCast(EditBox03, TextBox).Text = _defaultValue
                EditBox03.Enabled = False
            Else
                ' Reached on a match with OptionCheck1 unchecked; the field keeps its current
                ' text, which may still be _defaultValue from an earlier checked state.
                If HelpBox05.HelpValues(1) = Localization.StringTable.GetString1018 Then
                    EditBox03.Enabled = True
                Else
                    ' A non-matching value locks the field at "0" whatever the state of
                    ' OptionCheck1.
                    DirectCast(EditBox03, TextBox).Text = 0
                    EditBox03.Enabled = False
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same logic as OnFirstGroupChanged for HelpBox04, driving EditBox02 and clearing EditBox22,
    ''' EditBox13, EditBox15 and EditBox14 when the help box matches GetEmptyString.
    ''' </summary>
    Private Sub OnSecondGroupChanged(sender As Object, e As EventArgs)
        If DirectCast(HelpBox04, TextBox).Text.Trim = Localization.StringTable.GetEmptyString Then
            DirectCast(EditBox02, TextBox).Text = Localization.StringTable.GetEmptyString
            DirectCast(EditBox22, TextBox).Text = Localization.StringTable.GetEmptyString
            DirectCast(EditBox13, TextBox).Text = Localization.StringTable.GetEmptyString
            DirectCast(EditBox15, TextBox).Text = Localization.StringTable.GetEmptyString
            DirectCast(EditBox14, TextBox).Text = Localization.StringTable.GetEmptyString
        Else
            If HelpBox04.HelpValues(1) = Localization.StringTable.GetString1018 And OptionCheck1.Checked Then
                DirectCast(EditBox02, TextBox).Text = _defaultValue
                EditBox02.Enabled = False
            Else
                If HelpBox04.HelpValues(1) = Localization.StringTable.GetString1018 Then
                    EditBox02.Enabled = True
                Else
                    DirectCast(EditBox02, TextBox).Text = 0
                    EditBox02.Enabled = False
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same logic for HelpBox03, driving ValueBox3 and clearing EditBox21, EditBox10, EditBox12 and
    ''' EditBox11 when the help box matches GetEmptyString.
    ''' </summary>
    Private Sub OnThirdGroupChanged(sender As Object, e As EventArgs)
        If DirectCast(HelpBox03, TextBox).Text.Trim = Localization.StringTable.GetEmptyString Then
            DirectCast(ValueBox3, TextBox).Text = Localization.StringTable.GetEmptyString
            DirectCast(EditBox21, TextBox).Text = Localization.StringTable.GetEmptyString
            DirectCast(EditBox10, TextBox).Text = Localization.StringTable.GetEmptyString
            DirectCast(EditBox12, TextBox).Text = Localization.StringTable.GetEmptyString
            DirectCast(EditBox11, TextBox).Text = Localization.StringTable.GetEmptyString
        Else
            If HelpBox03.HelpValues(1) = Localization.StringTable.GetString1018 And OptionCheck1.Checked Then
                DirectCast(ValueBox3, TextBox).Text = _defaultValue
                ValueBox3.Enabled = False
            Else
                If HelpBox03.HelpValues(1) = Localization.StringTable.GetString1018 Then
                    ValueBox3.Enabled = True
                Else
                    DirectCast(ValueBox3, TextBox).Text = 0
                    ValueBox3.Enabled = False
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same logic for HelpBox02, driving ValueBox2 and clearing EditBox20, EditBox07, EditBox09 and
    ''' EditBox08 when the help box matches GetEmptyString.
    ''' </summary>
    Private Sub OnFourthGroupChanged(sender As Object, e As EventArgs)
        If DirectCast(HelpBox02, TextBox).Text.Trim = Localization.StringTable.GetEmptyString Then
            DirectCast(ValueBox2, TextBox).Text = Localization.StringTable.GetEmptyString
            DirectCast(EditBox20, TextBox).Text = Localization.StringTable.GetEmptyString
            DirectCast(EditBox07, TextBox).Text = Localization.StringTable.GetEmptyString
            DirectCast(EditBox09, TextBox).Text = Localization.StringTable.GetEmptyString
            DirectCast(EditBox08, TextBox).Text = Localization.StringTable.GetEmptyString
        Else
            If HelpBox02.HelpValues(1) = Localization.StringTable.GetString1018 And OptionCheck1.Checked Then
                DirectCast(ValueBox2, TextBox).Text = _defaultValue
                ValueBox2.Enabled = False
            Else
                If HelpBox02.HelpValues(1) = Localization.StringTable.GetString1018 Then
                    ValueBox2.Enabled = True
                Else
                    DirectCast(ValueBox2, TextBox).Text = 0
                    ValueBox2.Enabled = False
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same logic for HelpBox01, driving ValueBox1 and clearing EditBox19, EditBox04, EditBox06 and
    ''' EditBox05. OnCheckBoxChanged uses the same help box to field pairing, so a changed pairing
    ''' must be changed in both places.
    ''' </summary>
    Private Sub OnFifthGroupChanged(sender As Object, e As EventArgs)
        If DirectCast(HelpBox01, TextBox).Text.Trim = Localization.StringTable.GetEmptyString Then
            DirectCast(ValueBox1, TextBox).Text = Localization.StringTable.GetEmptyString
            DirectCast(EditBox19, TextBox).Text = Localization.StringTable.GetEmptyString
            DirectCast(EditBox04, TextBox).Text = Localization.StringTable.GetEmptyString
            DirectCast(EditBox06, TextBox).Text = Localization.StringTable.GetEmptyString
            DirectCast(EditBox05, TextBox).Text = Localization.StringTable.GetEmptyString
        Else
            If HelpBox01.HelpValues(1) = Localization.StringTable.GetString1018 And OptionCheck1.Checked Then
                DirectCast(ValueBox1, TextBox).Text = _defaultValue
                ValueBox1.Enabled = False
            Else
                If HelpBox01.HelpValues(1) = Localization.StringTable.GetString1018 Then
                    ValueBox1.Enabled = True
                Else
                    DirectCast(ValueBox1, TextBox).Text = 0
                    ValueBox1.Enabled = False
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Recomputes totals without touching any field state, which brings totals up to date after a
    ''' group handler has changed a field.
    ''' </summary>
    Private Sub OnRefreshClicked(sender As Object, e As EventArgs)
        RecalculateTotals()
    End Sub

    ''' <summary>
    ''' Does the same as OnRefreshClicked; nothing here reloads data before the recalculation.
    ''' </summary>
    Private Sub OnReloadClicked(sender As Object, e As EventArgs)
        RecalculateTotals()
    End Sub
End Class
End Namespace
