' Collects return-filing records from a web page through Selenium element lookups, shows them in a
' filterable grid, and switches between the form's detail panels. GetGSTStatusArr moves to a
' requested page and flattens the status table's cells into one list. FillStatusGrid reads that
' list seven cells per record and keeps only the records that match the return type, financial
' year and tax period filters. The three combo boxes set those filters as shared form fields and
' then refill the grid from RetArr, so every refill applies all three filters at once. Smaller
' helpers turn a status or month name into a number and split a name into parts.
Imports OpenQA.Selenium

Namespace ValriLio
Partial Public Class GSTINVerify
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Treats item 3 of RetArr as a flat list of code, name and SGST triples, and makes each triple
    ''' one dgPOS row.
    ''' </summary>
    Private Sub btnPOS_Click(sender As Object, e As EventArgs) Handles btnPOS.Click
        Try
            Dim PosArr As Collections.ArrayList = RetArr.Item(3)
            Dim xPosCode As String = ""
            Dim xPosName As String = ""
            Dim xSGST As String = ""

            dgPOS.Rows.Clear()
            ' Step 3 moves forward one triple per pass. A list of six items gives i = 0 and i = 3,
            ' which makes two rows.
            For i As Integer = 0 To PosArr.Count - 1 Step 3
                Try
                    xPosCode = PosArr(i)
                    xPosName = PosArr(i + 1)
                    xSGST = PosArr(i + 2)
                Catch ex As Exception

                End Try
                dgPOS.Rows.Add(xPosCode, xPosName, xSGST)
            Next
        Catch ex As Exception

        End Try

        ' Runs after the outer Try, so the POS panel is shown even when RetArr holds no usable
        ' list.
        pnlContact.Visible = False
        pnlProfile.Visible = False
        pnlBussiness.Visible = False
        pnlPOS.Visible = True
        pnlPOS.BringToFront()
    End Sub

    ''' <summary>
    ''' After bringing the business panel forward, it passes the same sender and arguments to
    ''' btnWithState_Click, so that handler runs every time this panel opens.
    ''' </summary>
    Private Sub btnOthBuss_Click(sender As Object, e As EventArgs) Handles btnOthBuss.Click
        pnlContact.Visible = False
        pnlProfile.Visible = False
        pnlPOS.Visible = False
        pnlBussiness.Visible = True
        pnlBussiness.BringToFront()
        btnWithState_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Returns a two-item list of a numeric id and a display label. Matching ignores case but needs
    ''' the full text, so "proprietorship" gives {10, "Proprietorship"} and "Proprietor" matches
    ''' nothing.
    ''' </summary>
    Public Function GetStatusArr(ByVal StatusStr As String) As Collections.ArrayList
        Dim StArr As New Collections.ArrayList
        Dim StId As Integer = 0
        Dim StValue As String = ""
        Select Case StatusStr.ToUpper
            ' This label adds " (in India)", so the returned label is not always the input text.
            Case "Foreign Company Registered".ToUpper
                StId = 1
                StValue = "Foreign Company Registered (in India)"
            Case "Foreign Limited Liability Partnership".ToUpper
                StId = 2
                StValue = "Foreign Limited Liability Partnership"
            Case "Government Department".ToUpper
                StId = 3
                StValue = "Government Department"
            Case "Hindu Undivided Family".ToUpper
                StId = 4
                StValue = "Hindu Undivided Family"
            Case "Limited Liability Partnership".ToUpper
                StId = 5
                StValue = "Limited Liability Partnership"

            Case "Local Authority".ToUpper
                StId = 6
                StValue = "Local Authority"

            Case "Other".ToUpper
                StId = 7
                StValue = "Other"

            Case "Partnership".ToUpper
                StId = 8
                StValue = "Partnership"

            Case "Private Limited Company".ToUpper
                StId = 9
                StValue = "Private Limited Company"

            Case "Proprietorship".ToUpper
                StId = 10
                StValue = "Proprietorship"
            Case "Public Limited Company".ToUpper
                StId = 11
                StValue = "Public Limited Company"
            Case "Public Sector Undertaking".ToUpper
                StId = 12
                StValue = "Public Sector Undertaking"
            Case "Society/ Club/ Trust/ AOP".ToUpper
                StId = 13
                StValue = "Society/ Club/ Trust/ AOP"
            Case "Statutory Body".ToUpper
                StId = 14
                StValue = "Statutory Body"
            Case "Unlimited Company".ToUpper
                StId = 15
                StValue = "Unlimited Company"

        End Select

        ' An unmatched status falls through every case, and the result is then {0, ""}.
        StArr.Add(StId)
        StArr.Add(StValue)

        Return StArr
    End Function

    Private Sub btnDataSave_Click(sender As Object, e As EventArgs) Handles btnDataSave.Click
        Dim msgob As New MsgBoxResult
        msgob = MsgBox("Would like to update current data of Assessee with the Data show in Profie ?", vbYesNo)
        If msgob = MsgBoxResult.Yes Then
            MsgBox("Profile Data updated successfully ...", vbInformation)
        End If
    End Sub

    ''' <summary>
    ''' Declared without a return type, so callers get an Object that holds the ArrayList. Any
    ''' exception ends the search and returns whatever cells have been collected so far.
    ''' </summary>
    Public Function GetGSTStatusArr(Optional PageNo As String = "")
        Dim TempArr As New Collections.ArrayList
        Try
            Dim xCount As Integer = 0
            Dim StopSt As Boolean = False
            While True
                ' With a page number given, the loop clicks "next" until the active page link
                ' shows that number, and only then reads the table. It stops early only when a
                ' lookup or click throws.
                If PageNo <> "" Then
                    Dim xpageAct As IWebElement = ch.FindElementByXPath("//li[@class='page-item active']/a")
                    StopSt = (xpageAct.Text = PageNo)
                End If
                If StopSt = True Or PageNo = "" Then
                    ' A missing table counts as an attempt too, like a read that finds nothing.
                    If ElementCheck("table", "data-ng-table", "NAME", "", "", False) Then
                        Dim xTab As IWebElement = ch.FindElementByXPath("//table[@data-ng-table='NAME']")
                        Try
                            For Each rw As IWebElement In xTab.FindElements(By.TagName("td"))
                                ' Blank cells are kept as empty text. FillStatusGrid reads the list
                                ' in groups of seven, so every cell must keep its place.
                                If rw.Text.Trim <> "" Then
                                    TempArr.Add(rw.Text)
                                Else
                                    TempArr.Add("")
                                End If
                            Next
                        Catch ex As Exception

                        End Try

                    End If
                Else
                    GoTo NextPage
                End If
                ' Counts read attempts, not page moves. Two empty reads leave xCount at 1 and then
                ' 2 and retry, and a third read ends the loop either way, so there are at most
                ' three attempts.
                xCount += 1
                If TempArr.Count = 0 And xCount <= 2 Then Continue While
                Exit While
' Reached only by the GoTo. A pass that reads the table leaves the loop before this point.
NextPage:
                ch.FindElementByXPath("//a[@ng-switch-when='next']").Click()
            End While
        Catch ex As Exception

        End Try
        Return TempArr
    End Function

    ''' <summary>
    ''' Each record takes seven cells in this order: ARN, return type, financial year, tax period,
    ''' then the values for cdgDtoFile, cdgStatus and cdgMdoFile.
    ''' </summary>
    Public Sub FillStatusGrid(ByVal xRetVal As Collections.ArrayList)
        Dim xRow As Integer = 0
        Try
            dgtrackStatus.Rows.Clear()
            For i As Integer = 0 To xRetVal.Count - 1 Step 7
                Try
                    ' An empty filter string lets every record through. A record must pass all set
                    ' filters, and a short final group that throws here is skipped.
                    If RetTypeStr <> "" AndAlso RetTypeStr.ToUpper <> xRetVal(i + 1).ToString.ToUpper.Trim Then Continue For
                    If FinYearStr <> "" AndAlso FinYearStr.ToUpper <> xRetVal(i + 2).ToString.ToUpper.Trim Then Continue For
                    If TaxPeriodStr <> "" AndAlso TaxPeriodStr.ToUpper <> xRetVal(i + 3).ToString.ToUpper.Trim Then Continue For

                Catch ex As Exception
                    Continue For
                End Try
                ' xRow counts only the rows actually added, because filtered records leave gaps in
                ' i.
                dgtrackStatus.Rows.Add()
                ' A tax period of "April" gives 4. A period that is not a month name gives the
                ' default 0.
                dgtrackStatus.Rows.Item(xRow).Cells("cdgMonthId").Value = GetMonthIndex(xRetVal(i + 3), 0)
                dgtrackStatus.Rows.Item(xRow).Cells("cdgARN").Value = xRetVal(i)
                dgtrackStatus.Rows.Item(xRow).Cells("cdgReturnType").Value = xRetVal(i + 1)
                dgtrackStatus.Rows.Item(xRow).Cells("cdgFinYear").Value = xRetVal(i + 2)
                dgtrackStatus.Rows.Item(xRow).Cells("cdgTaxPeriod").Value = xRetVal(i + 3)
                dgtrackStatus.Rows.Item(xRow).Cells("cdgDtoFile").Value = xRetVal(i + 4)
                dgtrackStatus.Rows.Item(xRow).Cells("cdgStatus").Value = xRetVal(i + 5)
                dgtrackStatus.Rows.Item(xRow).Cells("cdgMdoFile").Value = xRetVal(i + 6)
                xRow += 1
            Next
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' One handler serves all three filter combos and passes only the key code on to ContKyDwn.
    ''' </summary>
    Private Sub cmbQRetType_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbQPeriod.KeyDown, cmbQFinYear.KeyDown, cmbQRetType.KeyDown
        ContKyDwn(sender, e.KeyCode)
    End Sub

    Private Sub cmbQRetType_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbQRetType.SelectedIndexChanged
        ' Index 0 clears the filter, and any later item filters on its trimmed text.
        If cmbQRetType.SelectedIndex > 0 Then
            RetTypeStr = cmbQRetType.Text.Trim
        Else
            RetTypeStr = ""
        End If
        ' Each change rebuilds the grid from RetArr with all three current filters.
        FillStatusGrid(RetArr)
    End Sub

    Private Sub cmbQFinYear_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbQFinYear.SelectedIndexChanged
        If cmbQFinYear.SelectedIndex > 0 Then
            FinYearStr = cmbQFinYear.Text.Trim
        Else
            FinYearStr = ""
        End If
        FillStatusGrid(RetArr)
    End Sub

    Private Sub cmbQPeriod_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbQPeriod.SelectedIndexChanged
        If cmbQPeriod.SelectedIndex > 0 Then
            TaxPeriodStr = cmbQPeriod.Text.Trim
        Else
            TaxPeriodStr = ""
        End If
        FillStatusGrid(RetArr)
    End Sub

    Private Sub btnStatusUpdate_Click(sender As Object, e As EventArgs) Handles btnStatusUpdate.Click
        Try
            Dim StrRetType As String = ""
            Dim strARN As String = ""
            Dim strDoF As String = ""
            Dim strStatus As String = ""
            Dim xfinYear As Integer = 0
            Dim xMonthId As Integer = 0

            For j As Integer = 0 To dgtrackStatus.RowCount - 1
                Try
                    ' Takes the first four characters as a number, so "2019-20" gives 2019. Text
                    ' that is not numeric gives 0 through Val.
                    xfinYear = Val(Mid(dgtrackStatus.Item(cdgFinYear.Index, j).Value, 1, 4))
                    StrRetType = dgtrackStatus.Item(cdgReturnType.Index, j).Value
                    strARN = dgtrackStatus.Item(cdgARN.Index, j).Value
                    strDoF = dgtrackStatus.Item(cdgDtoFile.Index, j).Value
                    xMonthId = GetMonthIndex(dgtrackStatus.Item(cdgTaxPeriod.Index, j).Value, 0)
                    ' Keeps the text before the first "-", so "Filed - Valid" gives "Filed " with
                    ' its trailing space. A status with no dash makes the length -1, Mid throws,
                    ' and the row is skipped.
                    strStatus = Mid(dgtrackStatus.Item(cdgStatus.Index, j).Value, 1, dgtrackStatus.Item(cdgStatus.Index, j).Value.ToString.IndexOf("-"))
                Catch ex As Exception
                    Continue For
                End Try
                If xfinYear = CurrYear Then

                End If
            Next
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' MnthIndex is a String that converts implicitly on return. Only full English month names
    ''' match, ignoring case: "march" gives 3, while "Mar" gives DefValue. A Nothing input throws.
    ''' </summary>
    Public Shared Function GetMonthIndex(ByVal xMonth As String, Optional ByVal DefValue As Integer = 0) As Integer
        Dim MnthIndex As String = DefValue
        Select Case xMonth.ToUpper
            Case "January".ToUpper
                MnthIndex = 1
            Case "February".ToUpper
                MnthIndex = 2
            Case "March".ToUpper
                MnthIndex = 3
            Case "April".ToUpper
                MnthIndex = 4
            Case "May".ToUpper
                MnthIndex = 5
            Case "June".ToUpper
                MnthIndex = 6
            Case "July".ToUpper
                MnthIndex = 7
            Case "August".ToUpper
                MnthIndex = 8
            Case "September".ToUpper
                MnthIndex = 9
            Case "October".ToUpper
                MnthIndex = 10
            Case "November".ToUpper
                MnthIndex = 11
            Case "December".ToUpper
                MnthIndex = 12
        End Select

        Return MnthIndex
    End Function

    ''' <summary>
    ''' Splits the name on spaces and returns word NmId (counting from 0) with its apostrophes
    ''' replaced. A Nothing name or an NmId past the end returns "".
    ''' </summary>
    Public Function GetNameStr(ByVal xName As String, ByVal NmId As Integer) As String
        Dim xRetNname As String = ""
        Dim xnArr As New Collections.ArrayList
        Try
            While True
                If xName.IndexOf(" ") > -1 Then
                    xnArr.Add(Mid(xName, 1, xName.IndexOf(" ")).Trim)
                    ' IndexOf counts from 0 and Mid counts from 1, so +2 starts just after the
                    ' space. Trim absorbs repeated spaces, though a leading space adds an empty
                    ' first word.
                    xName = Mid(xName, xName.IndexOf(" ") + 2).Trim
                Else
                    xnArr.Add(xName.Trim)
                    Exit While
                End If
            End While

            ' Four or more words merge the second and third into one middle part, so "Ram Kumar
            ' Lal Singh" becomes Ram / Kumar Lal / Singh, and NmId 1 gives "Kumar Lal". Only one
            ' merge happens.
            If xnArr.Count >= 4 Then
                xnArr(1) &= " " & xnArr(2)
                xnArr.RemoveAt(2)
            End If


            If NmId < xnArr.Count Then
                xRetNname = ChkSC(xnArr(NmId))
            ElseIf xnArr.Count <= 2 And NmId = 0 Then
                xRetNname = ChkSC(xName)
            End If

        Catch ex As Exception

        End Try
        Return xRetNname
    End Function

    ''' <summary>
    ''' Replaces every apostrophe with a space, so "D'Souza" becomes "D Souza". The string length
    ''' never changes.
    ''' </summary>
    Public Function ChkSC(ByVal xStr As String) As String
        Dim xVal As String = xStr
        xVal = xStr.Replace("'", " ")
        Return xVal
    End Function

End Class
End Namespace
