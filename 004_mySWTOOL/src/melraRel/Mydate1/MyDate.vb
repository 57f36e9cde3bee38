' Implements a date entry box: a masked text box that takes dd?MM?yyyy input, using the separator
' read from the user's short-date registry setting, and offers a pop-up calendar. Space, the
' optional "C" button or Enter and Escape in the calendar open and close a borderless Form built
' in frm_Load. Picking a day writes it back through ddmmyy. The CalON flag, set while the pop-up
' is open, turns off keyboard navigation and validation so the box can hand focus to the calendar.
' Validation checks blank, mask and range in order. The remaining public helpers handle day, month
' and year arithmetic and reformatting on dd/MM/yyyy strings, using the box's own text when no
' string is given.
Option Explicit On

Imports System.DateTime

Namespace melraRel.Mydate1

    Public Class MyDate
        Inherits MaskedTextBox


        ''' <summary>
        ''' Selects the output layout in SetPrintDate; [default] and any value not listed there fall
        ''' to the dd?MM?yyyy case.
        ''' </summary>
        Public Enum DateFrmtFlg
            [default] = 1
            ddMMyy = 2
            MMddyyyy = 3
            ddMonyyyy = 4
            ddMonthyyyy = 5
            Monthddyyyy = 6
            ddMM = 7
            yyyy = 8
            yyyyMMdd = 9

        End Enum

        Public mymtextbox As New MaskedTextBox

        ''' <summary>
        ''' frm_Load assigns a fresh MonthCalendar to this field, and because it is WithEvents the
        ''' Handles clauses below move to the new instance.
        ''' </summary>
        Public WithEvents cal As New MonthCalendar

        ''' <summary>
        ''' When False, an empty box fails validation unless focus has moved to the calendar button.
        ''' </summary>
        Private BlankAllow As Boolean

        Private Mytooltip As New ToolTip
        Private Tooltip1 As String = "Invalid Date !!"

        ''' <summary>
        ''' Left at Nothing (the default Date), no lower bound is checked; the same holds for
        ''' mymaxdate as the upper bound.
        ''' </summary>
        Private mymindate As Date = Nothing
        Private mymaxdate As Date = Nothing

        ''' <summary>
        ''' True while the pop-up calendar is open. KeyDown navigation and TypeValidationCompleted
        ''' checks are skipped while it is set.
        ''' </summary>
        Private CalON As Boolean
        Private cnt As Integer

        ''' <summary>
        ''' The active colors are applied on GotFocus and the inactive ones on LostFocus.
        ''' </summary>
        Private pAfontcolorval As Color = System.Drawing.Color.Red
        Private pABackcolorval As System.Drawing.Color = System.Drawing.Color.Yellow
        Private pIAfontcolorval As System.Drawing.Color = System.Drawing.Color.Black
        Private pIABackcolorval As System.Drawing.Color = System.Drawing.Color.White


        Private pInActiveFont As System.Drawing.Font = _
        New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, _
        System.Drawing.GraphicsUnit.Point)

        Private pActiveFont As System.Drawing.Font = _
    New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, _
    System.Drawing.GraphicsUnit.Point)

        Public WithEvents BtnShowCal As New Button
        Private pShowCalButton As Boolean = False

        ''' <summary>
        ''' Gives the dd?MM?yyyy pattern to FormatProvider and to every Convert.ToDateTime call, so
        ''' parsing does not depend on the thread culture.
        ''' </summary>
        Dim fInfo As New Globalization.DateTimeFormatInfo
        ''' <summary>
        ''' Takes the third character of the short-date pattern as the separator, e.g. "dd/MM/yyyy"
        ''' gives '/', "dd-MM-yyyy" gives '-'.
        ''' </summary>
        Private DateSep As Char = _
       My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Control " _
       & "Panel\International", "sShortDate", "").ToString.Chars(2)
        ''' <summary>
        ''' The text of an empty box with prompts and literals included; comparing trimmed Text to
        ''' it is the blank test used throughout.
        ''' </summary>
        Dim DtFormat As String = ""

        ''' <summary>
        ''' Replaced by a new Form each time the calendar opens, because closing a shown Form
        ''' disposes it; WithEvents rewires Deactivate and Load to each new instance.
        ''' </summary>
        Public WithEvents frm As Form

        ''' <summary>
        ''' False places the pop-up below the box, True places it above.
        ''' </summary>
        Private CalOnTop As Boolean = False
        Private mycalvisible As Boolean = False


        Public Sub New()

            ' The Form created here is not shown. Opening the calendar always builds a new one.
            frm = New Form()
            frm.ShowInTaskbar = False

            fInfo.ShortDatePattern = "dd" & DateSep & "MM" & _
            DateSep & "yyyy"

            ' With ValidatingType set to DateTime, the base class parses Text through fInfo on
            ' validation and raises TypeValidationCompleted with the result.
            Me.FormatProvider = fInfo
            Me.ValidatingType = GetType(System.DateTime)

            Me.InsertKeyMode = InsertKeyMode.Overwrite

            cal.Name = "cal1"
            mycalvisible = False

            ' Each "0" requires a digit, so a full entry is exactly two day digits, two month
            ' digits and four year digits.
            Mask = "00" & DateSep & "00" & DateSep & "0000"

            ' Set after Mask: Mono's Mask starts a new provider that leaves the prompts out of Text.
            Me.TextMaskFormat = MaskFormat.IncludePromptAndLiterals

            DtFormat = "__" & DateSep & "__" & DateSep & "____"
            Text = ""

            ' Starts at 30 wide and as tall as the box, then scales with screens above 800x600,
            ' e.g. a 1600x1200 working area doubles both to 60 and 2×height; createCalButton later
            ' sets the width to 18.
            BtnShowCal.Size = New Size(30, Me.Height)

            If My.Computer.Screen.WorkingArea.Width > 800 And My.Computer.Screen.WorkingArea.Height > 600 Then

                BtnShowCal.Width *= (My.Computer.Screen.WorkingArea.Width / 800)
                BtnShowCal.Height *= (My.Computer.Screen.WorkingArea.Height / 600)
                BtnShowCal.Font = New Font(BtnShowCal.Font.FontFamily, BtnShowCal.Font.Size, BtnShowCal.Font.Style, GraphicsUnit.Point)

            End If

        End Sub

        ''' <summary>
        ''' Places the button 2 pixels right of the box, aligned to its top, and adds it to the
        ''' parent's controls. It runs on each GotFocus when ShowCalButton is set.
        ''' </summary>
        Private Sub createCalButton()


            BtnShowCal.Top = Me.Top
            BtnShowCal.Left = Me.Left + Me.Width + 2
            BtnShowCal.Visible = True
            CalON = False
            mycalvisible = True
            BtnShowCal.Text = "C"
            BtnShowCal.Width = 18
            BtnShowCal.Font = New Font(BtnShowCal.Font.Name, 8, FontStyle.Regular, GraphicsUnit.Point)
            ' TabStop is off so tabbing goes straight past the button.
            BtnShowCal.TabStop = False
            Me.Parent.Controls.Add(BtnShowCal)
            BtnShowCal.BringToFront()

        End Sub

        Private Sub cal_DateChanged(ByVal sender As Object, ByVal e As DateRangeEventArgs) Handles cal.DateChanged
            ' Mono raises DateChanged again for an unchanged date, so a single day is left as it is.
            If cal.SelectionEnd <> cal.SelectionStart Then cal.SetDate(cal.SelectionStart)
        End Sub

        Public Property CalOnUp() As Boolean
            Set(ByVal value As Boolean)
                CalOnTop = value
            End Set
            Get
                Return (CalOnTop)
            End Get
        End Property

        Public Property ShowCalButton() As Boolean
            Set(ByVal value As Boolean)
                pShowCalButton = value
            End Set
            Get
                Return (pShowCalButton)
            End Get
        End Property

        ''' <summary>
        ''' Sets both the flag and the calendar control's Visible, so the property reflects and
        ''' drives the calendar's visibility together.
        ''' </summary>
        Public Property calVisible() As Boolean
            Set(ByVal value As Boolean)
                mycalvisible = value
                If mycalvisible = True Then
                    cal.Visible = True

                Else
                    cal.Visible = False

                End If

            End Set
            Get
                Return mycalvisible
            End Get
        End Property

        Public Property AllowBlank() As Boolean
            Set(ByVal value As Boolean)
                BlankAllow = value
            End Set
            Get
                Return BlankAllow
            End Get
        End Property

        Public Property ToolTipText() As String
            Set(ByVal value As String)
                Tooltip1 = value
            End Set
            Get
                Return Tooltip1
            End Get
        End Property

        Public Property MinDate() As Date

            Set(ByVal value As Date)
                mymindate = value
            End Set
            Get
                Return mymindate
            End Get
        End Property

        Public Property MaxDate() As Date

            Set(ByVal value As Date)
                mymaxdate = value
            End Set

            Get
                Return mymaxdate
            End Get

        End Property

        ''' <summary>
        ''' Each color setter paints the box immediately, so setting InActiveForeColor after
        ''' ActiveForeColor leaves the inactive color showing until the next focus change.
        ''' </summary>
        Public Property ActiveForeColor() As Color
            Set(ByVal value As Color)
                pAfontcolorval = value
                Me.ForeColor = pAfontcolorval
            End Set

            Get
                Return (pAfontcolorval)
            End Get
        End Property

        Public Property InActiveForeColor() As System.Drawing.Color
            Set(ByVal value As System.Drawing.Color)
                pIAfontcolorval = value
                Me.ForeColor = pIAfontcolorval
            End Set
            Get
                Return (pIAfontcolorval)
            End Get
        End Property

        Public Property ActiveBackColor() As System.Drawing.Color
            Set(ByVal value As System.Drawing.Color)
                pABackcolorval = value
                Me.BackColor = pABackcolorval
            End Set
            Get
                Return (pABackcolorval)
            End Get
        End Property

        Public Property InActiveBackColor() As System.Drawing.Color
            Set(ByVal value As System.Drawing.Color)
                pIABackcolorval = value
                Me.BackColor = pIABackcolorval
            End Set
            Get
                Return (pIABackcolorval)
            End Get
        End Property

        Public Property InActiveFont() As Font
            Set(ByVal value As Font)
                pInActiveFont = value
            End Set

            Get
                Return (pInActiveFont)
            End Get

        End Property

        Public Property ActiveFont() As Font

            Set(ByVal value As Font)
                pActiveFont = value
            End Set

            Get
                Return (pActiveFont)
            End Get

        End Property

        ''' <summary>
        ''' Returns Nothing (Date.MinValue) for an empty box; otherwise CDate parses Text by the
        ''' current culture, not by fInfo.
        ''' </summary>
        Public ReadOnly Property GetDateValue() As Date

            Get
                If Me.Text.Trim() = DtFormat Then
                    Return (Nothing)
                Else
                    Return (CDate(Me.Text))
                End If

            End Get

        End Property

        ''' <summary>
        ''' Escape closes the pop-up and leaves the text unchanged. Enter writes the selected day
        ''' into the box as a click would.
        ''' </summary>
        Private Sub cal_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cal.KeyDown

            If e.KeyValue = Keys.Escape Then 'Escape pressed
                frm.Close()
                mycalvisible = False
                CalON = False
                Me.Focus()
            End If

            If e.KeyCode = Keys.Enter Then

                cal.SetDate(cal.SelectionEnd)
                Me.Text = ddmmyy(cal.SelectionEnd)
                frm.Close()
                mycalvisible = False
                CalON = False
                Me.Focus()
                DispDateToolTip()


            End If

        End Sub

        ''' <summary>
        ''' Zero-pads day and month and joins them with DateSep, e.g. 5 March 2024 with '/' gives
        ''' "05/03/2024". The four branches cover every day and month combination.
        ''' </summary>
        Private Function ddmmyy(ByVal mydate As Date) As String

            Try
                If mydate.Month < 10 And mydate.Day < 10 Then
                    Return ("0" & DatePart(DateInterval.Day, mydate) & Me.DateSep & "0" & mydate.Month & Me.DateSep & DatePart(DateInterval.Year, mydate))
                ElseIf mydate.Month < 10 And mydate.Day >= 10 Then
                    Return (mydate.Day & Me.DateSep & "0" & DatePart(DateInterval.Month, mydate) & Me.DateSep & DatePart(DateInterval.Year, mydate))
                ElseIf mydate.Day < 10 And mydate.Month >= 10 Then
                    Return ("0" & mydate.Day & Me.DateSep & DatePart(DateInterval.Month, mydate) & Me.DateSep & DatePart(DateInterval.Year, mydate))
                ElseIf mydate.Day >= 10 And mydate.Month >= 10 Then
                    Return (DatePart(DateInterval.Day, mydate) & Me.DateSep & DatePart(DateInterval.Month, mydate) & Me.DateSep & DatePart(DateInterval.Year, mydate))

                End If

            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical, "Error")
            End Try

            ' Reached only after the Catch, since one of the four branches always returns first.
            Return "  /  /    "

        End Function

        ''' <summary>
        ''' A mouse pick commits the selection. Closing frm before Me.Focus lets validation run
        ''' again once CalON is cleared.
        ''' </summary>
        Private Sub cal_DateSelected(ByVal sender As Object, ByVal e As System.Windows.Forms.DateRangeEventArgs) Handles cal.DateSelected

            Try
                cal.SetDate(cal.SelectionEnd)
                Me.Text = ddmmyy(cal.SelectionEnd)

                CalON = False
                frm.Close()
                Me.Focus()
                DispDateToolTip()


            Catch ex As Exception
                MsgBox(Err.Description, MsgBoxStyle.Information, "Error")
            End Try

        End Sub

        ''' <summary>
        ''' Toggles the pop-up. Showing the new Form raises its Load event, where frm_Load builds
        ''' and positions the calendar.
        ''' </summary>
        Private Sub BtnShowCal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnShowCal.Click

            If CalON Then ' if calendar is on then

                mycalvisible = False
                CalON = False
                frm.Close()
                Me.Focus()

            Else

                mycalvisible = True
                CalON = True
                frm = New Form
                frm.ShowInTaskbar = False
                frm.Show()

            End If

        End Sub

        Private Sub MyDate_GotFocus(ByVal sender As [Object], ByVal e As System.EventArgs) Handles MyBase.GotFocus

            ' The hint stays for 500 ms.
            Mytooltip.Show("PRESS SPACEBAR FOR CALENDER", Me, 500)

            Me.BackColor = ActiveBackColor
            Me.ForeColor = ActiveForeColor

            ' Matches the button to the box height before createCalButton positions it.
            BtnShowCal.Height = Me.Height

            If pShowCalButton And (Not (Me.Parent.IsDisposed)) Then
                createCalButton()
            End If

            Try
                ' Puts the caret at the first mask position; any exception here is ignored.
                Me.Select(0, 0)
            Catch ex As Exception
            End Try

        End Sub

        ''' <summary>
        ''' Handles keys typed in the box: Insert toggles overwrite, Space opens the calendar, and
        ''' the rest act only while the pop-up is closed.
        ''' </summary>
        Private Sub MaskedTextBox1_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown

            If e.KeyValue = Keys.Insert Then ' Insert pressed
                If Me.InsertKeyMode = InsertKeyMode.Insert Then
                    Me.InsertKeyMode = InsertKeyMode.Overwrite
                Else
                    Me.InsertKeyMode = InsertKeyMode.Insert
                End If
            End If

            If e.KeyValue = Keys.Space Then
                ' Suppressing the key keeps the space out of the mask, and the flags are set
                ' before the Form is shown so validation stays off while focus moves.
                e.SuppressKeyPress = True ' Space pressed
                CalON = True
                mycalvisible = True
                frm = New Form
                frm.ShowInTaskbar = False
                frm.Show()
            End If


            If CalON = False Then
                ' Numpad plus and minus move the date by one day, e.g. "31/12/2023" plus gives
                ' "01/01/2024".
                If e.KeyCode = Keys.Add Then
                    Me.Text = AddDaysInDate(1, Me.Text)
                ElseIf e.KeyCode = Keys.Subtract Then
                    Me.Text = AddDaysInDate(-1, Me.Text)
                End If


                If e.KeyCode = Keys.Up Then
                    ' Up arrow moves focus to the previous control by sending Shift+Tab.
                    My.Computer.Keyboard.SendKeys("+{Tab}")
                End If

                ' Enter or Down rewrites the text with SetDateInValidFormat, then sends Tab to
                ' move on, which triggers validation.
                If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Down Then
                    Me.Text = SetDateInValidFormat(Me.Text, "/")
                    My.Computer.Keyboard.SendKeys("{Tab}")
                End If

            End If

            If (e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Escape) Then
                If (cal.Visible) Then
                    frm.Close()
                    Me.Focus()
                End If
            End If

        End Sub

        ''' <summary>
        ''' Restores the inactive colors, hides the button unless focus went to it, and moves the
        ''' calendar to the typed date. Parse errors from partial text are swallowed.
        ''' </summary>
        Private Sub MyDate_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.LostFocus

            Try

                Me.BackColor = InActiveBackColor
                Me.ForeColor = InActiveForeColor

                If BtnShowCal.Focused = False Then
                    BtnShowCal.Visible = False
                End If

                If Trim(Me.Text) <> DtFormat Then
                    ' Keeps the calendar's selection in step with typed text, parsed by fInfo's
                    ' dd?MM?yyyy pattern.
                    cal.SetDate(Convert.ToDateTime(Me.Text, fInfo))
                End If

            Catch ex As Exception
            End Try

        End Sub

        ''' <summary>
        ''' Order matters: blank check, then mask and parse validity, then lower bound, then upper
        ''' bound. The first failure sets e.Cancel so focus stays in the box, and the later checks
        ''' are skipped. Nothing runs while the pop-up is open, so moving focus into the calendar
        ''' raises no error.
        ''' </summary>
        ''' <summary>
        ''' Mono's MaskedTextBox never raises TypeValidationCompleted, so there the box parses its
        ''' own text and runs the same check when focus leaves it. Mono also validates every box of
        ''' a form that closes, where Windows validates only the one holding focus.
        ''' </summary>
        Protected Overrides Sub OnValidating(ByVal e As System.ComponentModel.CancelEventArgs)
            MyBase.OnValidating(e)
            ' Runs only on Mono and only while this box holds focus, so closing a form does not
            ' fail every other date box on it.
            If Not IsNothing(Type.GetType("Mono.Runtime")) AndAlso ContainsFocus Then
                Dim Dt As Date
                ' Parses with the exact dd?MM?yyyy pattern, e.g. "05/03/2024" with '/' succeeds,
                ' while "5/3/2024" or a partly filled mask fails.
                Dim Ok As Boolean = Date.TryParseExact(Me.Text, "dd" & DateSep & "MM" & DateSep & "yyyy", fInfo, Globalization.DateTimeStyles.None, Dt)
                Dim te As New TypeValidationEventArgs(GetType(System.DateTime), Ok, IIf(Ok, Dt, Nothing), "")
                MaskedTextBox1_TypeValidationCompleted(Me, te)
                ' Keeps any cancel already set by handlers of the base event and adds this check's
                ' result.
                e.Cancel = e.Cancel Or te.Cancel
            End If
        End Sub

        Private Sub MaskedTextBox1_TypeValidationCompleted(ByVal sender As Object, ByVal e As System.Windows.Forms.TypeValidationEventArgs) Handles MyBase.TypeValidationCompleted

            Dim th As Date

            If (CalON = False) Then
                If (Trim(Me.Text) = DtFormat) Then
                    ' An empty box passes when blanks are allowed or when focus has moved to the
                    ' calendar button, so clicking it does not trap focus.
                    If BlankAllow = False AndAlso BtnShowCal.Focused = False Then
                        Mytooltip.Show(Tooltip1, Me, 1000)
                        e.Cancel = True
                        Exit Sub
                    Else
                        Exit Sub
                    End If
                End If

                If e.IsValidInput = False OrElse Me.MaskCompleted = False Then
                    Mytooltip.Show(Tooltip1, Me, 1000)
                    e.Cancel = True
                    Exit Sub
                End If

                ' Example: MinDate 01/01/2024 and text "31/12/2023" parse to a date below the
                ' bound, so the range tooltip shows and focus stays.
                If mymindate.Date <> Nothing Then
                    th = Convert.ToDateTime(Me.Text, fInfo)
                    If th < Convert.ToDateTime(mymindate.Date, fInfo) Then
                        Mytooltip.Show("Date Out of Range ...", Me, 1000)
                        e.Cancel = True
                        Exit Sub
                    End If
                End If

                If mymaxdate.Date <> Nothing Then
                    th = Convert.ToDateTime(Me.Text, fInfo)
                    If th > Convert.ToDateTime(mymaxdate.Date, fInfo) Then
                        Mytooltip.Show("Date Out of Range ...", Me, 1000)
                        e.Cancel = True
                        Exit Sub
                    End If
                End If

                Try
                Catch ex As Exception
                    Mytooltip.Show("Please enter date in DD" & Me.DateSep & "MM" & Me.DateSep & "YYYY format", Me, 1000)
                    Me.Focus()
                End Try

            End If

        End Sub

        ''' <summary>
        ''' Shows the weekday name of the current text for 300 ms, e.g. "05/03/2024" shows
        ''' "Tuesday".
        ''' </summary>
        Public Sub DispDateToolTip()

            If Me.Text <> Me.DtFormat Then
                Mytooltip.Show(GetDayStr(), Me, 300)
            End If

        End Sub

        ''' <summary>
        ''' Clicking anywhere outside the pop-up closes it and re-enables validation and key
        ''' handling in the box.
        ''' </summary>
        Private Sub frm_Deactivate(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles frm.Deactivate
            frm.Close()
            CalON = False

        End Sub

        ''' <summary>
        ''' Builds the pop-up contents: hides the Form until placed, creates a new calendar, selects
        ''' the box's date or today, then positions the Form next to the box and shows it.
        ''' </summary>
        Private Sub frm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles frm.Load

            Dim thisdate As Date
            Dim smpdat As String
            frm.Hide()
            cal = New MonthCalendar()

            Try

                thisdate = Today.Date
                smpdat = ""

                ' Passing False makes IsBlankDate copy Me.Text into smpdat and test it, so a typed
                ' date seeds the calendar.
                If IsBlankDate(smpdat, False) = False Then

                    Try
                        ' Tries month/day/year first and falls back to day/month/year when that
                        ' literal does not convert.
                        thisdate = CDate("#" & GetMon() & "/" & GetDay() & "/" & GetYear() & "#")
                    Catch
                        thisdate = CDate("#" & GetDay() & "/" & GetMon() & "/" & GetYear() & "#")
                    End Try
                End If

                cal.TodayDate = thisdate
                cal.SelectionStart = thisdate
                cal.SelectionEnd = thisdate

            Catch
            End Try

            frm.FormBorderStyle = FormBorderStyle.None

            frm.Controls.Add(cal)

            Call Form_Skin(frm) ' do the cool Windows skin on our secondary calendar Form


            cal.Visible = True
            cal.Top = 0
            cal.Left = 0
            ' The offsets start at 0 and GetParent(Me, False) runs before they are read when
            ' placing the Form.
            tmptop = 0
            tmpleft = 0
            GetParent(Me, False)

            frm.Size = cal.Size

            ' Below: 2 pixels under the box's bottom. Above: the Form's bottom meets the box's
            ' top. Both are indented 3 pixels from its left.
            If CalOnTop = False Then
                frm.Top = tmptop + Me.Bottom + 2
                frm.Left = tmpleft + Me.Left + 3
            Else
                frm.Top = tmptop + Me.Top - frm.Height
                frm.Left = tmpleft + Me.Left + 3
            End If

            ' If the pop-up would run past the parent's client width, it is right-aligned with the
            ' box instead, e.g. box Right 300 and Form width 180 give Left 120 plus the offset.
            If frm.Right > tmpleft + Me.Parent.ClientSize.Width Then
                frm.Left = tmpleft + Me.Right - frm.Width
            End If

            frm.ShowInTaskbar = False
            frm.Show()
            cal.Focus()

        End Sub

        ''' <summary>
        ''' With OthrTxtFlg False, DateStr is overwritten with Me.Text, and because it is ByRef the
        ''' caller's variable receives that text. Many methods below pass an empty string this way
        ''' to test the box itself.
        ''' </summary>
        Public Function IsBlankDate(Optional ByRef DateStr As String = "", Optional ByVal OthrTxtFlg As Boolean = False) As Boolean

            If OthrTxtFlg = False Then
                DateStr = Me.Text
            End If

            Return ToolModule.IsBlankDate(DateStr, False)

        End Function

        ''' <summary>
        ''' Returns day, month and year at indexes 0, 1 and 2, as the arithmetic methods read them.
        ''' </summary>
        Public Function GetDayMonYear(Optional ByVal DateStr As String = "", Optional ByVal SaveFrmtFlg As Boolean = False) As Integer()

            Dim TmpDayMonYr() As Integer

            TmpDayMonYr = ToolModule.GetDayMonYear(DateStr, SaveFrmtFlg)

            Return (TmpDayMonYr)

        End Function
        ''' <summary>
        ''' An empty argument means the box's own text; GetMon, GetDay and GetLastDayOfMon follow
        ''' the same rule.
        ''' </summary>
        Public Function GetYear(Optional ByVal DateStr As String = "") As Integer

            If DateStr = "" Then DateStr = Me.Text
            Return (ToolModule.GetYear(DateStr, False))

        End Function

        Public Function GetMon(Optional ByVal DateStr As String = "") As Integer

            If DateStr = "" Then DateStr = Me.Text
            Return (ToolModule.GetMon(DateStr, False))

        End Function

        Public Function GetDay(Optional ByVal DateStr As String = "") As Integer

            If DateStr = "" Then DateStr = Me.Text
            Return (ToolModule.GetDay(DateStr, False))

        End Function

        Public Function GetLastDayOfMon(Optional ByVal DateStr As String = "") As Integer

            If DateStr = "" Then DateStr = Me.Text
            Return (ToolModule.GetLastDayOfMon(DateStr, False))

        End Function

        ''' <summary>
        ''' Overload by numbers, used by the arithmetic to find a month's length without building a
        ''' string.
        ''' </summary>
        Public Function GetLastDayOfMon(ByVal MonVal As Integer, ByVal YearVal As Double) As Integer

            Dim TmpLastDay As Integer

            TmpLastDay = ToolModule.GetLastDayOfMon(MonVal, YearVal)

            Return (TmpLastDay)

        End Function

        ''' <summary>
        ''' True when the box's date is later than the argument. The argument is read by position:
        ''' day from characters 1–2, month from 4–5, year from 7–10.
        ''' </summary>
        Public Function IsMaxDate(ByVal DateInEntryFrmt As String) As Boolean

            Dim TmpFlag As Boolean = False
            Dim BlnkDateStr As String = ""
            ' This call also overwrites BlnkDateStr with Me.Text through the ByRef parameter, so
            ' the next line reloads it with the argument.
            Dim NotBlank As Boolean = (IsBlankDate(BlnkDateStr, False) = False)

            BlnkDateStr = DateInEntryFrmt.Trim
            ' Example: box "15/06/2024" and argument "10/06/2024" have equal years and months and
            ' 15 > 10, so the result is True. If either date is blank it is False.
            If NotBlank And (IsBlankDate(BlnkDateStr, True) = False) Then
                If GetYear() > CDbl(Mid(DateInEntryFrmt, 7, 4)) Then
                    TmpFlag = True
                ElseIf GetMon() > CDbl(Mid(DateInEntryFrmt, 4, 2)) And GetYear() = CDbl(Mid(DateInEntryFrmt, 7, 4)) Then
                    TmpFlag = True
                ElseIf GetDay() > CDbl(Mid(DateInEntryFrmt, 1, 2)) And GetMon() = CDbl(Mid(DateInEntryFrmt, 4, 2)) And GetYear() = CDbl(Mid(DateInEntryFrmt, 7, 4)) Then
                    TmpFlag = True
                End If
            End If

            Return (TmpFlag)

        End Function


        ''' <summary>
        ''' Mirror of IsMaxDate: True when the box's date is earlier than the argument, by the same
        ''' positional fields.
        ''' </summary>
        Public Function IsMinDate(ByVal DateInEntryFrmt As String) As Boolean

            Dim TmpFlag As Boolean = False
            Dim BlnkDateStr As String = ""
            Dim NotBlank As Boolean = (IsBlankDate(BlnkDateStr, False) = False)

            BlnkDateStr = DateInEntryFrmt.Trim
            If NotBlank And (IsBlankDate(BlnkDateStr, True) = False) Then
                If GetYear() < CDbl(Mid(DateInEntryFrmt, 7, 4)) Then
                    TmpFlag = True
                ElseIf GetMon() < CDbl(Mid(DateInEntryFrmt, 4, 2)) And GetYear() = CDbl(Mid(DateInEntryFrmt, 7, 4)) Then
                    TmpFlag = True
                ElseIf GetDay() < CDbl(Mid(DateInEntryFrmt, 1, 2)) And GetMon() = CDbl(Mid(DateInEntryFrmt, 4, 2)) And GetYear() = CDbl(Mid(DateInEntryFrmt, 7, 4)) Then
                    TmpFlag = True
                End If
            End If

            Return (TmpFlag)

        End Function

        ''' <summary>
        ''' A non-blank argument is parsed with fInfo; otherwise the box's text is used. The result
        ''' is the English DayOfWeek name, or "" when both are blank.
        ''' </summary>
        Public Function GetDayStr(Optional ByVal DateStr As String = "") As String

            Dim ConvDTVal As String = ""
            Dim ConvDate As Date = Nothing

            If (IsBlankDate(DateStr, True) = False) Then
                ConvDate = Convert.ToDateTime(DateStr, fInfo)
            Else
                Dim Dat As String
                Dat = ""
                If (IsBlankDate(Dat, False) = False) Then
                    ConvDate = Convert.ToDateTime(Me.Text, fInfo)
                End If
            End If

            If (ConvDate <> Nothing) Then
                ConvDTVal = ConvDate.DayOfWeek.ToString
            End If

            GetDayStr = ConvDTVal

            Exit Function

        End Function

        ''' <summary>
        ''' Returns the month's name via MonthName in the current culture, taken from the argument
        ''' or, if blank, from the box.
        ''' </summary>
        Public Function GetMonStr(Optional ByVal DateStr As String = "") As String

            Dim ConvDTVal As String = ""

            If (IsBlankDate(DateStr, True) = False) Then
                ConvDTVal = MonthName(GetMon(DateStr))
            Else
                Dim Dat As String
                Dat = ""
                If (IsBlankDate(Dat, False) = False) Then
                    ConvDTVal = MonthName(GetMon)
                End If
            End If

            GetMonStr = ConvDTVal

            Exit Function

        End Function
        ''' <summary>
        ''' Applies IsLeapYr to the year of the argument, or of the box when the argument is blank;
        ''' both blank gives False.
        ''' </summary>
        Public Function IsDateInLeapYr(Optional ByVal DateStr As String = "") As Boolean

            Dim LpYr As Boolean = False

            Dim Dat As String
            Dat = ""

            If (IsBlankDate(DateStr, True) = False) Then
                LpYr = IsLeapYr(GetYear(DateStr))
            Else
                If (IsBlankDate(Dat, False) = False) Then
                    LpYr = IsLeapYr(GetYear)
                End If
            End If

            IsDateInLeapYr = LpYr

            Exit Function

        End Function

        ''' <summary>
        ''' Gregorian rule: 2024 is leap, 1900 is not (divisible by 100), 2000 is (divisible by
        ''' 400).
        ''' </summary>
        Public Function IsLeapYr(ByVal YrVal As Integer) As Boolean

            Return ((YrVal Mod 4 = 0) And (YrVal Mod 100 <> 0)) Or (YrVal Mod 400 = 0)

        End Function

        ''' <summary>
        ''' Steps one day at a time for the absolute value of TotDays, rolling months and years at
        ''' boundaries. With a blank argument the result is written to Me.Text and "" returned;
        ''' otherwise the string is returned.
        ''' </summary>
        Public Function AddDaysInDate(ByVal TotDays As Double, Optional ByVal DateStr As String = "") As String


            Dim ConvDTVal As String = ""
            Dim mifiy As String = ""
            Dim Cnt, DayVal, MonVal, YearVal As Integer
            Dim SmlDays As Boolean
            Dim Dtval() As Integer

            If IsBlankDate(DateStr, True) = False Then
                ConvDTVal = DateStr
            Else
                Dim Dat As String
                Dat = ""
                If (IsBlankDate(Dat, False) = False) Then
                    ConvDTVal = Me.Text
                End If
            End If

            SmlDays = False

            If TotDays < 0 Then
                SmlDays = True
                TotDays = -(TotDays)
            End If

            DayVal = 0
            MonVal = 0
            YearVal = 0
            Dtval = {1, 1, 1900}

            ' Zero days skips the loop and returns the input unchanged, and each pass re-splits
            ' the string built by the previous pass.
            For Cnt = 1 To TotDays

                Dtval = GetDayMonYear(ConvDTVal)
                DayVal = Dtval(0)
                MonVal = Dtval(1)
                YearVal = Dtval(2)


                If SmlDays Then

                    ' Going back from the 1st moves to the previous month's last day, e.g.
                    ' "01/03/2024" gives "29/02/2024" and "01/01/2024" gives "31/12/2023".
                    If Dtval(0) = 1 Then
                        If Dtval(1) = 1 Then
                            MonVal = 12
                            YearVal = YearVal - 1
                        Else
                            MonVal = MonVal - 1
                        End If

                        DayVal = GetLastDayOfMon(MonVal, YearVal)

                    Else
                        DayVal = DayVal - 1
                    End If

                Else

                    ' Going forward from a month's last day moves to the 1st of the next month,
                    ' wrapping December into January of the next year.
                    If Dtval(0) = GetLastDayOfMon(MonVal, YearVal) Then
                        If Dtval(1) = 12 Then
                            MonVal = 1
                            YearVal = YearVal + 1
                        Else
                            MonVal = MonVal + 1
                        End If

                        DayVal = 1

                    Else
                        DayVal = DayVal + 1
                    End If
                End If

                ' The rebuilt string always uses "/" and zero-pads to dd/MM/yyyy, whatever DateSep
                ' is.
                ConvDTVal = DayVal.ToString.PadLeft(2, "0") & "/" & MonVal.ToString.PadLeft(2, "0") & "/" & YearVal.ToString.PadLeft(4, "0")

            Next

            If (IsBlankDate(DateStr, True) = True) Then
                Me.Text = ConvDTVal
                AddDaysInDate = ""
            Else
                AddDaysInDate = ConvDTVal
            End If

            Exit Function

        End Function
        ''' <summary>
        ''' Moves the month and year one step per pass, keeping the day, then clamps the day to the
        ''' target month. A blank argument writes the result into Me.Text as in AddDaysInDate.
        ''' </summary>
        Public Function AddMonthsInDate(ByVal TotMonths As Double, Optional ByVal DateStr As String = "") As String

            Dim ConvDTVal As String = ""
            Dim Cnt As Integer
            Dim YearMon As String = ""
            Dim SmlMon As Boolean
            Dim DayVal, MonVal, YearVal As Integer
            Dim Dtval() As Integer

            If IsBlankDate(DateStr, True) = False Then
                ConvDTVal = DateStr
            Else
                Dim Dat As String
                Dat = ""
                If (IsBlankDate(Dat, False) = False) Then
                    ConvDTVal = Me.Text
                End If
            End If

            SmlMon = False
            If TotMonths < 0 Then
                SmlMon = True
                TotMonths = -(TotMonths)
            End If

            DayVal = 0
            MonVal = 0
            YearVal = 0
            Dtval = GetDayMonYear(ConvDTVal)
            DayVal = Dtval(0)
            MonVal = Dtval(1)
            YearVal = Dtval(2)

            For Cnt = 1 To TotMonths

                If SmlMon Then

                    If MonVal = 1 Then
                        YearVal = YearVal - 1
                        MonVal = 12
                    Else
                        MonVal = MonVal - 1
                    End If

                Else

                    If MonVal = 12 Then
                        YearVal = YearVal + 1
                        MonVal = 1
                    Else
                        MonVal = MonVal + 1
                    End If

                End If

            Next

            ' A day of 29 or more landing in a non-leap February becomes 28, e.g. "29/02/2024"
            ' plus 12 months gives "28/02/2025".
            If (IsLeapYr(YearVal) = False And MonVal = 2 And DayVal >= 29) Then
                ConvDTVal = "28/" & MonVal.ToString.PadLeft(2, "0") & "/" & YearVal.ToString.PadLeft(4, "0")
            Else
                Dim tmpDt As String = ""
                Dim LastDayVal As Integer = GetLastDayOfMon(ConvDTVal)
                ' A day past the target month's last day is clamped to that last day,
                ' e.g. "31/03/2024" plus one month gives "30/04/2024".
                If (GetDay(ConvDTVal) = LastDayVal And (LastDayVal > GetLastDayOfMon(MonVal, YearVal))) Or DayVal > GetLastDayOfMon(MonVal, YearVal) Then
                    tmpDt = GetLastDayOfMon(MonVal, YearVal)
                Else
                    tmpDt = DayVal
                End If
                ConvDTVal = tmpDt.ToString.PadLeft(2, "0") & "/" & MonVal.ToString.PadLeft(2, "0") & "/" & YearVal.ToString.PadLeft(4, "0")
            End If

            If (IsBlankDate(DateStr, True) = True) Then
                Me.Text = ConvDTVal
                AddMonthsInDate = ""
            Else
                AddMonthsInDate = ConvDTVal
            End If

            Exit Function

        End Function

        ''' <summary>
        ''' Adds TotYears to the year only, keeping day and month, with the same write-back for a
        ''' blank argument as the other Add methods.
        ''' </summary>
        Public Function AddYearsInDate(ByVal TotYears As Double, Optional ByVal DateStr As String = "") As String

            Dim ConvDTVal As String = ""
            Dim YearStr As String = ""
            Dim YearVal As Integer
            Dim DayVal As String

            If (IsBlankDate(DateStr, True) = False) Then
                ConvDTVal = DateStr
            Else
                Dim Dat As String = ""
                If (IsBlankDate(Dat, False) = False) Then
                    ConvDTVal = Me.Text
                End If
            End If

            YearVal = GetYear(ConvDTVal)
            YearVal = YearVal + TotYears
            DayVal = ""

            ' A 29 February moved to a non-leap year becomes 28, e.g. "29/02/2024" plus one year
            ' gives "28/02/2025".
            If (IsLeapYr(YearVal) = False And GetDay(ConvDTVal) >= 29 And GetMon(ConvDTVal) = 2) Then
                DayVal = "28"
            Else
                DayVal = GetDay(ConvDTVal).ToString.PadLeft(2, "0")
            End If

            ConvDTVal = DayVal & "/" & GetMon(ConvDTVal).ToString.PadLeft(2, "0") & "/" & YearVal.ToString.PadLeft(4, "0")

            If (IsBlankDate(DateStr, True) = True) Then
                Me.Text = ConvDTVal
                AddYearsInDate = ""
            Else
                AddYearsInDate = ConvDTVal
            End If

            Exit Function

        End Function

        ''' <summary>
        ''' With SetOthrCont True the converted string is returned for use elsewhere; otherwise it
        ''' is put into this box and "" is returned.
        ''' </summary>
        Public Function SetDateInShowFormat(ByVal SaveDateFormat As String, Optional ByVal SetOthrCont As Boolean = False) As String

            Dim ConvertStr As String = ""

            If (SetOthrCont = True) Then

                Return (ToolModule.SetDateInShowFormat(SaveDateFormat))

            Else

                Me.Text = (ToolModule.SetDateInShowFormat(SaveDateFormat))
                Return ("")

            End If

        End Function

        ''' <summary>
        ''' Returns the text converted by ToolModule.SetDateInSaveFormat and assigns Me.Text its
        ''' earlier value again after the call.
        ''' </summary>
        Public Function SetDateInSaveFormat() As String

            Dim ConvertStr As String = ""

            Dim thistext As String = Me.Text
            Dim stringval As String = ToolModule.SetDateInSaveFormat(thistext)
            Me.Text = thistext
            ConvertStr = stringval
            Return (ConvertStr)

        End Function

        ''' <summary>
        ''' The DtFormat parameter hides the field of the same name here. The input is read by
        ''' position, so it must be in dd?MM?yyyy layout; a blank input gives "".
        ''' </summary>
        Public Function SetPrintDate(ByVal DtStr As String, Optional ByVal DtFormat As DateFrmtFlg = DateFrmtFlg.[default], Optional ByVal SeprtChr As String = "/")

            Dim ConvStr As String = ""
            Dim tmpDay, tmpMon, tmpYr, tmpOthr As String

            If (IsBlankDate(DtStr, True) = False) Then

                tmpDay = Mid(DtStr, 1, 2)
                tmpMon = Mid(DtStr, 4, 2)
                tmpYr = Mid(DtStr, 7, 4)
                ' Characters 9–10 are the last two digits of the year, e.g. "05/03/2024" gives
                ' "24", which the ddMMyy layout uses.
                tmpOthr = Mid(DtStr, 9, 2)

                Select Case DtFormat

                    Case DateFrmtFlg.ddMMyy
                        ConvStr = tmpDay & SeprtChr & tmpMon & SeprtChr & tmpOthr

                    Case DateFrmtFlg.MMddyyyy
                        ConvStr = tmpMon & SeprtChr & tmpDay & SeprtChr & tmpYr

                    ' Uses the first three letters of the current culture's month name, e.g.
                    ' "05/03/2024" gives "05,Mar,2024" in English.
                    Case DateFrmtFlg.ddMonyyyy
                        ConvStr = tmpDay & "," & Mid(MonthName(CInt(tmpMon.Trim)), 1, 3) & "," & tmpYr

                    Case DateFrmtFlg.ddMonthyyyy
                        ConvStr = tmpDay & "," & MonthName(CInt(tmpMon.Trim)) & "," & tmpYr


                    Case DateFrmtFlg.Monthddyyyy
                        ConvStr = MonthName(CInt(tmpMon.Trim)) & "," & tmpDay & "," & tmpYr

                    Case DateFrmtFlg.ddMM
                        ConvStr = tmpDay & SeprtChr & tmpMon

                    Case DateFrmtFlg.yyyy
                        ConvStr = tmpYr

                    Case DateFrmtFlg.yyyyMMdd
                        ConvStr = tmpYr & SeprtChr & tmpMon & SeprtChr & tmpDay

                    ' [default] and any unlisted value give dd, MM, yyyy joined by SeprtChr, e.g.
                    ' "05/03/2024".
                    Case Else
                        ConvStr = tmpDay & SeprtChr & tmpMon & SeprtChr & tmpYr

                End Select

            End If

            Return (ConvStr)

        End Function


    End Class

End Namespace
