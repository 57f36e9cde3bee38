Imports mySWTOOL
Imports myGTOOL
Namespace ValriLio
Partial Public Class GTAXREG
    Inherits System.Windows.Forms.Form

    Friend WithEvents btn_exit As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents LblTitle As System.Windows.Forms.Label
    Friend WithEvents ChkGrAmtDs As System.Windows.Forms.CheckBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents rdSALE As System.Windows.Forms.RadioButton
    Friend WithEvents rdPurchase As System.Windows.Forms.RadioButton
    Friend WithEvents RdCNote As System.Windows.Forms.RadioButton
    Friend WithEvents RdDNote As System.Windows.Forms.RadioButton
    Friend WithEvents RdAdvPaid As System.Windows.Forms.RadioButton
    Friend WithEvents RdAdvRec As System.Windows.Forms.RadioButton
    Friend WithEvents RdCExp As System.Windows.Forms.RadioButton
    Friend WithEvents RdExp As System.Windows.Forms.RadioButton
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents LblTODate As System.Windows.Forms.Label
    Friend WithEvents RdPeriod As System.Windows.Forms.RadioButton
    Friend WithEvents RdAnnaul As System.Windows.Forms.RadioButton
    Friend WithEvents CboQrt As System.Windows.Forms.ComboBox
    Friend WithEvents CboMonth As System.Windows.Forms.ComboBox
    Friend WithEvents RdQtr As System.Windows.Forms.RadioButton
    Friend WithEvents RdMonthly As System.Windows.Forms.RadioButton
    Friend WithEvents DtFrom As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents DtTo As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents Label291 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents RdSemi As System.Windows.Forms.RadioButton
    Friend WithEvents RdDetail As System.Windows.Forms.RadioButton
    Friend WithEvents RdSummary As System.Windows.Forms.RadioButton
    Friend WithEvents PnlOthInOut As System.Windows.Forms.Panel
    Friend WithEvents ChkCash As System.Windows.Forms.CheckBox
    Friend WithEvents ChkBank As System.Windows.Forms.CheckBox
    Friend WithEvents RdIOPaid As System.Windows.Forms.RadioButton
    Friend WithEvents RdIOReceived As System.Windows.Forms.RadioButton
    Friend WithEvents RdOthInOut As System.Windows.Forms.RadioButton
    Friend WithEvents rdAll As System.Windows.Forms.RadioButton
    Friend WithEvents ChkUpdtLock As System.Windows.Forms.CheckBox

    ' Flag is the register MDISAcc opens (Transactions.T_SALES, T_PURCHASE, T_SALESRETURN or
    ' T_PURCHASERETURN); xType orders the rate summary sections and ITypeArr the input-tax ones.
    Public Flag As Integer
    Private xType() As String
    Private ITypeArr() As String

    Private Sub GTAXREG_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Closing restores the main toolbar and reopens the report menu on this item.
        MDISAcc.ToolStrip2.Visible = True
        MDISAcc.GREPORTToolStripDropDownButton1.ShowDropDown()
        MDISAcc.GSTTAXREGISTERToolStripMenuItem.Select()
    End Sub

    Private Sub GTAXREG_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F10 Then
            ' F10 runs the same code as the Proceed button.
            Call BtnProceed_Click(sender, e)
        ElseIf e.KeyCode = (Keys.Escape) Or (e.Alt And e.KeyCode = Keys.F4) Then
            e.Handled = True
            Call btn_exit_Click(sender, e)
        End If
    End Sub

    Private Sub GTAXREG_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            Me.Hide()
            SetFrmLocation(Me)
            Flag = Transactions.T_SALES
            ' The period defaults to StDate through NdDate.
            DtFrom.Text = GetDateInEntryFormat(StDate)
            DtTo.Text = GetDateInEntryFormat(NdDate)
            MDISAcc.tStripNeMo.Text = Me.LblTitle.Text
            ' This array is built once at load, when Flag has just been set to T_SALES, so the
            ' third entry is fixed here; changing Flag later does not rebuild it.
            xType = New String() {"T", "B", IIf(Flag = Transactions.T_PURCHASE Or Flag = Transactions.T_PURCHASERETURN, "I", "E"), "N", "G", "Z", "S", "O"}
            ITypeArr = New String() {"", "Input Purchase", "Capital Purchase", "Input Service", "Not eligible"}
            ' Show comes before Focus because a control on a hidden form cannot take focus.
            Me.Show()
            Me.rdSALE.Focus()
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Information, Err.Source)
        End Try
    End Sub

    Private Sub btn_exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_exit.Click
        Me.Close()
    End Sub

    Private Sub BtnProceed_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnProceed.Click
        Try
            ViewReport(plbs.PRN_GSTTAXREG, Me, True, False, False)
            ' The lock setup is updated only after ViewReport returns without an exception; if the
            ' report throws, the message is shown and the lock setup stays unchanged.
            If ChkUpdtLock.Checked Then UpdtLockSetup()
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub RdKind_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles rdSALE.CheckedChanged, rdPurchase.CheckedChanged, RdCNote.CheckedChanged, RdDNote.CheckedChanged, RdAdvPaid.CheckedChanged, RdAdvRec.CheckedChanged, RdCExp.CheckedChanged, RdExp.CheckedChanged, RdOthInOut.CheckedChanged, rdAll.CheckedChanged
        If rdSALE.Checked Then Flag = Transactions.T_SALES
        If rdPurchase.Checked Then Flag = Transactions.T_PURCHASE
        If RdCNote.Checked Then Flag = Transactions.T_SALESRETURN
        If RdDNote.Checked Then Flag = Transactions.T_PURCHASERETURN
        PnlOthInOut.Enabled = RdOthInOut.Checked
        ChkGrAmtDs.Enabled = rdSALE.Checked Or rdPurchase.Checked Or RdCNote.Checked Or RdDNote.Checked Or rdAll.Checked
    End Sub

    Private Sub RdMonthly_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles RdMonthly.CheckedChanged, CboMonth.SelectedIndexChanged, RdQtr.CheckedChanged, CboQrt.SelectedIndexChanged, RdAnnaul.CheckedChanged, RdPeriod.CheckedChanged
        SetPeriodDates(RdMonthly, RdQtr, RdAnnaul, RdPeriod, CboMonth, CboQrt, DtFrom, DtTo, LblTODate)
    End Sub

    Private Sub RdDefault_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles CboMonth.KeyDown, CboQrt.KeyDown, ChkBank.KeyDown, ChkCash.KeyDown, ChkGrAmtDs.KeyDown, RdAdvPaid.KeyDown, RdAdvRec.KeyDown, RdAnnaul.KeyDown, RdCExp.KeyDown, RdCNote.KeyDown, RdDNote.KeyDown, RdDetail.KeyDown, RdExp.KeyDown, RdIOPaid.KeyDown, RdIOReceived.KeyDown, RdMonthly.KeyDown, RdOthInOut.KeyDown, RdPeriod.KeyDown, RdQtr.KeyDown, RdSemi.KeyDown, RdSummary.KeyDown, rdAll.KeyDown, rdPurchase.KeyDown, rdSALE.KeyDown
        ContKyDwn(sender, e.KeyCode)
    End Sub

    ''' <summary>
    ''' Adds the bill on structY.Dr to the rate summary of the invoice register. Key: the type
    ''' letter of xType, three characters of EXFORMAT and the rate; amounts: gross, discount,
    ''' additive charges, taxable, IGST, SGST, CGST, cess, round off and bill amount. Lines go to
    ''' their own GSTRATE; what the bill holds beyond its lines goes to its first rate.
    ''' </summary>
    Private Sub AddRetSummary(ByRef xArr As ArrayList)
        Dim Dr As OleDb.OleDbDataReader = structY.Dr
        Dim xTyp As String = "O"
        Select Case Val(Dr("INVCTYPE").ToString)
            Case 1 : xTyp = "T"
            Case 2 : xTyp = "B"
            Case 3, 4 : xTyp = xType(2)
            Case 5 : xTyp = "N"
            Case 6 : xTyp = "G"
            Case 7 : xTyp = "Z"
            Case 8 : xTyp = "S"
        End Select
        Dim xFmt As String = Padr(Mid(Dr("EXFORMAT").ToString, 1, 3), 3, " "c)
        Dim LineAmt(9) As Double, FirstInd As Integer = -1
        Dim GCmd As New OleDb.OleDbCommand("SELECT * FROM GGOODDET WHERE FLAG = " & IIf(Flag = T_PURCHASE Or Flag = T_SALESRETURN, Transactions.BILL_IN, Transactions.BILL_OUT) & " AND SLINK = " & Dr("SRNO") & " ORDER BY SRNO", structY.Con)
        Dim GDr As OleDb.OleDbDataReader = GCmd.ExecuteReader
        While GDr.Read
            Dim xInd As Integer = GetSummaryRow(xArr, xTyp & xFmt & Val(GDr("GSTRATE").ToString), 10)
            If FirstInd = -1 Then FirstInd = xInd
            Dim xVal() As Double = {Val(GDr("GROSSWOTAX").ToString), 0, 0, Val(GDr("GROSSWOTAX").ToString), Val(GDr("IGST").ToString), Val(GDr("SGST").ToString), Val(GDr("CGST").ToString), Val(GDr("CESS").ToString), 0, 0}
            xVal(9) = xVal(3) + xVal(4) + xVal(5) + xVal(6) + xVal(7)
            For m As Integer = 0 To 9
                xArr(xInd)(m) += xVal(m) : LineAmt(m) += xVal(m)
            Next m
        End While
        GDr.Close() : GCmd.Dispose()
        If FirstInd = -1 Then FirstInd = GetSummaryRow(xArr, xTyp & xFmt & "0", 10)
        Dim xamt As Double = 0
        For cInd As Integer = 1 To 5
            If Val(Dr("ALGRT" & cInd).ToString) > 0 And Val(Dr("AlAmt" & cInd).ToString) <> 0 And Val(Dr("AL" & cInd).ToString) > 0 Then xamt += Dr("AlAmt" & cInd)
        Next cInd
        Dim BillAmt() As Double = {Val(Dr("GROSSAMT").ToString), Val(Dr("DISCAMT").ToString), xamt, Val(Dr("AMTAFTDISC").ToString) + xamt, Val(Dr("IGST").ToString), Val(Dr("SGST").ToString), Val(Dr("CGST").ToString), Val(Dr("CESS").ToString), 0, Val(Dr("AMOUNT").ToString)}
        BillAmt(8) = BillAmt(9) - BillAmt(3) - BillAmt(4) - BillAmt(5) - BillAmt(6) - BillAmt(7)
        For m As Integer = 0 To 9
            xArr(FirstInd)(m) += BillAmt(m) - LineAmt(m)
        Next m
    End Sub

    ''' <summary>
    ''' Finds the row of key xKey in a summary list (keys in row 0, amounts in the rows after it),
    ''' adding a row of xCols zero amounts when the key is new.
    ''' </summary>
    Private Function GetSummaryRow(ByRef xArr As ArrayList, ByVal xKey As String, ByVal xCols As Integer) As Integer
        Dim xInd As Integer = Array.IndexOf(xArr(0), xKey)
        If xInd = -1 Then
            Dim xKeys As Object() = xArr(0)
            ReDim Preserve xKeys(xKeys.Length)
            xKeys(xKeys.Length - 1) = xKey
            xArr(0) = xKeys
            Dim xAmt(xCols - 1) As Object
            afill(xAmt, 0.0, 0)
            xArr.Add(xAmt)
            xInd = xArr.Count - 1
        End If
        Return xInd
    End Function

    ''' <summary>
    ''' Input tax of the purchase on structY.Dr by kind: key is the supply (15 characters,
    ''' regular or reverse charge) and the ITypeArr label; amounts IGST, SGST, CGST, cess, total.
    ''' The input, capital and service claims go to their labels; ITCVAL 4 puts the bill's taxes
    ''' under "Not eligible".
    ''' </summary>
    Private Sub AddITCSummary(ByRef xArr As ArrayList)
        Dim Dr As OleDb.OleDbDataReader = structY.Dr
        Dim xSup As String = Padr(IIf(Dr("CATEGORY").ToString = "2", "Reverse Charge", "Regular"), 15, " "c)
        Dim xPfx() As String = {"IP", "CP", "IC"}
        For k As Integer = 0 To 2
            Dim xVal() As Double = {Val(Dr(xPfx(k) & "ICLAIM").ToString), Val(Dr(xPfx(k) & "SCLAIM").ToString), Val(Dr(xPfx(k) & "CCLAIM").ToString), Val(Dr(xPfx(k) & "CSCLAIM").ToString)}
            If xVal(0) <> 0 Or xVal(1) <> 0 Or xVal(2) <> 0 Or xVal(3) <> 0 Then AddITCRow(xArr, xSup & ITypeArr(k + 1), xVal)
        Next k
        If Val(Dr("ITCVAL").ToString) = 4 Then AddITCRow(xArr, xSup & ITypeArr(4), New Double() {Val(Dr("IGST").ToString), Val(Dr("SGST").ToString), Val(Dr("CGST").ToString), Val(Dr("CESS").ToString)})
    End Sub

    ''' <summary>
    ''' Input tax of the expenditure on structY.Dr: key is its ITypeArr label (ITCVAL) in 20
    ''' characters; amounts IGST, SGST, CGST, cess, total.
    ''' </summary>
    Private Sub AddITCSummaryExp(ByRef xArr As ArrayList)
        Dim Dr As OleDb.OleDbDataReader = structY.Dr
        AddITCRow(xArr, Padr(ITypeArr(Val(Dr("ITCVAL").ToString)), 20, " "c), New Double() {Val(Dr("IAMT").ToString), Val(Dr("SAMT").ToString), Val(Dr("CAMT").ToString), Val(Dr("CSAMT").ToString)})
    End Sub

    Private Sub AddITCRow(ByRef xArr As ArrayList, ByVal xKey As String, ByVal xVal() As Double)
        Dim xInd As Integer = GetSummaryRow(xArr, xKey, 5)
        For m As Integer = 0 To 3
            xArr(xInd)(m) += xVal(m)
            xArr(xInd)(4) += xVal(m)
        Next m
    End Sub

    ''' <summary>
    ''' Rate summary of the expenditure on structY.Dr: key "IGST" (inter-state, BTYPE 2) or
    ''' "SGST" in 5 characters and the rate; amounts taxable, IGST, SGST, CGST, cess, total.
    ''' </summary>
    Private Sub AddRetSummaryExp(ByRef xArr As ArrayList)
        AddRateRow(xArr, 5)
    End Sub

    ''' <summary>
    ''' The same for the advance on structY.Dr, with the kind in 9 characters.
    ''' </summary>
    Private Sub AddRetSummaryAdv(ByRef xArr As ArrayList)
        AddRateRow(xArr, 9)
    End Sub

    Private Sub AddRateRow(ByRef xArr As ArrayList, ByVal xWidth As Integer)
        Dim Dr As OleDb.OleDbDataReader = structY.Dr
        Dim xInd As Integer = GetSummaryRow(xArr, Padr(IIf(Val(Dr("BTYPE").ToString) = 2, "IGST", "SGST"), xWidth, " "c) & Val(Dr("GSTRATE").ToString), 6)
        Dim xVal() As Double = {Val(Dr("AMOUNT").ToString), Val(Dr("IAMT").ToString), Val(Dr("SAMT").ToString), Val(Dr("CAMT").ToString), Val(Dr("CSAMT").ToString), Val(Dr("TOTAL").ToString)}
        For m As Integer = 0 To 5
            xArr(xInd)(m) += xVal(m)
        Next m
    End Sub

    ''' <summary>
    ''' Writes bucket xBkt's suppliers of the other inward/outward register into the template
    ''' block &lt;INOUTn&gt;...&lt;/INOUTn&gt; (n = xBkt + 1): per supplier a name row, its entries
    ''' (detail mode) and its totals. With no suppliers (summary mode) the block is cut out.
    ''' </summary>
    Private Sub WriteInoutDetailRow(ByRef xFileStr As String, ByVal xSuppList As ArrayList, ByVal xBkt As Integer)
        Dim xTag As String = "INOUT" & (xBkt + 1)
        Dim htitem As Object = GetHtmTableInfo("<" & xTag & ">", "</" & xTag & ">", xFileStr)
        If IsNothing(htitem(1)) Then Exit Sub
        Dim xRowTmp As String = Mid(htitem(1), xTag.Length + 3)
        Dim xRows As New System.Text.StringBuilder
        For Each xSupp As Object In xSuppList
            xRows.Append(PrintReportArr(New Object() {New Object() {"?dt?", ""}, New Object() {"?bno?", ""}, New Object() {"?party?", "<b>" & xSupp(0) & "</b>"}, New Object() {"?gin?", ""}, New Object() {"?amt?", ""}, New Object() {"?typ?", ""}}, xRowTmp))
            If RdDetail.Checked Then
                For Each xRow As Object In xSupp(1)
                    xRows.Append(PrintReportArr(New Object() {New Object() {"?dt?", xRow(0)}, New Object() {"?bno?", xRow(1)}, New Object() {"?party?", xRow(2)}, New Object() {"?gin?", xRow(3)}, New Object() {"?amt?", xRow(4)}, New Object() {"?typ?", xRow(5)}}, xRowTmp))
                Next
            End If
            Dim xAmt As Object() = xSupp(2)
            xRows.Append(PrintReportArr(New Object() {New Object() {"?dt?", ""}, New Object() {"?bno?", ""}, New Object() {"?party?", "Total"}, New Object() {"?gin?", ""}, New Object() {"?amt?", "<b>" & Transform(xAmt(0) + xAmt(1) + xAmt(2) + xAmt(3), "9999999999.99") & "</b>"}, New Object() {"?typ?", ""}}, xRowTmp))
        Next
        xFileStr = htitem(2) & xRows.ToString & Mid(htitem(3), xTag.Length + 4)
    End Sub

    ''' <summary>
    ''' Locks the sale and purchase entries of every month from DtFrom to DtTo (LOCKSETUP, as
    ''' FrmLock sets it) and reloads the lock setup.
    ''' </summary>
    Private Sub UpdtLockSetup()
        Dim xMonNm() As String = {"", "JAN", "FEB", "MAR", "APR", "MAY", "JUN", "JUL", "AUG", "SEP", "OCT", "NOV", "DEC"}
        Dim xFrom As String = DtFrom.SetDateInSaveFormat, xTo As String = DtTo.SetDateInSaveFormat
        If xFrom.Trim = "" Or xTo.Trim = "" Then Exit Sub
        If Val(GetValue(structY.Con, "SELECT COUNT(*) FROM LOCKSETUP", True).ToString) = 0 Then DBQuery(structY.Con, "INSERT INTO LOCKSETUP (JANBPAY) VALUES (0)", True, True, "")
        Dim xDt As Date = DateSerial(Val(Mid(xFrom, 1, 4)), Val(Mid(xFrom, 5, 2)), 1)
        Dim xEnd As Date = DateSerial(Val(Mid(xTo, 1, 4)), Val(Mid(xTo, 5, 2)), 1)
        While xDt <= xEnd
            DBQuery(structY.Con, "UPDATE LOCKSETUP SET " & xMonNm(xDt.Month) & "SAL=1," & xMonNm(xDt.Month) & "PURC=1", False, True, "")
            xDt = xDt.AddMonths(1)
        End While
        SetLockSetup()
    End Sub


End Class
End Namespace
