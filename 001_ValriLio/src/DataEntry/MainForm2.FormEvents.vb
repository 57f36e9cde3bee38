' Drives a row-by-row data-entry session over BusinessList, alongside a Selenium browser held in
' BrowserSession.Driver. On load, the form is filled from the current row and a layout and start
' address are chosen by ErrorCount. Load then sets CurrentIndex to 1, sends the browser to
' StartUrl and starts the poll timer. Each navigation click first runs a database statement keyed
' by the _attempts value of the previously shown row. It then shows the row at CurrentIndex and
' moves forward or back depending on the sender. On closing, mode 2 only maximizes the browser;
' other modes shut the driver down when not busy, and the home form is then raised.
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports Newtonsoft.Json.Linq
Imports OpenQA.Selenium
Imports OpenQA.Selenium.Remote
Imports OpenQA.Selenium.Support.UI
Imports Localization

Namespace DataEntry
Partial Public Class MainForm2
    Inherits System.Windows.Forms.Form

#Region "#Global Variables"
    ''' <summary>
    ''' Address the browser opens on load. Mode 1 and modes 2–7 use one string-table entry and every
    ''' other mode uses another. HandleNextClick reuses it to reload the page in mode 1.
    ''' </summary>
    Public StartUrl As String
#End Region

    Private Sub HandleFormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Try
            ' In mode 2, closing only maximizes the browser window: the tracker list is not
            ' refreshed and the driver stays alive.
            If ErrorCount = 2 Then
                CType(BrowserSession.Driver, RemoteWebDriver).Manage.Window.Maximize()
            Else

                If App.Forms2.MainForm.TrackerForm.Visible Then
                    If BusinessList.Count > 0 Then
                        App.Forms2.MainForm.TrackerForm.RefreshList()
                    End If
                End If
                ' The driver is shut down only when _isBusy is clear. Any exception from the
                ' tracker refresh or the driver shutdown is swallowed, so the form still closes.
                If Not _isBusy Then
                    If Not IsNothing(BrowserSession.Driver) Then
                        CType(BrowserSession.Driver, RemoteWebDriver).Close()
                        CType(BrowserSession.Driver, RemoteWebDriver).Quit()
                        CType(BrowserSession.Driver, RemoteWebDriver).Dispose()
                    End If

                End If

            End If

        Catch ex As Exception
        End Try
        ' Sits outside the Try, so it runs even when the driver calls above failed. It acts only
        ' when the home form is already visible, re-enabling it and bringing it to front.
        If App.Forms2.MainForm.HomeForm.Visible Then
            App.Forms2.MainForm.HomeForm.Visible = True
            App.Forms2.MainForm.HomeForm.Enabled = True
            App.Forms2.MainForm.HomeForm.BringToFront()
        End If
    End Sub

    ''' <summary>
    ''' Any exception here shows its message and leaves the form only partly set up.
    ''' </summary>
    Private Sub HandleFormLoad(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Try
            ActivityLog.IsActive = True
            _isBusy = False
            ' Without login info, the login dialog is shown modally, then this form closes and
            ' nothing else is loaded.
            If IsNothing(ActivityLog.GetLoginInfo()) Then
                App.Forms2.MainForm.LoginForm.Close()
                App.Forms2.MainForm.LoginForm.ShowDialog()
                Me.Close()
                Exit Sub
            End If
            ' Row columns used here: 0 holds the attempts key, 1 and 2 feed the code and name
            ' labels, and 3 and 4 feed the notes and name boxes. Modes 2–7 read extra columns from
            ' 5 upward.
            If ErrorCount = 1 Then
                Me.GetNotesBox().Text = BusinessList(CurrentIndex)(3)
                GetNameBox().Text = BusinessList(CurrentIndex)(4)

                _gstinValue = BusinessList(CurrentIndex)(3)
                _savedField2 = BusinessList(CurrentIndex)(4)

                GetRowNameLabel().Text = BusinessList(CurrentIndex)(2)
                GetRowCodeLabel().Text = BusinessList(CurrentIndex)(1)

                GetDetailLabel().Text = StringTable.CachedString26451()
                Me.GetFooterPanel().Visible = True
                Me.GetFooterPanel().BringToFront()
                Me.GetFieldLabel().Visible = True
                Me.GetOptionOne().Visible = True
                GetOptionTwo().Visible = True
                StartUrl = StringTable.GetString11577()

            ElseIf ErrorCount = 2 Or ErrorCount = 3 Or ErrorCount = 4 Or ErrorCount = 5 Or ErrorCount = 6 Or ErrorCount = 7 Then

                Me.GetNotesBox().Text = BusinessList(CurrentIndex)(3)
                GetNameBox().Text = BusinessList(CurrentIndex)(4)

                _gstinValue = BusinessList(CurrentIndex)(3)
                _savedField2 = BusinessList(CurrentIndex)(4)
                GetCancelButton().Enabled = False
                GetBackButton().Enabled = False

                GetRowNameLabel().Text = BusinessList(CurrentIndex)(2)
                GetRowCodeLabel().Text = BusinessList(CurrentIndex)(1)

                ' Each mode shows its own detail text and copies a different set of extra columns.
                ' Mode 3 reads 5 through 8, modes 5 and 6 read 5 and 6, and mode 7 also reads
                ' column 7 as the captcha image path.
                Select Case ErrorCount
                    Case 2
                        GetDetailLabel().Text = StringTable.CachedString26452()
                    Case 3
                        GetDetailLabel().Text = StringTable.CachedString26453()
                        _currentGstin = BusinessList(CurrentIndex)(5)
                        _currentPartyName = BusinessList(CurrentIndex)(6)
                        _detailThree = BusinessList(CurrentIndex)(7)
                        _detailFour = BusinessList(CurrentIndex)(8)
                    Case 4
                        GetDetailLabel().Text = StringTable.CachedString26454()
                        ' If column 5 cannot be read, the error is ignored and _currentPartyName
                        ' keeps its previous value.
                        Try
                            _currentPartyName = BusinessList(CurrentIndex)(5)
                        Catch
                        End Try
                    Case 5
                        GetDetailLabel().Text = StringTable.CachedString26455()
                        _currentPartyName = BusinessList(CurrentIndex)(5)
                        _detailFour = BusinessList(CurrentIndex)(6)
                    Case 6
                        GetDetailLabel().Text = StringTable.CachedString26456()
                        _currentPartyName = BusinessList(CurrentIndex)(5)
                        _detailFour = BusinessList(CurrentIndex)(6)
                    Case 7
                        GetDetailLabel().Text = StringTable.CachedString26457()
                        _currentPartyName = BusinessList(CurrentIndex)(5)
                        _detailFour = BusinessList(CurrentIndex)(6)
                        _captchaImagePath = BusinessList(CurrentIndex)(7)

                End Select

                Me.GetFooterPanel().Visible = True
                Me.GetFooterPanel().BringToFront()
                ' Unlike mode 1, modes 2–7 hide the field label and both options, and cancel and
                ' back were disabled above.
                Me.GetFieldLabel().Visible = False
                Me.GetOptionOne().Visible = False
                GetOptionTwo().Visible = False
                StartUrl = StringTable.GetString11577()

            Else

                ' Any other ErrorCount uses the body panel layout with the code and search boxes
                ' and a different start address.
                GetCodeBox().Text = BusinessList(CurrentIndex)(2)
                GetSearchBox().Text = BusinessList(CurrentIndex)(1)

                _savedField1 = BusinessList(CurrentIndex)(1)

                GetDetailLabel().Text = StringTable.CachedString26262()
                GetBodyPanel().Visible = True
                GetBodyPanel().BringToFront()

                StartUrl = StringTable.GetString11585()
            End If

            ' The row is read at the incoming CurrentIndex, then CurrentIndex is forced to 1 so it
            ' counts rows shown. With 5 rows the label reads 1, the separator text, then 5, and
            ' the progress bar starts at 1 of 5.
            _attempts = BusinessList(CurrentIndex)(0)
            CurrentIndex = 1

            GetCountLabel().Text = CurrentIndex & StringTable.GetString1125() & BusinessList.Count

            ' With a single row, CurrentIndex already equals the count, so cancel is hidden at
            ' once.
            If CurrentIndex >= BusinessList.Count Then
                Me.GetCancelButton().Visible = False
            End If

            Me.GetProgressBar().Visible = True
            Me.GetProgressBar().Maximum = BusinessList.Count
            Me.GetProgressBar().Value = 1

            MyBase.Show()
            Me.CenterToScreen()
            Me.GetHeaderPanel().Visible = True
            Me.GetHeaderPanel().BringToFront()
            ' The poll timer starts only after the form is shown and the browser has been sent to
            ' StartUrl.
            CType(BrowserSession.Driver, RemoteWebDriver).Navigate().GoToUrl(StartUrl)
            GetPollTimer().Start()

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub HandleCloseClick(sender As Object, e As EventArgs)
        Me.Close()
    End Sub

    ''' <summary>
    ''' Handles both forward and back navigation; the sender decides which.
    ''' </summary>
    Private Sub HandleNextClick(sender As Object, e As EventArgs)

        ' CurrentIndex is the index of the next row to show; once it reaches the count, nothing is
        ' loaded and cancel is hidden. With 3 rows, load leaves it at 1. A forward click shows row
        ' 1 and makes it 2, the next shows row 2 and makes it 3, and a third click falls to the
        ' Else.
        If CurrentIndex < BusinessList.Count Then

            Try
                ' A blank column 1 and any value whose trimmed length is not 15 get two different
                ' title texts. Exactly 15 characters leaves _captchaText unchanged.
                If BusinessList(CurrentIndex)(1).ToString().Trim = StringTable.BlankText() Then
                    _captchaText = StringTable.CachedString26458()
                ElseIf BusinessList(CurrentIndex)(1).ToString().Trim.Length = 15 Then
                Else
                    _captchaText = StringTable.CachedString26459()
                End If
                GetTitleLabel().Text = _captchaText
                Try
                    Dim sqlx As String
                    Try
                        sqlx = StringTable.StringAt12510()
                        ' _attempts still holds column 0 of the row shown before this click, since
                        ' it is reassigned only further down, so the statement applies to that
                        ' earlier row. Any failure building or running it is silently ignored.
                        sqlx += StringTable.CachedString26460() & App.Forms.DateHelper.ToCompactDate(_accountId) & StringTable.CachedString26461() & _accountId & StringTable.GetString1094()
                        sqlx += StringTable.CachedString26462()
                        sqlx += StringTable.GetText3782() & _attempts

                        App.Forms.DataHelpers.ExecuteNonQuery(App.Forms.DataHelpers.DbSession.Connection, sqlx, True, True, StringTable.BlankText())
                    Catch ex As Exception
                    End Try
                Catch ex As Exception
                End Try
            Catch ex As Exception
            End Try

            If ErrorCount = 1 Then

                Me.GetNotesBox().Text = BusinessList(CurrentIndex)(3)
                GetNameBox().Text = BusinessList(CurrentIndex)(4)

                _gstinValue = BusinessList(CurrentIndex)(3)
                _savedField2 = BusinessList(CurrentIndex)(4)

                GetRowNameLabel().Text = BusinessList(CurrentIndex)(2)
                GetRowCodeLabel().Text = BusinessList(CurrentIndex)(1)

                ' Mode 1 reloads the start page for every row. Other modes instead log an activity
                ' entry for the row and do not navigate.
                CType(BrowserSession.Driver, RemoteWebDriver).Navigate().GoToUrl(StartUrl)
                GetSidePanel().Visible = False

            Else
                ActivityLog.AddEntry(StringTable.GetString11597(), BusinessList(CurrentIndex)(1), True, StringTable.GetCachedString2971())

                GetCodeBox().Text = BusinessList(CurrentIndex)(2)
                GetSearchBox().Text = BusinessList(CurrentIndex)(1)

                _savedField1 = BusinessList(CurrentIndex)(1)

            End If

            _attempts = BusinessList(CurrentIndex)(0)
            ' The sender's property, read by name through CallByName, decides direction. One value
            ' advances the index and progress bar, and a blank value steps both back unless
            ' CurrentIndex is already 0. Anything else leaves them unchanged.
            If CallByName(sender, StringTable.SenderPropertyName(), CallType.Get) = StringTable.CachedString26327() Then
                CurrentIndex += 1
                GetProgressBar().Value += 1
            ElseIf CallByName(sender, StringTable.SenderPropertyName(), CallType.Get) = StringTable.BlankText() AndAlso CurrentIndex > 0 Then
                CurrentIndex -= 1
                GetProgressBar().Value -= 1
            End If
            If CurrentIndex >= BusinessList.Count Then
                Me.GetCancelButton().Visible = False
            End If

            Me.GetProgressBar().Update()

            ' Per-row state is reset before the refresh timer resumes: the step count goes to 0,
            ' the captcha text is cleared and the contact list is emptied.
            BrowserSession.StepCount = 0
            GetRefreshTimer().Start()
            _captchaText = StringTable.BlankText()
            ContactList.Clear()

            If ErrorCount = 1 Then
                Me.GetSidePanel().Visible = False
            Else
                Me.GetToolbarPanel().Visible = False
            End If

            Me.GetHeaderPanel().Visible = True
            Me.GetHeaderPanel().BringToFront()

        Else
            Me.GetCancelButton().Visible = False
        End If
        ' Runs whether or not a row was loaded, so the input box, the title default and the
        ' counter are refreshed even at the end of the list.
        Me.GetInputBox().Text = StringTable.BlankText()

        If GetTitleLabel().Text = StringTable.BlankText() Then
            GetTitleLabel().Text = StringTable.GetString4613()
        End If
        GetCountLabel().Text = CurrentIndex & StringTable.GetString1125() & BusinessList.Count

        If ErrorCount = 1 Then
            Me.GetSidePanel().Visible = False
        Else
            Me.GetToolbarPanel().Visible = False
        End If

        Me.WindowState = FormWindowState.Normal
        Me.Focus()

        ' Focus goes to the notes box in mode 1 and to the input box in every other mode, matching
        ' the layout chosen on load.
        If ErrorCount = 1 Then
            Me.GetNotesBox().Focus()
        Else
            Me.GetInputBox().Focus()
        End If

    End Sub

End Class
End Namespace
