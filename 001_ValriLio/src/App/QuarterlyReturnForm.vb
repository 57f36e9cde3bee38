' Shows four quarterly rows for the selected year and period, read from a JSON file under the
' archive root. The user picks one of two codes per quarter with paired radio buttons; the form
' saves those choices to the database and, on a confirmed close, copies the result to the main
' form. LoadReturnData parses the file into mfrPeriods, a list of sixteen-slot object arrays, and
' fills the labels; the rdQuarterly handlers and FormClosing later read the same list through the
' slot 0 keys. Each row carries two sets of six amounts, slots 4 to 9 and 10 to 15, and every
' consumer shows the first set when the chosen code equals slot 1 and the second set otherwise.
' The four choices travel through PeriodHelpers: Load copies them into the radios, btnSAVE writes
' them back, and FormClosing reads them again.
Imports App.Forms
Imports Localization

Namespace App
Public Class QuarterlyReturnForm
    ''' <summary>
    ''' Slot indexes into each row array of mfrPeriods: 0 holds the quarter key, 1 to 3 the three
    ''' text fields, and 4 to 15 the two sets of six amounts.
    ''' </summary>
    Private Const lcnt0 As Integer = 0
    Private Const lcnt1 As Integer = 1
    Private Const lcnt2 As Integer = 2
    Private Const lcnt3 As Integer = 3
    Private Const lcnt4 As Integer = 4
    Private Const lcnt5 As Integer = 5
    Private Const lcnt6 As Integer = 6
    Private Const lcnt7 As Integer = 7
    Private Const lcnt8 As Integer = 8
    Private Const lcnt9 As Integer = 9
    Private Const lcnt10 As Integer = 10
    Private Const lcnt11 As Integer = 11
    Private Const lcnt12 As Integer = 12
    Private Const lcnt13 As Integer = 13
    Private Const lcnt14 As Integer = 14
    Private Const lcnt15 As Integer = 15
    ''' <summary>
    ''' lcnt16 has the value 15, the same as lcnt15, so Dim exd(lcnt16) gives an array of sixteen
    ''' slots, 0 through 15, which is exactly the range the row code fills.
    ''' </summary>
    Private Const lcnt16 As Integer = 15
    ''' <summary>
    ''' Rows built by LoadReturnData, one Object array per quarter. Each load replaces it with a new
    ''' list, so a failed parse leaves it empty or partly filled rather than holding the old rows.
    ''' </summary>
    Private mfrPeriods As New ArrayList
    Private mfrQM1RM3BmPopulated As Boolean = False
    ''' <summary>
    ''' True when the loaded file's nested values pass the fatu1 &gt; fatu2 test. At the end of
    ''' LoadReturnData it disables the four rdQuarterly radios and shows lblMsg and chkEditPeriod.
    ''' </summary>
    Private mfrQM1Rm1Populated As Boolean = False
    ''' <summary>
    ''' Both values are read once, when the form instance is created, so later changes to
    ''' DataHelpers.RunCounter or SelectedPeriodCode do not reach an open form. They key the SQL in
    ''' btnSAVE and FormClosing, and PeriodCode also goes into the file path.
    ''' </summary>
    Public YearCode As Integer = DataHelpers.RunCounter, PeriodCode As Integer = DataHelpers.SelectedPeriodCode

    ''' <summary>
    ''' Runs on every close, including the one btnSAVE starts. Any answer but Yes skips all copying,
    ''' and the form closes anyway because e.Cancel is never set. An exception during the copy is
    ''' absorbed by the empty Catch.
    ''' </summary>
    Private Sub QuarterlyReturnForm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            If MsgBox(StringTable.GetCachedString9497(), MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                ' This starting value is only a default; each matching Case below replaces it
                ' before it is used.
                Dim fckey As String = DataHelpers.ReturnTypeCode
                Dim frQTyGrid As mySWTOOL.melraRel.Mydate1.MyDate = Nothing
                Dim frTQtyGrid As mySWTOOL.melraRel.Mydate1.MyDate = Nothing
                Dim frQVGrid As mySWTOOL.melraRel.Mydate1.MyDate = Nothing
                Dim frQVatGrid As mySWTOOL.melraRel.Mydate1.MyDate = Nothing
                Dim frTVGrid As mySWTOOL.melraRel.Mydate1.MyDate = Nothing
                Dim frTvatGrid As mySWTOOL.melraRel.Mydate1.MyDate = Nothing
                Dim frLqGrid As System.Windows.Forms.Label = Nothing
                ' Copies each row to the main form's six MyDate controls and to its return-type
                ' label for that quarter. A row whose key matches none of the four Cases keeps the
                ' targets of the previous row, or Nothing on the first pass; in that case the
                ' assignment throws and the Catch ends the whole copy.
                For fi As Integer = 0 To mfrPeriods.Count - 1
                    Dim arr = Me.mfrPeriods(fi)
                    ' Each Case binds one quarter's main form controls; the six MyDate controls
                    ' take the amounts in the same slot order as this form's labels.
                    Select Case arr(0)
                        Case StringTable.GetCachedString9498()
                            ' The stored choice for the quarter is kept, and fckey reduces it to
                            ' one of the two codes.
                            fckey = If(PeriodHelpers.InitialTitle = StringTable.GetText3650(), StringTable.GetText3650(), StringTable.GetText3649())
                            frLqGrid = My.Forms.MainForm.lblReturnTypeQ1
                            frQTyGrid = My.Forms.MainForm.mdQ1r1m1
                            frTQtyGrid = My.Forms.MainForm.mdQ1r1m2
                            frQVGrid = My.Forms.MainForm.mdQ1r1m3
                            frQVatGrid = My.Forms.MainForm.mdQ1r3bm1
                            frTVGrid = My.Forms.MainForm.mdQ1r3bm2
                            frTvatGrid = My.Forms.MainForm.mdQ1r3bm3
                        Case StringTable.GetCachedString9499()

                            fckey = If(PeriodHelpers.EmptyText = StringTable.GetText3650(), StringTable.GetText3650(), StringTable.GetText3649())
                            frLqGrid = My.Forms.MainForm.lblReturnTypeQ2
                            frQTyGrid = My.Forms.MainForm.mdQ2r1m1
                            frTQtyGrid = My.Forms.MainForm.mdQ2r1m2
                            frQVGrid = My.Forms.MainForm.mdQ2r1m3
                            frQVatGrid = My.Forms.MainForm.mdQ2r3bm1
                            frTVGrid = My.Forms.MainForm.mdQ2r3bm2
                            frTvatGrid = My.Forms.MainForm.mdQ2r3bm3
                        Case StringTable.GetCachedString9500()

                            fckey = If(PeriodHelpers.BlankValue = StringTable.GetText3650(), StringTable.GetText3650(), StringTable.GetText3649())
                            frLqGrid = My.Forms.MainForm.lblReturnTypeQ3
                            frQTyGrid = My.Forms.MainForm.mdQ3r1m1
                            frTQtyGrid = My.Forms.MainForm.mdQ3r1m2
                            frQVGrid = My.Forms.MainForm.mdQ3r1m3
                            frQVatGrid = My.Forms.MainForm.mdQ3r3bm1
                            frTVGrid = My.Forms.MainForm.mdQ3r3bm2
                            frTvatGrid = My.Forms.MainForm.mdQ3r3bm3
                        Case StringTable.GetCachedString9501()

                            fckey = If(PeriodHelpers.SeparatorText = StringTable.GetText3650(), StringTable.GetText3650(), StringTable.GetText3649())
                            frLqGrid = My.Forms.MainForm.lblReturnTypeQ4
                            frQTyGrid = My.Forms.MainForm.mdQ4r1m1
                            frTQtyGrid = My.Forms.MainForm.mdQ4r1m2
                            frQVGrid = My.Forms.MainForm.mdQ4r1m3
                            frQVatGrid = My.Forms.MainForm.mdQ4r3bm1
                            frTVGrid = My.Forms.MainForm.mdQ4r3bm2
                            frTvatGrid = My.Forms.MainForm.mdQ4r3bm3
                    End Select

                    ' This is the same rule as in LoadReturnData: the choice is compared with the
                    ' portal period in slot 1.
                    If fckey <> arr(1) Then
                        frQTyGrid.Text = arr(10)
                        frTQtyGrid.Text = arr(11)
                        frQVGrid.Text = arr(12)
                        frQVatGrid.Text = arr(13)
                        frTVGrid.Text = arr(14)
                        frTvatGrid.Text = arr(15)
                    Else
                        frQTyGrid.Text = arr(4)
                        frTQtyGrid.Text = arr(5)
                        frQVGrid.Text = arr(6)
                        frQVatGrid.Text = arr(7)
                        frTVGrid.Text = arr(8)
                        frTvatGrid.Text = arr(9)
                    End If
                    ' The main form's label receives the chosen code, not the slot 1 value that
                    ' this form shows in LblPeriodatSite.
                    frLqGrid.Text = fckey
                Next

                ' Each quarter's action and info controls on the main form are visible only when
                ' that quarter's saved choice equals GetText3649. This runs after the loop, so it
                ' applies even when the list is empty.
                My.Forms.MainForm.QuarterlyActionQ1.Visible = If(PeriodHelpers.InitialTitle = StringTable.GetText3649(), True, False)
                My.Forms.MainForm.QuarterlyInfoQ1.Visible = If(PeriodHelpers.InitialTitle = StringTable.GetText3649(), True, False)

                My.Forms.MainForm.QuarterlyActionQ2.Visible = If(PeriodHelpers.EmptyText = StringTable.GetText3649(), True, False)
                My.Forms.MainForm.QuarterlyInfoQ2.Visible = If(PeriodHelpers.EmptyText = StringTable.GetText3649(), True, False)

                My.Forms.MainForm.QuarterlyActionQ3.Visible = If(PeriodHelpers.BlankValue = StringTable.GetText3649(), True, False)
                My.Forms.MainForm.QuarterlyInfoQ3.Visible = If(PeriodHelpers.BlankValue = StringTable.GetText3649(), True, False)

                My.Forms.MainForm.QuarterlyActionQ4.Visible = If(PeriodHelpers.SeparatorText = StringTable.GetText3649(), True, False)
                My.Forms.MainForm.QuarterlyInfoQ4.Visible = If(PeriodHelpers.SeparatorText = StringTable.GetText3649(), True, False)

                Dim sK As String = StringTable.BlankString()
                ' The stored value is read back using YearCode and PeriodCode as keys. The Select
                ' below checks one of the two main form radios for each code; any other value,
                ' including an empty result, leaves both radios as they were.
                sK = DataHelpers.ReadScalar(DataHelpers.ConnectionHolder3.Connection, StringTable.GetCachedString9502() & YearCode & StringTable.GetString9280() & Me.PeriodCode, True)
                Select Case sK
                    Case StringTable.GetText3649()
                        My.Forms.MainForm.rdSLMQ1Ret.Checked = True
                    Case StringTable.GetText3650()
                        My.Forms.MainForm.RDSLMQ1Mon.Checked = True
                End Select
            End If

        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Order matters: the radios are set from PeriodHelpers before LoadReturnData runs, and
    ''' LoadReturnData then compares those same PeriodHelpers values, not the radios, with slot 1.
    ''' </summary>
    Private Sub QuarterlyReturnForm_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.CenterToScreen()
        ' LblRetType shows one of two texts, depending on whether DataHelpers.ReturnTypeCode
        ' equals GetText3649.
        Me.LblRetType.Text = IIf(DataHelpers.ReturnTypeCode = StringTable.GetText3649(), StringTable.GetCachedString9503(), StringTable.GetCachedString9504())
        ' Setting these radios raises the rdQuarterly CheckedChanged handlers before
        ' LoadReturnData has filled mfrPeriods. Those handlers then find no row, and their
        ' empty Catch absorbs the error, so the amounts appear only after the load below.
        Me.rdMonthlyQ1.Checked = If(PeriodHelpers.InitialTitle = StringTable.GetText3650(), True, False)
        Me.rdQuarterlyQ1.Checked = If(PeriodHelpers.InitialTitle <> StringTable.GetText3650(), True, False)
        Me.rdMonthlyQ2.Checked = If(PeriodHelpers.EmptyText = StringTable.GetText3650(), True, False)
        Me.rdQuarterlyQ2.Checked = If(PeriodHelpers.EmptyText <> StringTable.GetText3650(), True, False)
        Me.rdMonthlyQ3.Checked = If(PeriodHelpers.BlankValue = StringTable.GetText3650(), True, False)
        Me.rdQuarterlyQ3.Checked = If(PeriodHelpers.BlankValue <> StringTable.GetText3650(), True, False)
        Me.rdMonthlyQ4.Checked = If(PeriodHelpers.SeparatorText = StringTable.GetText3650(), True, False)
        Me.rdQuarterlyQ4.Checked = If(PeriodHelpers.SeparatorText <> StringTable.GetText3650(), True, False)
        ' The flag is cleared here and again at the start of LoadReturnData; only a file that
        ' passes the fatu1 > fatu2 test sets it back to True.
        mfrQM1Rm1Populated = False

        ' The file path is built from DataHelpers.RunCounter and this form's PeriodCode. frshow is
        ' left False, so a missing file yields four blank rows without a message.
        LoadReturnData(DataHelpers.ArchiveRoot & StringTable.GetCachedString9505() & DataHelpers.RunCounter & StringTable.CachedText1435() & Me.PeriodCode & StringTable.GetCachedString9506())
        mfrQM1RM3BmPopulated = True
    End Sub

    ''' <summary>
    ''' Saves the four radio choices. Each quarter gets GetText3650 when its rdMonthly radio is
    ''' checked and GetText3649 otherwise, so a pair with neither radio checked counts as
    ''' GetText3649.
    ''' </summary>
    Private Sub btnSAVE_Click(sender As Object, e As EventArgs) Handles btnSAVE.Click
        PeriodHelpers.InitialTitle = If(Me.rdMonthlyQ1.Checked, StringTable.GetText3650(), StringTable.GetText3649())
        PeriodHelpers.EmptyText = If(Me.rdMonthlyQ2.Checked, StringTable.GetText3650(), StringTable.GetText3649())
        PeriodHelpers.BlankValue = If(Me.rdMonthlyQ3.Checked, StringTable.GetText3650(), StringTable.GetText3649())
        PeriodHelpers.SeparatorText = If(Me.rdMonthlyQ4.Checked, StringTable.GetText3650(), StringTable.GetText3649())
        Dim fcMonthBlank As String
        fcMonthBlank = StringTable.CachedString5440() & Mid(CStr(DataHelpers.RunCounter), 3, 2) & StringTable.GetText3649()
        ' A single statement, built by concatenating the four choices with YearCode and
        ' PeriodCode, stores all of them in one call.
        DataHelpers.RunSql(DataHelpers.ConnectionHolder3.Connection, StringTable.GetCachedString9507() & PeriodHelpers.InitialTitle & StringTable.GetCachedString9508() & PeriodHelpers.EmptyText & StringTable.GetCachedString9509() & PeriodHelpers.BlankValue & StringTable.GetCachedString9510() & PeriodHelpers.SeparatorText & StringTable.GetCachedString9511() & Me.YearCode & StringTable.GetString9280() & Me.PeriodCode, False, True, StringTable.BlankString())
        ' A second statement runs only when all four choices agree: all GetText3649 selects the
        ' first, all GetText3650 the second, and any mix runs neither. For example, GetText3649,
        ' GetText3650, GetText3649, GetText3649 leaves only the effect of the statement above.
        If PeriodHelpers.InitialTitle = StringTable.GetText3649() And PeriodHelpers.EmptyText = StringTable.GetText3649() And PeriodHelpers.BlankValue = StringTable.GetText3649() And PeriodHelpers.SeparatorText = StringTable.GetText3649() Then
            DataHelpers.RunSql(DataHelpers.ConnectionHolder3.Connection, StringTable.GetCachedString9512() & Me.YearCode & StringTable.GetString9280() & Me.PeriodCode, False, True, StringTable.BlankString())
        ElseIf PeriodHelpers.InitialTitle = StringTable.GetText3650() And PeriodHelpers.EmptyText = StringTable.GetText3650() And PeriodHelpers.BlankValue = StringTable.GetText3650() And PeriodHelpers.SeparatorText = StringTable.GetText3650() Then
            DataHelpers.RunSql(DataHelpers.ConnectionHolder3.Connection, StringTable.GetCachedString9513() & Me.YearCode & StringTable.GetString9280() & Me.PeriodCode, False, True, StringTable.BlankString())
        End If
        ' Close raises FormClosing, which asks again. Answering Yes there copies the rows to the
        ' main screen using the four PeriodHelpers choices just saved.
        Me.Close()
    End Sub
    ''' <summary>
    ''' Parses the JSON file at frvbs into mfrPeriods and paints this form's labels; frshow only
    ''' controls the message for a missing file. A read error is reported with Err.Description, and
    ''' the painting step still runs on whatever rows were built. A painting error is reported once
    ''' and stops the remaining rows.
    ''' </summary>
    Public Sub LoadReturnData(ByVal frvbs As String, Optional frshow As Boolean = False)
        Dim fatu1 As Double = 0
        Dim fatu2 As Double = 0
        Dim sK As String = StringTable.BlankString()
        ' The lock flag is cleared before parsing so that only the current file can set it; the
        ' controls that depend on it are reset after both Try blocks.
        Me.mfrQM1Rm1Populated = False
        Try
            Me.mfrPeriods = New ArrayList
            Dim fonl As Collections.Hashtable = Nothing
            Dim farrhb As Collections.ArrayList = Nothing
            Dim fohb As Collections.Hashtable = Nothing

            Try
                ' With a missing file, four blank rows are still added, so the list still holds
                ' four rows. Keys are GetText3649 followed by 1 to 4; the first row gets
                ' the suffix 1.
                If Not My.Computer.FileSystem.FileExists(frvbs) Then
                    ' frshow only decides whether the missing path is reported; the blank rows are
                    ' added either way.
                    If frshow Then MsgBox(StringTable.GetString1059() & frvbs & StringTable.GetCachedString2907(), MsgBoxStyle.Information)
                    For fi As Integer = 0 To 3
                        Dim exd(lcnt16) As Object
                        ReportHelpers.FillArrayRange(exd, StringTable.BlankString(), 0)
                        exd(0) = StringTable.GetText3649() & CStr(fi + 1)
                        mfrPeriods.Add(exd)
                    Next

                Else
                    ' The whole file is read into memory and parsed. The nested object under key
                    ' GetCachedString2885 is then read through late-bound calls: CallByName
                    ' fetches the member named by GetStringSlot2363, passing the second key as its
                    ' argument.
                    fonl = Reports.ReportExporter.JsonDeserializer.Parse(My.Computer.FileSystem.ReadAllText(frvbs), 0)
                    ' farrhb is the list of per-quarter records; if the lookup yields Nothing, no
                    ' rows are added and mfrPeriods stays empty.
                    farrhb = CallByName(fonl(StringTable.GetCachedString2885()), StringTable.GetStringSlot2363(), CallType.Get, StringTable.GetCachedString9514())
                    Try
                        ' This block has its own empty Catch, so a missing or malformed flag or
                        ' amount leaves fatu1, fatu2 and the lock flag untouched, and parsing
                        ' continues with the records.
                        If CallByName(fonl(StringTable.GetCachedString2885()), StringTable.GetStringSlot2363(), CallType.Get, StringTable.GetCachedString9515()) = True Then
                            fatu1 = CDbl(CallByName(fonl(StringTable.GetCachedString2885()), StringTable.GetStringSlot2363(), CallType.Get, StringTable.GetCachedString9516()))
                            fatu2 = CDbl(CallByName(fonl(StringTable.GetCachedString2885()), StringTable.GetStringSlot2363(), CallType.Get, StringTable.GetCachedString9517()))
                            sK = CStr(CallByName(fonl(StringTable.GetCachedString2885()), StringTable.GetStringSlot2363(), CallType.Get, StringTable.GetCachedString9518()))
                            ' Only a strict excess sets the lock: fatu1 = 5 and fatu2 = 3 sets it,
                            ' while 3 and 3, or 3 and 5, leave it False.
                            If fatu1 > fatu2 Then Me.mfrQM1Rm1Populated = True
                        End If
                    Catch
                    End Try
                    If Not IsNothing(farrhb) Then
                        For fi As Integer = 0 To farrhb.Count - 1
                            ' Each record is built inside its own Try, so a bad record is dropped
                            ' and the loop goes on. The list may then hold fewer than four rows,
                            ' and the quarters without a row keep whatever their labels already
                            ' showed.
                            Try
                                fohb = farrhb(fi)
                                Dim exd(lcnt16) As Object
                                exd(lcnt0) = fohb(StringTable.GetCachedString9519())
                                exd(lcnt1) = fohb(StringTable.GetCachedString9520())
                                exd(lcnt2) = fohb(StringTable.GetCachedString9521())
                                ' Slot 3 joins two record values with the GetCachedString8131
                                ' separator, the same text FillPeriodLabels writes to
                                ' LblSelectionFrom.
                                exd(lcnt3) = fohb(StringTable.GetCachedString9522()) & StringTable.GetCachedString8131() & fohb(StringTable.GetCachedString9523())
                                ' All twelve amount slots start as CachedText1480, so a key absent
                                ' from the record leaves this default rather than Nothing.
                                exd(lcnt4) = StringTable.CachedText1480()
                                exd(lcnt5) = StringTable.CachedText1480()
                                exd(lcnt6) = StringTable.CachedText1480()
                                exd(lcnt7) = StringTable.CachedText1480()
                                exd(lcnt8) = StringTable.CachedText1480()
                                exd(lcnt9) = StringTable.CachedText1480()
                                exd(lcnt10) = StringTable.CachedText1480()
                                exd(lcnt11) = StringTable.CachedText1480()
                                exd(lcnt12) = StringTable.CachedText1480()
                                exd(lcnt13) = StringTable.CachedText1480()
                                exd(lcnt14) = StringTable.CachedText1480()
                                exd(lcnt15) = StringTable.CachedText1480()

                                ' The primary keys overwrite the defaults. A Hashtable returns
                                ' Nothing for a missing key, so an absent key and a key holding
                                ' Nothing are treated alike.
                                If Not IsNothing(fohb(StringTable.GetCachedString9524())) Then exd(lcnt4) = fohb(StringTable.GetCachedString9524())
                                If Not IsNothing(fohb(StringTable.GetCachedString9525())) Then exd(lcnt5) = fohb(StringTable.GetCachedString9525())
                                If Not IsNothing(fohb(StringTable.GetCachedString9526())) Then exd(lcnt6) = fohb(StringTable.GetCachedString9526())
                                If Not IsNothing(fohb(StringTable.GetCachedString9527())) Then exd(lcnt7) = fohb(StringTable.GetCachedString9527())
                                If Not IsNothing(fohb(StringTable.GetCachedString9528())) Then exd(lcnt8) = fohb(StringTable.GetCachedString9528())
                                If Not IsNothing(fohb(StringTable.GetCachedString9529())) Then exd(lcnt9) = fohb(StringTable.GetCachedString9529())

                                If Not IsNothing(fohb(StringTable.GetCachedString9530())) Then exd(lcnt10) = fohb(StringTable.GetCachedString9530())
                                If Not IsNothing(fohb(StringTable.GetCachedString9531())) Then exd(lcnt11) = fohb(StringTable.GetCachedString9531())
                                If Not IsNothing(fohb(StringTable.GetCachedString9532())) Then exd(lcnt12) = fohb(StringTable.GetCachedString9532())
                                If Not IsNothing(fohb(StringTable.GetCachedString9533())) Then exd(lcnt13) = fohb(StringTable.GetCachedString9533())
                                If Not IsNothing(fohb(StringTable.GetCachedString9534())) Then exd(lcnt14) = fohb(StringTable.GetCachedString9534())
                                If Not IsNothing(fohb(StringTable.GetCachedString9535())) Then exd(lcnt15) = fohb(StringTable.GetCachedString9535())

                                ' A second value per slot is appended after the CachedText1528
                                ' separator. For slots 4 to 6 it is appended unconditionally, so a
                                ' slot whose first key was missing becomes the default, the
                                ' separator, then the value.
                                If Not IsNothing(fohb(StringTable.GetCachedString9536())) Then exd(lcnt4) += StringTable.CachedText1528() & fohb(StringTable.GetCachedString9536())
                                If Not IsNothing(fohb(StringTable.GetCachedString9537())) Then exd(lcnt5) += StringTable.CachedText1528() & fohb(StringTable.GetCachedString9537())
                                If Not IsNothing(fohb(StringTable.GetCachedString9538())) Then exd(lcnt6) += StringTable.CachedText1528() & fohb(StringTable.GetCachedString9538())
                                ' Slots 7 to 9 append only when the extra value differs from the
                                ' current text. With slot 7 holding 100 and an extra value of 100,
                                ' nothing changes; with 120 it becomes 100, the separator, then
                                ' 120. The comparison is late bound on Object values.
                                If Not IsNothing(fohb(StringTable.GetCachedString9539())) Then exd(lcnt7) += IIf(exd(lcnt7) <> fohb(StringTable.GetCachedString9539()), StringTable.CachedText1528() & fohb(StringTable.GetCachedString9539()), StringTable.BlankString())
                                If Not IsNothing(fohb(StringTable.GetCachedString9540())) Then exd(lcnt8) += IIf(exd(lcnt8) <> fohb(StringTable.GetCachedString9540()), StringTable.CachedText1528() & fohb(StringTable.GetCachedString9540()), StringTable.BlankString())
                                If Not IsNothing(fohb(StringTable.GetCachedString9541())) Then exd(lcnt9) += IIf(exd(lcnt9) <> fohb(StringTable.GetCachedString9541()), StringTable.CachedText1528() & fohb(StringTable.GetCachedString9541()), StringTable.BlankString())

                                ' The second set, slots 10 to 15, takes its extra values in the
                                ' same unconditional way as slots 4 to 6.
                                If Not IsNothing(fohb(StringTable.GetCachedString9542())) Then exd(lcnt10) += StringTable.CachedText1528() & fohb(StringTable.GetCachedString9542())
                                If Not IsNothing(fohb(StringTable.GetCachedString9543())) Then exd(lcnt11) += StringTable.CachedText1528() & fohb(StringTable.GetCachedString9543())
                                If Not IsNothing(fohb(StringTable.GetCachedString9544())) Then exd(lcnt12) += StringTable.CachedText1528() & fohb(StringTable.GetCachedString9544())
                                If Not IsNothing(fohb(StringTable.GetCachedString9545())) Then exd(lcnt13) += StringTable.CachedText1528() & fohb(StringTable.GetCachedString9545())
                                If Not IsNothing(fohb(StringTable.GetCachedString9546())) Then exd(lcnt14) += StringTable.CachedText1528() & fohb(StringTable.GetCachedString9546())
                                If Not IsNothing(fohb(StringTable.GetCachedString9547())) Then exd(lcnt15) += StringTable.CachedText1528() & fohb(StringTable.GetCachedString9547())
                                ' Rows are appended in file order. Nothing sorts them or checks
                                ' for a repeated key, and FindPeriodRow returns the first row with
                                ' a given key.
                                Me.mfrPeriods.Add(exd)

                            Catch

                            End Try
                        Next
                    End If
                End If

            Catch ex As Exception
                ' Reached for failures outside the per-record Try, such as an unreadable file or a
                ' parse error; rows added before the failure are kept and painted below.
                MsgBox(Err.Description, MsgBoxStyle.Information)
            End Try
            ' Paints every row onto this form's labels for its quarter, using the same
            ' key-to-label mapping as FillPeriodLabels.
            Dim fckey As String = StringTable.BlankString()
            Dim frLqGrid As System.Windows.Forms.Label = Nothing
            Dim frUmGrid As System.Windows.Forms.Label = Nothing
            Dim frNTyGrid As System.Windows.Forms.Label = Nothing
            Dim frQTyGrid As System.Windows.Forms.Label = Nothing
            Dim frTQtyGrid As System.Windows.Forms.Label = Nothing
            Dim frQVGrid As System.Windows.Forms.Label = Nothing
            Dim frVatGrid As System.Windows.Forms.Label = Nothing
            Dim frTVGrid As System.Windows.Forms.Label = Nothing
            Dim frTvatGrid As System.Windows.Forms.Label = Nothing

            For fi As Integer = 0 To mfrPeriods.Count - 1
                Dim arr = Me.mfrPeriods(fi)
                ' fckey is the code that the quarter's PeriodHelpers choice maps to, so the
                ' painted amounts follow the saved choice rather than the current radios.
                Select Case arr(0)
                    Case StringTable.GetCachedString9498()
                        fckey = If(PeriodHelpers.InitialTitle = StringTable.GetText3650(), StringTable.GetText3650(), StringTable.GetText3649())
                        frLqGrid = Me.LblPeriodatSiteQ1
                        frUmGrid = Me.LblActionQ1
                        frNTyGrid = Me.LblSelectionFrom1
                        frQTyGrid = Me.LblQ1r1m1
                        frTQtyGrid = Me.LblQ1r1m2
                        frQVGrid = Me.LblQ1r1m3
                        frVatGrid = Me.LblQ1r3bm1
                        frTVGrid = Me.LblQ1r3bm2
                        frTvatGrid = Me.LblQ1r3bm3
                    Case StringTable.GetCachedString9499()
                        fckey = If(PeriodHelpers.EmptyText = StringTable.GetText3650(), StringTable.GetText3650(), StringTable.GetText3649())
                        frLqGrid = Me.LblPeriodatSiteQ2
                        frUmGrid = Me.LblActionQ2
                        frNTyGrid = Me.LblSelectionFrom2
                        frQTyGrid = Me.LblQ2r1m1
                        frTQtyGrid = Me.LblQ2r1m2
                        frQVGrid = Me.LblQ2r1m3
                        frVatGrid = Me.LblQ2r3bm1
                        frTVGrid = Me.LblQ2r3bm2
                        frTvatGrid = Me.LblQ2r3bm3
                    Case StringTable.GetCachedString9500()
                        fckey = If(PeriodHelpers.BlankValue = StringTable.GetText3650(), StringTable.GetText3650(), StringTable.GetText3649())
                        frLqGrid = Me.LblPeriodatSiteQ3
                        frUmGrid = Me.LblActionQ3
                        frNTyGrid = Me.LblSelectionFrom3
                        frQTyGrid = Me.LblQ3r1m1
                        frTQtyGrid = Me.LblQ3r1m2
                        frQVGrid = Me.LblQ3r1m3
                        frVatGrid = Me.LblQ3r3bm1
                        frTVGrid = Me.LblQ3r3bm2
                        frTvatGrid = Me.LblQ3r3bm3
                    Case StringTable.GetCachedString9501()
                        fckey = If(PeriodHelpers.SeparatorText = StringTable.GetText3650(), StringTable.GetText3650(), StringTable.GetText3649())
                        frLqGrid = Me.LblPeriodatSiteQ4
                        frUmGrid = Me.LblActionQ4
                        frNTyGrid = Me.LblSelectionFrom4
                        frQTyGrid = Me.LblQ4r1m1
                        frTQtyGrid = Me.LblQ4r1m2
                        frQVGrid = Me.LblQ4r1m3
                        frVatGrid = Me.LblQ4r3bm1
                        frTVGrid = Me.LblQ4r3bm2
                        frTvatGrid = Me.LblQ4r3bm3
                End Select
                ' Slots 1 to 3 go to the three text labels unchanged, whatever the choice.
                frLqGrid.Text = arr(1)
                frUmGrid.Text = arr(2)
                frNTyGrid.Text = arr(3)
                ' Example: with the choice GetText3650 and slot 1 holding GetText3650, the labels
                ' get slots 4 to 9; with slot 1 holding any other value, they get slots 10 to 15.
                If fckey <> arr(1) Then
                    frQTyGrid.Text = arr(10)
                    frTQtyGrid.Text = arr(11)
                    frQVGrid.Text = arr(12)
                    frVatGrid.Text = arr(13)
                    frTVGrid.Text = arr(14)
                    frTvatGrid.Text = arr(15)
                Else
                    frQTyGrid.Text = arr(4)
                    frTQtyGrid.Text = arr(5)
                    frQVGrid.Text = arr(6)
                    frVatGrid.Text = arr(7)
                    frTVGrid.Text = arr(8)
                    frTvatGrid.Text = arr(9)
                End If
            Next
        Catch ex As Exception
            ' Reached when painting fails, for example when the first row's key matches no Case
            ' and the label variables are still Nothing; the rows after it are not painted.
            MsgBox(Err.Description, MsgBoxStyle.OkOnly)
        End Try

        ' These are reset on every call, so a reload that no longer meets the lock condition hides
        ' the message and checkbox again and enables the quarterly buttons.
        Me.lblMsg.Visible = False
        Me.chkEditPeriod.Visible = False
        btnLoginQRMP.Visible = False
        Me.rdQuarterlyQ1.Enabled = True
        Me.rdQuarterlyQ2.Enabled = True
        Me.rdQuarterlyQ3.Enabled = True
        Me.rdQuarterlyQ4.Enabled = True
        ' With the lock on, the four rdQuarterly radios stay disabled until chkEditPeriod is
        ' ticked; btnLoginQRMP is hidden in both branches.
        If Me.mfrQM1Rm1Populated Then
            Me.rdQuarterlyQ1.Enabled = False
            Me.rdQuarterlyQ2.Enabled = False
            Me.rdQuarterlyQ3.Enabled = False
            Me.rdQuarterlyQ4.Enabled = False
            Me.lblMsg.Visible = True
            Me.btnLoginQRMP.Visible = False
            Me.chkEditPeriod.Visible = True
        End If
    End Sub
    ''' <summary>
    ''' Paints one record straight from its Hashtable onto the labels of the quarter named by its
    ''' GetCachedString9519 value, the key LoadReturnData stores in slot 0. Unlike LoadReturnData,
    ''' it writes only the first amount keys, ignores the choice and slot 1, and appends no second
    ''' values.
    ''' </summary>
    Private Sub FillPeriodLabels(ByVal fonl As Collections.Hashtable)
        Try
            Dim frLqGrid As System.Windows.Forms.Label = Nothing
            Dim frUmGrid As System.Windows.Forms.Label = Nothing
            Dim frNTyGrid As System.Windows.Forms.Label = Nothing
            Dim frQTyGrid As System.Windows.Forms.Label = Nothing
            Dim frTQtyGrid As System.Windows.Forms.Label = Nothing
            Dim frQVGrid As System.Windows.Forms.Label = Nothing
            Dim frVatGrid As System.Windows.Forms.Label = Nothing
            Dim frTVGrid As System.Windows.Forms.Label = Nothing
            Dim frTvatGrid As System.Windows.Forms.Label = Nothing
            ' A key that matches no Case leaves every label variable Nothing, so the first
            ' assignment throws and the Catch shows Err.Description.
            Select Case fonl(StringTable.GetCachedString9519())
                Case StringTable.GetCachedString9498()
                    frLqGrid = Me.LblPeriodatSiteQ1
                    frUmGrid = Me.LblActionQ1
                    frNTyGrid = Me.LblSelectionFrom1
                    frQTyGrid = Me.LblQ1r1m1
                    frTQtyGrid = Me.LblQ1r1m2
                    frQVGrid = Me.LblQ1r1m3
                    frVatGrid = Me.LblQ1r3bm1
                    frTVGrid = Me.LblQ1r3bm2
                    frTvatGrid = Me.LblQ1r3bm3
                Case StringTable.GetCachedString9499()
                    frLqGrid = Me.LblPeriodatSiteQ2
                    frUmGrid = Me.LblActionQ2
                    frNTyGrid = Me.LblSelectionFrom2
                    frQTyGrid = Me.LblQ2r1m1
                    frTQtyGrid = Me.LblQ2r1m2
                    frQVGrid = Me.LblQ2r1m3
                    frVatGrid = Me.LblQ2r3bm1
                    frTVGrid = Me.LblQ2r3bm2
                    frTvatGrid = Me.LblQ2r3bm3
                Case StringTable.GetCachedString9500()
                    frLqGrid = Me.LblPeriodatSiteQ3
                    frUmGrid = Me.LblActionQ3
                    frNTyGrid = Me.LblSelectionFrom3
                    frQTyGrid = Me.LblQ3r1m1
                    frTQtyGrid = Me.LblQ3r1m2
                    frQVGrid = Me.LblQ3r1m3
                    frVatGrid = Me.LblQ3r3bm1
                    frTVGrid = Me.LblQ3r3bm2
                    frTvatGrid = Me.LblQ3r3bm3
                Case StringTable.GetCachedString9501()
                    frLqGrid = Me.LblPeriodatSiteQ4
                    frUmGrid = Me.LblActionQ4
                    frNTyGrid = Me.LblSelectionFrom4
                    frQTyGrid = Me.LblQ4r1m1
                    frTQtyGrid = Me.LblQ4r1m2
                    frQVGrid = Me.LblQ4r1m3
                    frVatGrid = Me.LblQ4r3bm1
                    frTVGrid = Me.LblQ4r3bm2
                    frTvatGrid = Me.LblQ4r3bm3
            End Select
            frLqGrid.Text = fonl(StringTable.GetCachedString9520())
            frUmGrid.Text = fonl(StringTable.GetCachedString9521())
            ' This is the same join as slot 3 in LoadReturnData.
            frNTyGrid.Text = fonl(StringTable.GetCachedString9522()) & StringTable.GetCachedString8131() & fonl(StringTable.GetCachedString9523())
            ' Defaults are written first, so a missing amount key shows CachedText1480 instead of
            ' the previous record's text.
            frQTyGrid.Text = StringTable.CachedText1480()
            frTQtyGrid.Text = StringTable.CachedText1480()
            frQVGrid.Text = StringTable.CachedText1480()
            frVatGrid.Text = StringTable.CachedText1480()
            frTVGrid.Text = StringTable.CachedText1480()
            frTvatGrid.Text = StringTable.CachedText1480()

            If Not IsNothing(fonl(StringTable.GetCachedString9524())) Then frQTyGrid.Text = fonl(StringTable.GetCachedString9524())
            If Not IsNothing(fonl(StringTable.GetCachedString9525())) Then frTQtyGrid.Text = fonl(StringTable.GetCachedString9525())
            If Not IsNothing(fonl(StringTable.GetCachedString9526())) Then frQVGrid.Text = fonl(StringTable.GetCachedString9526())
            If Not IsNothing(fonl(StringTable.GetCachedString9527())) Then frVatGrid.Text = fonl(StringTable.GetCachedString9527())
            If Not IsNothing(fonl(StringTable.GetCachedString9528())) Then frTVGrid.Text = fonl(StringTable.GetCachedString9528())
            If Not IsNothing(fonl(StringTable.GetCachedString9529())) Then frTvatGrid.Text = fonl(StringTable.GetCachedString9529())
        Catch
            MsgBox(Err.Description, MsgBoxStyle.OkOnly)

        End Try

    End Sub

    ''' <summary>
    ''' Repaints the Q1 amounts from the stored row whenever rdQuarterlyQ1 gains or loses its check.
    ''' The code compared with slot 1 comes from rdMonthlyQ1, not from PeriodHelpers, so the labels
    ''' follow the unsaved radios. If no row has the key, FindPeriodRow returns Nothing, indexing it
    ''' throws, and the labels keep their text.
    ''' </summary>
    Private Sub rdQuarterlyQ1_CheckedChanged(sender As Object, e As EventArgs) Handles rdQuarterlyQ1.CheckedChanged
        Try
            ' The row is found by the key in slot 0, as LoadReturnData does when placing labels.
            Dim fonl As Object = FindPeriodRow(StringTable.GetCachedString9498())
            ' When rdMonthlyQ1 is checked the code is GetText3650. If it matches slot 1, slots 4
            ' to 9 are shown; any other slot 1 value selects slots 10 to 15.
            If IIf(Me.rdMonthlyQ1.Checked, StringTable.GetText3650(), StringTable.GetText3649()) <> fonl(1) Then
                LblQ1r1m1.Text = fonl(10)
                LblQ1r1m2.Text = fonl(11)
                LblQ1r1m3.Text = fonl(12)
                LblQ1r3bm1.Text = fonl(13)
                LblQ1r3bm2.Text = fonl(14)
                LblQ1r3bm3.Text = fonl(15)
            Else
                LblQ1r1m1.Text = fonl(4)
                LblQ1r1m2.Text = fonl(5)
                LblQ1r1m3.Text = fonl(6)
                LblQ1r3bm1.Text = fonl(7)
                LblQ1r3bm2.Text = fonl(8)
                LblQ1r3bm3.Text = fonl(9)
            End If
        Catch
        End Try

    End Sub
    ''' <summary>
    ''' Works like the Q1 handler, using the second quarter's key, rdMonthlyQ2 and the Q2 labels.
    ''' </summary>
    Private Sub rdQuarterlyQ2_CheckedChanged(sender As Object, e As EventArgs) Handles rdQuarterlyQ2.CheckedChanged
        Try
            Dim fonl As Object = FindPeriodRow(StringTable.GetCachedString9499())
            If IIf(Me.rdMonthlyQ2.Checked, StringTable.GetText3650(), StringTable.GetText3649()) <> fonl(1) Then
                LblQ2r1m1.Text = fonl(10)
                LblQ2r1m2.Text = fonl(11)
                LblQ2r1m3.Text = fonl(12)
                LblQ2r3bm1.Text = fonl(13)
                LblQ2r3bm2.Text = fonl(14)
                LblQ2r3bm3.Text = fonl(15)
            Else
                LblQ2r1m1.Text = fonl(4)
                LblQ2r1m2.Text = fonl(5)
                LblQ2r1m3.Text = fonl(6)
                LblQ2r3bm1.Text = fonl(7)
                LblQ2r3bm2.Text = fonl(8)
                LblQ2r3bm3.Text = fonl(9)
            End If
        Catch
        End Try

    End Sub
    ''' <summary>
    ''' Works like the Q1 handler, using the third quarter's key, rdMonthlyQ3 and the Q3 labels.
    ''' </summary>
    Private Sub rdQuarterlyQ3_CheckedChanged(sender As Object, e As EventArgs) Handles rdQuarterlyQ3.CheckedChanged
        Try
            Dim fonl As Object = FindPeriodRow(StringTable.GetCachedString9500())
            If IIf(Me.rdMonthlyQ3.Checked, StringTable.GetText3650(), StringTable.GetText3649()) <> fonl(1) Then
                LblQ3r1m1.Text = fonl(10)
                LblQ3r1m2.Text = fonl(11)
                LblQ3r1m3.Text = fonl(12)
                LblQ3r3bm1.Text = fonl(13)
                LblQ3r3bm2.Text = fonl(14)
                LblQ3r3bm3.Text = fonl(15)
            Else
                LblQ3r1m1.Text = fonl(4)
                LblQ3r1m2.Text = fonl(5)
                LblQ3r1m3.Text = fonl(6)
                LblQ3r3bm1.Text = fonl(7)
                LblQ3r3bm2.Text = fonl(8)
                LblQ3r3bm3.Text = fonl(9)
            End If
        Catch
        End Try

    End Sub
    ''' <summary>
    ''' Works like the Q1 handler, using the fourth quarter's key, rdMonthlyQ4 and the Q4 labels.
    ''' </summary>
    Private Sub rdQuarterlyQ4_CheckedChanged(sender As Object, e As EventArgs) Handles rdQuarterlyQ4.CheckedChanged
        Try
            Dim fonl As Object = FindPeriodRow(StringTable.GetCachedString9501())
            If IIf(Me.rdMonthlyQ4.Checked, StringTable.GetText3650(), StringTable.GetText3649()) <> fonl(1) Then
                LblQ4r1m1.Text = fonl(10)
                LblQ4r1m2.Text = fonl(11)
                LblQ4r1m3.Text = fonl(12)
                LblQ4r3bm1.Text = fonl(13)
                LblQ4r3bm2.Text = fonl(14)
                LblQ4r3bm3.Text = fonl(15)
            Else
                LblQ4r1m1.Text = fonl(4)
                LblQ4r1m2.Text = fonl(5)
                LblQ4r1m3.Text = fonl(6)
                LblQ4r3bm1.Text = fonl(7)
                LblQ4r3bm2.Text = fonl(8)
                LblQ4r3bm3.Text = fonl(9)
            End If
        Catch
        End Try

    End Sub
    ''' <summary>
    ''' Searches mfrPeriods in order, comparing slot 0 with late-bound equality. With duplicate keys
    ''' the first row wins; an empty list or an unknown key returns Nothing, and the handlers above
    ''' then leave their labels untouched.
    ''' </summary>
    Private Function FindPeriodRow(ByVal fkey As Object) As Object
        For Each frow As Object In Me.mfrPeriods
            If frow(0) = fkey Then Return frow
        Next
        Return Nothing
    End Function
    ''' <summary>
    ''' Calls ReportExporter.ExportRecord and shows a message only when it returns True. The reload
    ''' happens whenever the file exists, even after a False result, and then the radios are
    ''' realigned with the loaded slot 1 values.
    ''' </summary>
    Private Sub btnCollectWebData_Click(sender As Object, e As EventArgs) Handles btnCollectWebData.Click
        If ReportExporter.ExportRecord(StringTable.GetCachedString9548(), StringTable.BlankString(), StringTable.BlankString(), StringTable.BlankString(), True, Nothing, 1000, StringTable.BlankString(), StringTable.BlankString(), StringTable.BlankString(), StringTable.BlankString(), StringTable.BlankString(), StringTable.BlankString(), StringTable.CollectOptionText(), StringTable.BlankString(), StringTable.BlankString(), False) Then MsgBox(StringTable.GetCachedString9549(), MsgBoxStyle.Information)
        ' frshow is True here, but the FileExists check before the call means the missing-file
        ' message inside LoadReturnData cannot appear through this path.
        If My.Computer.FileSystem.FileExists(DataHelpers.ArchiveRoot & StringTable.GetCachedString9505() & DataHelpers.RunCounter & StringTable.CachedText1435() & Me.PeriodCode & StringTable.GetCachedString9506()) Then LoadReturnData(DataHelpers.ArchiveRoot & StringTable.GetCachedString9505() & DataHelpers.RunCounter & StringTable.CachedText1435() & Me.PeriodCode & StringTable.GetCachedString9506(), True)
        ' This runs last so it reads the labels LoadReturnData has just painted; when no file
        ' exists, it reads the labels from the earlier load.
        Me.SyncReturnTypeSelection()
    End Sub
    ''' <summary>
    ''' Sets each quarter's radios from the slot 1 text shown in LblPeriodatSite. GetText3650 checks
    ''' rdMonthly, and any other text, including an empty label, checks rdQuarterly. A change in an
    ''' rdQuarterly radio's check raises its handler, which repaints the amounts for the new choice.
    ''' A quarter's panel is disabled when its LblAction text equals CachedText1208.
    ''' </summary>
    Private Sub SyncReturnTypeSelection()

        Try
            If Me.LblPeriodatSiteQ1.Text = StringTable.GetText3650() Then Me.rdMonthlyQ1.Checked = True Else Me.rdQuarterlyQ1.Checked = True
            If Me.LblPeriodatSiteQ2.Text = StringTable.GetText3650() Then Me.rdMonthlyQ2.Checked = True Else Me.rdQuarterlyQ2.Checked = True
            If Me.LblPeriodatSiteQ3.Text = StringTable.GetText3650() Then Me.rdMonthlyQ3.Checked = True Else Me.rdQuarterlyQ3.Checked = True
            If Me.LblPeriodatSiteQ4.Text = StringTable.GetText3650() Then Me.rdMonthlyQ4.Checked = True Else Me.rdQuarterlyQ4.Checked = True
            Me.PnlRetTypeQ1.Enabled = If(Me.LblActionQ1.Text = StringTable.CachedText1208(), False, True)
            Me.PnlRetTypeQ2.Enabled = If(Me.LblActionQ2.Text = StringTable.CachedText1208(), False, True)
            Me.PnlRetTypeQ3.Enabled = If(Me.LblActionQ3.Text = StringTable.CachedText1208(), False, True)
            Me.PnlRetTypeQ4.Enabled = If(Me.LblActionQ4.Text = StringTable.CachedText1208(), False, True)
        Catch
        End Try
    End Sub
    Private Sub btnLoginQRMP_Click(sender As Object, e As EventArgs) Handles btnLoginQRMP.Click
    End Sub
    ''' <summary>
    ''' Acts only while the box is visible, which LoadReturnData allows only when the lock flag is
    ''' set. Ticking the box enables the four rdQuarterly radios, and unticking it disables them
    ''' again. Changing Visible does not raise CheckedChanged.
    ''' </summary>
    Private Sub chkEditPeriod_CheckedChanged(sender As Object, e As EventArgs) Handles chkEditPeriod.CheckedChanged
        If Me.chkEditPeriod.Visible Then
            Me.rdQuarterlyQ1.Enabled = Me.chkEditPeriod.Checked
            Me.rdQuarterlyQ2.Enabled = Me.chkEditPeriod.Checked
            Me.rdQuarterlyQ3.Enabled = Me.chkEditPeriod.Checked
            Me.rdQuarterlyQ4.Enabled = Me.chkEditPeriod.Checked
        End If
    End Sub

End Class
End Namespace
