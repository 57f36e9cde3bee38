' Runs one step of a browser workflow each time this handler fires. It reads the mode held in
' ErrorCount and the text of Driver.Url, works out which page the browser is on, and takes the
' next action for that page: filling login fields, clicking a link, reading result texts, or
' requesting downloads and waiting for the files. Each call advances at most one page, so progress
' between calls is kept in shared form state: ContactList, _captchaText, _pendingItems, and the
' PollTimer and RefreshTimer switches. Many browser calls sit in empty Catch blocks, so a step
' whose element is missing can be tried again on a later call.
Imports DataEntry.ActivityLog
Imports DataEntry.BrowserSession
Imports OpenQA.Selenium
Imports OpenQA.Selenium.Chrome
Imports System.Threading
Imports App.Forms2
Imports OpenQA.Selenium.Firefox
Imports Localization

Namespace DataEntry


Partial Public Class MainForm2
    Inherits Form

    ''' <summary>
    ''' Modes 3 to 7 first pass through a shared pre-step, then each reaches its own block, which
    ''' ends in Exit Sub. So only ErrorCount values other than 3 to 7 reach the final If/ElseIf
    ''' chain. That chain handles mode 1, mode 2, a URL-matched summary page for any other value,
    ''' and a closing fallback.
    ''' </summary>
    Private Sub OnStepTick(sender As Object, e As EventArgs)
        ' Shared scratch text. Modes 3, 5 and 6 use it for a start/end date range, and mode 7 uses
        ' it for a period value. It starts empty, so a branch that never sets it leaves nothing
        ' behind.
        Dim fungsi As String = StringTable.EmptyText
        Try

            ' This pre-step runs for every mode from 3 to 7 before the mode-specific blocks.
            ' Exceptions from it are swallowed by the Catch, so a failing Driver.Url or Perform
            ' here still lets the mode block below run on the same call.
            If ErrorCount = 5 Or ErrorCount = 6 Or ErrorCount = 3 Or ErrorCount = 4 Or ErrorCount = 7 Then


                ' A True result means the check page is present. The follow-up Perform and Exit
                ' Sub then use the whole call, and none of the mode blocks below run until a later
                ' call.
                If ActivityLog.Perform(StringTable.CachedString26463, StringTable.GetCachedString2968, StringTable.GetCachedString11429, StringTable.EmptyText, StringTable.EmptyText, False) Then

                    ActivityLog.Perform(StringTable.GetCachedString2989, StringTable.GetCachedString2968, StringTable.CachedString26464, StringTable.EmptyText, False, False)
                    Exit Sub
                End If

                ' Login page handling, shared with modes 1 and 2. The credential fills run only
                ' when the preceding Perform returns True.
                If Driver.Url.IndexOf(StringTable.GetString11587) >= 0 Then
                    If ActivityLog.Perform(StringTable.GetCachedString2967, StringTable.GetCachedString2968, StringTable.GetString9118, StringTable.EmptyText, StringTable.EmptyText, 1, False) Then

                        ' Polling stops as soon as the login fields are filled. The password fill
                        ' has its own Try, so a failure there still reaches the TickCount reset
                        ' and the RefreshTimer start below.
                        PollTimer.Enabled = False
                        ActivityLog.Perform(StringTable.GetString9118, _gstinValue, True, False, False, True, StringTable.EmptyText)
                        Try

                            ActivityLog.Perform(StringTable.GetString11544, _password, False, False, False, True, StringTable.EmptyText)
                        Catch
                        End Try

                        ' The counter is set to zero before RefreshTimer starts, so the refresh
                        ' cycle counts from a clean value each time a login form is filled.
                        BrowserSession.TickCount = 0
                        RefreshTimer.Start()
                    End If
                ElseIf (Driver.Url.IndexOf(StringTable.CachedString26465) >= 0) Or (Driver.Url.IndexOf(StringTable.CachedString26466) >= 0) Then
                    ' For either of these two URLs the browser is sent to another address and the
                    ' call ends. If navigation throws, the Catch lets control fall through to the
                    ' mode blocks.
                    Try

                        Driver.Navigate().GoToUrl(StringTable.GetString11577)
                        Exit Sub
                    Catch
                    End Try
                End If
            End If
        Catch
        End Try
        ' Mode 3 reads a result table. It moves from the start pages through link clicks to a
        ' search page, fills the search field chosen by _currentGstin, then collects rows into
        ' ContactList.
        If ErrorCount = 3 Then
            ' On either start URL, two links are clicked in sequence within one call. If the first
            ' click fails, the Catch skips the second.
            If (Driver.Url.IndexOf(StringTable.GetString11548) >= 0) Or (Driver.Url.IndexOf(StringTable.GetString11534) >= 0) Then
                Try
                    If ActivityLog.Perform(StringTable.LinkElementKind, StringTable.GetCachedString2978, StringTable.CachedString26467, StringTable.EmptyText, StringTable.EmptyText, False) Then

                        Driver.FindElementByLinkText(StringTable.StringAt19947).Click()
                        Driver.FindElementByLinkText(StringTable.CachedString26468).Click()
                    End If
                Catch
                End Try
            ElseIf Driver.Url.IndexOf(StringTable.CachedString26469) >= 0 Then
                ' On this intermediate page, one link click moves on to the search page handled in
                ' the next branch.
                If ActivityLog.Perform(StringTable.LinkElementKind, StringTable.GetCachedString2978, StringTable.CachedString26467, StringTable.EmptyText, StringTable.EmptyText, False) Then

                    Driver.FindElementByLinkText(StringTable.CachedString26470).Click()
                End If
            ElseIf Driver.Url.IndexOf(StringTable.CachedString26471) >= 0 Then
                ' Lagi turns True only when the final submit-style Perform in a matching Case
                ' reports success. Only then are results collected below.
                Try
                    Dim Lagi As Boolean = False
                    ' _currentGstin is matched against three table values. A value matching none
                    ' of them leaves Lagi False, and the call ends without collecting anything.
                    Select Case _currentGstin
                        Case StringTable.StringAt7247

                            If ActivityLog.Perform(StringTable.GetCachedString2967, StringTable.GetCachedString2968, StringTable.CachedString26472, StringTable.EmptyText, True, False) Then

                                ' Only the second Perform's result is kept in Lagi. The fill
                                ' result on this line does not change whether results are
                                ' collected.
                                ActivityLog.Perform(StringTable.GetCachedString2873, _currentPartyName, 1, True, StringTable.GetString11557)
                                Lagi = ActivityLog.Perform(StringTable.GetCachedString2989, StringTable.GetCachedString2968, StringTable.CachedString26473, StringTable.EmptyText, False, False)
                            End If

                        Case StringTable.GetCachedString9572

                            If ActivityLog.Perform(StringTable.GetCachedString2967, StringTable.GetCachedString2968, StringTable.CachedString26474, StringTable.EmptyText, False, False) Then

                                ' This case fills its field with _detailThree, and its final
                                ' Perform uses GetString11743 as the second argument, where the
                                ' first case uses GetCachedString2968.
                                ActivityLog.Perform(StringTable.CachedString26475, _detailThree, True, StringTable.GetCachedString2971)
                                Lagi = ActivityLog.Perform(StringTable.GetCachedString2989, StringTable.GetString11743, StringTable.CachedString26476, StringTable.EmptyText, False, False)
                            End If

                        Case StringTable.GetString5200
                            If ActivityLog.Perform(StringTable.GetCachedString2967, StringTable.GetCachedString2968, StringTable.CachedString26477, StringTable.EmptyText, False, False) Then
                                ' A blank _detailFour is replaced below by a generated date range
                                ' from a start month up to the first of the current month.
                                fungsi = _detailFour
                                Dim parts As String()
                                Dim bol As Boolean
                                If fungsi.Trim = StringTable.EmptyText Then
                                    ' For any month other than January, the start month is the
                                    ' current month minus 6, and DateSerial rolls values of zero
                                    ' or below back into the previous year. In March, for example,
                                    ' -3 becomes September 1 of last year. In July, 1 gives
                                    ' January 1 of this year. January is handled on its own and
                                    ' starts at August 1 of the previous year.
                                    Dim tahun = Date.Now.Year
                                    Dim bulan As Integer = 0
                                    If Date.Now.Month = 1 Then
                                        bulan = 8
                                        tahun -= 1
                                    Else
                                        bulan = Date.Now.Month - 6
                                    End If
                                    ' Both ends use day 1. The end is the first of the current
                                    ' month, joined to the start by CachedText1480.
                                    fungsi = App.Forms.DateHelper.FormatDate(DateSerial(tahun, bulan, 1), True) & StringTable.CachedText1480 & App.Forms.DateHelper.FormatDate(DateSerial(Date.Now.Year, Date.Now.Month, 1), True)
                                End If

                                ' The start and end come from splitting on a hyphen. This yields
                                ' them as parts(0) and parts(1) only if the joined text has
                                ' exactly one hyphen between them and the formatted dates contain
                                ' none.
                                parts = fungsi.ToString.Split("-"c)
                                bol = False

                                ' The first result is overwritten by the next line, so the failure
                                ' branch reacts only to whether the end-date fill returned False.
                                bol = ActivityLog.Perform(StringTable.CachedString26478, parts(0).Trim, True, False, StringTable.EmptyText, StringTable.GetString11545)
                                bol = ActivityLog.Perform(StringTable.CachedString26479, parts(1).Trim, True, False, StringTable.EmptyText, StringTable.GetString11545)
                                ' When the end date cannot be filled, polling stops, the user is
                                ' told, and the browser returns to the CachedString26481 address.
                                ' The next run then starts from that page.
                                If bol = False Then

                                    PollTimer.Enabled = False
                                    MsgBox(StringTable.CachedString26480, MsgBoxStyle.Information)

                                    Driver.Navigate().GoToUrl(StringTable.CachedString26481)
                                    Driver.Manage.Timeouts.ImplicitlyWait(TimeSpan.FromSeconds(5))
                                    Exit Sub
                                End If
                                Lagi = ActivityLog.Perform(StringTable.GetCachedString2989, StringTable.GetString11743, StringTable.CachedString26476, StringTable.EmptyText, False, False)
                            End If
                    End Select


                    ' Before reading results, any texts in elements with class GetString11540 are
                    ' checked. A non-empty one stops polling and is shown to the user instead of
                    ' collecting data.
                    If Lagi Then
                        Try

                            _pendingItems = Driver.FindElements(By.ClassName(StringTable.GetString11540))
                            If _pendingItems.Count > 0 Then
                                ' Each non-empty element replaces _captchaText rather than being
                                ' appended, so only the last such text, with CachedText1528 added,
                                ' is shown.
                                For Each el As IWebElement In _pendingItems
                                    If el.Text <> StringTable.EmptyText Then
                                        _captchaText = el.Text & StringTable.CachedText1528
                                    End If
                                Next
                                If _captchaText.Trim <> StringTable.EmptyText Then

                                    PollTimer.Enabled = False
                                    MessageBox.Show(_captchaText)
                                    TitleLabel.Text = _captchaText
                                    Exit Sub
                                End If
                            End If
                        Catch
                        End Try


                        ' tcouti counts collection passes. It goes up after each pass, so with an
                        ' empty ContactList the label is revisited until three passes have run.
                        Dim tcouti As Integer = 0
giarm:
                        Driver.Manage.Timeouts.ImplicitlyWait(TimeSpan.FromMilliseconds(1000))

                        ' The returned list may hold a start and end page number. A list of one
                        ' item or fewer means a single collection pass with an empty argument.
                        Dim arr As ArrayList = ActivityLog.Perform(StringTable.CachedString26482, StringTable.GetString11545, StringTable.CachedString26483)


                        ' Val turns the two entries into integers and every page in the inclusive
                        ' range is collected. For example, {"1","3"} calls CollectElementTexts
                        ' with 1, 2 and 3, and appends each result to ContactList.
                        If arr.Count > 1 Then
                            Dim num1 As Integer = Val(arr(0))
                            Dim num2 As Integer = Val(arr(1))
                            For i = num1 To num2
                                ContactList.AddRange(CollectElementTexts(i))
                            Next
                        Else

                            ContactList.AddRange(CollectElementTexts(StringTable.EmptyText))
                        End If
                        tcouti += 1
                        ' ContactList is not cleared between passes, so a retry adds to whatever
                        ' it already holds. Retries happen only while it is still empty.
                        If (ContactList.Count = 0) And tcouti < 3 Then
                            GoTo giarm
                        End If
                        Try

                            PollTimer.Enabled = False
                            ' With _closeWhenDone set, the form closes after sending the browser
                            ' back to the CachedString26481 address. Otherwise the collected rows
                            ' are shown in the result panel.
                            If _closeWhenDone = True Then

                                Driver.Navigate().GoToUrl(StringTable.CachedString26481)
                                Driver.Manage.Timeouts.ImplicitlyWait(TimeSpan.FromSeconds(5))
                                Close()
                            Else

                                ' The header and title are hidden and sent back so ResultPanel,
                                ' brought to the front, is what the user sees. Focus then moves to
                                ' TrackStatusGrid.
                                PopulateFilteredRows(ContactList)
                                HeaderPanel.Visible = False
                                TitleLabel.Visible = False
                                TitleLabel.SendToBack()
                                ResultPanel.Visible = True
                                ResultPanel.BringToFront()
                                TrackStatusGrid.Focus()
                                Driver.Navigate().GoToUrl(StringTable.CachedString26481)
                                Driver.Manage.Timeouts.ImplicitlyWait(TimeSpan.FromSeconds(5))
                                Exit Sub
                            End If
                        Catch
                        End Try

                    End If

                Catch
                End Try
            End If
            ' Mode 3 ends here on every path, so no later branch runs for it on this call.
            Exit Sub
        End If


        ' Mode 4 builds two detail records, one per call, in ContactList(0) and ContactList(1).
        ' Once both exist, the start page combines them into TitleLabel.
        If ErrorCount = 4 Then
            Try
                If (Driver.Url.IndexOf(StringTable.GetString11548) >= 0) Or (Driver.Url.IndexOf(StringTable.GetString11534) >= 0) Then
                    ' The implicit wait is set before the element lookups in Perform and
                    ' FindElementByLinkText, so those lookups poll for up to five seconds.
                    Driver.Manage.Timeouts.ImplicitlyWait(TimeSpan.FromSeconds(5))
                    ' The count decides the next page. Empty leads to one detail link, one entry
                    ' leads to the other, and two or more means both records are ready to display.
                    If ContactList.Count = 0 Then
                        ' The link is clicked directly only when Perform returns False, so a True
                        ' result leaves navigation to that call.
                        If ActivityLog.Perform(StringTable.LinkElementKind, StringTable.GetString11592, StringTable.CachedString26484, StringTable.EmptyText, False, False) = False Then
                            Driver.FindElementByLinkText(StringTable.CachedString26485).Click()
                        End If
                    ElseIf ContactList.Count = 1 Then
                        If ActivityLog.Perform(StringTable.LinkElementKind, StringTable.GetString11592, StringTable.CachedString26486, StringTable.EmptyText, False, False) = False Then

                            Driver.FindElementByLinkText(StringTable.CachedString26487).Click()
                        End If
                    ElseIf ContactList.Count > 1 Then

                        Try

                            PollTimer.Enabled = False

                            HeaderPanel.Visible = False
                            ' Each record is indexed late-bound as an ArrayList whose items 1 and
                            ' 2 are texts. Item 1 has two substitutions. Item 2 has its own
                            ' substitutions plus a prefix that differs between the first and
                            ' second record.
                            ContactList(0)(1) = ContactList(0)(1).ToString.Replace(StringTable.GetCachedString2820, StringTable.GetString4732)
                            ContactList(0)(1) = ContactList(0)(1).ToString.Replace(StringTable.CachedText1528, StringTable.CachedText1521)

                            ContactList(1)(1) = ContactList(1)(1).ToString.Replace(StringTable.GetCachedString2820, StringTable.GetString4732)
                            ContactList(1)(1) = ContactList(1)(1).ToString.Replace(StringTable.CachedText1528, StringTable.CachedText1521)

                            ContactList(0)(2) = ContactList(0)(2).ToString.Replace(StringTable.GetCachedString2820, StringTable.CachedString26488)
                            ContactList(0)(2) = StringTable.CachedString26489 & ContactList(0)(2).ToString.Replace(StringTable.CachedText1528, StringTable.CachedString26488)

                            ContactList(1)(2) = ContactList(1)(2).ToString.Replace(StringTable.GetCachedString2820, StringTable.CachedString26488)
                            ContactList(1)(2) = StringTable.CachedString26490 & ContactList(1)(2).ToString.Replace(StringTable.CachedText1528, StringTable.CachedString26488)


                            ' A font is created each time this branch runs and assigned to
                            ' TitleLabel before the combined text is written.
                            TitleLabel.Font = New Font(StringTable.CachedString26491, 14, FontStyle.Bold)

                            ' TitleLabel lists item 1 and item 2 of record 0, then of record 1,
                            ' separated by CachedText1528.
                            TitleLabel.Text = ContactList(0)(1) & StringTable.CachedText1528 & ContactList(0)(2) & StringTable.CachedText1528
                            TitleLabel.Text += ContactList(1)(1) & StringTable.CachedText1528 & ContactList(1)(2)

                            ' The browser goes back to the CachedString26481 address before the
                            ' form optionally closes. Both inner paths then end the call.
                            Driver.Navigate().GoToUrl(StringTable.CachedString26481)
                            Driver.Manage.Timeouts.ImplicitlyWait(TimeSpan.FromSeconds(5))
                            If _closeWhenDone = True Then
                                Close()
                                Exit Sub
                            End If
                            Exit Sub
                        Catch
                        End Try
                    End If
                ElseIf Driver.Url.IndexOf(StringTable.CachedString26492) >= 0 Then
                    ' This detail page fills ContactList(1). The branch further down for
                    ' CachedString26495 fills ContactList(0) using the same extraction steps.
                    Driver.Manage.Timeouts.ImplicitlyWait(TimeSpan.FromSeconds(3))
                    If ActivityLog.Perform(StringTable.GetCachedString3003, StringTable.GetString11545, StringTable.CachedString26493, StringTable.EmptyText, StringTable.EmptyText, False) Then

                        Try
                            ' Assigning index 1 throws when ContactList holds fewer than two
                            ' entries. With exactly one entry, the Catch pads it so the later
                            ' assignment to index 1 has a slot. With zero entries, that later
                            ' assignment throws and the outer Catch turns polling back on.
                            ContactList(1) = Nothing
                        Catch
                            If ContactList.Count = 1 Then
                                ContactList.Add(StringTable.EmptyText)
                            End If

                        End Try
                        ' Every element of class CachedString26494 with non-blank text is
                        ' collected in page order.
                        Dim alist As New ArrayList
                        For Each el As IWebElement In Driver.FindElementsByClassName(StringTable.CachedString26494)
                            If el.Text.Trim <> StringTable.EmptyText Then
                                alist.Add(el.Text)
                            End If
                        Next
                        If alist.Count > 0 Then

                            PollTimer.Enabled = False
                            Try

                                ' The first three texts are dropped. If five then remain, items 4
                                ' and 3 are removed, leaving three. For example, eight texts
                                ' become items 3, 4 and 5 of the original list. Other counts keep
                                ' everything after the third.
                                alist.RemoveAt(0)
                                alist.RemoveAt(0)
                                alist.RemoveAt(0)
                                If alist.Count = 5 Then
                                    alist.RemoveAt(4)
                                    alist.RemoveAt(3)
                                End If
                                ' The third kept item is cut down to its last space-separated
                                ' word, so "a b c" becomes "c". Any index error is swallowed and
                                ' the partly trimmed list is still stored.
                                Dim separar As String() = alist(2).ToString.Split(" ")
                                alist(2) = separar(separar.Length - 1)
                            Catch
                            End Try
                            ContactList(1) = alist

                            ' After storing the record, the LazyString25777 link is clicked and
                            ' polling is resumed, so a later call sees the larger ContactList
                            ' count on the start page.
                            Driver.FindElementByLinkText(StringTable.LazyString25777).Click()
                            PollTimer.Enabled = True
                        End If
                    End If
                ElseIf Driver.Url.IndexOf(StringTable.CachedString26495) >= 0 Then
                    Driver.Manage.Timeouts.ImplicitlyWait(TimeSpan.FromSeconds(3))
                    If ActivityLog.Perform(StringTable.GetCachedString3003, StringTable.GetString11545, StringTable.CachedString26493, StringTable.EmptyText, StringTable.EmptyText, False) Then

                        Try
                            ' When ContactList is empty, setting index 0 throws and the Catch adds
                            ' an entry, so index 0 exists for the assignment further down.
                            ContactList(0) = Nothing
                        Catch
                            ContactList.Add(StringTable.EmptyText)
                        End Try
                        Dim alist As New ArrayList
                        For Each el As IWebElement In Driver.FindElementsByClassName(StringTable.CachedString26494)
                            If el.Text.Trim <> StringTable.EmptyText Then
                                alist.Add(el.Text)
                            End If
                        Next
                        If alist.Count > 0 Then

                            PollTimer.Enabled = False

                            Try

                                alist.RemoveAt(0)
                                alist.RemoveAt(0)
                                alist.RemoveAt(0)
                                If alist.Count = 5 Then
                                    alist.RemoveAt(4)
                                    alist.RemoveAt(3)
                                End If
                                Dim separar As String() = alist(2).ToString.Split(" ")
                                alist(2) = separar(separar.Length - 1)
                            Catch
                            End Try
                            ContactList(0) = alist

                            Driver.FindElementByLinkText(StringTable.LazyString25777).Click()
                            PollTimer.Enabled = True
                        End If
                    End If
                End If
            Catch
                ' Any failure in mode 4 re-enables polling, so the step is tried again on a later
                ' call rather than halting.
                PollTimer.Enabled = True
            End Try
            Exit Sub
        End If
        ' Mode 5 can collect a record and request up to two downloads. nilai selects the work: 1
        ' collects the record only, 2 requests the first file, 3 requests the second file, and 0
        ' does all three.
        If ErrorCount = 5 Then
            Try
                Dim lagi As Boolean = False
                ' _currentGstin is converted to Integer implicitly. A non-numeric value throws,
                ' and the Catch around this block ends the call.
                Dim nilai As Integer = _currentGstin
                If (Driver.Url.IndexOf(StringTable.GetString11548) >= 0) Or (Driver.Url.IndexOf(StringTable.GetString11534) >= 0) Then
                    If ActivityLog.Perform(StringTable.LinkElementKind, StringTable.GetCachedString2978, StringTable.CachedString26467, StringTable.EmptyText, StringTable.EmptyText, False) Then

                        Driver.FindElementByLinkText(StringTable.StringAt19947).Click()

                        Driver.FindElementByLinkText(StringTable.CachedString26496).Click()
                    End If
                ElseIf Driver.Url.IndexOf(StringTable.CachedString26497) >= 0 Then
                    If ActivityLog.Perform(StringTable.LinkElementKind, StringTable.GetCachedString2978, StringTable.CachedString26498, StringTable.EmptyText, False, False) = False Then

                        Driver.FindElementByLinkText(StringTable.CachedString26499).Click()
                    End If
                ElseIf Driver.Url.IndexOf(StringTable.CachedString26495) >= 0 Then
                    Try
                        ' With nilai 1 or 0, the texts on this page are trimmed like the mode 4
                        ' records and appended to ContactList. With nilai 1 this ends the workflow
                        ' by returning to the CachedString26481 address.
                        If nilai = 1 Or nilai = 0 Then
                            Dim alist As New ArrayList
                            For Each el As IWebElement In Driver.FindElementsByClassName(StringTable.CachedString26494)
                                If el.Text.Trim <> StringTable.EmptyText Then
                                    alist.Add(el.Text)
                                End If
                            Next
                            If alist.Count > 0 Then

                                PollTimer.Enabled = False
                                Try

                                    alist.RemoveAt(0)
                                    alist.RemoveAt(0)
                                    alist.RemoveAt(0)
                                    If alist.Count = 5 Then
                                        alist.RemoveAt(4)
                                        alist.RemoveAt(3)
                                    End If
                                    Dim separar As String() = alist(2).ToString.Split(" ")
                                    alist(2) = separar(separar.Length - 1)
                                Catch
                                End Try
                                ' Here the record is added rather than placed at a fixed index, so
                                ' repeated visits append further records.
                                ContactList.Add(alist)
                                If nilai = 1 Then
                                    PollTimer.Enabled = False

                                    Driver.Navigate().GoToUrl(StringTable.CachedString26481)
                                    Driver.Manage.Timeouts.ImplicitlyWait(TimeSpan.FromSeconds(5))
                                    Exit Sub
                                End If
                            End If
                        End If
                    Catch
                    End Try

                    ' With nilai 0, 2 or 3 the flow continues to the download page. It uses the
                    ' CachedString26499 link when Perform returns False, and polling is switched
                    ' back on afterwards.
                    Try
                        If ActivityLog.Perform(StringTable.LinkElementKind, StringTable.GetCachedString2978, StringTable.CachedString26500, StringTable.EmptyText, False, False) = False Then

                            Driver.FindElementByLinkText(StringTable.CachedString26499).Click()
                        End If
                    Catch
                    End Try

                    PollTimer.Enabled = True
                ElseIf Driver.Url.IndexOf(StringTable.CachedString26501) >= 0 Then

                    ' The download page uses the same generated date range as mode 3 when
                    ' _detailFour is blank, with the fill targets CachedString26502 and
                    ' CachedString26503.
                    If ActivityLog.Perform(StringTable.GetCachedString2967, StringTable.GetCachedString2968, StringTable.CachedString26502, StringTable.EmptyText, False, False) Then
                        fungsi = _detailFour
                        Dim parts As String()
                        Dim bol As Boolean
                        If fungsi.Trim = StringTable.EmptyText Then
                            Dim tahun = Date.Now.Year
                            Dim bulan As Integer = 0
                            If Date.Now.Month = 1 Then
                                bulan = 8
                                tahun -= 1
                            Else
                                bulan = Date.Now.Month - 6
                            End If
                            fungsi = App.Forms.DateHelper.FormatDate(DateSerial(tahun, bulan, 1), True) & StringTable.CachedText1480 & App.Forms.DateHelper.FormatDate(DateSerial(Date.Now.Year, Date.Now.Month, 1), True)
                        End If
' Jump target for a resubmission. When a message appears after submitting, both date fields are
' cleared and refilled from fungsi here.
giarm5:
                        parts = fungsi.ToString.Split("-"c)
                        bol = False

                        ' As in mode 3, only the second fill's result reaches the check below.
                        bol = ActivityLog.Perform(StringTable.CachedString26502, parts(0).Trim, True, False, StringTable.EmptyText, StringTable.GetString11545)
                        bol = ActivityLog.Perform(StringTable.CachedString26503, parts(1).Trim, True, False, StringTable.EmptyText, StringTable.GetString11545)
                        If bol = False Then

                            PollTimer.Enabled = False
                            MsgBox(StringTable.CachedString26480, MsgBoxStyle.Information)

                            Driver.Navigate().GoToUrl(StringTable.CachedString26481)
                            Driver.Manage.Timeouts.ImplicitlyWait(TimeSpan.FromSeconds(5))
                            Exit Sub
                        End If
                        lagi = ActivityLog.Perform(StringTable.GetCachedString2989, StringTable.GetString11743, StringTable.CachedString26504, StringTable.EmptyText, False, False)

                        If lagi Then

                            ' PollTimer is switched off before the message check and the waits
                            ' below, which can each take up to a minute per file.
                            PollTimer.Enabled = False

                            Try

                                _pendingItems = Driver.FindElements(By.ClassName(StringTable.GetString11540))
                                If _pendingItems.Count > 0 Then
                                    ' The message text is reset before reading, so a message left
                                    ' from an earlier call cannot trigger the jump back.
                                    _captchaText = StringTable.EmptyText
                                    For Each el As IWebElement In _pendingItems
                                        If el.Text <> StringTable.EmptyText Then
                                            _captchaText = el.Text & StringTable.CachedText1528
                                        End If
                                    Next
                                    If _captchaText.Trim <> StringTable.EmptyText Then
                                        ' Both date inputs are cleared before the jump because the
                                        ' refill at giarm5 types into the same fields.
                                        ActivityLog.GetElement(StringTable.CachedString26502, False).Clear()
                                        ActivityLog.GetElement(StringTable.CachedString26503, False).Clear()
                                        GoTo giarm5
                                    End If
                                End If
                            Catch
                            End Try
                            ' Older copies of the target files are deleted first, so the
                            ' FileExists checks below only succeed once a new download has been
                            ' written.
                            Try
                                If nilai = 2 Or nilai = 0 Then
                                    If FileHelper.FileSystem.FileExists(Gstin & StringTable.GetCachedString26505) = True Then
                                        FileHelper.FileSystem.DeleteFile(Gstin & StringTable.GetCachedString26505)
                                    End If
                                End If
                                If nilai = 3 Or nilai = 0 Then
                                    If FileHelper.FileSystem.FileExists(Gstin & StringTable.GetCachedString26506) = True Then
                                        FileHelper.FileSystem.DeleteFile(Gstin & StringTable.GetCachedString26506)
                                    End If
                                End If
                            Catch
                            End Try


                            ' Each download is requested again, a limited number of times, until the
                            ' request succeeds, then the code waits a limited time for the file to
                            ' appear.
                            If nilai = 2 Or nilai = 0 Then
                                ' One counter limits both the request retries and the wait for the
                                ' file, each step sleeping one second. Ten failed requests leave
                                ' fifty one-second checks for the file, about sixty seconds in
                                ' total.
                                Dim tunggu As Integer = 0
giar5:
                                If ActivityLog.Perform(StringTable.GetCachedString2989, StringTable.GetCachedString2968, StringTable.GetCachedString26507, StringTable.EmptyText, False, False) = True Then

giar5a:
                                    Driver.Manage.Timeouts.ImplicitlyWait(TimeSpan.FromMilliseconds(1000))
                                    ' Control leaves this wait once the file exists or the wait
                                    ' runs out; a message reports the full file name if it exists.
                                    If FileHelper.FileSystem.FileExists(Gstin & StringTable.GetCachedString26505) Then
                                        ' If the file never appears within the limit, control
                                        ' falls through with no message and moves on.
                                        MsgBox(StringTable.GetCachedString26508 & Gstin & StringTable.GetCachedString26505, MsgBoxStyle.Information)

                                    Else
                                        Thread.Sleep(1000)
                                        tunggu += 1
                                        If tunggu < 60 Then GoTo giar5a
                                    End If
                                Else
                                    Thread.Sleep(1000)
                                    tunggu += 1
                                    If tunggu < 60 Then GoTo giar5
                                End If
                            End If
                            ' The second file follows the same pattern with its own counter, so it
                            ' gets its own sixty-step limit.
                            If nilai = 3 Or nilai = 0 Then
                                Dim tunggu As Integer = 0
giar5b:
                                If ActivityLog.Perform(StringTable.GetCachedString2989, StringTable.GetCachedString2968, StringTable.GetCachedString26509, StringTable.EmptyText, False, False) = True Then

giar5c:
                                    Driver.Manage.Timeouts.ImplicitlyWait(TimeSpan.FromMilliseconds(1000))
                                    If FileHelper.FileSystem.FileExists(Gstin & StringTable.GetCachedString26506) Then
                                        MsgBox(StringTable.GetCachedString26510 & Gstin & StringTable.GetCachedString26506, MsgBoxStyle.Information)

                                    Else
                                        Thread.Sleep(1000)
                                        tunggu += 1
                                        If tunggu < 60 Then GoTo giar5c
                                    End If
                                Else
                                    Thread.Sleep(1000)
                                    tunggu += 1
                                    If tunggu < 60 Then GoTo giar5b
                                End If
                            End If

                            ' After the downloads, the browser returns to the CachedString26481
                            ' address and polling stays off, which ends mode 5's run.
                            Driver.Navigate().GoToUrl(StringTable.CachedString26481)
                            Driver.Manage.Timeouts.ImplicitlyWait(TimeSpan.FromSeconds(5))
                            PollTimer.Enabled = False
                            Exit Sub

                        End If
                    End If
                End If
            Catch
            End Try
            Exit Sub
        End If
        ' Mode 6 follows the same steps as mode 5 with different pages, field keys and file names.
        ' It takes its selector from _currentPartyName.
        If ErrorCount = 6 Then
            Try
                Dim lagi As Boolean = False
                ' _currentPartyName is converted to Integer implicitly, with the same 0 to 3
                ' meaning as nilai in mode 5. A non-numeric value ends the call through the Catch.
                Dim nilai As Integer = _currentPartyName
                If (Driver.Url.IndexOf(StringTable.GetString11548) >= 0) Or (Driver.Url.IndexOf(StringTable.GetString11534) >= 0) Then
                    If ActivityLog.Perform(StringTable.LinkElementKind, StringTable.GetCachedString2978, StringTable.CachedString26467, StringTable.EmptyText, StringTable.EmptyText, False) Then

                        Driver.FindElementByLinkText(StringTable.StringAt19947).Click()

                        Driver.FindElementByLinkText(StringTable.CachedString26496).Click()
                    End If
                ElseIf Driver.Url.IndexOf(StringTable.CachedString26497) >= 0 Then
                    If ActivityLog.Perform(StringTable.LinkElementKind, StringTable.GetCachedString2978, StringTable.GetCachedString26511, StringTable.EmptyText, False, False) = False Then

                        Driver.FindElementByLinkText(StringTable.GetCachedString26512).Click()
                    End If
                ElseIf Driver.Url.IndexOf(StringTable.CachedString26492) >= 0 Then
                    ' Here the record page is the CachedString26492 URL, where mode 5 uses
                    ' CachedString26495. The record is still appended with Add.
                    Try
                        If nilai = 1 Or nilai = 0 Then
                            Dim alist As New ArrayList
                            For Each el As IWebElement In Driver.FindElementsByClassName(StringTable.CachedString26494)
                                If el.Text.Trim <> StringTable.EmptyText Then
                                    alist.Add(el.Text)
                                End If
                            Next
                            If alist.Count > 0 Then

                                PollTimer.Enabled = False
                                Try

                                    alist.RemoveAt(0)
                                    alist.RemoveAt(0)
                                    alist.RemoveAt(0)
                                    If alist.Count = 5 Then
                                        alist.RemoveAt(4)
                                        alist.RemoveAt(3)
                                    End If
                                    Dim separar As String() = alist(2).ToString.Split(" ")
                                    alist(2) = separar(separar.Length - 1)
                                Catch
                                End Try
                                ContactList.Add(alist)
                                If nilai = 1 Then
                                    PollTimer.Enabled = False

                                    Driver.Navigate().GoToUrl(StringTable.CachedString26481)
                                    Driver.Manage.Timeouts.ImplicitlyWait(TimeSpan.FromSeconds(5))
                                    Exit Sub
                                End If
                            End If
                        End If
                    Catch
                    End Try

                    Try
                        If ActivityLog.Perform(StringTable.LinkElementKind, StringTable.GetCachedString2978, StringTable.GetCachedString26513, StringTable.EmptyText, False, False) = False Then

                            Driver.FindElementByLinkText(StringTable.GetCachedString26512).Click()
                        End If
                    Catch
                    End Try
                    PollTimer.Enabled = True
                ElseIf Driver.Url.IndexOf(StringTable.GetCachedString26514) >= 0 Then

                    ' The start and end fields here are GetCachedString26515 and
                    ' GetCachedString26516, refilled from giarm6 when a message appears.
                    If ActivityLog.Perform(StringTable.GetCachedString2967, StringTable.GetCachedString2968, StringTable.GetCachedString26515, StringTable.EmptyText, False, False) Then
                        fungsi = _detailFour
                        Dim parts As String()
                        Dim bol As Boolean
                        If fungsi.Trim = StringTable.EmptyText Then
                            Dim tahun = Date.Now.Year
                            Dim bulan As Integer = 0
                            If Date.Now.Month = 1 Then
                                bulan = 8
                                tahun -= 1
                            Else
                                bulan = Date.Now.Month - 6
                            End If
                            fungsi = App.Forms.DateHelper.FormatDate(DateSerial(tahun, bulan, 1), True) & StringTable.CachedText1480 & App.Forms.DateHelper.FormatDate(DateSerial(Date.Now.Year, Date.Now.Month, 1), True)
                        End If
giarm6:
                        parts = fungsi.ToString.Split("-"c)
                        bol = False

                        bol = ActivityLog.Perform(StringTable.GetCachedString26515, parts(0).Trim, True, False, StringTable.EmptyText, StringTable.GetString11545)
                        bol = ActivityLog.Perform(StringTable.GetCachedString26516, parts(1).Trim, True, False, StringTable.EmptyText, StringTable.GetString11545)
                        If bol = False Then

                            PollTimer.Enabled = False
                            MsgBox(StringTable.CachedString26480, MsgBoxStyle.Information)

                            Driver.Navigate().GoToUrl(StringTable.CachedString26481)
                            Driver.Manage.Timeouts.ImplicitlyWait(TimeSpan.FromSeconds(5))
                            Exit Sub
                        End If
                        lagi = ActivityLog.Perform(StringTable.GetCachedString2989, StringTable.GetString11743, StringTable.CachedString26504, StringTable.EmptyText, False, False)

                        If lagi Then

                            PollTimer.Enabled = False

                            Try

                                _pendingItems = Driver.FindElements(By.ClassName(StringTable.GetString11540))
                                If _pendingItems.Count > 0 Then
                                    _captchaText = StringTable.EmptyText
                                    For Each el As IWebElement In _pendingItems
                                        If el.Text <> StringTable.EmptyText Then
                                            _captchaText = el.Text & StringTable.CachedText1528
                                        End If
                                    Next
                                    If _captchaText.Trim <> StringTable.EmptyText Then
                                        ActivityLog.GetElement(StringTable.GetCachedString26515, False).Clear()
                                        ActivityLog.GetElement(StringTable.GetCachedString26516, False).Clear()
                                        ' Both inputs are cleared first, so the refill at giarm6
                                        ' does not append to the earlier text.
                                        GoTo giarm6
                                    End If
                                End If
                            Catch
                            End Try
                            Try
                                If nilai = 2 Or nilai = 0 Then
                                    If FileHelper.FileSystem.FileExists(Gstin & StringTable.GetCachedString26517) = True Then
                                        FileHelper.FileSystem.DeleteFile(Gstin & StringTable.GetCachedString26517)
                                    End If
                                End If
                                If nilai = 3 Or nilai = 0 Then
                                    If FileHelper.FileSystem.FileExists(Gstin & StringTable.GetCachedString26518) = True Then
                                        FileHelper.FileSystem.DeleteFile(Gstin & StringTable.GetCachedString26518)
                                    End If
                                End If
                            Catch
                            End Try


                            ' Download waits run as in mode 5, with sixty one-second steps shared
                            ' between the request retries and the file check for each file.
                            If nilai = 2 Or nilai = 0 Then
                                Dim tunggu As Integer = 0
giar6:
                                If ActivityLog.Perform(StringTable.GetCachedString2989, StringTable.GetCachedString2968, StringTable.GetCachedString26519, StringTable.EmptyText, False, False) = True Then

giar6a:
                                    Driver.Manage.Timeouts.ImplicitlyWait(TimeSpan.FromMilliseconds(1000))
                                    If FileHelper.FileSystem.FileExists(Gstin & StringTable.GetCachedString26517) Then
                                        MsgBox(StringTable.GetCachedString26520 & Gstin & StringTable.GetCachedString26517, MsgBoxStyle.Information)

                                    Else
                                        Thread.Sleep(1000)
                                        tunggu += 1
                                        If tunggu < 60 Then GoTo giar6a
                                    End If
                                Else
                                    Thread.Sleep(1000)
                                    tunggu += 1
                                    If tunggu < 60 Then GoTo giar6
                                End If
                            End If
                            If nilai = 3 Or nilai = 0 Then
                                Dim tunggu As Integer = 0
giar6b:
                                ' The second download's Perform uses GetString11670 as its second
                                ' argument, where the first uses GetCachedString2968.
                                If ActivityLog.Perform(StringTable.GetCachedString2989, StringTable.GetString11670, StringTable.GetCachedString26521, StringTable.EmptyText, False, False) = True Then

giar6c:
                                    Driver.Manage.Timeouts.ImplicitlyWait(TimeSpan.FromMilliseconds(1000))
                                    If FileHelper.FileSystem.FileExists(Gstin & StringTable.GetCachedString26518) Then
                                        MsgBox(StringTable.GetCachedString26522 & Gstin & StringTable.GetCachedString26518, MsgBoxStyle.Information)

                                    Else
                                        Thread.Sleep(1000)
                                        tunggu += 1
                                        If tunggu < 60 Then GoTo giar6c
                                    End If
                                Else
                                    Thread.Sleep(1000)
                                    tunggu += 1
                                    If tunggu < 60 Then GoTo giar6b
                                End If
                            End If

                            ' With both downloads handled, polling stays off and the browser
                            ' returns to the CachedString26481 address.
                            PollTimer.Enabled = False
                            Driver.Navigate().GoToUrl(StringTable.CachedString26481)
                            Driver.Manage.Timeouts.ImplicitlyWait(TimeSpan.FromSeconds(5))
                            Exit Sub

                        End If
                    End If
                End If
            Catch
            End Try
            Exit Sub
        End If
        ' Mode 7 has one more intermediate page than modes 5 and 6. It fills a period value and a
        ' second field before the download requests.
        If ErrorCount = 7 Then
            Try
                Dim lagi As Boolean = False
                ' The same implicit Integer conversion of _currentPartyName as mode 6 selects
                ' which downloads run.
                Dim nilai As Integer = _currentPartyName
                If (Driver.Url.IndexOf(StringTable.GetString11548) >= 0) Or (Driver.Url.IndexOf(StringTable.GetString11534) >= 0) Then
                    If ActivityLog.Perform(StringTable.LinkElementKind, StringTable.GetCachedString2978, StringTable.CachedString26467, StringTable.EmptyText, StringTable.EmptyText, False) Then

                        Driver.FindElementByLinkText(StringTable.StringAt19947).Click()

                        Driver.FindElementByLinkText(StringTable.CachedString26496).Click()
                    End If
                ElseIf Driver.Url.IndexOf(StringTable.CachedString26497) >= 0 Then
                    If ActivityLog.Perform(StringTable.LinkElementKind, StringTable.GetCachedString2978, StringTable.GetCachedString26523, StringTable.EmptyText, False, False) = False Then

                        Driver.FindElementByLinkText(StringTable.GetCachedString26524).Click()
                    End If
                ElseIf Driver.Url.IndexOf(StringTable.GetCachedString26525) >= 0 Then

                    ' On the GetCachedString26525 page, one more link leads on to the form page
                    ' handled next.
                    If ActivityLog.Perform(StringTable.LinkElementKind, StringTable.GetCachedString2978, StringTable.GetCachedString26526, StringTable.EmptyText, False, False) = False Then

                        Driver.FindElementByLinkText(StringTable.GetCachedString26527).Click()
                    End If
                ElseIf Driver.Url.IndexOf(StringTable.GetCachedString26528) >= 0 Then

                    If ActivityLog.Perform(StringTable.CachedString539, StringTable.GetCachedString2968, StringTable.GetCachedString26529, StringTable.EmptyText, False, False) Then
giarm7:
                        ' The period is _detailFour, then CachedText1480, then the number formed
                        ' by characters 3 and 4 plus one. For example, "2019" gives Val("19") + 1
                        ' = 20, so the text is "2019" & CachedText1480 & "20". The addition
                        ' happens before concatenation because & has lower precedence than +.
                        fungsi = _detailFour & StringTable.CachedText1480 & Val(Mid(_detailFour, 3, 2)) + 1
                        ActivityLog.Perform(StringTable.GetCachedString26529, fungsi, 1, True, StringTable.EmptyText)
                        ' _captchaImagePath is typed into the GetCachedString26531 field as the
                        ' second value before the submit Perform.
                        ActivityLog.Perform(StringTable.GetCachedString26530, _captchaImagePath, 1, True, StringTable.EmptyText)
                        lagi = ActivityLog.Perform(StringTable.GetCachedString2989, StringTable.GetString11670, StringTable.GetCachedString26531, StringTable.EmptyText, False, False)

                        If lagi Then

                            PollTimer.Enabled = False

                            Try

                                _pendingItems = Driver.FindElements(By.ClassName(StringTable.GetString11540))
                                If _pendingItems.Count > 0 Then
                                    _captchaText = StringTable.EmptyText
                                    For Each el As IWebElement In _pendingItems
                                        ' Messages containing ResourceString14279 are skipped. Any
                                        ' other non-empty message sends control back to giarm7,
                                        ' and the jump repeats as long as such a message is shown.
                                        If el.Text.ToUpper.IndexOf(StringTable.ResourceString14279) >= 0 Then

                                        ElseIf el.Text <> StringTable.EmptyText Then
                                            _captchaText = el.Text & StringTable.CachedText1528
                                        End If
                                    Next
                                    If _captchaText.Trim <> StringTable.EmptyText Then
                                        GoTo giarm7
                                    End If
                                End If
                            Catch
                            End Try
                            Try
                                ' As in modes 5 and 6, earlier copies of the two target files are
                                ' deleted so the waits below detect only new downloads.
                                If nilai = 2 Or nilai = 0 Then
                                    If FileHelper.FileSystem.FileExists(Gstin & StringTable.GetCachedString26532) = True Then
                                        FileHelper.FileSystem.DeleteFile(Gstin & StringTable.GetCachedString26532)
                                    End If
                                End If
                                If nilai = 3 Or nilai = 0 Then
                                    If FileHelper.FileSystem.FileExists(Gstin & StringTable.GetCachedString26533) = True Then
                                        FileHelper.FileSystem.DeleteFile(Gstin & StringTable.GetCachedString26533)
                                    End If
                                End If
                            Catch
                            End Try


                            ' The first download follows the mode 5 pattern, with one shared
                            ' sixty-step counter for request retries and the file check.
                            If nilai = 2 Or nilai = 0 Then
                                Dim tunggu As Integer = 0
giar7:
                                If ActivityLog.Perform(StringTable.GetCachedString2989, StringTable.GetString11670, StringTable.GetCachedString26534, StringTable.EmptyText, False, False) = True Then

giar7a:
                                    Driver.Manage.Timeouts.ImplicitlyWait(TimeSpan.FromMilliseconds(1000))
                                    If FileHelper.FileSystem.FileExists(Gstin & StringTable.GetCachedString26532) Then
                                        MsgBox(StringTable.GetCachedString26535 & Gstin & StringTable.GetCachedString26532, MsgBoxStyle.Information)

                                    Else
                                        Thread.Sleep(1000)
                                        tunggu += 1
                                        If tunggu < 60 Then GoTo giar7a
                                    End If
                                Else
                                    Thread.Sleep(1000)
                                    tunggu += 1
                                    If tunggu < 60 Then GoTo giar7
                                End If
                            End If
                            ' The second download uses its own counter and checks for the
                            ' GetCachedString26533 file.
                            If nilai = 3 Or nilai = 0 Then
                                Dim tunggu As Integer = 0
giar7b:
                                If ActivityLog.Perform(StringTable.GetCachedString2989, StringTable.GetString11670, StringTable.GetCachedString26521, StringTable.EmptyText, False, False) = True Then

giar7c:
                                    Driver.Manage.Timeouts.ImplicitlyWait(TimeSpan.FromMilliseconds(1000))
                                    If FileHelper.FileSystem.FileExists(Gstin & StringTable.GetCachedString26533) Then
                                        MsgBox(StringTable.GetCachedString26536 & Gstin & StringTable.GetCachedString26533, MsgBoxStyle.Information)

                                    Else
                                        Thread.Sleep(1000)
                                        tunggu += 1
                                        If tunggu < 60 Then GoTo giar7c
                                    End If
                                Else
                                    Thread.Sleep(1000)
                                    tunggu += 1
                                    If tunggu < 60 Then GoTo giar7b
                                End If
                            End If

                            ' Polling stays off after the downloads, and the browser returns to
                            ' the CachedString26481 address.
                            PollTimer.Enabled = False
                            Driver.Navigate().GoToUrl(StringTable.CachedString26481)
                            Driver.Manage.Timeouts.ImplicitlyWait(TimeSpan.FromSeconds(5))
                            Exit Sub

                        End If
                    End If
                End If
            Catch
            End Try
            Exit Sub
        End If
        ' Mode 1 logs in, moves from the start page to a profile page, and fills the profile
        ' fields, the two grids and the option pair from ReadProfileData.
        If ErrorCount = 1 Then
            If Driver.Url.IndexOf(StringTable.GetString11587) >= 0 Then

                If ActivityLog.Perform(StringTable.GetCachedString2967, StringTable.GetCachedString2968, StringTable.GetString9118, StringTable.EmptyText, StringTable.EmptyText, 1, False) Then
                    PollTimer.Enabled = False
                    ActivityLog.Perform(StringTable.GetString9118, _gstinValue, True, False, False, True, StringTable.EmptyText)
                    Try

                        ActivityLog.Perform(StringTable.GetString11544, _password, False, False, False, True, StringTable.EmptyText)
                    Catch
                    End Try

                    BrowserSession.TickCount = 0
                    RefreshTimer.Start()
                End If
            ElseIf Driver.Url.IndexOf(StringTable.GetString11548) >= 0 Or Driver.Url.IndexOf(StringTable.GetString11534) >= 0 Then

                ' On the start page, the GetString11741 link is clicked only when the Perform
                ' check returns True.
                Try
                    If ActivityLog.Perform(StringTable.LinkElementKind, StringTable.GetCachedString2978, StringTable.CachedString26467, StringTable.EmptyText, StringTable.EmptyText, False) Then

                        Driver.FindElementByLinkText(StringTable.GetString11741).Click()
                    End If
                Catch
                End Try
            ElseIf Driver.Url.IndexOf(StringTable.GetString11742) >= 0 Then
                ' jumpic counts reads of the profile data, and PollTimer stops before reading so
                ' no new call starts while this runs.
                Dim jumpic As Integer = 0
                PollTimer.Stop()
gkira:

                ' ContactList is replaced, not appended, on each read. Index 0 is the label/value
                ' list, and indexes 1 and 2 are the grid lists.
                ContactList = ReadProfileData()
                If ContactList.Count > 0 Then
                    Dim arr As ArrayList
                    arr = ContactList(0)
                    jumpic += 1
                    Try
                        ' If the first list is empty, arr(0) throws because And evaluates both
                        ' operands. The Catch then reloads while jumpic is below 3, so
                        ' ReadProfileData runs at most three times.
                        If arr.Count = 0 And jumpic < 3 _
                            And arr(0).ToString <> StringTable.EmptyText Then

                            GoTo gkira
                        End If
                    Catch
                        If jumpic < 3 Then
                            GoTo gkira
                        End If
                    End Try

                    Try

                        ' A checkbox on another page is read by XPath and its Selected value is
                        ' appended to ContactList, then a second link returns to the profile view.
                        Driver.FindElementByLinkText(StringTable.GetString11745).Click()
                        Thread.Sleep(1000)

                        Dim fd As IWebElement = Driver.FindElementByXPath(StringTable.GetString11747)
                        ContactList.Add(fd.Selected)
                        Driver.FindElementByLinkText(StringTable.GetCachedString26537).Click()
                        Thread.Sleep(1000)

                    Catch
                    End Try

                    ' The first list alternates labels and values. Each label, compared in upper
                    ' case, puts the entry right after it into the matching profile field.
                    For i = 0 To arr.Count - 1
                        Select Case arr(i).ToString.ToUpper
                            Case StringTable.GetCachedString26538.ToUpper
                                Me.ProfileField1.Text = arr(i + 1)
                            Case StringTable.CachedString26350.ToUpper
                                Me.ProfileField2.Text = arr(i + 1)
                            Case StringTable.CachedString26346.ToUpper
                                Me.ProfileField3.Text = arr(i + 1)
                            Case StringTable.CachedString26344.ToUpper
                                Me.ProfileField4.Text = arr(i + 1)
                            Case StringTable.CachedString26342.ToUpper
                                Me.ProfileField5.Text = arr(i + 1)
                            Case StringTable.CachedString26334.ToUpper
                                Me.ProfileField6.Text = arr(i + 1)
                            Case StringTable.CachedString26338.ToUpper
                                Me.ProfileField7.Text = arr(i + 1)
                            Case StringTable.CachedString26428.ToUpper
                                Me.ProfileField8.Text = arr(i + 1)
                            Case StringTable.CachedString26426.ToUpper
                                Me.ProfileField9.Text = arr(i + 1)
                        End Select
                    Next
                    Try
                        ' ContactList(1) and ContactList(2) fill the two grids, one value per row,
                        ' after their rows are cleared.
                        arr = ContactList(1)
                        Me.PlacementGrid.Rows.Clear()
                        For i = 0 To arr.Count - 1
                            Me.PlacementGrid.Rows.Add(New Object() {arr(i)})
                        Next
                        arr = ContactList(2)
                        Me.HighlightGrid.Rows.Clear()
                        For i = 0 To arr.Count - 1
                            Me.HighlightGrid.Rows.Add(New Object() {arr(i)})
                        Next

                    Catch
                    End Try
                    Try
                        ' The option pair reads ContactList(8), where the Selected value appended
                        ' above sits when ReadProfileData returned eight entries. The two radio
                        ' options show it and are then locked.
                        Dim bol As Boolean = ContactList(8)
                        Me.OptionTwo.Checked = IIf(bol, True, False)
                        Me.OptionOne.Checked = IIf(Not bol, True, False)
                        Me.OptionTwo.Enabled = False
                        Me.OptionOne.Enabled = False
                    Catch
                    End Try
                    Try
                        ' The browser is sent to the CachedString26481 address, and the side and
                        ' summary panels replace the header and title.
                        Driver.Navigate().GoToUrl(StringTable.CachedString26481)
                    Catch
                    End Try

                    Me.HeaderPanel.Visible = False
                    Me.SidePanel.Visible = True
                    Me.SummaryPanel.Visible = True
                    TitleLabel.Visible = False
                    TitleLabel.SendToBack()
                    Me.SidePanel.BringToFront()
                End If
            End If
        ElseIf ErrorCount = 2 Then


            ' Mode 2 logs in the same way as mode 1, then reads messages from a confirmation page
            ' and closes the form if any appear.
            If Driver.Url.IndexOf(StringTable.GetString11587) >= 0 Then

                If ActivityLog.Perform(StringTable.GetCachedString2967, StringTable.GetCachedString2968, StringTable.GetString9118, StringTable.EmptyText, StringTable.EmptyText, False) Then
                    PollTimer.Enabled = False
                    ActivityLog.Perform(StringTable.GetString9118, _gstinValue, True, False, False, True, StringTable.EmptyText)
                    Try

                        ActivityLog.Perform(StringTable.GetString11544, _password, False, False, False, True, StringTable.EmptyText)
                    Catch
                    End Try


                    BrowserSession.TickCount = 0
                    RefreshTimer.Start()
                End If
            ElseIf Driver.Url.IndexOf(StringTable.GetString11548) >= 0 Or Driver.Url.IndexOf(StringTable.GetString11534) >= 0 Then

                Try
                    If ActivityLog.Perform(StringTable.LinkElementKind, StringTable.GetCachedString2978, StringTable.CachedString26467, StringTable.EmptyText, StringTable.EmptyText, False) Then

                        ' From the start page, a second Perform moves on when the first reports
                        ' True.
                        ActivityLog.Perform(StringTable.GetCachedString2989, StringTable.GetString11592, StringTable.GetCachedString26539, StringTable.EmptyText, False, False)
                    End If
                Catch
                End Try
            ElseIf Driver.Url.IndexOf(StringTable.GetCachedString26540) >= 0 Then
                ' After clicking the GetCachedString26541 link, every non-empty message of class
                ' GetString11540 is added to ContactList and joined into infonya.
                Try
                    Driver.FindElementByLinkText(StringTable.GetCachedString26541).Click()
                    PollTimer.Enabled = False
                    Dim infonya As String = StringTable.EmptyText

                    For Each el As IWebElement In Driver.FindElementsByClassName(StringTable.GetString11540)
                        If el.Text <> StringTable.EmptyText Then
                            ContactList.Add(el.Text)
                            infonya &= el.Text & StringTable.CachedText1528
                        End If
                    Next
                    ' ContactList is not cleared beforehand, so entries left by earlier calls also
                    ' count toward closing the form here.
                    If ContactList.Count > 0 Then

                        Me.TitleLabel.Text = infonya
                        MessageBox.Show(infonya)
                        Close()
                    Else

                        TitleLabel.Text = StringTable.GetCachedString26542
                        ' With no message found, the title shows GetCachedString26542 and the
                        ' browser window returns to WindowPosition.
                        Driver.Manage.Window.Position = WindowPosition
                    End If

                Catch
                End Try
            End If
        ElseIf Driver.Url.IndexOf(StringTable.GetString11640) >= 0 Then

            ' Any ErrorCount other than 1 or 2 reaches this branch when the URL contains
            ' GetString11640. It reads every GetString11556 tag text into ContactList as
            ' alternating labels and values.
            If ActivityLog.Perform(StringTable.GetCachedString3003, StringTable.GetCachedString2968, StringTable.GetString11555, StringTable.EmptyText, StringTable.EmptyText, False) Then
                Try
                    _pendingItems = Driver.FindElements(By.TagName(StringTable.GetString11556))
                    ContactList.Clear()
                Catch
                End Try
                For Each el As IWebElement In _pendingItems
                    If el.Text <> StringTable.EmptyText Then
                        ContactList.Add(el.Text)
                    End If
                Next
                If ContactList.Count > 0 Then
                    PollTimer.Stop()
                    Try

                        ' Labels are upper-cased and trimmed before matching. Each match puts the
                        ' entry after it into a label, and MessageLabel is filled but hidden.
                        For i = 0 To ContactList.Count - 1
                            Select Case ContactList(i).ToString.ToUpper.Trim
                                Case StringTable.GetCachedString26538.ToUpper
                                    Me.HelpLabel.Text = ContactList(i + 1)
                                Case StringTable.CachedString26350.ToUpper
                                    Me.WarningLabel.Text = ContactList(i + 1)

                                Case StringTable.CachedString26346.ToUpper
                                    Me.TargetLabel.Text = ContactList(i + 1)

                                Case StringTable.CachedString26344.ToUpper
                                    Me.PathLabel.Text = ContactList(i + 1)

                                Case StringTable.CachedString26342.ToUpper
                                    Me.VersionLabel.Text = ContactList(i + 1)

                                Case StringTable.CachedString26334.ToUpper
                                    Me.UserLabel.Text = ContactList(i + 1)

                                Case StringTable.CachedString26338.ToUpper
                                    Me.TotalLabel.Text = ContactList(i + 1)

                                Case StringTable.CachedString26428.ToUpper
                                    Me.TimeLabel.Text = ContactList(i + 1)

                                Case StringTable.CachedString26340.ToUpper
                                    Me.ItemLabel.Text = ContactList(i + 1)

                                Case StringTable.CachedString26332.ToUpper
                                    Me.MessageLabel.Text = ContactList(i + 1)
                                    Me.MessageLabel.Visible = False
                            End Select
                        Next
                        ' Header and title go behind ToolbarPanel, which is brought forward before
                        ' the grid is filled from _attempts.
                        Me.HeaderPanel.SendToBack()
                        TitleLabel.SendToBack()
                        Me.ToolbarPanel.Visible = True
                        Me.ToolbarPanel.BringToFront()
                        PopulateFilteredRows(_attempts)
                    Catch
                    End Try
                    ' WarningLabel is upper-cased and trimmed, then has two substitutions applied
                    ' in order, so the second replacement sees the output of the first.
                    Me.WarningLabel.Text = Me.WarningLabel.Text.ToUpper.Trim.Replace(StringTable.GetCachedString26543, StringTable.CachedText24370).Replace(StringTable.GetString8683, StringTable.GetString1155)
                    ' The title is built from the fourth collected text, ContactList(3), followed
                    ' by GetCachedString26544.
                    TitleLabel.Text = ContactList(3) & StringTable.GetCachedString26544
                End If
            End If
        Else

            ' Fallback for any other page. When GetString11597 is found, it is filled with
            ' _savedField1, the refresh cycle restarts, and input focus moves to InputBox.
            If ActivityLog.Perform(StringTable.GetCachedString2967, StringTable.GetStringSlot2415, StringTable.GetString11597, StringTable.EmptyText, StringTable.EmptyText, False) Then
                PollTimer.Stop()
                ActivityLog.Perform(StringTable.GetString11597, _savedField1, True, StringTable.GetCachedString2971)
                BrowserSession.TickCount = 0
                RefreshTimer.Start()
                BringToFront()
                Focus()
                InputBox.Focus()


                ' ContactList and _captchaText are cleared, so only messages shown now count. Each
                ' non-empty message is added to ContactList, and the last one is kept in
                ' _captchaText.
                ContactList.Clear()
                _captchaText = StringTable.EmptyText
                Try
                    _pendingItems = Driver.FindElements(By.ClassName(StringTable.GetString11540))
                Catch
                End Try
                For Each el As IWebElement In _pendingItems
                    If el.Text <> StringTable.EmptyText Then
                        _captchaText = el.Text & StringTable.CachedText1528
                        ContactList.Add(el.Text)
                    End If
                Next
                If _captchaText.Trim <> StringTable.EmptyText Then

                    TitleLabel.Text = _captchaText
                    ' If the message contains any of the three GetString11541 to GetString11543
                    ' texts, compared in upper case, the refresh cycle restarts and polling stops.
                    If (_captchaText.ToUpper.IndexOf(StringTable.GetString11541.ToUpper) >= 0) Or (_captchaText.ToUpper.IndexOf(StringTable.GetString11542.ToUpper) >= 0) Or (_captchaText.ToUpper.IndexOf(StringTable.GetString11543.ToUpper) >= 0) Then
                        BrowserSession.TickCount = 0
                        RefreshTimer.Start()
                        PollTimer.Stop()
                    Else

                        ' Any other message stops polling, restores the window from a minimized or
                        ' maximized state, and puts focus in InputBox.
                        If ContactList.Count > 0 Then
                            PollTimer.Stop()
                            WindowState = FormWindowState.Normal
                            Me.InputBox.Focus()
                        End If
                    End If
                End If
            End If
        End If


    End Sub

End Class
End Namespace
