Imports System.Data.OleDb
Imports mySWTOOL.melraRel.Mydate1

Namespace ValriLio
''' <summary>
''' GST goods ledger (MDISAcc's GST GOODS LEDGER): for the goods item chosen (ALL: each item with
''' entries), its opening quantity (opening stock and the entries before the period), then each goods
''' entry of the period (GGOODDET: purchases, sales, returns, challans, production, job work, ...) in
''' date order with its quantity in or out and the running balance; printed through PrintOpt
''' (Rep_GLedger).
''' </summary>
Public Class GSTGDLEDG
    Inherits System.Windows.Forms.Form

    Friend LblTitle As New Label With {.Text = "GST GOODS LEDGER"}
    Friend CboGoods As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList}
    Friend DtFrom As New MyDate, DtTo As New MyDate
    Friend WithEvents BtnProceed As New Button, btn_exit As New Button
    ' The SRNO of each item of CboGoods (0: ALL).
    Friend GoodsIds As New List(Of Integer)
    ' The entry kinds by GGOODDET's FLAG (Transactions: CHALL_IN = 1 ... JOB_OUT = 14).
    Private ReadOnly Kinds() As String = {"", "CHALLAN IN", "CHALLAN OUT", "PURCHASE", "SALE", "PRODUCTION", "PROD. OUT", "GOODS IN", "GOODS OUT", "CONSUMED", "OPENING", "SALE RETURN", "PURC. RETURN", "JOB WORK IN", "JOB WORK OUT"}

    Public Sub New()
        RepForm.Lay(Me, LblTitle, New Object() {"Goods", CboGoods, "From", DtFrom, "To", DtTo}, BtnProceed, btn_exit)
        Text = LblTitle.Text
    End Sub

    Private Sub GSTGDLEDG_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        SetFrmLocation(Me, -1, -1, -1, True)
        DtFrom.Text = "01/04/" & CurrYear : DtTo.Text = "31/03/" & (CurrYear + 1)
        CboGoods.Items.Clear() : GoodsIds.Clear()
        CboGoods.Items.Add("ALL") : GoodsIds.Add(0)
        Dim xCmd As New OleDbCommand("SELECT SRNO, NAME FROM GGOODS ORDER BY NAME", structC.Con)
        Dim xDr As OleDbDataReader = xCmd.ExecuteReader
        While xDr.Read : CboGoods.Items.Add(xDr("NAME") & "") : GoodsIds.Add(xDr("SRNO")) : End While
        DisposeCmd(xCmd, xDr, Nothing)
        CboGoods.SelectedIndex = 0
    End Sub

    Private Sub BtnProceed_Click(sender As Object, e As EventArgs) Handles BtnProceed.Click
        If DtFrom.IsBlankDate() Or DtTo.IsBlankDate() Then MsgBox("PLEASE ENTER THE PERIOD !", MsgBoxStyle.Information) : DtFrom.Focus() : Exit Sub
        ViewReport(PRN_GSTGLEDGER, Me, True, False, False)
    End Sub

    ''' <summary>
    ''' The ledger of the goods chosen into plbs.filestr.
    ''' </summary>
    Public Sub Rep_GLedger()
        Dim xFrom As String = DtFrom.SetDateInSaveFormat, xTo As String = DtTo.SetDateInSaveFormat
        Dim xId As Integer = IIf(CboGoods.SelectedIndex > 0, GoodsIds(Math.Max(CboGoods.SelectedIndex, 0)), 0)
        Dim xCmd As New OleDbCommand("SELECT GOODS, GNAME, [DATE], FLAG, TYPE, REFNO, PARTYNM, QTY, RATE FROM GGOODDET WHERE GOODS " & IIf(xId > 0, "= ?", "> ?") & " ORDER BY GNAME, GOODS, [DATE], SRNO", structY.Con)
        xCmd.Parameters.AddWithValue("@G", xId)
        Dim xDr As OleDbDataReader = xCmd.ExecuteReader
        Dim xRows As New List(Of String()), xGoods As Object = Nothing, xBal As Double, xIn As Double, xOut As Double, xDet As New List(Of String())
        ' The rows of one item: its opening line, the entries of the period and its closing line.
        Dim xFlush = Sub()
                         If IsNothing(xGoods) Then Exit Sub
                         xRows.AddRange(xDet)
                         xRows.Add({"", "", "CLOSING", "", "", Format(xIn, "0.000"), Format(xOut, "0.000"), Format(xBal, "0.000")})
                     End Sub
        While xDr.Read
            If Not Equals(xGoods, xDr("GOODS")) Then
                xFlush()
                xGoods = xDr("GOODS") : xBal = 0 : xIn = 0 : xOut = 0 : xDet = New List(Of String())
                xDet.Add({xDr("GNAME") & "", "", "OPENING", "", "", "", "", "0.000"})
            End If
            Dim xQty As Double = Val(xDr("QTY") & "") * IIf(Val(xDr("TYPE") & "") = Transactions.G_OUT, -1, 1), xDate As String = xDr("DATE") & ""
            If xDate > xTo Then Continue While
            xBal += xQty
            If Val(xDr("FLAG") & "") = Transactions.OPEN_IN Or xDate < xFrom Then
                xDet(0)(7) = Format(xBal, "0.000")
                Continue While
            End If
            If xQty > 0 Then xIn += xQty Else xOut -= xQty
            xDet.Add({"", SetDateInShowFormat(xDate), Kinds(Math.Min(Math.Max(Val(xDr("FLAG") & ""), 0), Kinds.Length - 1)), xDr("REFNO") & "", xDr("PARTYNM") & "",
                      IIf(xQty > 0, Format(xQty, "0.000"), ""), IIf(xQty < 0, Format(-xQty, "0.000"), ""), Format(xBal, "0.000")})
        End While
        DisposeCmd(xCmd, xDr, Nothing)
        xFlush()
        plbs.filestr = RepForm.Report({LblTitle.Text, DtFrom.Text & " TO " & DtTo.Text}, {"GOODS", "DATE", "PARTICULARS", "REF NO", "PARTY", "IN", "OUT", "BALANCE"}, {24, 10, 12, 8, 24, -11, -11, -12}, xRows, Nothing)
    End Sub

    Private Sub btn_exit_Click(sender As Object, e As EventArgs) Handles btn_exit.Click
        Me.Close()
    End Sub
End Class
End Namespace
