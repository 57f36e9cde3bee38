' Imports delimited files, picked as CSV by default, into one of several record kinds, chosen by
' the mode code in iOptFlag (for example "SI", "PI", "S", "C", "G"). The caller sets iOptFlag
' before the form loads. Load then titles the form by it and lists the matching saved layouts from
' IMPFORMAT. GetBankFormat turns one saved layout into an ordered list of column settings whose
' shape depends on the same mode. F10 moves the work forward, and on closing the form puts the
' main window's import menu back on the entry for the mode it was opened with.
Imports System.Data.OleDb
Namespace ValriLio
Partial Public Class GImport
    Inherits System.Windows.Forms.Form

    Friend WithEvents BtnImpBack As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents BtnProceed As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents ChkRemOld As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' Mode code shared by Load, GetBankFormat and FormClosing. Each compares it by exact,
    ''' case-sensitive text, so a code none of them lists gets no title, no mode-specific columns
    ''' and no menu selection.
    ''' </summary>
    Public iOptFlag As String

    ''' <summary>
    ''' Shows the second tool strip again and drops down the imports button, then highlights the
    ''' item for the current mode. "B" highlights the purchase invoice item, the same as "PI". "NB"
    ''' and any unlisted code leave the drop-down open with nothing selected.
    ''' </summary>
    Private Sub GImport_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        MDISAcc.ToolStrip2.Visible = True
        MDISAcc.IMPORTSToolStripButton1.ShowDropDown()
        If iOptFlag = "SI" Then
            MDISAcc.IMPORTGSTSALESINVOICEToolStripMenuItem.Select()
        ElseIf iOptFlag = "PI" Then
            MDISAcc.IMPORTGSTPURCHASEINVOICEToolStripMenuItem.Select()
        ElseIf iOptFlag = "S" Then
            MDISAcc.IMPORTSUPPLIERMASTERToolStripMenuItem.Select()
        ElseIf iOptFlag = "C" Then
            MDISAcc.IMPORTCUSTOMERMASTERToolStripMenuItem.Select()
        ElseIf iOptFlag = "G" Then
            MDISAcc.IMPORTGOODSMASTERToolStripMenuItem.Select()
        ElseIf iOptFlag = "B" Then
            MDISAcc.IMPORTGSTPURCHASEINVOICEToolStripMenuItem.Select()
        End If
    End Sub

    ''' <summary>
    ''' Escape is marked handled before closing so the key is not processed further. F10 is a
    ''' two-step shortcut: while the grid panel is hidden it runs the proceed step, and once the
    ''' grid is shown it runs the import step.
    ''' </summary>
    Private Sub GImport_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.Escape Then
            e.Handled = True
            btn_exit_Click(sender, e)
        ElseIf e.KeyCode = Keys.F10 Then
            If PnlGrid.Visible = True Then
                BtnImport_Click(sender, e)
            Else
                BtnProceed_Click(sender, e)
            End If
        End If
    End Sub

    Private Sub GImport_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' The form stays hidden while it is positioned and the format list is filled, then it
            ' is shown. Any failure is reported, the form is still shown and focus still goes to
            ' the path box.
            Me.Hide()
            Tool.SetFrmLocation(Me, -1, -1, -1, True)
            ' Only the listed codes set a title. Any other code, "B" included, keeps the label's
            ' existing text, and that text is still copied to the main window's strip below.
            If iOptFlag = "SI" Then
                LblTitle.Text = "IMPORT SALES INVOICE"
            ElseIf iOptFlag = "PI" Then
                LblTitle.Text = "IMPORT PURCHASE INVOICE"
            ElseIf iOptFlag = "S" Then
                LblTitle.Text = "IMPORT SUPPLIER MASTER"
            ElseIf iOptFlag = "C" Then
                LblTitle.Text = "IMPORT CUSTOMER MASTER"
            ElseIf iOptFlag = "G" Then
                LblTitle.Text = "IMPORT GOODS MASTER"
            ElseIf iOptFlag = "NB" Then
                LblTitle.Text = "IMPORT BANK (SETUP IN CODE)"
            End If
            MDISAcc.tStripNeMo.Text = LblTitle.Text
            ' Single quotes in the mode are doubled so the value stays one SQL string literal.
            ' Each list entry carries the layout's name, start value and serial number. The serial
            ' number is what GetBankFormat expects as xFrmId.
            Tool.FillMultiList(Tool.structM.Con, "SELECT FORMNM,ISTART,SRNO FROM IMPFORMAT WHERE IOPT = '" & Replace(iOptFlag, "'", "''") & "' ORDER BY FORMNM", CboFormat, {200, 5, 2}, False)
            Me.Show()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
            Me.Show()
        End Try
        TxtIPath.Focus()
    End Sub

    ''' <summary>
    ''' Lets the user pick the import file. A cancelled dialog leaves the current path untouched.
    ''' </summary>
    Private Sub BtnIBrw_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnIBrw.Click
        Try
            Dim iOpenDlg As New OpenFileDialog
            iOpenDlg.Filter = "csv File (*.csv)|*.csv|All Files (*.*)|*.*"
            If iOpenDlg.ShowDialog() = Windows.Forms.DialogResult.Cancel Then Exit Try
            TxtIPath.Text = iOpenDlg.FileName
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical)
        End Try
    End Sub

    ''' <summary>
    ''' Reads the IMPFORMAT row whose SRNO is xFrmId and returns its settings in a fixed order.
    ''' Index 0 is the layout name and index 1 is the {CSRNO, NSRNO} pair. The mode-specific pairs
    ''' follow, and ISTART and IEND are always the last two entries. For example, "S" or "C" gives 1
    ''' + 1 + 17 pairs + 2 = 21 entries, and "G" gives 17. A missing row or any error gives an empty
    ''' list, so callers must check Count before indexing.
    ''' </summary>
    Public Function GetBankFormat(ByVal xFrmId As Integer) As ArrayList
        Dim xarr As New ArrayList
        Dim rsFrm As OleDbDataReader = Nothing
        Dim cmd1 As OleDbCommand = Nothing
        Try
            ' xFrmId is an Integer, so concatenating it cannot break the SQL text.
            cmd1 = New OleDbCommand("SELECT * FROM IMPFORMAT WHERE SRNO = " & xFrmId, Tool.structM.Con)
            rsFrm = cmd1.ExecuteReader
            ' Only the first matching row is used. HasRows is tested after Read, so an SRNO with
            ' no row skips straight to cleanup.
            rsFrm.Read()
            If rsFrm.HasRows Then
                xarr.Add(rsFrm.Item("FORMNM").ToString)
                ' Each setting is stored as a {C…, N…} pair of strings taken from matching column
                ' pairs. ToString turns database nulls into empty strings, so every pair exists
                ' even when the row leaves it blank.
                xarr.Add(New String() {rsFrm.Item("CSRNO").ToString, rsFrm.Item("NSRNO").ToString})
                ' Supplier and customer layouts share one order: party, two dates, amount, type,
                ' remarks, then CHK1 to CHK11 in sequence.
                If iOptFlag = "S" Or iOptFlag = "C" Then
                    xarr.Add(New String() {rsFrm.Item("CPARTY").ToString, rsFrm.Item("NPARTY").ToString})
                    xarr.Add(New String() {rsFrm.Item("CDATE1").ToString, rsFrm.Item("NDATE1").ToString})
                    xarr.Add(New String() {rsFrm.Item("CDATE2").ToString, rsFrm.Item("NDATE2").ToString})
                    xarr.Add(New String() {rsFrm.Item("CAMT").ToString, rsFrm.Item("NAMT").ToString})
                    xarr.Add(New String() {rsFrm.Item("CTYPE").ToString, rsFrm.Item("NTYPE").ToString})
                    xarr.Add(New String() {rsFrm.Item("CREM").ToString, rsFrm.Item("NREM").ToString})
                    xarr.Add(New String() {rsFrm.Item("CHK1").ToString, rsFrm.Item("NCHK1").ToString})
                    xarr.Add(New String() {rsFrm.Item("CHK2").ToString, rsFrm.Item("NCHK2").ToString})
                    xarr.Add(New String() {rsFrm.Item("CHK3").ToString, rsFrm.Item("NCHK3").ToString})
                    xarr.Add(New String() {rsFrm.Item("CHK4").ToString, rsFrm.Item("NCHK4").ToString})
                    xarr.Add(New String() {rsFrm.Item("CHK5").ToString, rsFrm.Item("NCHK5").ToString})
                    xarr.Add(New String() {rsFrm.Item("CHK6").ToString, rsFrm.Item("NCHK6").ToString})
                    xarr.Add(New String() {rsFrm.Item("CHK7").ToString, rsFrm.Item("NCHK7").ToString})
                    xarr.Add(New String() {rsFrm.Item("CHK8").ToString, rsFrm.Item("NCHK8").ToString})
                    xarr.Add(New String() {rsFrm.Item("CHK9").ToString, rsFrm.Item("NCHK9").ToString})
                    xarr.Add(New String() {rsFrm.Item("CHK10").ToString, rsFrm.Item("NCHK10").ToString})
                    xarr.Add(New String() {rsFrm.Item("CHK11").ToString, rsFrm.Item("NCHK11").ToString})
                ElseIf iOptFlag = "G" Then
                    ' The goods order puts CHK5 first and omits CHK8 to CHK11. Consumers must
                    ' index by this position, not by the column number.
                    xarr.Add(New String() {rsFrm.Item("CHK5").ToString, rsFrm.Item("NCHK5").ToString})
                    xarr.Add(New String() {rsFrm.Item("CPARTY").ToString, rsFrm.Item("NPARTY").ToString})
                    xarr.Add(New String() {rsFrm.Item("CDATE1").ToString, rsFrm.Item("NDATE1").ToString})
                    xarr.Add(New String() {rsFrm.Item("CDATE2").ToString, rsFrm.Item("NDATE2").ToString})
                    xarr.Add(New String() {rsFrm.Item("CAMT").ToString, rsFrm.Item("NAMT").ToString})
                    xarr.Add(New String() {rsFrm.Item("CTYPE").ToString, rsFrm.Item("NTYPE").ToString})
                    xarr.Add(New String() {rsFrm.Item("CREM").ToString, rsFrm.Item("NREM").ToString})
                    xarr.Add(New String() {rsFrm.Item("CHK1").ToString, rsFrm.Item("NCHK1").ToString})
                    xarr.Add(New String() {rsFrm.Item("CHK2").ToString, rsFrm.Item("NCHK2").ToString})
                    xarr.Add(New String() {rsFrm.Item("CHK3").ToString, rsFrm.Item("NCHK3").ToString})
                    xarr.Add(New String() {rsFrm.Item("CHK4").ToString, rsFrm.Item("NCHK4").ToString})
                    xarr.Add(New String() {rsFrm.Item("CHK6").ToString, rsFrm.Item("NCHK6").ToString})
                    xarr.Add(New String() {rsFrm.Item("CHK7").ToString, rsFrm.Item("NCHK7").ToString})
                ElseIf iOptFlag = "SI" Or iOptFlag = "PI" Then
                    ' When DT1YN is "Y", the first date entry grows from 2 to 8 strings. The extra
                    ' six are the D1, M1 and Y1 ST/LN values, which appear to mark where day,
                    ' month and year sit in the date text. Readers of index 2 must check its
                    ' length.
                    If rsFrm.Item("DT1YN").ToString.Trim = "Y" Then
                        xarr.Add(New String() {rsFrm.Item("CDATE1").ToString, rsFrm.Item("NDATE1").ToString, rsFrm.Item("D1ST").ToString, rsFrm.Item("D1LN").ToString, rsFrm.Item("M1ST").ToString, rsFrm.Item("M1LN").ToString, rsFrm.Item("Y1ST").ToString, rsFrm.Item("Y1LN").ToString})
                    Else
                        xarr.Add(New String() {rsFrm.Item("CDATE1").ToString, rsFrm.Item("NDATE1").ToString})
                    End If
                    xarr.Add(New String() {rsFrm.Item("CDATE2").ToString, rsFrm.Item("NDATE2").ToString})
                    xarr.Add(New String() {rsFrm.Item("CPARTY").ToString, rsFrm.Item("NPARTY").ToString})
                    xarr.Add(New String() {rsFrm.Item("CHK1").ToString, rsFrm.Item("NCHK1").ToString})
                    xarr.Add(New String() {rsFrm.Item("CTYPE").ToString, rsFrm.Item("NTYPE").ToString})
                    xarr.Add(New String() {rsFrm.Item("CHK2").ToString, rsFrm.Item("NCHK2").ToString})
                    xarr.Add(New String() {rsFrm.Item("CHK3").ToString, rsFrm.Item("NCHK3").ToString})
                    xarr.Add(New String() {rsFrm.Item("CAMT").ToString, rsFrm.Item("NAMT").ToString})
                    xarr.Add(New String() {rsFrm.Item("CREM").ToString, rsFrm.Item("NREM").ToString})
                    xarr.Add(New String() {rsFrm.Item("CHK4").ToString, rsFrm.Item("NCHK4").ToString})
                    xarr.Add(New String() {rsFrm.Item("CHK5").ToString, rsFrm.Item("NCHK5").ToString})
                    xarr.Add(New String() {rsFrm.Item("CHK6").ToString, rsFrm.Item("NCHK6").ToString})
                    xarr.Add(New String() {rsFrm.Item("CHK7").ToString, rsFrm.Item("NCHK7").ToString})
                    xarr.Add(New String() {rsFrm.Item("CHK8").ToString, rsFrm.Item("NCHK8").ToString})
                    xarr.Add(New String() {rsFrm.Item("CHK9").ToString, rsFrm.Item("NCHK9").ToString})
                    xarr.Add(New String() {rsFrm.Item("CHK11").ToString, rsFrm.Item("NCHK11").ToString})
                    xarr.Add(New String() {rsFrm.Item("CHK10").ToString, rsFrm.Item("NCHK10").ToString})
                    xarr.Add(New String() {rsFrm.Item("CHK12").ToString, rsFrm.Item("NCHK12").ToString})
                    xarr.Add(New String() {rsFrm.Item("CHK13").ToString, rsFrm.Item("NCHK13").ToString})
                    xarr.Add(New String() {rsFrm.Item("CHK14").ToString, rsFrm.Item("NCHK14").ToString})
                    xarr.Add(New String() {rsFrm.Item("CHK15").ToString, rsFrm.Item("NCHK15").ToString})
                    xarr.Add(New String() {rsFrm.Item("CHK16").ToString, rsFrm.Item("NCHK16").ToString})
                    xarr.Add(New String() {rsFrm.Item("CHK17").ToString, rsFrm.Item("NCHK17").ToString})
                    xarr.Add(New String() {rsFrm.Item("CHK18").ToString, rsFrm.Item("NCHK18").ToString})
                    xarr.Add(New String() {rsFrm.Item("CHK19").ToString, rsFrm.Item("NCHK19").ToString})
                End If
                ' Every mode with a row ends with these two values. A mode that matched none of
                ' the branches, such as "NB", returns only name, serial pair, ISTART and IEND, so
                ' four entries.
                xarr.Add(rsFrm.Item("ISTART").ToString)
                xarr.Add(rsFrm.Item("IEND").ToString)
            End If
            ' Closes the command and reader when no exception occurred. On error the catch closes
            ' them and returns an empty list.
            Tool.DisposeCmd(cmd1, rsFrm, Nothing)
        Catch ex As Exception
            If rsFrm IsNot Nothing AndAlso Not rsFrm.IsClosed Then rsFrm.Close()
            If cmd1 IsNot Nothing Then cmd1.Dispose()
            ' Clearing drops any entries added before the failure, so a partly read layout is
            ' never returned.
            xarr.Clear()
        End Try
        Return xarr
    End Function
End Class
End Namespace
