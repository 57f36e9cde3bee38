' Steps a form through the rows of UserArr one at a time and prepares each row for a browser
' session that is opened by OpenBrowser and driven through ch. The Load handler picks a mode from
' OptionFlag, fills the login or GSTIN fields from the first row, sets the header and BaseUrl,
' then navigates and starts WebUrlTimer. The Next/Prev handler marks the previous TABID as
' verified in the PARTY table, loads the next row, moves cArrIndex and the progress bar, and
' restarts CapchaTimer with the captcha panel in front. cArrIndex, xTabId, ErrMsg and RetArr are
' state kept outside these methods, and both handlers read and write them.
Namespace ValriLio
Partial Public Class GSTINVerify
    Inherits System.Windows.Forms.Form

    
    
    Private Sub GSTINVerify_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            IsChromeFlag = True
            ChangePassFlag = False
            ' If OpenBrowser returns Nothing, the setup dialog is shown modally and this form
            ' closes before any row is read.
            If IsNothing(OpenBrowser()) Then
                WebSetup.Close()
                WebSetup.ShowDialog()
                Me.Close()
                Exit Sub
            End If
            If OptionFlag = 1 Then
                ' Row layout used in every mode: index 0 is TABID, 1 is GSTIN, 2 is the name, 3
                ' the user name and 4 the password. Columns from index 5 on differ by mode.
                txtUsername.Text = UserArr(cArrIndex)(3)
                txtPassword.Text = UserArr(cArrIndex)(4)
                CurUsername = UserArr(cArrIndex)(3)
                CurPassword = UserArr(cArrIndex)(4)
                lblAssName.Text = UserArr(cArrIndex)(2)
                lblAssGSTIN.Text = UserArr(cArrIndex)(1)
                lblHeader.Text = "VERIFICATION AND COLLECTION OF ASSESSEE DATA"

                pnLogin.Visible = True
                pnLogin.BringToFront()
                Label3.Visible = True
                rdAPINo.Visible = True
                rdAPIYes.Visible = True
                BaseUrl = "https://services.gst.gov.in/services/login"
            ElseIf OptionFlag = 2 Or OptionFlag = 3 Or OptionFlag = 4 Or OptionFlag = 5 Or OptionFlag = 6 Or OptionFlag = 7 Then
                txtUsername.Text = UserArr(cArrIndex)(3)
                txtPassword.Text = UserArr(cArrIndex)(4)
                CurUsername = UserArr(cArrIndex)(3)
                CurPassword = UserArr(cArrIndex)(4)
                btnNext.Enabled = False
                btnPrev.Enabled = False
                lblAssName.Text = UserArr(cArrIndex)(2)
                lblAssGSTIN.Text = UserArr(cArrIndex)(1)
                If OptionFlag = 2 Then
                    lblHeader.Text = "ONLINE CHALLAN USING GST LOGIN"
                ElseIf OptionFlag = 3 Then
                    lblHeader.Text = "ASSESSEE GST RETURN STATUS"
                    xRetFlag = UserArr(cArrIndex)(5)
                    xStatus = UserArr(cArrIndex)(6)
                    xARN = UserArr(cArrIndex)(7)
                    xPeriod = UserArr(cArrIndex)(8)
                ElseIf OptionFlag = 4 Then
                    lblHeader.Text = "ASSESSEE CASH & CREDIT BALANCE"
                    ' A failed read of column 5 is swallowed here, so xStatus keeps whatever value
                    ' it held before.
                    Try
                        xStatus = UserArr(cArrIndex)(5)
                    Catch ex As Exception

                    End Try
                ElseIf OptionFlag = 5 Then
                    lblHeader.Text = "ASSESSEE CASH LEDGER"
                    xStatus = UserArr(cArrIndex)(5)
                    xPeriod = UserArr(cArrIndex)(6)
                ElseIf OptionFlag = 6 Then
                    lblHeader.Text = "ASSESSEE CREDIT LEDGER"
                    xStatus = UserArr(cArrIndex)(5)
                    xPeriod = UserArr(cArrIndex)(6)
                ElseIf OptionFlag = 7 Then
                    lblHeader.Text = "ASSESSEE LIABILITY LEDGER"
                    xStatus = UserArr(cArrIndex)(5)
                    xPeriod = UserArr(cArrIndex)(6)
                    xMonth = UserArr(cArrIndex)(7)
                End If
                pnLogin.Visible = True
                pnLogin.BringToFront()
                Label3.Visible = False
                rdAPINo.Visible = False
                rdAPIYes.Visible = False
                BaseUrl = "https://services.gst.gov.in/services/login"
            Else
                txtPartyName.Text = UserArr(cArrIndex)(2)
                txtGSTIN.Text = UserArr(cArrIndex)(1)
                CheckGSTIN = UserArr(cArrIndex)(1)
                lblHeader.Text = "GSTIN VERIFICATION"
                pnlGSTINForm.Visible = True
                pnlGSTINForm.BringToFront()
                BaseUrl = "https://services.gst.gov.in/services/searchtp"
            End If
            xTabId = UserArr(cArrIndex)(0)
            ' Row 0 is already loaded, so cArrIndex now points at the next row to load. With 3
            ' rows the counter reads 1/3 and Next stays visible. With 1 row, 1 is not below 1, so
            ' Next is hidden.
            cArrIndex = 1
            lblCount.Text = cArrIndex & "/" & UserArr.Count
            If cArrIndex < UserArr.Count Then
            Else
                btnNext.Visible = False
            End If
            ProgressBar.Visible = True
            ProgressBar.Maximum = UserArr.Count
            ProgressBar.Value = 1
            Me.Show()
            Me.CenterToScreen()
            pnlCapcha.Visible = True
            pnlCapcha.BringToFront()

            ' Navigation happens only after the form and the captcha panel are shown. WebUrlTimer
            ' starts only if that navigation call does not throw.
            ch.Navigate.GoToUrl(BaseUrl)
            WebUrlTimer.Start()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Both buttons run this handler, and the branch on sender.Name decides which way cArrIndex
    ''' moves.
    ''' </summary>
    Private Sub btnNext_Click(sender As Object, e As EventArgs) Handles btnNext.Click, btnPrev.Click
        ' Once every row has been used, only the button is hidden. The shared tail below still
        ' refreshes the counter, the panels and the focus.
        If cArrIndex >= UserArr.Count Then
            btnNext.Visible = False
        Else

            Try
                ' Checks the row about to be loaded. An empty GSTIN, or one whose length is not
                ' 15, sets a message but does not stop the row from loading.
                If UserArr(cArrIndex)(1).ToString.Trim = "" Then
                    ErrMsg = "Please enter a GSTIN/UIN."
                ElseIf UserArr(cArrIndex)(1).ToString.Trim.Length <> 15 Then
                    ErrMsg = "Please enter a valid 15 character GSTIN/UIN."
                Else
                    ErrMsg = ""
                End If
                lblProgress.Text = ErrMsg


                Try
                    Dim Str As String
                    Try
                        ' xTabId still holds the TABID of the row loaded before, so that row is
                        ' marked verified before xTabId moves on below. xDate is saved both in
                        ' save format and as text with its quotes doubled. Any database error is
                        ' swallowed.
                        Str = "UPDATE PARTY SET "
                        Str = Str + "VDATE=" & SetDateInSaveFormat(xDate) & ",VDATESTR='" & Replace(xDate, "'", "''") & "',"
                        Str = Str + "VCOMMENT='Verification done'"
                        Str = Str + " WHERE TABID=" & xTabId
                        Call DBQuery(structM.Con, Str, True, True, "")
                    Catch ex As Exception

                    End Try

                Catch ex As Exception

                End Try
            Catch ex As Exception

            End Try


            If OptionFlag = 1 Then
                txtUsername.Text = UserArr(cArrIndex)(3)
                txtPassword.Text = UserArr(cArrIndex)(4)
                CurUsername = UserArr(cArrIndex)(3)
                CurPassword = UserArr(cArrIndex)(4)
                lblAssName.Text = UserArr(cArrIndex)(2)
                lblAssGSTIN.Text = UserArr(cArrIndex)(1)
                ch.Navigate.GoToUrl(BaseUrl)
                pnlProfileDet.Visible = False
            Else
                ' Outside mode 1, the GSTIN is typed into the page's for_gstin field instead of
                ' reloading the page.
                FillValue("for_gstin", UserArr(cArrIndex)(1), True, "text")
                txtPartyName.Text = UserArr(cArrIndex)(2)
                txtGSTIN.Text = UserArr(cArrIndex)(1)
                CheckGSTIN = UserArr(cArrIndex)(1)
            End If
            xTabId = UserArr(cArrIndex)(0)

            ' cArrIndex moves only after the row at the old index has loaded, so it again points
            ' at the next row. At 1 with 3 rows, row 1 loads, the index becomes 2 and the counter
            ' reads 2/3.
            If sender.Name = "btnNext" Then
                cArrIndex = cArrIndex + 1
                ProgressBar.Value = ProgressBar.Value + 1
            ElseIf sender.Name = "" Then
                cArrIndex = cArrIndex - 1
                ProgressBar.Value = ProgressBar.Value - 1
            End If
            If cArrIndex < UserArr.Count Then

            Else
                btnNext.Visible = False
            End If
            ProgressBar.Update()
            ' second is cleared so CapchaTimer counts from zero for the new row. RetArr and ErrMsg
            ' are cleared so the previous row's results do not carry over.
            second = 0
            CapchaTimer.Start()
            ErrMsg = ""
            RetArr.Clear()
            If OptionFlag = 1 Then
                pnlProfileDet.Visible = False
            Else
                pnlGSTN.Visible = False
            End If
            pnlCapcha.Visible = True
            pnlCapcha.BringToFront()
        End If
        txt_code.Text = ""
        ' A GSTIN validation message written to lblProgress above is kept.
        If lblProgress.Text = "" Then lblProgress.Text = "Please Wait"
        ' The counter is rewritten even when no row was loaded, so past the end it reads, for
        ' example, 3/3.
        lblCount.Text = cArrIndex & "/" & UserArr.Count
        If OptionFlag = 1 Then
            pnlProfileDet.Visible = False
        Else
            pnlGSTN.Visible = False
        End If
        Me.WindowState = FormWindowState.Normal
        Me.Focus()
        ' Focus goes to the user name in mode 1 and to the captcha box in every other mode.
        If OptionFlag = 1 Then
            txtUsername.Focus()
        Else
            txt_code.Focus()
        End If

    End Sub
End Class
End Namespace
