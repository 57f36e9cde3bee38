' Holds the CBook form's handlers for uploading activation files by financial year, and for the
' party picker grid. Each upload handler first checks the access flags. It takes a serial number
' and party name, either from the stored PName/ASrNo/GSrNo fields or, in the Clr variants, from
' the xlblName, txtASrno and txtGSrno controls. It then asks for Yes/No confirmation and calls
' UploadActFile or UploadGSTFile with that number and a start year from 2021 to 2024. The party
' picker shares PartyID, PType, PTypeStr, HlpOpenFlag and HotKeyPress with the rest of the form:
' opening it shows PnlParty and disables PnlGrid, and a double-click copies the chosen row back.
Imports mySWTOOL
Imports myGTOOL

Namespace ValriLio
Partial Public Class CBook
    Inherits System.Windows.Forms.Form

    Private Sub btnUGST22_Click(sender As Object, e As EventArgs) Handles btnUGST22.Click
        ' Every upload and toggle button does nothing unless IsGARROLINFlag or IsVelvetiaCall is
        ' set. Or evaluates both sides.
        If IsGARROLINFlag Or IsVelvetiaCall Then
            ' GSrNo is compared without trimming, so a value of only spaces passes; a Nothing
            ' value compares equal to "" in Visual Basic and falls to the not-found message.
            If GSrNo <> "" Then
                ' MsgBox returns a MsgBoxResult; only the Yes button leads to the upload, and No
                ' simply ends the handler.
                Dim i As Integer = MsgBox("EASYGST" & vbCrLf & "Would you like to upload file of '" & PName & "' with number '" & GSrNo & "' ?", MsgBoxStyle.YesNo, "EASYGST ACTIVATION FY 2022-23")
                If i = vbYes Then
                    ' The year passed is the first year of the financial year in the title, so FY
                    ' 2022-23 passes 2022.
                    UploadGSTFile(GSrNo, 2022)
                End If
            Else
                MsgBox("GST SRNO NOT FOUND !")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same flow as the GST handler above, but for the accounts serial ASrNo, which goes to
    ''' UploadActFile with 2022.
    ''' </summary>
    Private Sub btnUAcc22_Click(sender As Object, e As EventArgs) Handles btnUAcc22.Click
        If IsGARROLINFlag Or IsVelvetiaCall Then
            If ASrNo <> "" Then
                Dim i As Integer = MsgBox("Would you like to upload file of '" & PName & "' with number '" & ASrNo & "' ?", MsgBoxStyle.YesNo, "VALRILIO ACTIVATION FY 2022-23")
                If i = vbYes Then
                    UploadActFile(ASrNo, 2022)
                End If
            Else
                MsgBox("ACC SRNO NOT FOUND !")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Clr variant: instead of the stored fields it reads the name and accounts serial from the
    ''' on-screen controls, so it uploads whatever is currently in txtASrno.
    ''' </summary>
    Private Sub btnUA22Clr_Click(sender As Object, e As EventArgs) Handles btnUA22Clr.Click
        If IsGARROLINFlag Or IsVelvetiaCall Then
            Dim xPName, xSRNO As String
            xPName = xlblName.Text.Trim
            ' Trim runs before the empty check, so a box holding only spaces counts as empty and
            ' shows the not-found message.
            xSRNO = txtASrno.Text.Trim
            If xSRNO <> "" Then
                Dim i As Integer = MsgBox("Would you like to upload file of '" & xPName & "' with number '" & xSRNO & "' ?", MsgBoxStyle.YesNo, "VALRILIO ACTIVATION FY 2022-23")
                If i = vbYes Then
                    UploadActFile(xSRNO, 2022)
                End If
            Else
                MsgBox("ACC SRNO NOT FOUND !")
            End If
        End If
    End Sub

    ''' <summary>
    ''' GST counterpart of btnUA22Clr_Click: reads txtGSrno and calls UploadGSTFile with 2022; its
    ''' not-found text differs from the stored-field handler's.
    ''' </summary>
    Private Sub btnUG22clr_Click(sender As Object, e As EventArgs) Handles btnUG22clr.Click
        If IsGARROLINFlag Or IsVelvetiaCall Then
            Dim xPName, xSRNO As String
            xPName = xlblName.Text.Trim
            xSRNO = txtGSrno.Text.Trim
            If xSRNO <> "" Then
                Dim i As Integer = MsgBox("EASYGST" & vbCrLf & "Would you like to upload file of '" & xPName & "' with number '" & xSRNO & "' ?", MsgBoxStyle.YesNo, "EASYGST ACTIVATION FY 2022-23")
                If i = vbYes Then
                    UploadGSTFile(xSRNO, 2022)
                End If
            Else
                MsgBox("GST SOFTWARE SRNO NOT FOUND !")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Makes every row of DgParty visible again, whatever hid it; it is not gated by the access
    ''' flags.
    ''' </summary>
    Private Sub btnAll_Click(sender As Object, e As EventArgs) Handles btnAll.Click
        ' The count is read once before the loop; a row that throws when made visible is skipped
        ' silently and the loop goes on.
        Dim Rowcnt As Integer = DgParty.RowCount
        For k As Integer = 0 To Rowcnt - 1
            Try
                DgParty.Rows(k).Visible = True
            Catch
            End Try
        Next
    End Sub
    ''' <summary>
    ''' Takes the party from the current row: its id, type and type text go into the shared fields,
    ''' and the name goes into the visible entry panel's text box.
    ''' </summary>
    Private Sub DgParty_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DgParty.CellDoubleClick
        PartyID = DgParty.CurrentRow.Cells(DgPSrNo.Name).Value
        PType = DgParty.CurrentRow.Cells(DgPType.Name).Value
        PTypeStr = DgParty.CurrentRow.Cells(DgPTypeStr.Name).Value
        ' TxtParty for cash entry wins if both panels are visible; if neither is, the ids are
        ' still updated but no text box changes.
        If PnlCashEntry.Visible = True Then
            TxtParty.Text = DgParty.CurrentRow.Cells(DgPName.Name).Value
        ElseIf PnlGrid.Visible = True Then
            TxtAParty.Text = DgParty.CurrentRow.Cells(DgPName.Name).Value
        End If
        ' The picker is then dismissed through the same handler as its back button.
        BtnPartyBack_Click(sender, e)
    End Sub
    ''' <summary>
    ''' Opens the party picker. A positive PartyID means a party was already chosen, so DgRowFocus
    ''' gets the name and serial column indexes plus that id to move to its row; otherwise the first
    ''' row's name cell is selected.
    ''' </summary>
    Private Sub BtnAParty_Click(sender As Object, e As EventArgs) Handles BtnAParty.Click
        If PartyID > 0 Then
            DgRowFocus(DgParty, DgParty.Columns(DgPName.Name).Index, DgParty.Columns(DgPSrNo.Name).Index, PartyID)
        Else
            ' An empty grid gets no current cell, since index 0 would not exist.
            If DgParty.RowCount > 0 Then DgParty.CurrentCell = DgParty(DgPName.Name, 0)
        End If
        PnlParty.Visible = True
        PnlParty.BringToFront()
        ' PnlGrid is disabled while the picker is up; nothing in this handler enables it again.
        PnlGrid.Enabled = False
        DgParty.Focus()
    End Sub

    Private Sub TxtAParty_GotFocus(sender As Object, e As EventArgs) Handles TxtAParty.GotFocus
        BtnAParty.Visible = True
        ' Only an empty box opens the picker on focus. HlpOpenFlag alternates: the first
        ' empty-text focus sets it and opens the picker, the next only clears it, so two focus
        ' events in a row with empty text open the picker once.
        If TxtAParty.Text.Trim = "" Then
            Try
                If HlpOpenFlag = False Then
                    HlpOpenFlag = True
                    BtnAParty_Click(sender, e)
                Else
                    HlpOpenFlag = False
                End If
            Catch
            End Try
        End If
    End Sub

    Private Sub TXTAParty_KeyDown(sender As Object, e As KeyEventArgs) Handles TxtAParty.KeyDown
        ' Space is a shortcut to open the same picker from the party box.
        If e.KeyCode = Keys.Space Then BtnAParty_Click(sender, e)
    End Sub
    Private Sub PnlParty_VisibleChanged(sender As Object, e As EventArgs) Handles PnlParty.VisibleChanged
        ' HotKeyPress follows the picker: true while PnlParty is shown, false once it is hidden.
        HotKeyPress = PnlParty.Visible
    End Sub

    ''' <summary>
    ''' The 2021 handlers pass 2021, and their titles carry only the year, not an FY range.
    ''' </summary>
    Private Sub btnUAcc21Clr_Click(sender As Object, e As EventArgs) Handles btnUAcc21Clr.Click
        If IsGARROLINFlag Or IsVelvetiaCall Then
            Dim xPName, xSRNO As String
            xPName = xlblName.Text.Trim
            xSRNO = txtASrno.Text.Trim
            If xSRNO <> "" Then
                Dim i As Integer = MsgBox("Would you like to upload file of '" & xPName & "' with number '" & xSRNO & "' ?", MsgBoxStyle.YesNo, "VALRILIO ACTIVATION 2021")
                If i = vbYes Then
                    UploadActFile(xSRNO, 2021)
                End If
            Else
                MsgBox("ACC SRNO NOT FOUND !")
            End If
        End If
    End Sub

    ''' <summary>
    ''' GST Clr handler for 2021, reading txtGSrno and passing 2021 to UploadGSTFile.
    ''' </summary>
    Private Sub btnUGST21clr_Click(sender As Object, e As EventArgs) Handles btnUGST21clr.Click
        If IsGARROLINFlag Or IsVelvetiaCall Then
            Dim xPName, xSRNO As String
            xPName = xlblName.Text.Trim
            xSRNO = txtGSrno.Text.Trim
            If xSRNO <> "" Then
                Dim i As Integer = MsgBox("EASYGST" & vbCrLf & "Would you like to upload file of '" & xPName & "' with number '" & xSRNO & "' ?", MsgBoxStyle.YesNo, "EASYGST ACTIVATION 2021")
                If i = vbYes Then
                    UploadGSTFile(xSRNO, 2021)
                End If
            Else
                MsgBox("GST SOFTWARE SRNO NOT FOUND !")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Stored-field accounts handler for 2021: uses ASrNo and PName rather than the controls.
    ''' </summary>
    Private Sub btnUAcc21_Click(sender As Object, e As EventArgs) Handles btnUAcc21.Click
        If IsGARROLINFlag Or IsVelvetiaCall Then
            If ASrNo <> "" Then
                Dim i As Integer = MsgBox("Would you like to upload file of '" & PName & "' with number '" & ASrNo & "' ?", MsgBoxStyle.YesNo, "VALRILIO ACTIVATION 2021")
                If i = vbYes Then
                    UploadActFile(ASrNo, 2021)
                End If
            Else
                MsgBox("ACC SRNO NOT FOUND !")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Uses the stored GSrNo and passes 2021, the same year as btnUGST21clr_Click.
    ''' </summary>
    Private Sub btnUGST2122_Click(sender As Object, e As EventArgs) Handles btnUGST2122.Click
        If IsGARROLINFlag Or IsVelvetiaCall Then
            If GSrNo <> "" Then
                Dim i As Integer = MsgBox("EASYGST" & vbCrLf & "Would you like to upload file of '" & PName & "' with number '" & GSrNo & "' ?", MsgBoxStyle.YesNo, "EASYGST ACTIVATION 2021")
                If i = vbYes Then
                    UploadGSTFile(GSrNo, 2021)
                End If
            Else
                MsgBox("GST SRNO NOT FOUND !")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Flips pnlActButn between shown and hidden on each click; without the flags the panel stays
    ''' as it is.
    ''' </summary>
    Private Sub btnActPnl_Click(sender As Object, e As EventArgs) Handles btnActPnl.Click
        If IsGARROLINFlag Or IsVelvetiaCall Then
            If pnlActButn.Visible = True Then
                pnlActButn.Visible = False
            Else
                pnlActButn.Visible = True
            End If
        End If
    End Sub

    Private Sub btnUGST23_Click(sender As Object, e As EventArgs) Handles btnUGST23.Click
        If IsGARROLINFlag Or IsVelvetiaCall Then
            If GSrNo <> "" Then
                ' From 2023 on, the accounts prompts also start with a product line, as the GST
                ' prompts already do; this one passes 2023.
                Dim i As Integer = MsgBox("EASYGST" & vbCrLf & "Would you like to upload file of '" & PName & "' with number '" & GSrNo & "' ?", MsgBoxStyle.YesNo, "EASYGST ACTIVATION FY 2023-24")
                If i = vbYes Then
                    UploadGSTFile(GSrNo, 2023)
                End If
            Else
                MsgBox("GST SRNO NOT FOUND !")
            End If
        End If
    End Sub

    Private Sub btnUAcc23_Click(sender As Object, e As EventArgs) Handles btnUAcc23.Click
        If IsGARROLINFlag Or IsVelvetiaCall Then
            If ASrNo <> "" Then
                ' Passes 2023 for FY 2023-24 with the stored ASrNo.
                Dim i As Integer = MsgBox("VALRILIO" & vbCrLf & "Would you like to upload file of '" & PName & "' with number '" & ASrNo & "' ?", MsgBoxStyle.YesNo, "VALRILIO ACTIVATION FY 2023-24")
                If i = vbYes Then
                    UploadActFile(ASrNo, 2023)
                End If
            Else
                MsgBox("ACC SRNO NOT FOUND !")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Clr GST handler for FY 2023-24, reading txtGSrno and passing 2023.
    ''' </summary>
    Private Sub btnUG23clr_Click(sender As Object, e As EventArgs) Handles btnUG23clr.Click
        If IsGARROLINFlag Or IsVelvetiaCall Then
            Dim xPName, xSRNO As String
            xPName = xlblName.Text.Trim
            xSRNO = txtGSrno.Text.Trim
            If xSRNO <> "" Then
                Dim i As Integer = MsgBox("EASYGST" & vbCrLf & "Would you like to upload file of '" & xPName & "' with number '" & xSRNO & "' ?", MsgBoxStyle.YesNo, "EASYGST ACTIVATION FY 2023-24")
                If i = vbYes Then
                    UploadGSTFile(xSRNO, 2023)
                End If
            Else
                MsgBox("GST SOFTWARE SRNO NOT FOUND !")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Clr accounts handler for FY 2023-24, reading txtASrno and passing 2023.
    ''' </summary>
    Private Sub btnUA23Clr_Click(sender As Object, e As EventArgs) Handles btnUA23Clr.Click
        If IsGARROLINFlag Or IsVelvetiaCall Then
            Dim xPName, xSRNO As String
            xPName = xlblName.Text.Trim
            xSRNO = txtASrno.Text.Trim
            If xSRNO <> "" Then
                Dim i As Integer = MsgBox("VALRILIO" & vbCrLf & "Would you like to upload file of '" & xPName & "' with number '" & xSRNO & "' ?", MsgBoxStyle.YesNo, "VALRILIO ACTIVATION FY 2023-24")
                If i = vbYes Then
                    UploadActFile(xSRNO, 2023)
                End If
            Else
                MsgBox("ACC SRNO NOT FOUND !")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Clr accounts handler for FY 2024-25: same steps with 2024.
    ''' </summary>
    Private Sub btnUA24Clr_Click(sender As Object, e As EventArgs) Handles btnUA24Clr.Click
        If IsGARROLINFlag Or IsVelvetiaCall Then
            Dim xPName, xSRNO As String
            xPName = xlblName.Text.Trim
            xSRNO = txtASrno.Text.Trim
            If xSRNO <> "" Then
                Dim i As Integer = MsgBox("VALRILIO" & vbCrLf & "Would you like to upload file of '" & xPName & "' with number '" & xSRNO & "' ?", MsgBoxStyle.YesNo, "VALRILIO ACTIVATION FY 2024-25")
                If i = vbYes Then
                    UploadActFile(xSRNO, 2024)
                End If
            Else
                MsgBox("ACC SRNO NOT FOUND !")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Clr GST handler for FY 2024-25, passing the trimmed txtGSrno and 2024.
    ''' </summary>
    Private Sub btnUG24clr_Click(sender As Object, e As EventArgs) Handles btnUG24clr.Click
        If IsGARROLINFlag Or IsVelvetiaCall Then
            Dim xPName, xSRNO As String
            xPName = xlblName.Text.Trim
            xSRNO = txtGSrno.Text.Trim
            If xSRNO <> "" Then
                Dim i As Integer = MsgBox("EASYGST" & vbCrLf & "Would you like to upload file of '" & xPName & "' with number '" & xSRNO & "' ?", MsgBoxStyle.YesNo, "EASYGST ACTIVATION FY 2024-25")
                If i = vbYes Then
                    UploadGSTFile(xSRNO, 2024)
                End If
            Else
                MsgBox("GST SOFTWARE SRNO NOT FOUND !")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Stored-field GST handler for FY 2024-25, passing GSrNo and 2024.
    ''' </summary>
    Private Sub btnUGST24_Click(sender As Object, e As EventArgs) Handles btnUGST24.Click
        If IsGARROLINFlag Or IsVelvetiaCall Then
            If GSrNo <> "" Then
                Dim i As Integer = MsgBox("EASYGST" & vbCrLf & "Would you like to upload file of '" & PName & "' with number '" & GSrNo & "' ?", MsgBoxStyle.YesNo, "EASYGST ACTIVATION FY 2024-25")
                If i = vbYes Then
                    UploadGSTFile(GSrNo, 2024)
                End If
            Else
                MsgBox("GST SRNO NOT FOUND !")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Stored-field accounts handler for FY 2024-25, passing ASrNo and 2024 to UploadActFile.
    ''' </summary>
    Private Sub btnUAcc24_Click(sender As Object, e As EventArgs) Handles btnUAcc24.Click
        If IsGARROLINFlag Or IsVelvetiaCall Then
            If ASrNo <> "" Then
                Dim i As Integer = MsgBox("VALRILIO" & vbCrLf & "Would you like to upload file of '" & PName & "' with number '" & ASrNo & "' ?", MsgBoxStyle.YesNo, "VALRILIO ACTIVATION FY 2024-25")
                If i = vbYes Then
                    UploadActFile(ASrNo, 2024)
                End If
            Else
                MsgBox("ACC SRNO NOT FOUND !")
            End If
        End If
    End Sub

End Class
End Namespace
