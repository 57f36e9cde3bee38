' Drives a Selenium browser session through the tax portal on each tick of WebUrlTimer, choosing
' what to do from OptionFlag and from the page the browser currently shows. Each tick reads
' ch.Url, takes one step and returns, so a later tick sees the page that step led to. A step can
' be filling the login form, clicking the next menu link, filling a search form or scraping a
' result page. Login steps stop this timer and start CapchaTimer with second reset, which hands
' control to the captcha stage. Finished tasks disable the timer and navigate to the logout page.
' Results and scraped text collect in the form-level RetArr, while ErrList and ErrMsg carry the
' portal's error texts between the steps of a tick.
Imports OpenQA.Selenium

Namespace ValriLio
Partial Public Class GSTINVerify
    Inherits Form

    ''' <summary>
    ''' Runs once per timer interval. OptionFlag values 3 to 7 first pass through a shared recovery
    ''' and login block, and then every value falls into one branch of the second If chain. Any
    ''' OptionFlag other than 1 to 7 reaches only the last two branches, which run a single taxpayer
    ''' lookup.
    ''' </summary>
    Private Sub WebUrlTimer_Tick(sender As Object, e As EventArgs) Handles WebUrlTimer.Tick
        ' u holds the date range text, written as from-date, a hyphen, then to-date, that the
        ' period searches split into two parts.
        Dim u As String = ""
        Try
            ' Options 1 and 2 skip this block and handle their own login page further down. Errors
            ' anywhere in the block are swallowed, so the option branch below still runs on this
            ' tick.
            If OptionFlag = 5 Or OptionFlag = 6 Or OptionFlag = 3 Or OptionFlag = 4 Or OptionFlag = 7 Then
                ' When the page body has id t, the reload-button element is clicked and the tick
                ' ends. The next tick then looks at the page that the reload produced.
                If ElementCheck("body", "id", "t", "", "", False) Then
                    ElementClick("button", "id", "reload-button", "", False, False)
                    Exit Sub
                End If
                ' IndexOf matches the address fragment anywhere in the full URL, so a scheme
                ' prefix or a query string does not prevent the match.
                If ch.Url.IndexOf("services.gst.gov.in/services/login") >= 0 Then
                    ' The form is filled only once the username box exists, so a login page that
                    ' is still loading is left to a later tick.
                    If WebElementCheck("input", "id", "username", "", "", 1, False) Then
                        ' The timer is stopped before filling, so no further tick acts on the
                        ' login page while the captcha stage runs.
                        WebUrlTimer.Enabled = False
                        FillElementValue("username", CurUsername, True, False, False, True, "")
                        Try
                            ' A failure while filling the password is ignored, and the captcha
                            ' stage still starts with whatever the field holds.
                            FillElementValue("user_pass", CurPassword, False, False, False, True, "")
                        Catch
                        End Try
                        ' second is set to zero before CapchaTimer starts, so the captcha stage
                        ' begins with a fresh count.
                        second = 0
                        Call CapchaTimer.Start()
                    End If
                ElseIf ch.Url.IndexOf("services.gst.gov.in/services/error/accessdenied") >= 0 Or ch.Url.IndexOf("services.gst.gov.in/services/logout") >= 0 Then
                    ' An access-denied or logout page is sent back to login, so a session that
                    ' drops mid-task starts over on the next tick. If the navigation throws,
                    ' control falls through to the option branches.
                    Try
                        ch.Navigate.GoToUrl("https://services.gst.gov.in/services/login")
                        Exit Sub
                    Catch
                    End Try
                End If
            End If
        Catch
        End Try
        ' Option 3 tracks return status. Across several ticks it walks from the dashboard to
        ' Services, Returns and Track Return Status, then runs the search chosen by xRetFlag and
        ' scrapes every result page.
        If OptionFlag = 3 Then
            If ch.Url.IndexOf("services.gst.gov.in/services/auth/dashboard") >= 0 Or ch.Url.IndexOf("services.gst.gov.in/services/auth/fowelcome") >= 0 Then
                Try
                    ' The dashboard link shows that the signed-in menu has rendered. Until it is
                    ' present nothing is clicked, and the next tick tries again.
                    If ElementCheck("a", "href", "//services.gst.gov.in/services/auth/dashboard", "", "", False) Then
                        ' Both menu clicks happen in one tick. If either lookup fails, the Catch
                        ' leaves the page as it is for the next tick to retry.
                        ch.FindElementByLinkText("Services").Click()
                        ch.FindElementByLinkText("Returns").Click()
                    End If
                Catch
                End Try
            ElseIf ch.Url.IndexOf("services.gst.gov.in/services/auth/quicklinks/returns") >= 0 Then
                Try
                    If ElementCheck("a", "href", "//services.gst.gov.in/services/auth/dashboard", "", "", False) Then
                        ' Track Return Status is clicked on the returns quick-links page, again
                        ' only after the dashboard link shows that the menu is present.
                        ch.FindElementByLinkText("Track Return Status").Click()
                    End If
                Catch
                End Try
            ElseIf ch.Url.IndexOf("return.gst.gov.in/returns/auth/trackreturnstatus") >= 0 Then
                Try
                    ' temActivate records whether the search button was clicked. Errors are read
                    ' and results scraped only when it is true.
                    Dim temActivate As Boolean = False
                    ' xRetFlag must be STATUS, ARN or PERIOD. Any other value leaves temActivate
                    ' false, so this tick does nothing more and the next tick runs the same Select
                    ' again.
                    Select Case xRetFlag
                        Case "STATUS"
                            ' Each case first clicks its radio input to choose the search type.
                            ' When that click fails, for example before the page has rendered, the
                            ' case does nothing and a later tick retries.
                            If ElementClick("input", "id", "lotstatus", "", True, False) Then
                                ' The Status dropdown is set to xStatus, matched through its title
                                ' attribute, before the lotsearch3 button is clicked.
                                Call FillDropdown("Status", xStatus, 1, True, "title")
                                ' The search click happens only after the dropdown is set, and its
                                ' result decides temActivate.
                                temActivate = ElementClick("button", "id", "lotsearch3", "", False, False)
                            End If
                        Case "ARN"
                            If ElementClick("input", "id", "lotgstin", "", False, False) Then
                                ' xARN goes into the AckNum text box, and the search button is
                                ' then found by its data-ng-bind value rather than by an id.
                                FillValue("AckNum", xARN, True, "text")
                                temActivate = ElementClick("button", "data-ng-bind", "trans.LBL_SEARCH", "", False, False)
                            End If
                        Case "PERIOD"
                            If ElementClick("input", "id", "lotstate", "", False, False) Then
                                ' When xPeriod is empty, a default range is built from the current
                                ' date.
                                u = xPeriod
                                If u.Trim = "" Then
                                    ' The start month is six months back. In July, 7 - 6 = 1 gives
                                    ' 1 July of the same year. From February to June the month is
                                    ' zero or negative and DateSerial rolls into the previous
                                    ' year, so February gives DateSerial(Y, -4, 1), which is 1
                                    ' August of Y - 1. January is set directly to August of the
                                    ' prior year.
                                    Dim NYear As Integer = Date.Now.Year
                                    Dim NMonth As Integer = 0
                                    If Date.Now.Month = 1 Then
                                        NMonth = 8
                                        NYear -= 1
                                    Else
                                        NMonth = Date.Now.Month - 6
                                    End If
                                    ' The end of the range is the first day of the current month,
                                    ' and the two dates are joined with a hyphen. For the Split
                                    ' below to give exactly two parts, the format returned by
                                    ' GetDateInEntryFormat must not itself contain a hyphen.
                                    u = GetDateInEntryFormat(DateSerial(NYear, NMonth, 1), True) & "-" & GetDateInEntryFormat(DateSerial(Date.Now.Year, Date.Now.Month, 1), True)
                                End If
                                ' If u has no hyphen, DArr(1) throws and the outer Catch ends the
                                ' tick without searching.
                                Dim DArr As String() = u.ToString.Split("-")
                                Dim sup As Boolean = False
                                sup = FillDateValue("sacFromDAte", DArr(0).Trim, True, False, "", "class")
                                sup = FillDateValue("sacToDate", DArr(1).Trim, True, False, "", "class") And sup
                                ' Both the from-date and the to-date fill results decide
                                ' whether the search goes ahead.
                                If Not sup Then
                                    ' When a date fill fails, the timer is stopped for good, the
                                    ' user is asked to retry later and the session is logged out.
                                    ' The implicit wait set afterwards only changes the element
                                    ' lookup timeout.
                                    WebUrlTimer.Enabled = False
                                    MsgBox("Please try after some time...", MsgBoxStyle.Information)
                                    ch.Navigate.GoToUrl("https://services.gst.gov.in/services/logout")
                                    ch.Manage().Timeouts().ImplicitlyWait(TimeSpan.FromSeconds(5))
                                    Exit Sub
                                End If
                                temActivate = ElementClick("button", "data-ng-bind", "trans.LBL_SEARCH", "", False, False)
                            End If
                    End Select
                    If temActivate Then
                        Try
                            ' The portal's err elements are read right after the search. A
                            ' non-empty one stops the timer and its text is shown instead of the
                            ' results being scraped.
                            ErrList = ch.FindElements(By.ClassName("err"))
                            If ErrList.Count > 0 Then
                                For Each ele As OpenQA.Selenium.IWebElement In ErrList
                                    ' Each non-empty text replaces ErrMsg rather than being
                                    ' appended to it, so the last such element is the one shown.
                                    If ele.Text <> "" Then ErrMsg = ele.Text & vbCrLf
                                Next
                                ' A non-empty ErrMsg stops the timer, shows the message and writes
                                ' it to the progress label, and the results are not read.
                                If ErrMsg.Trim <> "" Then
                                    WebUrlTimer.Enabled = False
                                    MessageBox.Show(ErrMsg)
                                    lblProgress.Text = ErrMsg
                                    Exit Sub
                                End If
                            End If
                        Catch
                        End Try
                        ' IHit counts scrape attempts. The GoTo below repeats the page read until
                        ' RetArr has rows or three attempts have run.
                        Dim IHit As Integer = 0
TakePage1:
                        ' The implicit wait is set to one second so that element lookups during
                        ' the scrape wait briefly for the table to render.
                        ch.Manage().Timeouts().ImplicitlyWait(TimeSpan.FromMilliseconds(1000))
                        ' ElementPageCount gives the pager's range. With two or more entries, the
                        ' first two are read as the first and last page numbers. For example,
                        ' pages 1 to 3 call GetGSTStatusArr with 1, 2 and 3 and append each page's
                        ' rows to RetArr.
                        Dim ptCount As ArrayList = ElementPageCount("ul", "class", "pagination ng-table-pagination")
                        If ptCount.Count > 1 Then
                            Dim FromPage As Integer = Val(ptCount(0))
                            ' Val turns text that is not a number into 0, so a pager entry that
                            ' cannot be read makes the loop start or end at page 0.
                            Dim ToPage As Integer = Val(ptCount(1))
                            For PIdx As Integer = FromPage To ToPage
                                RetArr.AddRange(GetGSTStatusArr(PIdx))
                            Next
                        Else
                            ' With no pager, a single call with an empty page argument scrapes the
                            ' one visible table.
                            RetArr.AddRange(GetGSTStatusArr(""))
                        End If
                        IHit += 1
                        ' If RetArr is still empty after the first or second read, control jumps
                        ' back and reads again. After the third read the code goes on even if
                        ' RetArr is still empty.
                        If RetArr.Count = 0 And IHit < 3 Then
                            GoTo TakePage1
                        End If

                        Try
                            WebUrlTimer.Enabled = False
                            ' IsArrRetFlag decides how results leave the form. When it is set, the
                            ' form logs out and closes with the rows left in RetArr. Otherwise the
                            ' rows fill the status grid, and the grid panel replaces the captcha
                            ' panel before logout.
                            If IsArrRetFlag Then
                                ch.Navigate.GoToUrl("https://services.gst.gov.in/services/logout")
                                ch.Manage().Timeouts().ImplicitlyWait(TimeSpan.FromSeconds(5))
                                Me.Close()
                            Else
                                Call FillStatusGrid(RetArr)
                                ' The captcha panel and progress label are hidden, and the status
                                ' panel is brought forward with focus on its grid.
                                pnlCapcha.Visible = False
                                lblProgress.Visible = False
                                lblProgress.SendToBack()
                                pnlGSTStatus.Visible = True
                                pnlGSTStatus.BringToFront()
                                dgtrackStatus.Focus()
                                ch.Navigate.GoToUrl("https://services.gst.gov.in/services/logout")
                                ch.Manage().Timeouts().ImplicitlyWait(TimeSpan.FromSeconds(5))
                            End If
                        Catch
                        End Try
                    End If
                Catch
                End Try
            End If
        ElseIf OptionFlag = 4 Then
            ' Option 4 fetches the cash and credit balances in two trips from the dashboard.
            ' RetArr(0) holds the cash figures and RetArr(1) the credit figures, and RetArr.Count
            ' tells each dashboard visit which ledger to open next.
            Try
                If ch.Url.IndexOf("services.gst.gov.in/services/auth/dashboard") >= 0 Or ch.Url.IndexOf("services.gst.gov.in/services/auth/fowelcome") >= 0 Then
                    ' A five-second implicit wait lets the ledger links be found while the
                    ' dashboard renders.
                    ch.Manage().Timeouts().ImplicitlyWait(TimeSpan.FromSeconds(5))
                    ' A count of 0 opens the cash ledger, a count of 1 opens the credit ledger,
                    ' and a count of two or more shows both results.
                    If RetArr.Count = 0 Then
                        ' The anchor is first matched by its onclick value. When no such anchor is
                        ' clicked, the link text is used instead.
                        If Not ElementClick("a", "onclick", "location.href='//payment.gst.gov.in/payment/auth/ledger/cashledger'", "", False, False) Then
                            ch.FindElementByLinkText("Check Cash Balance").Click()
                        End If
                    ElseIf RetArr.Count = 1 Then
                        If Not ElementClick("a", "onclick", "location.href='//return.gst.gov.in/returns/auth/ledger/itcledger'", "", False, False) Then
                            ch.FindElementByLinkText("Credit ledger").Click()
                        End If
                    ElseIf RetArr.Count > 1 Then
                        Try
                            WebUrlTimer.Enabled = False
                            pnlCapcha.Visible = False
                            ' Two line breaks in a row become a colon and single line breaks
                            ' become " : ". So A, CRLF, CRLF, B reads "A:B", and A, CRLF, B reads
                            ' "A : B".
                            RetArr(0)(1) = RetArr(0)(1).ToString.Replace(vbCrLf & vbCrLf, ":")
                            RetArr(0)(1) = RetArr(0)(1).ToString.Replace(vbCrLf, " : ")
                            RetArr(1)(1) = RetArr(1)(1).ToString.Replace(vbCrLf & vbCrLf, ":")
                            RetArr(1)(1) = RetArr(1)(1).ToString.Replace(vbCrLf, " : ")

                            ' The same pattern with " is " turns D, CRLF, X into "D is X", and the
                            ' prefix in front names which balance the line shows.
                            RetArr(0)(2) = RetArr(0)(2).ToString.Replace(vbCrLf & vbCrLf, " is ")
                            RetArr(0)(2) = "CASH Balance as on date " & RetArr(0)(2).ToString.Replace(vbCrLf, " is ")
                            RetArr(1)(2) = RetArr(1)(2).ToString.Replace(vbCrLf & vbCrLf, " is ")
                            RetArr(1)(2) = "ITC Balance as on date " & RetArr(1)(2).ToString.Replace(vbCrLf, " is ")
                            lblProgress.Font = New Font("ARIL", 14, FontStyle.Bold)
                            ' The label shows the two cash lines followed by the two credit lines,
                            ' and after that the session logs out.
                            lblProgress.Text = RetArr(0)(1) & vbCrLf & RetArr(0)(2) & vbCrLf
                            lblProgress.Text += RetArr(1)(1) & vbCrLf & RetArr(1)(2)
                            ch.Navigate.GoToUrl("https://services.gst.gov.in/services/logout")
                            ch.Manage().Timeouts().ImplicitlyWait(TimeSpan.FromSeconds(5))
                            ' With IsArrRetFlag set, the form closes and the formatted entries
                            ' stay in RetArr. Otherwise the form stays open and shows the balances
                            ' in the label.
                            If IsArrRetFlag Then
                                Me.Close()
                            Else
                                Exit Sub
                            End If
                        Catch
                        End Try
                    End If
                ElseIf ch.Url.IndexOf("return.gst.gov.in/returns/auth/ledger/itcledger") >= 0 Then
                    ' A shorter three-second wait is used while the ledger table loads.
                    ch.Manage().Timeouts().ImplicitlyWait(TimeSpan.FromSeconds(3))
                    ' Scraping starts only once a div with class rettbl-format is present. Before
                    ' that the tick returns and a later tick checks again.
                    If ElementCheck("div", "class", "rettbl-format", "", "", False) Then
                        Try
                            ' Setting slot 1 throws when RetArr has fewer than two entries. The
                            ' Catch then adds an empty placeholder, but only when exactly one
                            ' entry, the cash result, exists, so that slot 1 can be assigned
                            ' below.
                            RetArr(1) = Nothing
                        Catch
                            If RetArr.Count = 1 Then
                                RetArr.Add("")
                            End If
                        End Try
                        Dim rAmount As New ArrayList
                        ' Every element with class col-xs-12 that has non-blank text is collected,
                        ' in the order the driver returns them.
                        For Each ele As OpenQA.Selenium.IWebElement In ch.FindElementsByClassName("col-xs-12")
                            If ele.Text.Trim <> "" Then rAmount.Add(ele.Text)
                        Next
                        If rAmount.Count > 0 Then
                            WebUrlTimer.Enabled = False
                            Try
                                ' The first three texts are dropped, and if five remain the last
                                ' two are dropped too, leaving three. The third kept text is cut
                                ' to its last space-separated word, so "Total 1,000" becomes
                                ' "1,000". If the list is too short, the removal throws inside the
                                ' Try and the list is stored as it stands.
                                rAmount.RemoveAt(0)
                                rAmount.RemoveAt(0)
                                rAmount.RemoveAt(0)
                                ' A count of 5 after three removals means that eight texts were
                                ' collected.
                                If rAmount.Count = 5 Then
                                    rAmount.RemoveAt(4)
                                    rAmount.RemoveAt(3)
                                End If
                                Dim Arr As String() = rAmount(2).ToString.Split(" ")
                                rAmount(2) = Arr(Arr.Length - 1)
                            Catch
                            End Try
                            ' The trimmed list fills slot 1. The Dashboard click and the
                            ' re-enabled timer send the next tick back to the dashboard branch,
                            ' where a count above 1 now shows both balances.
                            RetArr(1) = rAmount
                            ch.FindElementByLinkText("Dashboard").Click()
                            WebUrlTimer.Enabled = True
                        End If
                    End If
                ElseIf ch.Url.IndexOf("payment.gst.gov.in/payment/auth/ledger/cashledger") >= 0 Then
                    ch.Manage().Timeouts().ImplicitlyWait(TimeSpan.FromSeconds(3))
                    If ElementCheck("div", "class", "rettbl-format", "", "", False) Then
                        Try
                            ' Slot 0 exists only after an earlier pass. On an empty RetArr the
                            ' index throws, and the Catch adds a placeholder so that slot 0 can be
                            ' set.
                            RetArr(0) = Nothing
                        Catch
                            RetArr.Add("")
                        End Try
                        Dim rAmount As New ArrayList
                        For Each ele As OpenQA.Selenium.IWebElement In ch.FindElementsByClassName("col-xs-12")
                            If ele.Text.Trim <> "" Then rAmount.Add(ele.Text)
                        Next
                        If rAmount.Count > 0 Then
                            WebUrlTimer.Enabled = False
                            Try
                                rAmount.RemoveAt(0)
                                rAmount.RemoveAt(0)
                                rAmount.RemoveAt(0)
                                If rAmount.Count = 5 Then
                                    rAmount.RemoveAt(4)
                                    rAmount.RemoveAt(3)
                                End If
                                Dim Arr As String() = rAmount(2).ToString.Split(" ")
                                rAmount(2) = Arr(Arr.Length - 1)
                            Catch
                            End Try
                            ' With the cash list stored, the count is 1, so the next dashboard
                            ' tick opens the credit ledger.
                            RetArr(0) = rAmount
                            ch.FindElementByLinkText("Dashboard").Click()
                            WebUrlTimer.Enabled = True
                        End If
                    End If
                End If

            Catch
                ' Any failure in option 4 re-enables the timer, so the next tick tries the current
                ' page again.
                WebUrlTimer.Enabled = True
            End Try
        ElseIf OptionFlag = 5 Then
            ' Option 5 works the cash ledger. It reaches the ledger through Services and Ledgers,
            ' reads the balance, then opens the detailed ledger, fills a date range and downloads
            ' files. xR is 0 for all of these steps, 1 for the balance only, 2 for the PDF only
            ' and 3 for the CSV only.
            Try
                Dim temActivate As Boolean = False
                ' CInt throws on an xRetFlag that is not a number, and the outer Catch then ends
                ' the tick with nothing done.
                Dim xR As Integer = CInt(xRetFlag)
                ' PHit counts portal errors after the search button is clicked. It is reset on
                ' every tick, so the three-error limit applies within one tick's GoTo loop.
                Dim PHit As Integer = 0

                If ch.Url.IndexOf("services.gst.gov.in/services/auth/dashboard") >= 0 Or ch.Url.IndexOf("services.gst.gov.in/services/auth/fowelcome") >= 0 Then
                    If ElementCheck("a", "href", "//services.gst.gov.in/services/auth/dashboard", "", "", False) Then
                        ch.FindElementByLinkText("Services").Click()
                        ch.FindElementByLinkText("Ledgers").Click()
                    End If
                ElseIf ch.Url.IndexOf("services.gst.gov.in/services/auth/quicklinks/ledgers") >= 0 Then
                    ' On the ledgers quick-links page the cash ledger anchor is clicked by its
                    ' href, with its link text as the fallback.
                    If Not ElementClick("a", "href", "//payment.gst.gov.in/payment/auth/ledger/cashledger", "", False, False) Then
                        ch.FindElementByLinkText("Electronic Cash Ledger").Click()
                    End If
                ElseIf ch.Url.IndexOf("payment.gst.gov.in/payment/auth/ledger/cashledger") >= 0 Then
                    Try
                        ' The balance is read only for xR 0 or 1. For 2 or 3 the code goes
                        ' straight on to the detailed ledger.
                        If xR = 1 Or xR = 0 Then
                            Dim rAmount As New ArrayList
                            For Each ele As OpenQA.Selenium.IWebElement In ch.FindElementsByClassName("col-xs-12")
                                If ele.Text.Trim <> "" Then rAmount.Add(ele.Text)
                            Next
                            If rAmount.Count > 0 Then
                                WebUrlTimer.Enabled = False
                                Try
                                    rAmount.RemoveAt(0)
                                    rAmount.RemoveAt(0)
                                    rAmount.RemoveAt(0)
                                    If rAmount.Count = 5 Then
                                        rAmount.RemoveAt(4)
                                        rAmount.RemoveAt(3)
                                    End If
                                    Dim Arr As String() = rAmount(2).ToString.Split(" ")
                                    rAmount(2) = Arr(Arr.Length - 1)
                                Catch
                                End Try
                                RetArr.Add(rAmount) 'For Main Cash Balance
                                ' With xR = 1 the job ends here: the timer is turned off and the
                                ' session logs out.
                                If xR = 1 Then
                                    WebUrlTimer.Enabled = False
                                    ch.Navigate.GoToUrl("https://services.gst.gov.in/services/logout")
                                    ch.Manage().Timeouts().ImplicitlyWait(TimeSpan.FromSeconds(5))
                                    Exit Sub
                                End If
                            End If
                        End If
                    Catch
                    End Try

                    Try
                        ' The detailed-ledger link is looked for by a relative href. If it is not
                        ' found, the Electronic Cash Ledger text link is clicked.
                        If Not ElementClick("a", "href", "/payment/auth/ledger/detailedledger", "", False, False) Then
                            ch.FindElementByLinkText("Electronic Cash Ledger").Click()
                        End If
                    Catch
                    End Try
                    ' The balance read stopped the timer, so it is turned back on here and the
                    ' next tick lands in the detailed-ledger branch.
                    WebUrlTimer.Enabled = True
                ElseIf ch.Url.IndexOf("payment.gst.gov.in/payment/auth/ledger/detailedledger") >= 0 Then
                    ' Clicking the from-date box confirms that the form is ready. When xPeriod is
                    ' empty, the same default six-month range as the status search is used.
                    If ElementClick("input", "id", "chlg_frdt", "", False, False) Then
                        u = xPeriod
                        If u.Trim = "" Then
                            Dim NYear As Integer = Date.Now.Year
                            Dim NMonth As Integer = 0
                            If Date.Now.Month = 1 Then
                                NMonth = 8
                                NYear -= 1
                            Else
                                NMonth = Date.Now.Month - 6
                            End If
                            u = GetDateInEntryFormat(DateSerial(NYear, NMonth, 1), True) & "-" & GetDateInEntryFormat(DateSerial(Date.Now.Year, Date.Now.Month, 1), True)
                        End If
PeriodFill:
                        Dim DArr As String() = u.ToString.Split("-")
                        Dim sup As Boolean = False
                        ' As in the status search, both fill results are tested.
                        sup = FillDateValue("chlg_frdt", DArr(0).Trim, True, False, "", "class")
                        sup = FillDateValue("chlg_todt", DArr(1).Trim, True, False, "", "class") And sup
                        If Not sup Then
                            WebUrlTimer.Enabled = False
                            MsgBox("Please try after some time...", MsgBoxStyle.Information)
                            ch.Navigate.GoToUrl("https://services.gst.gov.in/services/logout")
                            ch.Manage().Timeouts().ImplicitlyWait(TimeSpan.FromSeconds(5))
                            Exit Sub
                        End If
                        ' The search starts with the button bound to trans.LBL_GO, and its result
                        ' decides whether the errors and downloads below run.
                        temActivate = ElementClick("button", "data-ng-bind", "trans.LBL_GO", "", False, False)

                    End If
                    If temActivate Then
                        ' The timer stays off from here on. Thread.Sleep in the waits below blocks
                        ' the thread running this tick while it waits.
                        WebUrlTimer.Enabled = False
                        Try
                            ErrList = ch.FindElements(By.ClassName("err"))
                            If ErrList.Count > 0 Then
                                ' ErrMsg is cleared first so that only errors from this search
                                ' count, and each non-empty text overwrites it.
                                ErrMsg = ""
                                For Each ele As OpenQA.Selenium.IWebElement In ErrList
                                    If ele.Text <> "" Then ErrMsg = ele.Text & vbCrLf
                                Next
                                If ErrMsg.Trim <> "" Then
                                    PHit += 1
                                    If PHit >= 3 Then
                                        MessageBox.Show(ErrMsg)
                                        lblProgress.Text = ErrMsg
                                        Exit Sub
                                    End If
                                    GetElement("chlg_frdt", False).Clear()
                                    GetElement("chlg_todt", False).Clear()
                                    ' On a portal error both date fields are cleared and the same
                                    ' period text is entered again, until the third error is shown.
                                    GoTo PeriodFill
                                End If
                            End If
                        Catch
                        End Try
                        Try
                            If xR = 2 Or xR = 0 Then
                                ' Old copies are deleted first because the wait loops only test
                                ' whether the file name exists. A leftover file would end the wait
                                ' at once.
                                If My.Computer.FileSystem.FileExists(DOWNLOADPATH & "\ElectronicCashLedger.pdf") Then
                                    My.Computer.FileSystem.DeleteFile(DOWNLOADPATH & "\ElectronicCashLedger.pdf")
                                End If
                            End If
                            If xR = 3 Or xR = 0 Then
                                If My.Computer.FileSystem.FileExists(DOWNLOADPATH & "\Electronic_Cash_Ledger.csv") Then
                                    My.Computer.FileSystem.DeleteFile(DOWNLOADPATH & "\Electronic_Cash_Ledger.csv")
                                End If
                            End If
                        Catch
                        End Try
                        If xR = 2 Or xR = 0 Then
                            ' The outer loop retries the click until the button is found. The
                            ' inner loop exits once the file exists. ImplicitlyWait only sets the
                            ' element lookup timeout and does not pause, so each pass sleeps a
                            ' second and both loops together give up after 60 passes.
                            Dim xWait As Integer = 0
                            Do
                                ' The wait looks for ElectronicCashLedger.pdf, so the success
                                ' message appears only if the browser saves into DOWNLOADPATH
                                ' under that name.
                                If ElementClick("button", "id", "pdf", "", False, False) Then
                                    Do
                                        ch.Manage().Timeouts().ImplicitlyWait(TimeSpan.FromMilliseconds(1000))
                                        If My.Computer.FileSystem.FileExists(DOWNLOADPATH & "\ElectronicCashLedger.pdf") Then
                                            MsgBox(" Electronic Cash Ledger Details PDF file downloaded !" & vbCrLf & "Filepath:" & DOWNLOADPATH & "\ElectronicCashLedger.pdf", MsgBoxStyle.Information)
                                            Exit Do
                                        End If
                                        System.Threading.Thread.Sleep(1000)
                                        xWait += 1
                                    Loop While xWait < 60
                                    ' This Exit Do leaves the outer loop once the inner wait ends,
                                    ' whether the file arrived or the count ran out, so the button
                                    ' is clicked at most once.
                                    Exit Do
                                End If
                                System.Threading.Thread.Sleep(1000)
                                xWait += 1
                            Loop While xWait < 60
                        End If
                        If xR = 3 Or xR = 0 Then
                            ' A fresh counter gives the CSV its own 60 passes, separate from the
                            ' PDF wait.
                            Dim xWait As Integer = 0
                            Do
                                If ElementClick("button", "id", "excel", "", False, False) Then
                                    Do
                                        ch.Manage().Timeouts().ImplicitlyWait(TimeSpan.FromMilliseconds(1000))
                                        If My.Computer.FileSystem.FileExists(DOWNLOADPATH & "\Electronic_Cash_Ledger.csv") Then
                                            MsgBox(" Electronic Cash Ledger Details CSV file downloaded !" & vbCrLf & "Filepath:" & DOWNLOADPATH & "\Electronic_Cash_Ledger.csv", MsgBoxStyle.Information)
                                            Exit Do
                                        End If
                                        System.Threading.Thread.Sleep(1000)
                                        xWait += 1
                                    Loop While xWait < 60
                                    Exit Do
                                End If
                                System.Threading.Thread.Sleep(1000)
                                xWait += 1
                            Loop While xWait < 60
                        End If
                        ' After both waits, whether they succeeded or timed out, the session logs
                        ' out and the timer stays off, which ends the job.
                        ch.Navigate.GoToUrl("https://services.gst.gov.in/services/logout")
                        ch.Manage().Timeouts().ImplicitlyWait(TimeSpan.FromSeconds(5))
                        WebUrlTimer.Enabled = False
                        Exit Sub
                    End If
                End If

            Catch
            End Try
        ElseIf OptionFlag = 6 Then
            ' Option 6 follows the same steps for the electronic credit ledger, with xR taken from
            ' xStatus instead of xRetFlag. The values mean the same: 0 for everything, 1 for the
            ' balance only, 2 for the PDF and 3 for the CSV.
            Try
                Dim temActivate As Boolean = False
                ' CInt throws on an xStatus that is not a number, and the Catch at the end of this
                ' branch swallows it, so nothing happens on that tick.
                Dim xR As Integer = CInt(xStatus)
                Dim PHit As Integer = 0
                If ch.Url.IndexOf("services.gst.gov.in/services/auth/dashboard") >= 0 Or ch.Url.IndexOf("services.gst.gov.in/services/auth/fowelcome") >= 0 Then
                    If ElementCheck("a", "href", "//services.gst.gov.in/services/auth/dashboard", "", "", False) Then
                        ch.FindElementByLinkText("Services").Click()
                        ch.FindElementByLinkText("Ledgers").Click()
                    End If
                ElseIf ch.Url.IndexOf("services.gst.gov.in/services/auth/quicklinks/ledgers") >= 0 Then
                    ' The credit ledger anchor is matched by its href, with the Electronic Credit
                    ' Ledger link text as the fallback.
                    If Not ElementClick("a", "href", "//return.gst.gov.in/returns/auth/ledger/itcledger", "", False, False) Then
                        ch.FindElementByLinkText("Electronic Credit Ledger").Click()
                    End If
                ElseIf ch.Url.IndexOf("return.gst.gov.in/returns/auth/ledger/itcledger") >= 0 Then
                    Try
                        ' The balance scrape trims the col-xs-12 texts in the same way as the cash
                        ' branch and appends the list to RetArr.
                        If xR = 1 Or xR = 0 Then
                            Dim rAmount As New ArrayList
                            For Each ele As OpenQA.Selenium.IWebElement In ch.FindElementsByClassName("col-xs-12")
                                If ele.Text.Trim <> "" Then rAmount.Add(ele.Text)
                            Next
                            If rAmount.Count > 0 Then
                                WebUrlTimer.Enabled = False
                                Try
                                    rAmount.RemoveAt(0)
                                    rAmount.RemoveAt(0)
                                    rAmount.RemoveAt(0)
                                    If rAmount.Count = 5 Then
                                        rAmount.RemoveAt(4)
                                        rAmount.RemoveAt(3)
                                    End If
                                    Dim Arr As String() = rAmount(2).ToString.Split(" ")
                                    rAmount(2) = Arr(Arr.Length - 1)
                                Catch
                                End Try
                                RetArr.Add(rAmount)
                                If xR = 1 Then
                                    WebUrlTimer.Enabled = False
                                    ch.Navigate.GoToUrl("https://services.gst.gov.in/services/logout")
                                    ch.Manage().Timeouts().ImplicitlyWait(TimeSpan.FromSeconds(5))
                                    Exit Sub
                                End If
                            End If
                        End If
                    Catch
                    End Try

                    Try
                        ' From the credit ledger the detailed ledger is opened by its relative
                        ' href, and the fallback clicks Electronic Credit Ledger again.
                        If Not ElementClick("a", "href", "/returns/auth/ledger/detailedledger", "", False, False) Then
                            ch.FindElementByLinkText("Electronic Credit Ledger").Click()
                        End If
                    Catch
                    End Try
                    WebUrlTimer.Enabled = True
                ElseIf ch.Url.IndexOf("return.gst.gov.in/returns/auth/ledger/detailedledger") >= 0 Then
                    ' The sumlg_frdt box must be clickable before the range is filled, and an
                    ' empty xPeriod gives the same six-month default.
                    If ElementClick("input", "id", "sumlg_frdt", "", False, False) Then
                        u = xPeriod
                        If u.Trim = "" Then
                            Dim NYear As Integer = Date.Now.Year
                            Dim NMonth As Integer = 0
                            If Date.Now.Month = 1 Then
                                NMonth = 8
                                NYear -= 1
                            Else
                                NMonth = Date.Now.Month - 6
                            End If
                            u = GetDateInEntryFormat(DateSerial(NYear, NMonth, 1), True) & "-" & GetDateInEntryFormat(DateSerial(Date.Now.Year, Date.Now.Month, 1), True)
                        End If
PeriodFill1:
                        Dim DArr As String() = u.ToString.Split("-")
                        Dim sup As Boolean = False
                        sup = FillDateValue("sumlg_frdt", DArr(0).Trim, True, False, "", "class")
                        sup = FillDateValue("sumlg_todt", DArr(1).Trim, True, False, "", "class") And sup
                        If Not sup Then
                            WebUrlTimer.Enabled = False
                            MsgBox("Please try after some time...", MsgBoxStyle.Information)
                            ch.Navigate.GoToUrl("https://services.gst.gov.in/services/logout")
                            ch.Manage().Timeouts().ImplicitlyWait(TimeSpan.FromSeconds(5))
                            Exit Sub
                        End If
                        temActivate = ElementClick("button", "data-ng-bind", "trans.LBL_GO", "", False, False)
                    End If
                    ' Errors after the search button are handled as in option 5. Three errors in
                    ' one tick stop with a message, and fewer clear the dates and retry.
                    If temActivate Then
                        WebUrlTimer.Enabled = False
                        Try
                            ErrList = ch.FindElements(By.ClassName("err"))
                            If ErrList.Count > 0 Then
                                ErrMsg = ""
                                For Each ele As OpenQA.Selenium.IWebElement In ErrList
                                    If ele.Text <> "" Then ErrMsg = ele.Text & vbCrLf
                                Next
                                If ErrMsg.Trim <> "" Then
                                    PHit += 1
                                    If PHit >= 3 Then
                                        MessageBox.Show(ErrMsg)
                                        lblProgress.Text = ErrMsg
                                        Exit Sub
                                    End If
                                    GetElement("sumlg_frdt", False).Clear()
                                    GetElement("sumlg_todt", False).Clear()
                                    ' On a portal error the credit-ledger dates are cleared and
                                    ' the same period is filled again, until the third error is shown.
                                    GoTo PeriodFill1
                                End If
                            End If
                        Catch
                        End Try
                        Try
                            If xR = 2 Or xR = 0 Then
                                ' Existing output files are removed so that the existence checks
                                ' below detect only a fresh download.
                                If My.Computer.FileSystem.FileExists(DOWNLOADPATH & "\ElectronicCreditLedger.pdf") Then
                                    My.Computer.FileSystem.DeleteFile(DOWNLOADPATH & "\ElectronicCreditLedger.pdf")
                                End If
                            End If

                            If xR = 3 Or xR = 0 Then
                                If My.Computer.FileSystem.FileExists(DOWNLOADPATH & "\ElectronicCreditLedger.csv") Then
                                    My.Computer.FileSystem.DeleteFile(DOWNLOADPATH & "\ElectronicCreditLedger.csv")
                                End If
                            End If
                        Catch
                        End Try
                        If xR = 2 Or xR = 0 Then
                            Dim xWait As Integer = 0
                            Do
                                ' For the PDF, the button with id expandall is clicked, and the
                                ' wait then watches for ElectronicCreditLedger.pdf.
                                If ElementClick("button", "id", "expandall", "", False, False) Then
                                    Do
                                        ch.Manage().Timeouts().ImplicitlyWait(TimeSpan.FromMilliseconds(1000))
                                        If My.Computer.FileSystem.FileExists(DOWNLOADPATH & "\ElectronicCreditLedger.pdf") Then
                                            MsgBox(" Electronic Credit Ledger Details PDF file downloaded !" & vbCrLf & "Filepath:" & DOWNLOADPATH & "\ElectronicCreditLedger.pdf", MsgBoxStyle.Information)
                                            Exit Do
                                        End If
                                        System.Threading.Thread.Sleep(1000)
                                        xWait += 1
                                    Loop While xWait < 60
                                    Exit Do
                                End If
                                System.Threading.Thread.Sleep(1000)
                                xWait += 1
                            Loop While xWait < 60
                        End If
                        If xR = 3 Or xR = 0 Then
                            Dim xWait As Integer = 0
                            Do
                                ' The CSV download starts from the button calling downloadExcel().
                                ' Its file name has no underscores, unlike the cash ledger's CSV.
                                If ElementClick("button", "data-ng-click", "downloadExcel()", "", False, False) Then
                                    Do
                                        ch.Manage().Timeouts().ImplicitlyWait(TimeSpan.FromMilliseconds(1000))
                                        If My.Computer.FileSystem.FileExists(DOWNLOADPATH & "\ElectronicCreditLedger.csv") Then
                                            MsgBox(" Electronic Credit Ledger Details CSV file downloaded !" & vbCrLf & "Filepath:" & DOWNLOADPATH & "\ElectronicCreditLedger.csv", MsgBoxStyle.Information)
                                            Exit Do
                                        End If
                                        System.Threading.Thread.Sleep(1000)
                                        xWait += 1
                                    Loop While xWait < 60
                                    Exit Do
                                End If
                                System.Threading.Thread.Sleep(1000)
                                xWait += 1
                            Loop While xWait < 60
                        End If
                        ' Both waits are over, so the timer stays off and the session logs out.
                        WebUrlTimer.Enabled = False
                        ch.Navigate.GoToUrl("https://services.gst.gov.in/services/logout")
                        ch.Manage().Timeouts().ImplicitlyWait(TimeSpan.FromSeconds(5))
                        Exit Sub
                    End If
                End If

            Catch
            End Try
        ElseIf OptionFlag = 7 Then
            ' Option 7 downloads the electronic liability register for one financial year and
            ' month. It reaches the register through Ledgers, the register page and its
            ' return-related part. xR comes from xStatus: 0 gives both files, 2 the PDF and 3 the
            ' CSV, and 1 downloads neither file but still logs out.
            Try
                Dim temActivate As Boolean = False
                Dim xR As Integer = CInt(xStatus)
                Dim PHit As Integer = 0
                If ch.Url.IndexOf("services.gst.gov.in/services/auth/dashboard") >= 0 Or ch.Url.IndexOf("services.gst.gov.in/services/auth/fowelcome") >= 0 Then
                    If ElementCheck("a", "href", "//services.gst.gov.in/services/auth/dashboard", "", "", False) Then
                        ch.FindElementByLinkText("Services").Click()
                        ch.FindElementByLinkText("Ledgers").Click()
                    End If
                ElseIf ch.Url.IndexOf("services.gst.gov.in/services/auth/quicklinks/ledgers") >= 0 Then
                    If Not ElementClick("a", "href", "//return.gst.gov.in/returns/auth/ledger/taxledger", "", False, False) Then
                        ch.FindElementByLinkText("Electronic Liability Register").Click()
                    End If
                ElseIf ch.Url.IndexOf("return.gst.gov.in/returns/auth/ledger/taxledger") >= 0 Then
                    ' On the register page the detailed ledger link is matched by its href, or
                    ' else by its link text.
                    If Not ElementClick("a", "href", "/returns/auth/ledger/taxdetailedledger", "", False, False) Then
                        ch.FindElementByLinkText("Part -1 Return related liabilities").Click()
                    End If
                ElseIf ch.Url.IndexOf("return.gst.gov.in/returns/auth/ledger/taxdetailedledger") >= 0 Then
                    ' The finyr select being clickable shows that the form has loaded.
                    If ElementClick("select", "id", "finyr", "", False, False) Then
Label:
                        ' The financial year text is xPeriod, a hyphen, then xPeriod's third and
                        ' fourth characters plus one. For example, "2023" gives Mid = "23", then
                        ' 23 + 1 = 24, so v = "2023-24".
                        Dim v As String = xPeriod & "-" & (Val(Mid(xPeriod, 3, 2)) + 1)
                        ' The year is chosen first, then the month dropdown takes xMonth as given,
                        ' and then the search button calling taxdetailldgr() is clicked.
                        FillDropdown("finyr", v, 1, True, "")
                        FillDropdown("month", xMonth, 1, True, "")
                        temActivate = ElementClick("button", "data-ng-click", "taxdetailldgr()", "", False, False)
                    End If
                    If temActivate Then
                        WebUrlTimer.Enabled = False
                        Try
                            ErrList = ch.FindElements(By.ClassName("err"))
                            If ErrList.Count > 0 Then
                                ErrMsg = ""
                                For Each ele As OpenQA.Selenium.IWebElement In ErrList
                                    ' Texts containing NOTE in any case are passed over, so only
                                    ' other non-empty texts become ErrMsg.
                                    If ele.Text.ToUpper.IndexOf("NOTE") >= 0 Then
                                    ElseIf ele.Text <> "" Then
                                        ErrMsg = ele.Text & vbCrLf
                                    End If
                                Next
                                If ErrMsg.Trim <> "" Then
                                    PHit += 1
                                    If PHit >= 3 Then
                                        MessageBox.Show(ErrMsg)
                                        lblProgress.Text = ErrMsg
                                        Exit Sub
                                    End If
                                    ' A real error goes back and selects the year and month again
                                    ' before searching once more, until the third error is shown.
                                    GoTo Label
                                End If
                            End If
                        Catch
                        End Try
                        ' As before, old outputs are deleted first so the existence checks see
                        ' only the new file. The CSV name contains both spaces and underscores and
                        ' must match exactly.
                        Try
                            If xR = 2 Or xR = 0 Then
                                If My.Computer.FileSystem.FileExists(DOWNLOADPATH & "\ElectronicLiabilityRegister.pdf") Then
                                    My.Computer.FileSystem.DeleteFile(DOWNLOADPATH & "\ElectronicLiabilityRegister.pdf")
                                End If
                            End If
                            If xR = 3 Or xR = 0 Then
                                If My.Computer.FileSystem.FileExists(DOWNLOADPATH & "\Electronic Liability Register Electronic_Liability_Register.csv") Then
                                    My.Computer.FileSystem.DeleteFile(DOWNLOADPATH & "\Electronic Liability Register Electronic_Liability_Register.csv")
                                End If
                            End If
                        Catch
                        End Try
                        If xR = 2 Or xR = 0 Then
                            Dim xWait As Integer = 0
                            Do
                                ' The PDF download starts from the button calling rtdtlpdf().
                                If ElementClick("button", "data-ng-click", "rtdtlpdf()", "", False, False) Then
                                    Do
                                        ch.Manage().Timeouts().ImplicitlyWait(TimeSpan.FromMilliseconds(1000))
                                        If My.Computer.FileSystem.FileExists(DOWNLOADPATH & "\ElectronicLiabilityRegister.pdf") Then
                                            MsgBox(" Electronic Libility Ledger Details PDF file downloaded !" & vbCrLf & "Filepath:" & DOWNLOADPATH & "\ElectronicLiabilityRegister.pdf", MsgBoxStyle.Information)
                                            Exit Do
                                        End If
                                        System.Threading.Thread.Sleep(1000)
                                        xWait += 1
                                    Loop While xWait < 60
                                    Exit Do
                                End If
                                System.Threading.Thread.Sleep(1000)
                                xWait += 1
                            Loop While xWait < 60
                        End If
                        If xR = 3 Or xR = 0 Then
                            Dim xWait As Integer = 0
                            Do
                                ' This CSV button is found by the same downloadExcel() handler
                                ' name as the credit ledger's CSV button.
                                If ElementClick("button", "data-ng-click", "downloadExcel()", "", False, False) Then
                                    Do
                                        ch.Manage().Timeouts().ImplicitlyWait(TimeSpan.FromMilliseconds(1000))
                                        If My.Computer.FileSystem.FileExists(DOWNLOADPATH & "\Electronic Liability Register Electronic_Liability_Register.csv") Then
                                            MsgBox(" Electronic Libility Ledger Details CSV file downloaded !" & vbCrLf & "Filepath:" & DOWNLOADPATH & "\Electronic Liability Register Electronic_Liability_Register.csv", MsgBoxStyle.Information)
                                            Exit Do
                                        End If
                                        System.Threading.Thread.Sleep(1000)
                                        xWait += 1
                                    Loop While xWait < 60
                                    Exit Do
                                End If
                                System.Threading.Thread.Sleep(1000)
                                xWait += 1
                            Loop While xWait < 60
                        End If
                        ' The job is over after both waits, so the timer stays off and the session
                        ' logs out.
                        WebUrlTimer.Enabled = False
                        ch.Navigate.GoToUrl("https://services.gst.gov.in/services/logout")
                        ch.Manage().Timeouts().ImplicitlyWait(TimeSpan.FromSeconds(5))
                        Exit Sub
                    End If
                End If

            Catch
            End Try
        ElseIf OptionFlag = 1 Then
            ' Option 1 reads the taxpayer's own profile. It logs in, clicks View Profile on the
            ' dashboard, then scrapes the profile page into labels and grids before logging out.
            If ch.Url.IndexOf("services.gst.gov.in/services/login") >= 0 Then
                If WebElementCheck("input", "id", "username", "", "", 1, False) Then
                    WebUrlTimer.Enabled = False
                    FillElementValue("username", CurUsername, True, False, False, True, "")
                    Try
                        FillElementValue("user_pass", CurPassword, False, False, False, True, "")
                    Catch
                    End Try
                    second = 0
                    Call CapchaTimer.Start()
                End If
            ElseIf ch.Url.IndexOf("services.gst.gov.in/services/auth/dashboard") >= 0 Or ch.Url.IndexOf("services.gst.gov.in/services/auth/fowelcome") >= 0 Then
                Try
                    If ElementCheck("a", "href", "//services.gst.gov.in/services/auth/dashboard", "", "", False) Then
                        ' View Profile is clicked from the dashboard once the dashboard link is
                        ' present, and a failed click is left for the next tick.
                        ch.FindElementByLinkText("View Profile").Click()
                    End If
                Catch
                End Try
            ElseIf ch.Url.IndexOf("services.gst.gov.in/services/auth/myprofile") >= 0 Then
                ' hit counts profile reads for the retry below. The timer is stopped so that no
                ' other tick runs while this page is processed.
                Dim hit As Integer = 0
                WebUrlTimer.Stop()
TakeAgain:
                ' GetProfileArr replaces RetArr. RetArr(0) is read as alternating labels and
                ' values, and RetArr(1) and RetArr(2) fill the two grids.
                RetArr = GetProfileArr()
                If RetArr.Count > 0 Then
                    ' pArr is the label and value list from the first entry, and hit counts how
                    ' many reads have run.
                    Dim pArr As ArrayList = RetArr(0)
                    hit += 1
                    Try
                        ' AndAlso stops at the first false operand. While pArr is empty and hit is
                        ' below three, pArr(0) throws and the Catch reads the profile again.
                        If pArr.Count = 0 AndAlso hit < 3 AndAlso pArr(0).ToString <> "" Then
                            GoTo TakeAgain
                        End If
                    Catch
                        GoTo TakeAgain
                    End Try
                    Dim ele As OpenQA.Selenium.IWebElement
                    Try
                        ' Manage API Access is opened to see whether the Yes radio is selected.
                        ' That boolean is appended to RetArr and the page returns to My Profile.
                        ' Any failure skips this step and leaves RetArr without the flag.
                        ch.FindElementByLinkText("Manage API Access").Click()
                        System.Threading.Thread.Sleep(1000)
                        ele = ch.FindElementByXPath("//input[@title='Yes']")
                        RetArr.Add(ele.Selected)
                        ch.FindElementByLinkText("My Profile").Click()
                        System.Threading.Thread.Sleep(1000)
                    Catch
                    End Try

                    ' A label found at Idx is matched without regard to case, and the item after
                    ' it is shown as its value. Labels not listed are ignored, and each value is
                    ' also checked as a possible label.
                    For Idx As Integer = 0 To pArr.Count - 1
                        Select Case pArr(Idx).ToString.ToUpper
                            Case "GSTIN/UIN".ToUpper
                                lblGSTIN.Text = pArr(Idx + 1)
                            Case "Legal Name of Business".ToUpper
                                lblName.Text = pArr(Idx + 1)
                            Case "Centre Jurisdiction".ToUpper
                                lblCenterJuri.Text = pArr(Idx + 1)
                            Case "State Jurisdiction".ToUpper
                                lblStateJuri.Text = pArr(Idx + 1)
                            Case "Date of registration".ToUpper
                                Label7.Text = pArr(Idx + 1)
                            Case "Constitution of Business".ToUpper
                                lblConstBuss.Text = pArr(Idx + 1)
                            Case "Taxpayer Type".ToUpper
                                lblTaxPayer.Text = pArr(Idx + 1)
                            Case "GSTIN / UIN Status".ToUpper
                                lblStatus.Text = pArr(Idx + 1)
                            Case "Compliance Rating".ToUpper
                                lblCompRating.Text = pArr(Idx + 1)
                        End Select
                    Next
                    Try
                        ' Each entry of RetArr(1) and RetArr(2) becomes one grid row. A missing
                        ' list throws, and the Catch leaves the rest of the grids unfilled.
                        pArr = RetArr(1)
                        dgPropName.Rows.Clear()
                        For Idx As Integer = 0 To pArr.Count - 1
                            dgPropName.Rows.Add(pArr(Idx))
                        Next

                        pArr = RetArr(2)
                        dgBussActive.Rows.Clear()
                        For Idx As Integer = 0 To pArr.Count - 1
                            dgBussActive.Rows.Add(pArr(Idx))
                        Next
                    Catch
                    End Try
                    Try
                        ' The API flag is read at index 8, so it matches the boolean added above
                        ' only when GetProfileArr returned eight entries. A failed read leaves
                        ' both radio buttons as they were, and both are disabled so the display
                        ' cannot be changed.
                        Dim APIYes As Boolean = RetArr(8)
                        rdAPIYes.Checked = IIf(APIYes, True, False)
                        rdAPINo.Checked = IIf(APIYes = False, True, False)
                        rdAPIYes.Enabled = False
                        rdAPINo.Enabled = False
                    Catch
                    End Try
                    Try
                        ' Logout is attempted before the panels switch, and a failed logout does
                        ' not stop the display.
                        ch.Navigate.GoToUrl("https://services.gst.gov.in/services/logout")
                    Catch
                    End Try
                    ' The captcha panel and progress label give way to the profile panels.
                    pnlCapcha.Visible = False
                    pnlProfileDet.Visible = True
                    pnlProfile.Visible = True
                    lblProgress.Visible = False
                    lblProgress.SendToBack()
                    pnlProfileDet.BringToFront()
                End If
            End If
        ElseIf OptionFlag = 2 Then ' Challan
            ' Option 2 opens Create Challan. It logs in, follows the dashboard button to the
            ' payment area, clicks Create Challan and reports any portal errors.
            If ch.Url.IndexOf("services.gst.gov.in/services/login") >= 0 Then
                If ElementCheck("input", "id", "username", "", "", False) Then
                    WebUrlTimer.Enabled = False
                    FillElementValue("username", CurUsername, True, False, False, True, "")
                    Try
                        FillElementValue("user_pass", CurPassword, False, False, False, True, "")
                    Catch
                    End Try
                    second = 0
                    Call CapchaTimer.Start()
                End If
            ElseIf ch.Url.IndexOf("services.gst.gov.in/services/auth/dashboard") >= 0 Or ch.Url.IndexOf("services.gst.gov.in/services/auth/fowelcome") >= 0 Then
                Try
                    If ElementCheck("a", "href", "//services.gst.gov.in/services/auth/dashboard", "", "", False) Then
                        ' The dashboard button whose onclick leads to the payment area is clicked,
                        ' so the next tick sees the payment URL.
                        ElementClick("button", "onclick", "location.href='//payment.gst.gov.in/payment/auth/'", "", False, False)
                    End If
                Catch
                End Try
            ElseIf ch.Url.IndexOf("payment.gst.gov.in/payment/auth/") >= 0 Then
                Try
                    ' The timer is stopped right after Create Challan is clicked, so later ticks
                    ' do not repeat this branch.
                    ch.FindElementByLinkText("Create Challan").Click()
                    WebUrlTimer.Enabled = False
                    Dim challanMsg As String = ""
                    ' Every non-empty err text is added to RetArr and appended as a line of
                    ' challanMsg. Any error is shown and then the form closes.
                    For Each ele As OpenQA.Selenium.IWebElement In ch.FindElementsByClassName("err")
                        If ele.Text <> "" Then
                            RetArr.Add(ele.Text)
                            challanMsg &= ele.Text & vbCrLf
                        End If
                    Next
                    If RetArr.Count > 0 Then
                        lblProgress.Text = challanMsg
                        MessageBox.Show(challanMsg)
                        Me.Close()
                    Else
                        ' Without errors, the label tells the user to press Proceed again if the
                        ' challan was not filled, and the browser window is moved to the position
                        ' held in ZeroSize.
                        lblProgress.Text = "Challan filled successfully ..." & vbCrLf & "If not filled, Press 'Proceed' button again ..." & vbCrLf & "Otherwise close this form ..."
                        ch.Manage().Window.Position = ZeroSize
                    End If
                Catch
                End Try
            End If
        ElseIf ch.Url.IndexOf("services.gst.gov.in/services/searchtp") >= 0 Then
            ' This branch is reached only when OptionFlag is not 1 to 7. On the taxpayer search
            ' result page, once the lottable div exists, every non-empty p text is read as
            ' alternating labels and values.
            If ElementCheck("div", "id", "lottable", "", "", False) Then
                Try
                    ErrList = ch.FindElements(By.TagName("p"))
                    ' RetArr is cleared only when the lookup succeeds. If the lookup throws, the
                    ' loop below walks ErrList as an earlier step left it.
                    RetArr.Clear()
                Catch
                End Try
                For Each ele As OpenQA.Selenium.IWebElement In ErrList
                    If ele.Text <> "" Then
                        RetArr.Add(ele.Text)
                    End If
                Next
                ' At least one paragraph stops the timer and fills the labels.
                If RetArr.Count > 0 Then
                    WebUrlTimer.Stop()
                    Try
                        ' Label texts are upper-cased and trimmed before matching, and the value
                        ' is taken from the paragraph that follows.
                        For Idx As Integer = 0 To RetArr.Count - 1
                            Select Case RetArr(Idx).ToString.ToUpper.Trim
                                Case "GSTIN/UIN".ToUpper
                                    lblGSTN.Text = RetArr(Idx + 1)
                                Case "Legal Name of Business".ToUpper
                                    lblLegalName.Text = RetArr(Idx + 1)
                                Case "Centre Jurisdiction".ToUpper
                                    lblCJurisdiction.Text = RetArr(Idx + 1)
                                Case "State Jurisdiction".ToUpper
                                    lblSJursidiction.Text = RetArr(Idx + 1)
                                Case "Date of registration".ToUpper
                                    lblDtReg.Text = RetArr(Idx + 1)
                                Case "Constitution of Business".ToUpper
                                    lblConBuss.Text = RetArr(Idx + 1)
                                Case "Taxpayer Type".ToUpper
                                    lblPayerType.Text = RetArr(Idx + 1)
                                Case "GSTIN / UIN Status".ToUpper
                                    lblGSTINStatus.Text = RetArr(Idx + 1)
                                Case "Date of Cancellation".ToUpper
                                    lblDtCancel.Text = RetArr(Idx + 1)
                                Case "Nature of Business Activities".ToUpper
                                    lblBusActivities.Text = RetArr(Idx + 1)
                                    ' The business activities value is stored in its label, but
                                    ' that label is hidden.
                                    lblBusActivities.Visible = False
                            End Select
                        Next
                        pnlCapcha.SendToBack()
                        lblProgress.SendToBack()
                        pnlGSTN.Visible = True
                        pnlGSTN.BringToFront()
                        ' UpdateVerifyDetail is called with xTabId after the panel is shown. A
                        ' failure anywhere in the label loop skips this call.
                        Call UpdateVerifyDetail(xTabId)
                    Catch
                    End Try
                    ' ToUpper runs before the Replace, so an "&amp;" in the name has already
                    ' become "&AMP;" and has to be matched in that form. Replace makes a single
                    ' pass over the text, so three spaces become two and four spaces also become
                    ' two.
                    lblLegalName.Text = lblLegalName.Text.ToUpper.Trim.Replace("&AMP;", "&").Replace("  ", " ")
                    ' The fourth non-empty paragraph is shown with " Valid " appended. With fewer
                    ' than four paragraphs the label is left as it was.
                    Try
                        lblProgress.Text = RetArr(3) & " Valid "
                    Catch
                    End Try
                End If
            End If
        ElseIf ElementCheck("input", "name", "for_gstin", "", "", False) Then
            WebUrlTimer.Stop()
            FillValue("for_gstin", CheckGSTIN, True, "text")
            second = 0
            Call CapchaTimer.Start()
            ' Bringing the form forward and focusing txt_code puts the cursor where the user types
            ' the captcha code.
            Me.BringToFront()
            Me.Focus()
            txt_code.Focus()
            ' RetArr and ErrMsg are reset so that only the errors shown on this page are gathered.
            RetArr.Clear()
            ErrMsg = ""
            Try
                ErrList = ch.FindElements(By.ClassName("err"))
            Catch
            End Try
            ' Each non-empty error text goes into RetArr, and ErrMsg keeps the last one.
            For Each ele As OpenQA.Selenium.IWebElement In ErrList
                If ele.Text <> "" Then
                    ErrMsg = ele.Text & vbCrLf
                    RetArr.Add(ele.Text)
                End If
            Next
            If ErrMsg.Trim <> "" Then
                lblProgress.Text = ErrMsg
                ' Messages about valid letters, captcha loading or the system error restart the
                ' captcha stage with second reset to zero. Any other error stops the timer and
                ' returns the window to the user.
                If ErrMsg.ToUpper.IndexOf("valid letters".ToUpper) >= 0 Or ErrMsg.ToUpper.IndexOf("loading captcha".ToUpper) >= 0 Or ErrMsg.ToUpper.IndexOf("System error occurred. Please try after sometime".ToUpper) >= 0 Then
                    second = 0
                    Call CapchaTimer.Start()
                    WebUrlTimer.Stop()
                Else
                    If RetArr.Count > 0 Then
                        WebUrlTimer.Stop()
                        ' The window is restored to Normal so the errors are visible, and focus
                        ' goes back to txt_code.
                        Me.WindowState = FormWindowState.Normal
                        txt_code.Focus()
                    End If
                End If
            End If
        End If
    End Sub

End Class
End Namespace
