' Holds the load, close and keyboard handling for the export form and the helpers that shape its
' report data. Closing in any way re-shows the main form's menu panel, opens its reports menu and
' selects the export item. Escape closes the form and F10 runs the export. The helpers test a
' month against the quarter picked in MonthComboBox, format eight-character date strings, fold
' reader columns numbered 1 to 5 into per-key totals and scale a reader amount by optional factor
' columns.
Imports System.Data.OleDb
Imports mySWTOOL.melraRel
Imports App.Forms
Imports DataEntry
Imports Localization

Namespace Reports
Partial Public Class ExportForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' These controls are declared WithEvents so that the Handles clauses below can attach to their
    ''' events.
    ''' </summary>
    Friend WithEvents DateLabel As System.Windows.Forms.Label
    Friend WithEvents OkButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents ResultLabel As System.Windows.Forms.Label
    Friend WithEvents ErrorLabel As System.Windows.Forms.Label
    Friend WithEvents ContentPanel As System.Windows.Forms.Panel
    Friend WithEvents CancelButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents FilterCheck3 As System.Windows.Forms.CheckBox
    Friend WithEvents FilterCheck4 As System.Windows.Forms.CheckBox
    Friend WithEvents FilterCheck5 As System.Windows.Forms.CheckBox
    Friend WithEvents FilterCheck6 As System.Windows.Forms.CheckBox
    Friend WithEvents FilterCheck7 As System.Windows.Forms.CheckBox
    Friend WithEvents FilterCheck8 As System.Windows.Forms.CheckBox
    Friend WithEvents FilterPanel As System.Windows.Forms.Panel
    Friend WithEvents ExportButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents FilterCheck9 As System.Windows.Forms.CheckBox
    Friend WithEvents FilterCheck10 As System.Windows.Forms.CheckBox
    Friend WithEvents FilterCheck11 As System.Windows.Forms.CheckBox
    Friend WithEvents SummaryPanel As System.Windows.Forms.Panel
    Friend WithEvents TotalLabel As System.Windows.Forms.Label
    Friend WithEvents YearRadio As System.Windows.Forms.RadioButton
    Friend WithEvents QuarterRadio As System.Windows.Forms.RadioButton


    ''' <summary>
    ''' This runs on every close, whether it comes from OkButton, Escape or the window's own close
    ''' box, so the main form's menu is always restored.
    ''' </summary>
    Private Sub ReturnToMainForm(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        My.Forms.MainForm.MenuPanel.Visible = True
        My.Forms.MainForm.ReportsMenu.ShowDropDown()
        My.Forms.MainForm.ExportMenuItem.Select()
    End Sub


    Private Sub HandleShortcutKey(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            e.Handled = True
            ' The KeyEventArgs is passed on as plain EventArgs. Marking it handled first keeps
            ' Escape from also reaching other key handlers.
            CloseButtonClick(sender, e)
        ElseIf e.KeyCode = Keys.F10 Then
            ExportReport(sender, e)
        End If
    End Sub


    Private Sub InitializeFormState(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Me.Hide()
            ' The form is hidden while it is arranged so that it is shown only after its layout is
            ' final.
            ArrangeChildForm(Me, -1, -1, -1, True)
            If IsBusy Then
                ContentPanel.Visible = False
                OptionsPanel.Visible = False
                ExcelRadio.Checked = True
                FilterPanel.Visible = True
                ResultLabel.Text = StringTable.TextEntry17478()
            End If
            ' The status text is copied after the IsBusy branch, so the main form shows the busy
            ' text whenever that branch ran.
            My.Forms.MainForm.TitleStatusLabel.Text = ResultLabel.Text
            MonthComboBox.Focus()
            ' If RunCounter is at least 2018, the first quarter entry is selected. Otherwise the
            ' second one is. Any exception during load is ignored, so the steps after a failing
            ' one are skipped.
            If RunCounter >= 2018 Then
                MonthComboBox.SelectedIndex = 0
            Else
                MonthComboBox.SelectedIndex = 1
            End If
        Catch
        End Try


    End Sub

    Private Sub CloseButtonClick(sender As Object, e As EventArgs) Handles OkButton.Click
        Me.Close()
    End Sub


    Private Sub LogKeyPress(sender As Object, e As KeyEventArgs) Handles MonthComboBox.KeyDown
        setKeyPress(sender, e.KeyCode)
    End Sub

    ''' <summary>
    ''' GetMon turns Mon into a month from 1 to 12, and the combo index picks the quarter. For
    ''' example, M=8 passes with index 1 (7–9) but fails with index 0 (4–6). Any other index leaves
    ''' the result True.
    ''' </summary>
    Private Function IsMonthInRange(Mon As Integer) As Boolean
        Dim ss = True
        Dim M As Integer
        M = GetMon(Mon, True)
        Select Case MonthComboBox.SelectedIndex
            Case 0
                ss = IIf(M >= 4 And M <= 6, True, False)
            Case 1
                ss = IIf(M >= 7 And M <= 9, True, False)
            Case 2
                ss = IIf(M >= 10 And M <= 12, True, False)
            Case 3
                ss = IIf(M >= 1 And M <= 3, True, False)
        End Select
        Return ss
    End Function

    ''' <summary>
    ''' For an eight-character string this gives characters 7–8, the abbreviated month name for
    ''' characters 5–6, then characters 1–4, joined by the same separator. If the month part is not
    ''' a number from 1 to 12, SetDateInShowFormat formats the string instead.
    ''' </summary>
    Private Function FormatDateText(s As String) As String
        Dim ss = StringTable.EmptyString()
        Try
            ss = Mid(s, 7, 2) + StringTable.CachedText1480() + MonthName(CInt(Mid(s, 5, 2)), True) + StringTable.CachedText1480() + Mid(s, 1, 4)
        Catch ex As Exception
            ss = SetDateInShowFormat(s)
        End Try
        Return ss
    End Function

    ''' <summary>
    ''' Each entry of y is a six-slot array keyed by slot 0. Slot 1 holds the summed value and slots
    ''' 2–4 hold the three summed tax columns. For each j from 1 to 5, only columns with a nonzero
    ''' value and a key above zero count.
    ''' </summary>
    Private Sub AccumulateMonthlyTotals(y As ArrayList, rs As OleDbDataReader, Optional ByVal st() As Double = Nothing)
        Dim i As Integer = 0
        Try
            Dim j As Integer
            For j = 1 To 5
                If rs(StringTable.ValuePrefix() & j) <> 0 And rs(StringTable.GetStringSlot2491() & j) > 0 Then
                    Dim k(5) As Object
                    Dim n = y.Count - 1
                    i = 0
                    ' This is a linear search for an entry with the same key, so two columns with
                    ' key 5 add into one entry.
                    While i <= n
                        If rs(StringTable.GetStringSlot2491() & j) = y(i)(0) Then
                            Exit While
                        End If
                        i = i + 1
                    End While
                    ' When the search runs off the end, a new entry is added. Its empty slots act
                    ' as zero in the first addition.
                    If i = y.Count Then
                        k(0) = rs(StringTable.GetStringSlot2491() & j)
                        y.Add(k)
                        i = y.Count - 1
                    End If
                    y(i)(1) += rs(StringTable.ValuePrefix() & j)
                    ' The optional st array gets grand tax totals in slots 1–3 for all keys
                    ' together.
                    If Not IsNothing(st) Then
                        st(1) += rs(StringTable.Tax1Prefix() & j)
                        st(2) += rs(StringTable.Tax2Prefix() & j)
                        st(3) += rs(StringTable.Tax3Prefix() & j)

                    End If
                    y(i)(2) += rs(StringTable.Tax1Prefix() & j)
                    y(i)(3) += rs(StringTable.Tax2Prefix() & j)
                    y(i)(4) += rs(StringTable.Tax3Prefix() & j)
                End If
            Next
        Catch
            ' The columns handled before the error stay added to y and st.
            MsgBox(Err.Description)
        End Try
    End Sub

    ''' <summary>
    ''' Four known codes map to their partner strings. Any other input gives the empty string.
    ''' </summary>
    Private Function MapPeriodCode(y As String) As String
        Dim ss = StringTable.EmptyString()
        Select Case y
            Case StringTable.LookupString17316()
                ss = StringTable.LookupString17319()
            Case StringTable.LookupString17317()
                ss = StringTable.LookupString17320()
            Case StringTable.GetCachedString11468()
                ss = StringTable.LookupString17321()
            Case StringTable.LookupString17318()
                ss = StringTable.GetText15825()
            Case Else
                ss = StringTable.EmptyString()
        End Select
        Return ss
    End Function

    ''' <summary>
    ''' The base amount is read outside the Try, so a failure there reaches the caller. For example,
    ''' base 100 with factors 2 and 1.5, a null third factor and a divisor of 4 gives 100×2×1.5/4 =
    ''' 75.00.
    ''' </summary>
    Private Function ComputeAdjustedAmount(s As OleDbDataReader) As Double
        Dim tot As Double
        tot = s(StringTable.GetString8814())
        Try
            If Not IsDBNull(s(StringTable.GetCachedString7825())) AndAlso s(StringTable.GetCachedString7825()) > 0 Then
                tot *= s(StringTable.GetCachedString7825())
            End If
            If Not IsDBNull(s(StringTable.GetCachedString7826())) AndAlso s(StringTable.GetCachedString7826()) > 0 Then
                tot *= s(StringTable.GetCachedString7826())
            End If
            If Not IsDBNull(s(StringTable.GetCachedString7827())) AndAlso s(StringTable.GetCachedString7827()) > 0 Then
                tot *= s(StringTable.GetCachedString7827())
            End If
            ' The divisor applies only when the current record value matches the given string, and
            ' only if it is non-null and positive. This avoids dividing by zero.
            If RecordValues(RecordIndex) = StringTable.GetString1018() AndAlso Not IsDBNull(s(StringTable.GetCachedString7824())) AndAlso s(StringTable.GetCachedString7824()) > 0 Then
                tot /= s(StringTable.GetCachedString7824())
            End If

        Catch
        End Try
        ' An error inside the Try still reaches this line, so a partly adjusted amount is rounded
        ' and returned.
        Return Math.Round(tot, 2)
    End Function

End Class
End Namespace
