' Drives a Chrome session through Selenium so the user can read a captcha, type it and submit it,
' then scrapes profile sections from the resulting pages into lists and grids. CapchaTimer copies
' the captcha image from the screen into a picture box. The user types the code, and
' btnProceed_Click submits it and reads the page's error elements. Depending on those errors it
' either restarts the capture cycle, ends there, or starts WebUrlTimer. The handlers share the
' driver ch, the tick counter second, OptionFlag, xTabId and RetArr, and second must be zero
' before CapchaTimer starts so that its first tick captures. GetProfileArr returns eight lists in
' a fixed order, and the grid fill buttons read RetArr by those same positions.
Imports OpenQA.Selenium
Imports OpenQA.Selenium.Remote
Imports OpenQA.Selenium.IE
Imports OpenQA.Selenium.PhantomJS
Imports OpenQA.Selenium.Support.UI
Imports System.Data.OleDb
Imports OpenQA.Selenium.Interactions
Imports System.Text.RegularExpressions

Namespace ValriLio
Partial Public Class GSTINVerify
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Gets the captcha by copying screen pixels rather than asking the driver for the image, so
    ''' the browser must be visible and uncovered at that spot. CapchaName is matched against the
    ''' img id by default, or against its name attribute when IsNameFlag is True. Any failure is
    ''' swallowed, and the picture box keeps its previous image.
    ''' </summary>
    Private Sub CaptchaImg(ByVal CapchaName As String, Optional ByVal IsNameFlag As Boolean = False)
        ' The 135 by 55 bitmap fixes the size of the grabbed area, so anything larger than that,
        ' starting from the computed corner, is cropped.
        Dim bmp = New Bitmap(135, 55)
        Dim g = Graphics.FromImage(bmp)
        Try
            ' Raise and maximize the browser, then wait half a second, so the screen region read
            ' below shows the page rather than other windows.
            ChromeBringToFront()
            ch.Manage.Window.Maximize()
            Threading.Thread.Sleep(500)



            Dim element As RemoteWebElement
            If Not IsNameFlag Then
                element = CType(ch.FindElement(By.XPath("//img[@id='" & CapchaName & "']")), RemoteWebElement)
            Else
                element = CType(ch.FindElement(By.XPath("//img[@name='" & CapchaName & "']")), RemoteWebElement)

            End If


            ' Coordinates come from Selenium's scroll-into-view screen location. Y is moved down
            ' by 105 pixels before the copy, and changing that shift moves the grabbed strip up or
            ' down.
            Dim x As Integer = element.LocationOnScreenOnceScrolledIntoView.X
            Dim y As Integer = element.LocationOnScreenOnceScrolledIntoView.Y + 105
            g.CopyFromScreen(x, y, 0, 0, bmp.Size)
            ' The new bitmap is assigned before the old image is disposed, so the picture box
            ' never refers to a disposed image. bmp is not disposed because the picture box now
            ' holds it.
            Dim oldImage As Image = pic_box_captcha.Image
            pic_box_captcha.Image = bmp
            If oldImage IsNot Nothing Then oldImage.Dispose()
            ' Put the browser window back at the position held in targetSize once the pixels are
            ' taken.
            ch.Manage().Window.Position = targetSize
        Catch ex As Exception
        Finally
            ' The Graphics object is created before the Try, so this release runs whether the
            ' capture succeeds or fails.
            g.Dispose()
        End Try

    End Sub
    ''' <summary>
    ''' Runs a JavaScript alert in the page and accepts it at once, then switches the driver back to
    ''' the window handle saved first, so later commands address that page and not the dialog. Every
    ''' error is ignored, so a failure here never stops the caller's capture.
    ''' </summary>
    Public Sub ChromeBringToFront()

        ' Get the current page window handle
        Try

            Dim currentWindowHandle As String = CType(ch, RemoteWebDriver).CurrentWindowHandle
            CType(ch, IJavaScriptExecutor).ExecuteScript("alert('Test')")

            ' Accept must follow the script, because an open alert blocks further WebDriver
            ' commands on the page.
            CType(ch, RemoteWebDriver).SwitchTo().Alert().Accept()
            CType(ch, RemoteWebDriver).SwitchTo().Window(currentWindowHandle)
        Catch
        End Try

    End Sub

    ''' <summary>
    ''' New Code to check captcha refresh problem
    ''' </summary>
    Private Sub CapchaTimer_Tick(sender As Object, e As EventArgs) Handles CapchaTimer.Tick
        ' Two ticks make one capture cycle once second has been reset to zero. Tick one raises
        ' second to 1 and grabs the image, and tick two raises it to 2 and stops the timer. If
        ' second was not reset, the first tick goes straight to the stop branch and no new image
        ' is captured.
        Try
            second += 1
            If second < 2 Then

                ' The form is hidden during the capture because CopyFromScreen reads whatever is
                ' on screen, and the form could otherwise cover the captcha.
                Me.Hide()

                CaptchaImg("imgCaptcha")

                Me.Show()
                Me.BringToFront()
                ' Clear any earlier code so the user types against the new image.
                txt_code.Text = ""

                ch.Manage().Window.Position = targetSize
            Else
                ' Second tick: stop the timer and reveal the captcha panel with focus in the code
                ' box, ready for btnProceed.
                CapchaTimer.Stop()
                Me.BringToFront()
                pnlCapcha.Visible = True
                pnlCapcha.BringToFront()
                txt_code.Focus()
            End If


        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Submits the typed captcha and chooses the next step from the page's error elements.
    ''' OptionFlag 1 to 7 use the fields named user_pass and captcha, and any other value uses the
    ''' cap field. A known captcha or system error restarts the capture cycle, any other error ends
    ''' the handler, and no error starts WebUrlTimer.
    ''' </summary>
    Private Sub btnProceed_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnProceed.Click

        If OptionFlag = 1 Or OptionFlag = 2 Or OptionFlag = 3 Or OptionFlag = 4 Or OptionFlag = 5 Or OptionFlag = 6 Or OptionFlag = 7 Then
            Try
                IsChromeFlag = True
                ' The password is filled again before each submit. The fill sits in its own Try,
                ' so a missing field does not stop the captcha from being sent.
                FillElementValue("user_pass", CurPassword, False, False, False, True, "")
            Catch
            End Try


            FillValue("captcha", txt_code.Text, True, "text")
            ElementClick("button", "type", "submit", "", False, False)
        Else

            FillValue("cap", txt_code.Text, True, "text")
            ElementClick("button", "type", "submit", "", False, False)
        End If

        ' Give the page one second to answer before looking for error elements.
        Threading.Thread.Sleep(1000)
        lblProgress.Visible = True
        lblProgress.Text = "Please Wait"
        lblProgress.BringToFront()

        ErrMsg = ""
        Try

            Try
                ErrList = ch.FindElements(By.ClassName("err"))
            Catch
            End Try

            Dim readmsg As String = ""
            ' readmsg collects every non-empty error, one per line.
            ' RetArr gets every error text.
            For Each ErrItem As IWebElement In ErrList
                If ErrItem.Text <> "" Then
                    readmsg = readmsg & ErrItem.Text & vbCrLf
                    RetArr.Add(ErrItem.Text)
                End If

            Next
            ' Matching is case-insensitive because both the collected text and each phrase are
            ' upper-cased before IndexOf. For example, a message reading Please enter valid
            ' letters matches the first phrase and takes the retry branch.
            If readmsg.Trim <> "" Then
                lblProgress.Text = readmsg
                'Try again see
                If readmsg.ToUpper.IndexOf("valid letters".ToUpper) >= 0 _
                Or readmsg.ToUpper.IndexOf("loading captcha".ToUpper) >= 0 _
                Or readmsg.ToUpper.IndexOf("System error occurred. Please try after sometime".ToUpper) >= 0 Then
                    ' Case -1 -  Enter valid characters shown in the image. (while live after 45 mins)
                    '      -2 -  Loading captcha. == (while after 10 mins  - cookies expired)
                    ' Retry To Enter Capcha
                    If OptionFlag = 1 Or OptionFlag = 2 Or OptionFlag = 3 Or OptionFlag = 4 Or OptionFlag = 5 Or OptionFlag = 6 Or OptionFlag = 7 Then
                        Try
                            FillElementValue("user_pass", CurPassword, False, False, False, True, "")
                        Catch
                        End Try
                    End If
                    ' Reset the tick counter before starting CapchaTimer so its first tick
                    ' captures a fresh image. WebUrlTimer is disabled so it stays off while the
                    ' user retypes.
                    second = 0
                    CapchaTimer.Start()
                    WebUrlTimer.Enabled = False
                    Me.BringToFront()
                    Me.Focus()
                    txt_code.Focus()
                    ' Exit Try skips the rest of the block and falls through to clearing txt_code.
                    Exit Try
                Else
                    ' Case - 0 - Other specific Case
                    If OptionFlag = 1 Or OptionFlag = 2 Or OptionFlag = 3 Or OptionFlag = 4 Or OptionFlag = 5 Or OptionFlag = 6 Or OptionFlag = 7 Then
                        ' Verify Validate BULK UPDATE FETCH DETAIL
                    ElseIf OptionFlag = 0 Then
                        ' Invoice Case
                        Try
                            Try
                                ' Nothing to Show instead of capcha error

                                Dim QryStr As String = "UPDATE PARTY SET "
                                ' Marks the current party row as verified on xDate even though the
                                ' page showed an error. Text values have single quotes doubled,
                                ' the SetDateInSaveFormat result is placed unquoted, and xTabId is
                                ' placed as a bare number.
                                QryStr = QryStr & "VDATE=" & SetDateInSaveFormat(xDate) & ",VDATESTR='" & Replace(xDate, "'", "''") & "',"
                                QryStr = QryStr & "VCOMMENT='Verification done'"
                                QryStr = QryStr & " WHERE TABID=" & xTabId
                                DBQuery(structM.Con, QryStr, True, True, "")
                            Catch ex As Exception
                            End Try
                        Catch
                        End Try

                    End If

                    ' Exit Sub leaves txt_code and the error text in lblProgress as they are, and
                    ' starts neither timer.
                    Exit Sub
                End If

            Else
                ' Case No Error
                WebUrlTimer.Start()


            End If

        Catch
        End Try
        ' Reached after the retry branch or the no-error branch, but not after the other-error
        ' branch.
        txt_code.Text = ""
    End Sub


    ''' <summary>
    ''' Asks the page for a new captcha through its refreshCaptcha button, then restarts the
    ''' two-tick capture cycle. For OptionFlag 0, the for_gstin field is filled again with
    ''' CheckGSTIN after the refresh.
    ''' </summary>
    Private Sub btnRefreshCapcha_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefreshCapcha.Click

        ElementClick("button", "ng-click", "refreshCaptcha()", "", False, False)

        If OptionFlag = 0 Then
            FillValue("for_gstin", CheckGSTIN, True, "text")
        End If
        second = 0
        CapchaTimer.Start()
        Me.BringToFront()
        Me.Focus()
        txt_code.Focus()

    End Sub

    ''' <summary>
    ''' Copies the values shown in the form's labels onto the PARTY row with this TABID, in three
    ''' guarded stages. Inside this method, the xTabId parameter hides the form member of the same
    ''' name.
    ''' </summary>
    Private Sub UpdateVerifyDetail(ByVal xTabId As Integer)
        Dim StrQry As String = ""
        Try

            ' GSTIN, legal name and status go in one statement and the payer type in a second. If
            ' the first throws, the second is skipped, but the date update below still runs.
            Try
                ' Update Original GSTIN as par government record
                StrQry = "UPDATE PARTY SET "
                StrQry = StrQry & "VGSTIN='" & Replace(lblGSTN.Text.Trim, "'", "''") & "',VNAME='" & Replace(lblLegalName.Text.Trim, "'", "''") & "',"
                StrQry = StrQry & "VSTATUS='" & Replace(lblGSTINStatus.Text.Trim, "'", "''") & "'"
                StrQry = StrQry & " WHERE TABID=" & xTabId
                DBQuery(structM.Con, StrQry, True, True, "")

                StrQry = "UPDATE PARTY SET "
                StrQry = StrQry & "VPAYERTYPE='" & Replace(lblPayerType.Text.Trim, "'", "''") & "'"
                StrQry = StrQry & " WHERE TABID=" & xTabId
                DBQuery(structM.Con, StrQry, True, True, "")

            Catch
            End Try

            ' The registration date is saved both through SetDateInSaveFormat and as its raw label
            ' text. strCanDate is not assigned anywhere in this method, so the cancellation
            ' columns receive the same value on every call.
            Dim strRegDate As String = lblDtReg.Text.Trim
            Dim strCanDate As String = ""
            StrQry = "UPDATE PARTY SET "
            StrQry = StrQry & "VDATE=" & SetDateInSaveFormat(xDate) & ",VDATESTR='" & Replace(xDate, "'", "''") & "',"
            StrQry = StrQry & "VREGDATE=" & SetDateInSaveFormat(strRegDate) & ",VREGDATESTR='" & Replace(strRegDate, "'", "''") & "',"
            StrQry = StrQry & "VCANDATE=" & SetDateInSaveFormat(strCanDate) & ",VCANDATESTR='" & strCanDate & "',"
            StrQry = StrQry & "VCOMMENT='Verification done'"
            StrQry = StrQry & " WHERE TABID=" & xTabId
            DBQuery(structM.Con, StrQry, True, True, "")

        Catch
        End Try


        ' VDATE, VDATESTR and VCOMMENT are written again in a separate block, so they are still
        ' set when the statement above throws.
        Try
            Try

                StrQry = "UPDATE PARTY SET "
                StrQry = StrQry & "VDATE=" & SetDateInSaveFormat(xDate) & ",VDATESTR='" & Replace(xDate, "'", "''") & "',"
                StrQry = StrQry & "VCOMMENT='Verification done'"
                StrQry = StrQry & " WHERE TABID=" & xTabId
                DBQuery(structM.Con, StrQry, True, True, "")

            Catch ex As Exception

            End Try

        Catch
        End Try

    End Sub


    ''' <summary>
    ''' Overwrites the party NAME with the legal name shown on the form. The success message appears
    ''' only when the update completes; otherwise the error text is shown.
    ''' </summary>
    Private Sub btnUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUpdate.Click
        Dim StrQry As String = ""
        Try

            Try
                ' Update Original GSTIN as par government record
                StrQry = "UPDATE PARTY SET "
                StrQry = StrQry & "NAME='" & Replace(lblLegalName.Text.Trim, "'", "''") & "'"
                ' Here xTabId is the form member, not a parameter, so the row updated is the
                ' form's current party.
                StrQry = StrQry & " WHERE TABID=" & xTabId
                If DBQuery(structM.Con, StrQry, True, True, "") Then MsgBox("Name updated successfully")

            Catch ex As Exception
                ' Errors from building or running the query are shown to the user, so the outer
                ' Catch never receives them.
                MsgBox(ex.Message)
            End Try


        Catch
        End Try

    End Sub


    ''' <summary>
    ''' To stores Profile Arraylist Return Value
    ''' </summary>
    Public Function GetProfileArr()
        ' Each list keeps the texts of one portal section whose trimmed value is not empty, stored
        ' untrimmed. All eight lists are returned even when empty, so callers can index by
        ' position.
        Dim ProfileArr As New ArrayList
        Dim GeneralArr As New ArrayList
        Dim BussinessArr As New ArrayList
        Dim OthPartnerArr As New ArrayList
        Dim ContactArr As New ArrayList
        Dim GstPractitionerArr As New ArrayList
        Dim AuthSignatoryArr As New ArrayList
        Dim OthBussWithinStateArr As New ArrayList
        Dim OthBussOutsideStateArr As New ArrayList
        Dim RetryCount As Integer = 0
        ' dvTable is reassigned by each section to limit the element search to that section's
        ' container.
        Dim dvTable As IWebElement = Nothing
        'Click And capture Profile data'
        Try
' Each section follows the same pattern. When its div is found, the non-empty texts are collected
' and one pass is counted. An empty result is retried until three passes are counted. When the div
' is not found, the jump back counts a pass as well.
TryAgainGenInfo:
            ' A click that throws jumps to the Catch at the end of this group, skipping the
            ' partner and contact sections too, while the later groups still run.
            ch.FindElementByLinkText("Profile").Click()


            Threading.Thread.Sleep(500)
            If ElementCheck("div", "id", "business", "", "", False) Then

                ' Unlike the other sections, this search is not limited to the business div: every
                ' element with class col-lg-12 on the whole page is collected.
                For Each TRGenInfoItem In ch.FindElementsByClassName("col-lg-12")
                    If TRGenInfoItem.Text.Trim <> "" Then
                        GeneralArr.Add(TRGenInfoItem.Text)
                    End If

                Next

                RetryCount = RetryCount + 1
            Else
                RetryCount = RetryCount + 1
                If RetryCount < 3 Then GoTo TryAgainGenInfo
            End If

            If GeneralArr.Count = 0 And RetryCount < 3 Then
                GoTo TryAgainGenInfo
            End If

            'Try click principal place of business

            RetryCount = 0
TryAgainPrinciPartners:

            ' The h4 with href #collapse2 opens the panel, and the half-second sleeps give the
            ' page time to render it before it is checked and read.
            ch.FindElementByXPath("//h4[@href='#collapse2']").Click()
            Threading.Thread.Sleep(500)
            If ElementCheck("div", "id", "collapse2", "", "", False) Then

                Threading.Thread.Sleep(500)

                dvTable = ch.FindElementByXPath("//div[@id='collapse2']")
                For Each TRPartnersItem In dvTable.FindElements(By.TagName("li"))

                    ' Each item is read in its own Try, so one element that fails to give its text
                    ' is skipped and the rest are still collected.
                    Try
                        If TRPartnersItem.Text.Trim <> "" Then
                            OthPartnerArr.Add(TRPartnersItem.Text)
                        End If
                    Catch
                    End Try
                Next

                RetryCount = RetryCount + 1
            Else
                RetryCount = RetryCount + 1
                If RetryCount < 3 Then GoTo TryAgainPrinciPartners
            End If

            If OthPartnerArr.Count = 0 And RetryCount < 3 Then
                GoTo TryAgainPrinciPartners
            End If


            RetryCount = 0
            'Try click Contact 
TryAgainPrinciContacts:

            ch.FindElementByXPath("//h4[@href='#collapseTwo']").Click()
            Threading.Thread.Sleep(500)
            If ElementCheck("div", "id", "collapseTwo", "", "", False) Then

                dvTable = ch.FindElementByXPath("//div[@id='collapseTwo']")

                Threading.Thread.Sleep(500)

                ' Partners and contacts are read as li items, while the later sections read table
                ' cells.
                For Each TRContactItem In dvTable.FindElements(By.TagName("li"))

                    Try
                        If TRContactItem.Text.Trim <> "" Then
                            ContactArr.Add(TRContactItem.Text)
                        End If
                    Catch
                    End Try

                Next

                RetryCount = RetryCount + 1
            Else
                RetryCount = RetryCount + 1
                If RetryCount < 3 Then GoTo TryAgainPrinciContacts
            End If

            If ContactArr.Count = 0 And RetryCount < 3 Then
                GoTo TryAgainPrinciContacts
            End If

        Catch ex As Exception
        End Try

        ' Place of Business has its own Try, so a failure here does not stop the contact or
        ' other-business groups.
        Try
            RetryCount = 0
            'Place Of Business
TryAgainPOB:
            ch.FindElementByLinkText("Place of Business").Click()

            Threading.Thread.Sleep(500)
            If ElementCheck("div", "id", "partners", "", "", False) Then

                Threading.Thread.Sleep(500)
                dvTable = ch.FindElementByXPath("//div[@id='partners']")
                Try
                    ' Cells go into one flat list with no row boundaries. Callers rebuild rows by
                    ' position.
                    For Each TRPOBItem In dvTable.FindElements(By.TagName("td"))
                        Try
                            If TRPOBItem.Text.Trim <> "" Then
                                BussinessArr.Add(TRPOBItem.Text)
                            End If
                        Catch
                        End Try
                    Next

                Catch
                End Try

                RetryCount = RetryCount + 1
            Else
                RetryCount = RetryCount + 1
                If RetryCount < 3 Then GoTo TryAgainPOB
            End If

            If BussinessArr.Count = 0 And RetryCount < 3 Then
                GoTo TryAgainPOB
            End If

        Catch ex As Exception

        End Try

        Try
            Try
                ' The Contacts tab click has its own Try, so the practitioner and signatory tabs
                ' are still attempted if it fails.
                ch.FindElementByLinkText("Contacts").Click()
                Threading.Thread.Sleep(500)
                RetryCount = 0
            Catch
            End Try

            'Of Contacts

TryAgainGstPract:
            ' If this click throws, control leaves the group and the Authorized Signatory section
            ' is skipped as well.
            ch.FindElementByLinkText("GST Practitioner").Click()
            Threading.Thread.Sleep(500)
            If ElementCheck("div", "id", "ntp", "", "", False) Then


                Threading.Thread.Sleep(500)
                dvTable = ch.FindElementByXPath("//div[@id='ntp']")

                ' Practitioner cells become list 4, which btnGSTPractFill_Click reads back three
                ' at a time.
                For Each TRGstPractItem In dvTable.FindElements(By.TagName("td"))
                    If TRGstPractItem.Text.Trim <> "" Then
                        GstPractitionerArr.Add(TRGstPractItem.Text)
                    End If
                Next

                RetryCount = RetryCount + 1
            Else
                RetryCount = RetryCount + 1
                If RetryCount < 3 Then GoTo TryAgainGstPract
            End If

            If GstPractitionerArr.Count = 0 And RetryCount < 3 Then
                GoTo TryAgainGstPract
            End If

            'AuthSignatory
            RetryCount = 0
TryAgainAuthSign:
            ch.FindElementByLinkText("Authorized Signatory").Click()
            Threading.Thread.Sleep(500)
            If ElementCheck("div", "id", "nas", "", "", False) Then

                dvTable = ch.FindElementByXPath("//div[@id='nas']")

                Threading.Thread.Sleep(500)

                ' Signatory cells become list 5, read by btnAuthSignFill_Click.
                For Each TRauthSignItem In dvTable.FindElements(By.TagName("td"))

                    If TRauthSignItem.Text.Trim <> "" Then
                        AuthSignatoryArr.Add(TRauthSignItem.Text)
                    End If

                Next
                RetryCount = RetryCount + 1
            Else
                RetryCount = RetryCount + 1
                If RetryCount < 3 Then GoTo TryAgainAuthSign
            End If

            If AuthSignatoryArr.Count = 0 And RetryCount < 3 Then
                GoTo TryAgainAuthSign
            End If

        Catch ex As Exception

        End Try

        Try

            'Addition Place Of Business
            Try
                'Click Other Businnes If Within Outside
                ' Within state Table
                ch.FindElementByLinkText("Other Business").Click()
                Threading.Thread.Sleep(500)
                RetryCount = 0
            Catch
            End Try

TryAgainOTHBussState:
            ' This tab waits only 300 ms after the click, shorter than the others.
            ch.FindElementByLinkText("Within the State").Click()
            Threading.Thread.Sleep(300)
            If ElementCheck("div", "id", "home", "", "", False) Then

                dvTable = ch.FindElementByXPath("//div[@id='home']")


                ' These cells become list 6, read by btnWithState_Click.
                For Each TRBussState In dvTable.FindElements(By.TagName("td"))

                    If TRBussState.Text.Trim <> "" Then
                        OthBussWithinStateArr.Add(TRBussState.Text)
                    End If

                Next
                RetryCount = RetryCount + 1
            Else
                RetryCount = RetryCount + 1
                If RetryCount < 3 Then GoTo TryAgainOTHBussState

            End If

            If OthBussWithinStateArr.Count = 0 And RetryCount < 3 Then
                GoTo TryAgainOTHBussState
            End If

            'Outside State
            RetryCount = 0
TryAgainOTHBussOutState:
            ch.FindElementByLinkText("Outside the State").Click()
            Threading.Thread.Sleep(500)
            If ElementCheck("div", "id", "menu1", "", "", False) Then
                dvTable = ch.FindElementByXPath("//div[@id='menu1']")


                ' These cells become list 7, read by btnOutState_Click.
                For Each TROutBussState In dvTable.FindElements(By.TagName("td"))

                    If TROutBussState.Text.Trim <> "" Then
                        OthBussOutsideStateArr.Add(TROutBussState.Text)
                    End If

                Next
                RetryCount = RetryCount + 1
            Else
                RetryCount = RetryCount + 1
                If RetryCount < 3 Then GoTo TryAgainOTHBussOutState

            End If

            If OthBussOutsideStateArr.Count = 0 And RetryCount < 3 Then
                GoTo TryAgainOTHBussOutState
            End If


        Catch ex As Exception

        End Try


        ' The order of these Adds fixes the positions: 0 general, 1 partners, 2 contacts, 3 place
        ' of business, 4 GST practitioner, 5 authorized signatory, 6 within state and 7 outside
        ' state. The fill handlers read RetArr at 4 to 7, so reordering here would show the wrong
        ' section.
        ProfileArr.Add(GeneralArr)
        ProfileArr.Add(OthPartnerArr)
        ProfileArr.Add(ContactArr)
        ProfileArr.Add(BussinessArr)

        ProfileArr.Add(GstPractitionerArr)
        ProfileArr.Add(AuthSignatoryArr)
        ProfileArr.Add(OthBussWithinStateArr)
        ProfileArr.Add(OthBussOutsideStateArr)

        Return ProfileArr
    End Function

    ''' <summary>
    ''' Fills dgContact from list 4 of RetArr. If RetArr has no such item, or it is not an
    ''' ArrayList, the read throws before Rows.Clear, so the grid keeps its earlier rows while the
    ''' label has already changed.
    ''' </summary>
    Private Sub btnGSTPractFill_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGSTPractFill.Click

        Try
            lblContact.Text = "GST Practitioner"

            Dim PCArr As ArrayList
            PCArr = CType(RetArr.Item(4), ArrayList)

            Dim RepName As String = ""
            Dim Designation As String = ""
            Dim Mobile As String = ""
            dgContact.Rows.Clear()
            ' The list is flat cell text read three at a time as name, designation and mobile.
            ' Empty cells were dropped while collecting, so a blank cell shifts every later
            ' column. For example, with 7 items the reads start at 0, 3 and 6. At 6 only RepName
            ' is set before the exception, so that row leaves Designation and Mobile empty.
            For outerRetIndex = 0 To PCArr.Count - 1 Step 3
                RepName = ""
                Designation = ""
                Mobile = ""
                Try

                    RepName = PCArr.Item(outerRetIndex)
                    Designation = PCArr.Item(outerRetIndex + 1)
                    Mobile = PCArr.Item(outerRetIndex + 2)


                Catch
                End Try
                ' A row is added even when the inner Try stopped partway, and it holds whatever
                ' was read.
                dgContact.Rows.Add(RepName, Designation, Mobile)
            Next
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Uses the same triple layout as the practitioner grid, taken from list 5. Both share
    ''' lblContact and dgContact, so each fill replaces the other.
    ''' </summary>
    Private Sub btnAuthSignFill_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAuthSignFill.Click
        Try
            lblContact.Text = "Authroised Signatory"

            Dim PCArr As ArrayList
            PCArr = CType(RetArr.Item(5), ArrayList)

            Dim RepName As String = ""
            Dim Designation As String = ""
            Dim Mobile As String = ""

            dgContact.Rows.Clear()
            For outerRetIndex = 0 To PCArr.Count - 1 Step 3
                RepName = ""
                Designation = ""
                Mobile = ""
                Try
                    RepName = PCArr.Item(outerRetIndex)
                    Designation = PCArr.Item(outerRetIndex + 1)
                    Mobile = PCArr.Item(outerRetIndex + 2)

                Catch

                End Try
                dgContact.Rows.Add(RepName, Designation, Mobile)
            Next
        Catch
        End Try


    End Sub

    ''' <summary>
    ''' Fills dgBussiness from list 6. If that read fails, the cast throws before Rows.Clear, so the
    ''' grid keeps its earlier rows.
    ''' </summary>
    Private Sub btnWithState_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWithState.Click
        Try
            lblOthBusiness.Text = "Within State"

            Dim PCArr As ArrayList
            PCArr = CType(RetArr.Item(6), ArrayList)

            Dim StateName As String = ""
            Dim BussName As String = ""
            Dim GSTID As String = ""

            dgBussiness.Rows.Clear()
            ' Triples are state, business name and GSTIN, read from index 6. A short tail leaves
            ' the missing values empty, as in the contact grids.
            For outerRetIndex = 0 To PCArr.Count - 1 Step 3
                StateName = ""
                BussName = ""
                GSTID = ""
                Try
                    StateName = PCArr.Item(outerRetIndex)
                    BussName = PCArr.Item(outerRetIndex + 1)
                    GSTID = PCArr.Item(outerRetIndex + 2)

                Catch

                End Try
                dgBussiness.Rows.Add(StateName, BussName, GSTID)
            Next
        Catch
        End Try

    End Sub

    ''' <summary>
    ''' The outside-state counterpart reads list 7 into the same dgBussiness grid, replacing the
    ''' within-state rows.
    ''' </summary>
    Private Sub btnOutState_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOutState.Click
        Try
            lblOthBusiness.Text = "Outside State"

            Dim PCArr As ArrayList
            PCArr = CType(RetArr.Item(7), ArrayList)

            Dim StateName As String = ""
            Dim BussName As String = ""
            Dim GSTID As String = ""

            dgBussiness.Rows.Clear()
            For outerRetIndex = 0 To PCArr.Count - 1 Step 3
                StateName = ""
                BussName = ""
                GSTID = ""
                Try
                    StateName = PCArr.Item(outerRetIndex)
                    BussName = PCArr.Item(outerRetIndex + 1)
                    GSTID = PCArr.Item(outerRetIndex + 2)

                Catch

                End Try
                dgBussiness.Rows.Add(StateName, BussName, GSTID)
            Next
        Catch
        End Try

    End Sub

    ''' <summary>
    ''' Shows only the contact panel and loads it with the authorized signatory list by calling that
    ''' button's handler directly, passing the same sender and event arguments.
    ''' </summary>
    Private Sub btnContact_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnContact.Click
        pnlProfile.Visible = False
        pnlPOS.Visible = False

        pnlBussiness.Visible = False
        pnlContact.Visible = True
        pnlContact.BringToFront()

        btnAuthSignFill_Click(sender, e)
        dgContact.Focus()
    End Sub

    ''' <summary>
    ''' Hides the other panels and shows the profile panel without reloading any data.
    ''' </summary>
    Private Sub btnProfile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnProfile.Click
        pnlContact.Visible = False
        pnlPOS.Visible = False
        pnlBussiness.Visible = False
        pnlProfile.Visible = True
        pnlProfile.BringToFront()

    End Sub


End Class
End Namespace
