' Part of the BBook form. It reads cheque-print template settings from CHQTEMPMAST, and it
' rewrites the party type and name columns of every BBOOK row from the Party table. It also runs
' the party-picker panel, which fills either a header text box or the current row of DgNew. Its
' many upload buttons pass a serial number and a year to UploadActFile or UploadGSTFile. The
' serial comes either from the stored ASrNo/GSrNo fields or from the txtASrno/txtGSrno boxes.
' Every upload button and the panel toggle do nothing unless IsGARROLINFlag or IsVelvetiaCall is
' set.
Imports ValriLio.Tool
Imports ValriLio.GTool
Imports System.Data.OleDb
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Namespace ValriLio
Partial Public Class BBook
    Inherits Form
    ''' <summary>
    ''' Returns the template name and sets three ByRef flags from the first CHQTEMPMAST row that
    ''' matches. All three flags are reset to 0 before any query, so a caller never sees earlier
    ''' values when no row is found, .Con is Nothing, or the query fails. The name falls back to
    ''' "Default" in those cases, and also when TEMPLATENAME is blank. The flags go through Val, so
    ''' non-numeric text gives 0 and "1" gives 1.
    ''' </summary>
    Public Function GetChequePrintTemplete(ByRef xAcPay As Integer, ByRef xBearer As Integer, ByRef xForName As Integer,
                     Optional ByVal xCondstr As String = "") As String
        GetChequePrintTemplete = "Default"
        With structCQ
            Dim TCon As OleDbConnection = Nothing
            xAcPay = 0 : xBearer = 0 : xForName = 0
            Try
                If Not IsNothing(.Con) Then
                    ' xCondstr is appended word for word after the table name, so it must carry
                    ' its own leading space and WHERE. With xCondstr = "" or "   ", the SQL is
                    ' "SELECT * FROM CHQTEMPMAST WHERE ISDEFAULT=1". Only the first row read is
                    ' used.
                    .Cmd = New OleDbCommand("SELECT * FROM CHQTEMPMAST" & IIf(xCondstr.Trim = "",
                        " WHERE ISDEFAULT=1", xCondstr), .Con) : .Dr = .Cmd.ExecuteReader : .Dr.Read()
                    If .Dr.HasRows Then
                        GetChequePrintTemplete = .Dr("TEMPLATENAME").ToString.Trim
                        If GetChequePrintTemplete.Trim = "" Then GetChequePrintTemplete = "Default"
                        xAcPay = Val(.Dr("ISACPAY").ToString)
                        xBearer = Val(.Dr("ISBEARER").ToString)
                        xForName = Val(.Dr("ISSIGNLINE").ToString)
                    End If
                    ' The command and reader are released only on the success path. The Catch
                    ' below closes just the reader before reporting the error.
                    DisposeCmd(.Cmd, .Dr, TCon)
                End If
            Catch ex As Exception
                If Not IsNothing(.Dr) AndAlso Not .Dr.IsClosed Then .Dr.Close()
                MsgBox(Err.Description)
            End Try
        End With
    End Function
    ''' <summary>
    ''' Only works when IsGARROLINFlag or IsVelvetiaCall is set. The serial number and name are read
    ''' from the text boxes on screen, not from the stored ASrNo and PName.
    ''' </summary>
    Private Sub btnUAcc20_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnUAcc20.Click
        ' Or evaluates both flags. When neither flag is set the click does nothing and shows no
        ' message.
        If IsGARROLINFlag Or IsVelvetiaCall Then
            Dim Xname As String = xlblName.Text.Trim
            Dim XSrno As String = CType(txtASrno, TextBox).Text.Trim
            If XSrno <> "" Then
                If MsgBox("VALRILIO" + vbCrLf + "Would you like to upload file of '" + Xname + "' with number '" + XSrno + "' ?", MsgBoxStyle.YesNo, "VALRILIO ACTIVATION") = MsgBoxResult.Yes Then
                    ' 2020 is the year argument shared by all the 2020 buttons; every other year
                    ' button passes the year that its dialog title starts with.
                    UploadActFile(XSrno, 2020)
                End If
            Else
                MsgBox("ACC SRNO NOT FOUND !")
            End If
        End If
    End Sub
    ''' <summary>
    ''' Same upload for 2020 as btnUAcc20_Click, but it takes the serial and name from the stored
    ''' ASrNo and PName. Its dialog has no title.
    ''' </summary>
    Private Sub btnUAcc201_Click(sender As Object, e As EventArgs) Handles btnUAcc201.Click
        If IsGARROLINFlag Or IsVelvetiaCall Then
            If ASrNo <> "" Then
                If MsgBox("Would you like to upload file of '" + PName + "' with number '" + ASrNo + "' ?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                    UploadActFile(ASrNo, 2020)
                End If
            Else
                MsgBox("ACC SRNO NOT FOUND !")
            End If
        End If
    End Sub
    ''' <summary>
    ''' GST counterpart of btnUAcc20_Click. It reads the serial from txtGSrno, labels the dialog by
    ''' the on-screen name and calls UploadGSTFile for 2020.
    ''' </summary>
    Private Sub btnUGST20_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnUGST20.Click
        If IsGARROLINFlag Or IsVelvetiaCall Then
            Dim Xname As String = xlblName.Text.Trim
            Dim XSrno As String = CType(txtGSrno, TextBox).Text.Trim
            If XSrno <> "" Then
                If MsgBox("EASYGST" + vbCrLf + "Would you like to upload file of '" + Xname + "' with number '" + XSrno + "' ?", MsgBoxStyle.YesNo, "EASYGST ACTIVATION") = MsgBoxResult.Yes Then
                    UploadGSTFile(XSrno, 2020)
                End If
            Else
                MsgBox("GST SOFTWARE SRNO NOT FOUND !")
            End If
        End If
    End Sub
    ''' <summary>
    ''' GST upload for 2020 using the stored GSrNo and PName rather than the text boxes.
    ''' </summary>
    Private Sub btnUGST21_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnUGST21.Click
        If IsGARROLINFlag Or IsVelvetiaCall Then
            If GSrNo <> "" Then
                If MsgBox("EASYGST" + vbCrLf + "Would you like to upload file of '" + PName + "' with number '" + GSrNo + "' ?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                    UploadGSTFile(GSrNo, 2020)
                End If
            Else
                MsgBox("GST SRNO NOT FOUND !")
            End If
        End If
    End Sub
    Private Sub CboParty_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles CboParty.KeyDown
        ' Space or F1 in the party box opens the same help as the party help button.
        If e.KeyCode = Keys.Space Or e.KeyCode = Keys.F1 Then BtnPartyHelp_Click(sender, e)
    End Sub
    ''' <summary>
    ''' Sets txtAmt4 to 2200 when chkeXbrl is checked and to 0 otherwise, then recomputes the bill.
    ''' CalBillValue must run after the text changes so the total picks up the new amount.
    ''' </summary>
    Private Sub Button9_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button9.Click
        Dim xAmt As Double = 0
        If chkeXbrl.Checked Then xAmt = 2200
        CType(txtAmt4, TextBox).Text = xAmt
        Call CalBillValue()
    End Sub
    ''' <summary>
    ''' Walks every BBOOK row and copies TYPE, PTYPE and NAME from the Party row whose SRNO equals
    ''' the row's PARTY. The grid is refilled only if at least one row was processed.
    ''' </summary>
    Private Sub btnRefreshType_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnRefreshType.Click
        Dim Xcout As Integer = 0
        ProgressBar1.Visible = True
        Try
            ' The row count sets the progress maximum. If the count fails, the empty Catch leaves
            ' the bar at its previous settings and the refresh still runs.
            ProgressBar1.Maximum = GetValue(structY.Con, "SELECT COUNT(SRNO) FROM BBOOK", True)
            ProgressBar1.Value = 1 : ProgressBar1.Step = 1 : ProgressBar1.Visible = True
            ProgressBar1.BringToFront()
        Catch
        End Try
        Dim Mypcmd As New OleDbCommand("SELECT * FROM BBOOK", structY.Con)
        Dim Mypdr As OleDbDataReader = Nothing
        Try
            Mypdr = Mypcmd.ExecuteReader
            While Mypdr.Read()
                ' ab(0), ab(1) and ab(2) are written to TYPE, PARTYPTY and PARTYNM respectively.
                Dim ab = GetMultValue(structC.Con, "SELECT TYPE,PTYPE,NAME FROM Party WHERE SRNO=" & Mypdr("PARTY"), True)
                ' TYPE is placed in the SQL unquoted, so it must be numeric. The name and party
                ' type have single quotes doubled so they survive inside the quoted literals, for
                ' example O'Neil becomes O''Neil.
                DBQuery(structY.Con, "UPDATE BBook SET [TYPE] = " & ab(0) & " , [PARTYNM] = '" & Replace(ab(2) & "", "'", "''") &
                    "',[PARTYPTY] = '" & Replace(ab(1) & "", "'", "''") & "' WHERE [SRNO] = " & Mypdr("SRNO"), False)
                ' Raising Value past Maximum throws. This inner Catch keeps the update loop going
                ' when rows outnumber the earlier count or the count failed.
                Try
                    Xcout += 1
                    ProgressBar1.Value += 1
                Catch
                End Try
            End While
        Catch
        Finally
            ' Any error in the outer Try ends the loop without a message. Finally still closes the
            ' reader and disposes the command, so later commands are not blocked.
            If Not IsNothing(Mypdr) Then Mypdr.Close()
            Mypcmd.Dispose()
        End Try
        Me.ProgressBar1.SendToBack() : Me.ProgressBar1.Visible = False
        If Xcout > 0 Then FillGrid()
    End Sub
    ''' <summary>
    ''' Hides the DgParty rows whose value in the current cell's column does not contain the search
    ''' text. The match ignores case, so "ram" keeps "Shriram Traders". The search column is
    ''' whatever column the user last selected, and nothing happens if no cell is current.
    ''' </summary>
    Private Sub btnfilter_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnfilter.Click
        If IsNothing(DgParty.CurrentCell) Then Exit Sub
        If TxtMSearch.Text.Trim <> "" Then
            For k = 0 To DgParty.RowCount - 1
                ' A row whose cell is Nothing, or whose visibility cannot be changed, throws here.
                ' The per-row Catch leaves that row as it was and continues with the next.
                Try : DgParty.Rows(k).Visible = IIf(DgParty.Rows(k).Cells(DgParty.CurrentCell.ColumnIndex).Value.ToString.ToUpper.IndexOf(TxtMSearch.Text.ToUpper) > -1, True, False)
                Catch : End Try
            Next
        Else
            MsgBox("Enter value for Query !")
            Exit Sub
        End If
    End Sub
    ''' <summary>
    ''' Undoes btnfilter_Click by making every row visible again. The per-row Catch skips any row
    ''' that refuses the change.
    ''' </summary>
    Private Sub btnAll_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnAll.Click
        For k = 0 To DgParty.RowCount - 1
            Try : DgParty.Rows(k).Visible = True : Catch : End Try
        Next
    End Sub
    ''' <summary>
    ''' A double-click picks the party in one of two modes. If the entry panel is visible, or the
    ''' grid panel is visible without PnlMNew, it sets PartyID, PType and PTypeStr and fills a
    ''' header text box. Otherwise it fills the current DgNew row.
    ''' </summary>
    Private Sub DgParty_CellDoubleClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles DgParty.CellDoubleClick
        If (pnlEntrMain.Visible Or (CType(PnlGrid, Control).Visible And Not PnlMNew.Visible)) Then
            PartyID = DgParty.CurrentRow.Cells(DgPSrNo.Name).Value
            PType = DgParty.CurrentRow.Cells(DgPType.Name).Value
            PTypeStr = DgParty.CurrentRow.Cells(DgPTypeStr.Name).Value
            ' pnlEntrMain is tested first, so CboParty receives the name even when the grid panel
            ' is also visible.
            If pnlEntrMain.Visible Then
                CType(CboParty, TextBox).Text = DgParty.CurrentRow.Cells(DgPName.Name).Value
            ElseIf CType(PnlGrid, Control).Visible And Not PnlMNew.Visible Then
                CType(TxtAParty, TextBox).Text = DgParty.CurrentRow.Cells(DgPName.Name).Value
            End If
            Call BtnPartyBack_Click(sender, e)
        Else
            DgNew.CurrentRow.Cells(DgNParty.Name).Value = DgParty.CurrentRow.Cells(DgPName.Name).Value
            DgNew.CurrentRow.Cells(DgNPartyId.Name).Value = DgParty.CurrentRow.Cells(DgPSrNo.Name).Value
            DgNew.CurrentRow.Cells(DgNPType.Name).Value = DgParty.CurrentRow.Cells(DgPType.Name).Value
            DgNew.CurrentRow.Cells(DgNPTypeStr.Name).Value = DgParty.CurrentRow.Cells(DgPTypeStr.Name).Value
            ' Maps the party's EXTYPE code to the GST type text. Codes 1, 2, 3 and 5 have labels;
            ' 4, 0 and any other value give "Not Applicable".
            Select Case CInt(GetValue(structC.Con, "SELECT EXTYPE FROM PARTY WHERE SRNO = " & DgParty.CurrentRow.Cells(DgPSrNo.Name).Value, True))
                Case 3
                    DgNew.CurrentRow.Cells(DgNGType.Name).Value = "Exempted"
                Case 2
                    DgNew.CurrentRow.Cells(DgNGType.Name).Value = "Non-GST"
                Case 1
                    DgNew.CurrentRow.Cells(DgNGType.Name).Value = "Nil rated"
                Case 5
                    DgNew.CurrentRow.Cells(DgNGType.Name).Value = "Composite"
                Case Else
                    DgNew.CurrentRow.Cells(DgNGType.Name).Value = "Not Applicable"
            End Select
            ' Selects the amount cell so entry continues there. The search is then cleared, the
            ' picker hidden and PnlMNew re-enabled, since the picker was opened over it.
            DgNew.CurrentRow.Cells(DgNAmt.Name).Selected = True
            Me.TxtMSearch.Text = "" : CType(Me.PnlParty, Control).Visible = False : PnlMNew.Enabled = True
            DgNew.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Opens the party picker positioned on the stored party. When PartyID &gt; 0, DgRowFocus
    ''' receives the name and serial column indexes and PartyID. A negative PartyID matches neither
    ''' branch, so the current cell is left unchanged.
    ''' </summary>
    Private Sub BtnAParty_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAParty.Click
        If PartyID > 0 Then DgRowFocus(DgParty, DgParty.Columns(DgPName.Name).Index, DgParty.Columns(DgPSrNo.Name).Index, PartyID)
        ' With no stored party, the name cell of the first row is the current one.
        If PartyID = 0 And DgParty.RowCount > 0 Then DgParty.CurrentCell = DgParty.Item(DgPName.Name, 0)
        ' Disables PnlGrid while the picker is up, so input goes to DgParty.
        PnlParty.Visible = True : PnlParty.BringToFront() : PnlGrid.Enabled = False : DgParty.Focus()
    End Sub
    ''' <summary>
    ''' On an empty TxtAParty, HlpOpenFlag alternates between opening the picker and only resetting
    ''' itself. Two focus events in a row on an empty box therefore open the picker once, not twice.
    ''' </summary>
    Private Sub txtAParty_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtAParty.GotFocus
        CType(BtnAParty, Control).Visible = True
        If CType(TxtAParty, TextBox).Text.Trim = "" Then
            Try
                If Not HlpOpenFlag Then
                    HlpOpenFlag = True
                    Call BtnAParty_Click(sender, e)
                Else
                    HlpOpenFlag = False
                End If
            Catch
            End Try
        End If
    End Sub
    Private Sub TXTAParty_KeyDown(sender As Object, e As KeyEventArgs) Handles TxtAParty.KeyDown
        ' Space in TxtAParty opens the picker the same way as clicking BtnAParty.
        If e.KeyCode = Keys.Space Then BtnAParty_Click(sender, e)
    End Sub
    Private Sub lblSelectRec_MouseHover(sender As Object, e As EventArgs) Handles lblSelectRec.MouseHover
        MyShowToolTip(lblSelectRec)
    End Sub
    Private Sub PnlParty_VisibleChanged(sender As Object, e As EventArgs) Handles PnlParty.VisibleChanged
        ' HotKeyPress follows the party panel's visibility, so it is True exactly while the picker
        ' is shown.
        HotKeyPress = CType(PnlParty, Control).Visible
    End Sub
    ''' <summary>
    ''' When the bank box loses focus, its text is copied to CboBank and to the account-name label.
    ''' </summary>
    Private Sub txtBanke_Leave(sender As Object, e As EventArgs) Handles txtBanke.Leave
        CType(CboBank, TextBox).Text = CType(txtBanke, TextBox).Text
        LblAccName.Text = CType(txtBanke, TextBox).Text
    End Sub
    ''' <summary>
    ''' GST upload for 2021 from the stored GSrNo.
    ''' </summary>
    Private Sub btnUGST2122_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnUGST2122.Click
        If IsGARROLINFlag Or IsVelvetiaCall Then
            If GSrNo <> "" Then
                If MsgBox("EASYGST" + vbCrLf + "Would you like to upload file of '" + PName + "' with number '" + GSrNo + "' ?", MsgBoxStyle.YesNo, "EASYGST ACTIVATION 2021") = MsgBoxResult.Yes Then
                    UploadGSTFile(GSrNo, 2021)
                End If
            Else
                MsgBox("GST SRNO NOT FOUND !")
            End If
        End If
    End Sub
    ''' <summary>
    ''' Accounts upload for 2021 from the stored ASrNo and PName.
    ''' </summary>
    Private Sub btnUAcc21_Click(sender As Object, e As EventArgs) Handles btnUAcc21.Click
        If IsGARROLINFlag Or IsVelvetiaCall Then
            If ASrNo <> "" Then
                If MsgBox("Would you like to upload file of '" + PName + "' with number '" + ASrNo + "' ?", MsgBoxStyle.YesNo, "VALRILIO ACTIVATION 2021") = MsgBoxResult.Yes Then
                    UploadActFile(ASrNo, 2021)
                End If
            Else
                MsgBox("ACC SRNO NOT FOUND !")
            End If
        End If
    End Sub
    ''' <summary>
    ''' GST upload for 2021 taking the serial from txtGSrno and the name from xlblName.
    ''' </summary>
    Private Sub btnUGST21clr_Click(sender As Object, e As EventArgs) Handles btnUGST21clr.Click
        If IsGARROLINFlag Or IsVelvetiaCall Then
            Dim Xname As String = xlblName.Text.Trim
            Dim XSrno As String = CType(txtGSrno, TextBox).Text.Trim
            If XSrno <> "" Then
                If MsgBox("EASYGST" + vbCrLf + "Would you like to upload file of '" + Xname + "' with number '" + XSrno + "' ?", MsgBoxStyle.YesNo, "EASYGST ACTIVATION - 2021") = MsgBoxResult.Yes Then
                    UploadGSTFile(XSrno, 2021)
                End If
            Else
                MsgBox("GST SOFTWARE SRNO NOT FOUND !")
            End If
        End If
    End Sub
    ''' <summary>
    ''' Accounts upload for 2021 taking the serial from txtASrno and the name from xlblName.
    ''' </summary>
    Private Sub btnUAcc20Clr_Click(sender As Object, e As EventArgs)
        If IsGARROLINFlag Or IsVelvetiaCall Then
            Dim Xname As String = xlblName.Text.Trim
            Dim XSrno As String = CType(txtASrno, TextBox).Text.Trim
            If XSrno <> "" Then
                If MsgBox("VALRILIO" + vbCrLf + "Would you like to upload file of '" + Xname + "' with number '" + XSrno + "' ?", MsgBoxStyle.YesNo, "VALRILIO ACTIVATION - 2021") = MsgBoxResult.Yes Then
                    UploadActFile(XSrno, 2021)
                End If
            Else
                MsgBox("ACC SRNO NOT FOUND !")
            End If
        End If
    End Sub
    ''' <summary>
    ''' Accounts upload for FY 2022-23 from the text boxes. The year argument 2022 is the first year
    ''' of the FY named in the title.
    ''' </summary>
    Private Sub btnUA22Clr_Click(sender As Object, e As EventArgs) Handles btnUA22Clr.Click
        If IsGARROLINFlag Or IsVelvetiaCall Then
            Dim Xname As String = xlblName.Text.Trim
            Dim XSrno As String = CType(txtASrno, TextBox).Text.Trim
            If XSrno <> "" Then
                If MsgBox("VALRILIO" + vbCrLf + "Would you like to upload file of '" + Xname + "' with number '" + XSrno + "' ?", MsgBoxStyle.YesNo, "VALRILIO ACTIVATION FY 2022-23") = MsgBoxResult.Yes Then
                    UploadActFile(XSrno, 2022)
                End If
            Else
                MsgBox("ACC SRNO NOT FOUND !")
            End If
        End If
    End Sub
    ''' <summary>
    ''' GST upload for FY 2022-23 from the text boxes, passing 2022.
    ''' </summary>
    Private Sub btnUG22Clr_Click(sender As Object, e As EventArgs) Handles btnUG22clr.Click
        If IsGARROLINFlag Or IsVelvetiaCall Then
            Dim Xname As String = xlblName.Text.Trim
            Dim XSrno As String = CType(txtGSrno, TextBox).Text.Trim
            If XSrno <> "" Then
                If MsgBox("EASYGST" + vbCrLf + "Would you like to upload file of '" + Xname + "' with number '" + XSrno + "' ?", MsgBoxStyle.YesNo, "EASYGST ACTIVATION FY 2022-23") = MsgBoxResult.Yes Then
                    UploadGSTFile(XSrno, 2022)
                End If
            Else
                MsgBox("GST SOFTWARE SRNO NOT FOUND !")
            End If
        End If
    End Sub
    ''' <summary>
    ''' GST upload for FY 2024-25 from the stored GSrNo, passing 2024.
    ''' </summary>
    Private Sub btnUGST24_Click(sender As Object, e As EventArgs) Handles btnUGST24.Click
        If IsGARROLINFlag Or IsVelvetiaCall Then
            If GSrNo <> "" Then
                If MsgBox("EASYGST" + vbCrLf + "Would you like to upload file of '" + PName + "' with number '" + GSrNo + "' ?", MsgBoxStyle.YesNo, "EASYGST ACTIVATION FY 2024-25") = MsgBoxResult.Yes Then
                    UploadGSTFile(GSrNo, 2024)
                End If
            Else
                MsgBox("GST SRNO NOT FOUND !")
            End If
        End If
    End Sub
    ''' <summary>
    ''' Accounts upload for FY 2024-25 from the stored ASrNo, passing 2024.
    ''' </summary>
    Private Sub btnUAcc24_Click(sender As Object, e As EventArgs) Handles btnUAcc24.Click
        If IsGARROLINFlag Or IsVelvetiaCall Then
            If ASrNo <> "" Then
                If MsgBox("Would you like to upload file of '" + PName + "' with number '" + ASrNo + "' ?", MsgBoxStyle.YesNo, "VALRILIO ACTIVATION FY 2024-25") = MsgBoxResult.Yes Then
                    UploadActFile(ASrNo, 2024)
                End If
            Else
                MsgBox("ACC SRNO NOT FOUND !")
            End If
        End If
    End Sub
    ''' <summary>
    ''' GST upload for FY 2022-23 from the stored GSrNo, passing 2022.
    ''' </summary>
    Private Sub btnUGST22_Click(sender As Object, e As EventArgs) Handles btnUGST22.Click
        If IsGARROLINFlag Or IsVelvetiaCall Then
            If GSrNo <> "" Then
                If MsgBox("EASYGST" + vbCrLf + "Would you like to upload file of '" + PName + "' with number '" + GSrNo + "' ?", MsgBoxStyle.YesNo, "EASYGST ACTIVATION FY 2022-23") = MsgBoxResult.Yes Then
                    UploadGSTFile(GSrNo, 2022)
                End If
            Else
                MsgBox("GST SRNO NOT FOUND !")
            End If
        End If
    End Sub
    ''' <summary>
    ''' Shows or hides the panel of activation buttons. It does nothing when neither flag is set.
    ''' </summary>
    Private Sub btnActPnl_Click(sender As Object, e As EventArgs) Handles btnActPnl.Click
        If IsGARROLINFlag Or IsVelvetiaCall Then
            If pnlActButn.Visible Then
                pnlActButn.Visible = False
            Else
                pnlActButn.Visible = True
            End If
        End If
    End Sub
    ''' <summary>
    ''' Accounts upload for FY 2022-23 from the stored ASrNo, passing 2022.
    ''' </summary>
    Private Sub btnUAcc22_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnUAcc22.Click
        If IsGARROLINFlag Or IsVelvetiaCall Then
            If ASrNo <> "" Then
                If MsgBox("Would you like to upload file of '" + PName + "' with number '" + ASrNo + "' ?", MsgBoxStyle.YesNo, "VALRILIO ACTIVATION FY 2022-23") = MsgBoxResult.Yes Then
                    UploadActFile(ASrNo, 2022)
                End If
            Else
                MsgBox("ACC SRNO NOT FOUND !")
            End If
        End If
    End Sub
    ''' <summary>
    ''' GST upload for FY 2023-24 from the stored GSrNo, passing 2023.
    ''' </summary>
    Private Sub btnUGST23_Click(sender As Object, e As EventArgs) Handles btnUGST23.Click
        If IsGARROLINFlag Or IsVelvetiaCall Then
            If GSrNo <> "" Then
                If MsgBox("EASYGST" + vbCrLf + "Would you like to upload file of '" + PName + "' with number '" + GSrNo + "' ?", MsgBoxStyle.YesNo, "EASYGST ACTIVATION FY 2023-24") = MsgBoxResult.Yes Then
                    UploadGSTFile(GSrNo, 2023)
                End If
            Else
                MsgBox("GST SRNO NOT FOUND !")
            End If
        End If
    End Sub
    ''' <summary>
    ''' Accounts upload for FY 2023-24 from the stored ASrNo, passing 2023.
    ''' </summary>
    Private Sub btnUAcc23_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnUAcc23.Click
        If IsGARROLINFlag Or IsVelvetiaCall Then
            If ASrNo <> "" Then
                If MsgBox("Would you like to upload file of '" + PName + "' with number '" + ASrNo + "' ?", MsgBoxStyle.YesNo, "VALRILIO ACTIVATION FY 2023-24") = MsgBoxResult.Yes Then
                    UploadActFile(ASrNo, 2023)
                End If
            Else
                MsgBox("ACC SRNO NOT FOUND !")
            End If
        End If
    End Sub
    ''' <summary>
    ''' GST upload for FY 2023-24 from the text boxes, passing 2023.
    ''' </summary>
    Private Sub btnUG23clr_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnUG23clr.Click
        If IsGARROLINFlag Or IsVelvetiaCall Then
            Dim Xname As String = xlblName.Text.Trim
            Dim XSrno As String = CType(txtGSrno, TextBox).Text.Trim
            If XSrno <> "" Then
                If MsgBox("EASYGST" + vbCrLf + "Would you like to upload file of '" + Xname + "' with number '" + XSrno + "' ?", MsgBoxStyle.YesNo, "EASYGST ACTIVATION FY 2023-24") = MsgBoxResult.Yes Then
                    UploadGSTFile(XSrno, 2023)
                End If
            Else
                MsgBox("GST SOFTWARE SRNO NOT FOUND !")
            End If
        End If
    End Sub
End Class
End Namespace
