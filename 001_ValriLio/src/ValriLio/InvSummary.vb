' Builds a goods-wise summary of the period's sale or purchase bills, shows it in a grid with
' column totals, and can copy that grid into an Excel workbook. On load the form sets the help
' boxes' data paths, the date range and the default choices, and it enables only the selection
' boxes whose "selected" option is ticked. Proceed joins two filters into one grouped query: one
' on the bill headers (date, party, agent, invoice) and one on the goods lines (name, group). It
' fills the grid and total labels and brings the grid panel forward. Exit first closes that panel
' and returns to the options, and only closes the form when the panel is hidden; the Excel button
' exports whatever the grid holds at that moment.
Imports mySWTOOL

Namespace ValriLio
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class InvSummary
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents TxtGroup As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents BtnAParty As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents TxtPartyNm As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents PnlParty As mySWTOOL.melraRel.MyPnlDGrdLst
    Friend WithEvents btnAll As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents BtnFilter As Button
    Friend WithEvents Label58 As Label
    Friend WithEvents CmbPCate As ComboBox
    Friend WithEvents BtnPartyBack As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents TxtMSearch As TextBox
    Friend WithEvents Label50 As Label
    Friend WithEvents DgPartyH As DataGridView
    Friend WithEvents DgPName As DataGridViewTextBoxColumn
    Friend WithEvents DgPType As DataGridViewTextBoxColumn
    Friend WithEvents DgPTypeStr As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn1 As DataGridViewTextBoxColumn
    Friend WithEvents DgPCLBAL As DataGridViewTextBoxColumn
    Friend WithEvents DgPArea As DataGridViewTextBoxColumn
    Friend WithEvents DgPCity As DataGridViewTextBoxColumn
    Friend WithEvents DgPSrNo As DataGridViewTextBoxColumn
    Friend WithEvents Label5 As Label
    Friend WithEvents PnlGoodsH As mySWTOOL.melraRel.MyPnlDGrdLst
    Friend WithEvents BtnGoodsBack As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents ChkGAll As CheckBox
    Friend WithEvents BtnGAll As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents BtnGfilter As Button
    Friend WithEvents TextBox1 As TextBox
    Friend WithEvents DgGoodsH As DataGridView
    Friend WithEvents DgGDMark As DataGridViewCheckBoxColumn
    Friend WithEvents DgHGName As DataGridViewTextBoxColumn
    Friend WithEvents DgHCCode As DataGridViewTextBoxColumn
    Friend WithEvents DgHGCode As DataGridViewTextBoxColumn
    Friend WithEvents DgHGstRate As DataGridViewTextBoxColumn
    Friend WithEvents DgHCESSRT As DataGridViewTextBoxColumn
    Friend WithEvents DgHGTypeStr As DataGridViewTextBoxColumn
    Friend WithEvents DgHDetail As DataGridViewTextBoxColumn
    Friend WithEvents DgHGType As DataGridViewTextBoxColumn
    Friend WithEvents DgHUType As DataGridViewTextBoxColumn
    Friend WithEvents DgHGSrNo As DataGridViewTextBoxColumn
    Friend WithEvents Label99 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents BtnGoodsHelp As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents TxtGoodsNm As TextBox
    Friend WithEvents PnlOption As Panel

    ''' <summary>
    ''' These fields hold form state rather than designer controls. Each new form starts with False
    ''' and 0 until code assigns them.
    ''' </summary>
    Private HlpOpenFlag As Boolean
    Private PartyID As Integer
    Private GoodsID As Integer

    Private Sub InvSummary_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            ' The form stays hidden while position, grid skin and defaults are applied, and is
            ' shown only once they are all set.
            Me.Hide()
            SetFrmLocation(Me, -1, -1, -1, True)
            DGridSkin(DgGoodsDet, -1)
            ' Agent and invoice pickers read from the year database path, while the goods group
            ' picker reads from the company path.
            TxtAgentNm.DbSourcePath = YEARPATH : TxtInv.DbSourcePath = YEARPATH : TxtGroup.DbSourcePath = COMPPATH
            DtFrom.Text = GetDateInEntryFormat(StDate, True)
            DtTo.Text = GetDateInEntryFormat(NdDate, True)
            RdSale.Checked = True
            ' RdSel_CheckedChanged is called directly so the enabled state of every selection box
            ' is set once, even if no radio button's state changed during load.
            RdSel_CheckedChanged(sender, e)
            MDISAcc.tStripNeMo.Text = LblTitle.Text
            Me.Show()
            RdSale.Focus()
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Information)
        End Try
    End Sub

    Private Sub btn_exit_Click(sender As Object, e As EventArgs) Handles btn_exit.Click
        ' While the result grid is shown, this button acts as "back" to the options panel rather
        ' than closing the form.
        If PnlGoodGrid.Visible Then
            PnlGoodGrid.Visible = False
            PnlOption.Visible = True
            BtnProceed.Focus()
        Else
            Me.Close()
        End If
    End Sub

    Private Sub Default_KeyDown(sender As Object, e As KeyEventArgs) Handles RdAllAgent.KeyDown, RdAllGds.KeyDown, RdAllGrp.KeyDown, RdAllInv.KeyDown, RdAllParty.KeyDown, RdPurch.KeyDown, RdSale.KeyDown, RdSelAgent.KeyDown, RdSelGds.KeyDown, RdSelGrp.KeyDown, RdSelInv.KeyDown, RdSelParty.KeyDown
        ContKyDwn(sender, e.KeyCode)
    End Sub

    ''' <summary>
    ''' Sales read the sale bills (GSALE), purchases the purchase bills (GPURCH).
    ''' </summary>
    Private Sub RdSale_CheckedChanged(sender As Object, e As EventArgs) Handles RdSale.CheckedChanged, RdPurch.CheckedChanged
        TxtInv.DbTableName = IIf(RdPurch.Checked, "GPURCH", "GSALE")
        ' Clears the typed invoice text whenever the book switches, since it was chosen from the
        ' other table.
        TxtInv.Text = ""
        LblPARTY.Text = IIf(RdPurch.Checked, "SUPPLIER", "CUSTOMER")
    End Sub

    ' A selection box is open only while its "selected" choice is ticked.
    Private Sub RdSel_CheckedChanged(sender As Object, e As EventArgs) Handles RdSelGds.CheckedChanged, RdSelParty.CheckedChanged, RdSelAgent.CheckedChanged, RdSelInv.CheckedChanged, RdSelGrp.CheckedChanged
        TxtGoodsNm.Enabled = RdSelGds.Checked : BtnGoodsHelp.Enabled = RdSelGds.Checked
        TxtPartyNm.Enabled = RdSelParty.Checked : BtnAParty.Enabled = RdSelParty.Checked
        TxtAgentNm.Enabled = RdSelAgent.Checked
        TxtInv.Enabled = RdSelInv.Checked
        TxtGroup.Enabled = RdSelGrp.Checked
    End Sub

    ' The picked serial numbers of a help box (from index 1), as an SQL list.
    Private Function HelpIdList(ByVal xHelp As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox) As String
        Dim xIds As New List(Of String)
        If Not IsNothing(xHelp.HelpIDArr) Then
            ' Index 0 is skipped and each entry goes through Val, so a non-numeric entry becomes
            ' 0; for example entries {x, "12", "7"} give "12,7". A Nothing array gives "", which
            ' callers test to drop the filter.
            For I As Integer = 1 To xHelp.HelpIDArr.Length - 1
                xIds.Add(Val(xHelp.HelpIDArr(I).ToString).ToString)
            Next
        End If
        Return String.Join(",", xIds)
    End Function

    ''' <summary>
    ''' Goods-wise summary of the period's sale or purchase bills (as selected: goods, party,
    ''' agent, invoices, goods group): quantity, taxable value, taxes and value with tax per goods
    ''' and rate, with the totals.
    ''' </summary>
    Private Sub BtnProceed_Click(sender As Object, e As EventArgs) Handles BtnProceed.Click
        Try
            Dim xBook As String = IIf(RdPurch.Checked, "GPURCH", "GSALE")
            ' Only entered (ENTFLAG = 1), uncancelled bills are counted; later conditions are
            ' appended with AND.
            Dim xWhere As String = "ENTFLAG = 1 AND CNCLFLG <> 'Y'"
            Dim xFrom As String = DtFrom.SetDateInSaveFormat, xTo As String = DtTo.SetDateInSaveFormat
            ' An empty date box leaves that end of the range open; the dates are compared as
            ' numbers through VAL on both sides.
            If xFrom <> "" Then xWhere &= " AND VAL(DATE) >= " & Val(xFrom)
            If xTo <> "" Then xWhere &= " AND VAL(DATE) <= " & Val(xTo)
            ' The party is matched by exact name with quotes doubled; if the lookup gives nothing
            ' numeric, Val yields 0 and the filter becomes PARTY = 0.
            If RdSelParty.Checked Then xWhere &= " AND PARTY = " & Val(GetValue(structC.Con, "SELECT SRNO FROM PARTY WHERE NAME = '" & TxtPartyNm.Text.Trim.Replace("'", "''") & "'", True).ToString)
            ' A ticked "selected" option with nothing picked adds no condition, so it behaves like
            ' "all".
            If RdSelAgent.Checked And HelpIdList(TxtAgentNm) <> "" Then xWhere &= " AND AGENT IN (" & HelpIdList(TxtAgentNm) & ")"
            If RdSelInv.Checked And HelpIdList(TxtInv) <> "" Then xWhere &= " AND SRNO IN (" & HelpIdList(TxtInv) & ")"
            ' Goods conditions apply to GGOODDET line columns, while xWhere goes into the subquery
            ' on the bill headers that SLINK must match.
            Dim xGoodsWhere As String = ""
            ' Goods are matched by substring on the line's goods name, not by a picked id.
            If RdSelGds.Checked And TxtGoodsNm.Text.Trim <> "" Then xGoodsWhere &= " AND GNAME LIKE '%" & TxtGoodsNm.Text.Trim.Replace("'", "''") & "%'"
            If RdSelGrp.Checked And HelpIdList(TxtGroup) <> "" Then xGoodsWhere &= " AND GGROUP IN (" & HelpIdList(TxtGroup) & ")"
            DgGoodsDet.Rows.Clear()
            ' Seven running totals, indexed like xVal: quantity, taxable, CGST, SGST, IGST, cess
            ' and value with tax.
            Dim xTot(6) As Double
            ' FLAG picks the lines of the chosen book (BILL_IN for purchase, BILL_OUT for sale).
            ' Grouping includes GSTRATE, so a goods billed at two rates gives two rows, ordered by
            ' name and then rate.
            Dim Cmd As New OleDb.OleDbCommand("SELECT GOODS, GNAME, GCODE, UNITSTR, GSTRATE, SUM(QTY) AS TQTY, SUM(GROSSWOTAX) AS TTAXABLE, SUM(CGST) AS TCGST, SUM(SGST) AS TSGST, SUM(IGST) AS TIGST, SUM(CESS) AS TCESS, SUM(AMTWITHTAX) AS TAMT FROM GGOODDET WHERE FLAG = " & IIf(RdPurch.Checked, Transactions.BILL_IN, Transactions.BILL_OUT) & xGoodsWhere & " AND SLINK IN (SELECT SRNO FROM " & xBook & " WHERE " & xWhere & ") GROUP BY GOODS, GNAME, GCODE, UNITSTR, GSTRATE ORDER BY GNAME, GSTRATE", structY.Con)
            Dim Dr As OleDb.OleDbDataReader = Cmd.ExecuteReader
            While Dr.Read
                ' Val of a null sum's empty text gives 0, so empty groups add nothing to the
                ' totals.
                Dim xVal() As Double = {Val(Dr("TQTY").ToString), Val(Dr("TTAXABLE").ToString), Val(Dr("TCGST").ToString), Val(Dr("TSGST").ToString), Val(Dr("TIGST").ToString), Val(Dr("TCESS").ToString), Val(Dr("TAMT").ToString)}
                ' Cells follow the grid's column order; the rate is placed after taxable value,
                ' and the goods id goes last.
                DgGoodsDet.Rows.Add(Dr("GNAME").ToString, Dr("GCODE").ToString, Dr("UNITSTR").ToString, Transform(xVal(0), "9999999999.99").Trim, Transform(xVal(1), "9999999999.99").Trim, Transform(Val(Dr("GSTRATE").ToString), "99.99").Trim, Transform(xVal(2), "9999999999.99").Trim, Transform(xVal(3), "9999999999.99").Trim, Transform(xVal(4), "9999999999.99").Trim, Transform(xVal(5), "9999999999.99").Trim, Transform(xVal(6), "9999999999.99").Trim, Dr("GOODS").ToString)
                For I As Integer = 0 To 6
                    xTot(I) += xVal(I)
                Next
            End While
            ' The reader and command are released before the labels are written, once every row
            ' has been totalled.
            DisposeCmd(Cmd, Dr, Nothing)
            LblTotQty.Text = Transform(xTot(0), "9999999999.99").Trim : LblTaxable.Text = Transform(xTot(1), "9999999999.99").Trim
            LblTCGST.Text = Transform(xTot(2), "9999999999.99").Trim : LblTSGST.Text = Transform(xTot(3), "9999999999.99").Trim
            LblTIGST.Text = Transform(xTot(4), "9999999999.99").Trim : lblTCess.Text = Transform(xTot(5), "9999999999.99").Trim
            LblTInvVal.Text = Transform(xTot(6), "9999999999.99").Trim
            ' The grid panel covers the options until exit is pressed, which restores PnlOption.
            PnlGoodGrid.Visible = True
            PnlGoodGrid.BringToFront()
            DgGoodsDet.Focus()
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical)
        End Try
    End Sub

    ''' <summary>
    ''' Exports the goods summary shown (header row, then one row a goods) to
    ''' REPORTPATH\INVSUMMARY.xls through Excel (blank template INVSUMMARY.xls).

    ''' </summary>
    Private Sub BtnGdExcel_Click(sender As Object, e As EventArgs) Handles BtnGdExcel.Click
        Try
            Dim xFile As String = REPORTPATH & "\INVSUMMARY.xls"
            ' A separate Excel instance opens the blank template; the filled copy is then saved
            ' under the report path, which leaves the template unchanged.
            Dim xApp As New Microsoft.Office.Interop.Excel.Application
            xApp.Workbooks.Open(BLANKXLSPATH & "\INVSUMMARY.xls")
            Dim xBook As Microsoft.Office.Interop.Excel.Workbook = xApp.Workbooks(1)

            Dim xSheet As Microsoft.Office.Interop.Excel.Worksheet = xBook.Worksheets(1)
            Dim xCol As Integer = 1
            ' Hidden columns are skipped both here and in the rows below, so each header sits over
            ' its values.
            For Each xColumn As DataGridViewColumn In DgGoodsDet.Columns
                If xColumn.Visible Then xSheet.Cells(1, xCol).Value = xColumn.HeaderText : xCol += 1
            Next
            ' Data starts on sheet row 2 because row 1 holds the headers; grid row 0 goes to sheet
            ' row 2.
            For xRow As Integer = 0 To DgGoodsDet.RowCount - 1
                xCol = 1
                For Each xColumn As DataGridViewColumn In DgGoodsDet.Columns
                    If xColumn.Visible Then xSheet.Cells(xRow + 2, xCol).Value = DgGoodsDet.Item(xColumn.Index, xRow).Value : xCol += 1
                Next
            Next
            ' An earlier export at the same path is deleted first, so SaveAs writes a new file
            ' there.
            If My.Computer.FileSystem.FileExists(xFile) Then My.Computer.FileSystem.DeleteFile(xFile)
            xBook.SaveAs(xFile)
            ' The workbook is closed and Excel quit only after a successful save.
            xBook.Close() : xApp.Quit()
            MsgBox("File generated : " & xFile, MsgBoxStyle.Information)
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical)
        End Try
    End Sub

End Class
End Namespace
