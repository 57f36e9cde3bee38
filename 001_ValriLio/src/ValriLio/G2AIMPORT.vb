' Imports party and invoice data from an Excel workbook into the accounts data, using a main
' options panel and a grid panel that take turns being visible. On load, the form positions
' itself, skins the grid, and limits the trading-account help box to purchase, fixed-asset,
' trade-expense and expense accounts, with the configured purchase account filled in. Escape backs
' out of the grid panel before it closes the form, and F10 starts the Excel import. GetXLPartyId
' finds a party by GST number and then by name. When neither matches, it creates the Party row in
' the company database and a Balance row in the year database.
Imports Excel = Microsoft.Office.Interop.Excel
Imports System.Windows.Forms.DataGridView.HitTestInfo
Namespace ValriLio
Partial Public Class G2AIMPORT
    Inherits System.Windows.Forms.Form

    Friend WithEvents BtnXLImport As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents pnlGST2A As System.Windows.Forms.Panel
    Friend WithEvents Chkb2b As System.Windows.Forms.CheckBox
    Friend WithEvents btn_exit As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents LblTitle As System.Windows.Forms.Label
    Friend WithEvents BtnBrw As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents TxtPath As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents LblInvOth As System.Windows.Forms.Label
    Friend WithEvents ChkExpndFlag As System.Windows.Forms.CheckBox
    Friend WithEvents TxtTradAcNm As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents LblTRADACC As System.Windows.Forms.Label
    Friend WithEvents ChkRemOld As System.Windows.Forms.CheckBox
    Friend WithEvents PnlGrid As mySWTOOL.melraRel.MyPnlDGrdLst
    Friend WithEvents DGrdLst As System.Windows.Forms.DataGridView
    Friend WithEvents DgGSTNO As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgPARTYNM As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgDocNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgDocDt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgDocDtS As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgExpAc As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents DgIAmount As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgPSTATE As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgBTypeStr As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgBType As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgREVCHRG As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgGSTRt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgTaxable As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgIGSTVl As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgCGSTVl As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgSGSTVl As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgCessVl As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgIGSTRt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgCGSTRt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgSGSTRt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgCESSRt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BtnImportDg As System.Windows.Forms.Button
    Friend WithEvents pnlMain As System.Windows.Forms.Panel
    Friend WithEvents ChkConfirmDg As System.Windows.Forms.CheckBox
    Friend WithEvents lblPeriod As System.Windows.Forms.Label
    Friend WithEvents CboMonth As System.Windows.Forms.ComboBox
    Friend WithEvents LblExpAcDet As System.Windows.Forms.Label

    ''' <summary>
    ''' Shows the parent window's second toolbar again and reopens the Imports drop-down with the
    ''' GSTR-2A menu item selected, so focus lands back on that entry.
    ''' </summary>
    Private Sub G2AIMPORT_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        MDISAcc.ToolStrip2.Visible = True
        MDISAcc.IMPORTSToolStripButton1.ShowDropDown()
        MDISAcc.IMPORTGSTR2AGOVTEXCELSHEETToolStripMenuItem.Select()
    End Sub
    ''' <summary>
    ''' Escape goes through btn_exit_Click, so it first backs out of the grid panel instead of
    ''' closing at once. F10 calls the import button's handler. Both mark the key as handled.
    ''' </summary>
    Private Sub G2AIMPORT_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.Escape Then
            e.Handled = True
            btn_exit_Click(sender, e)
        ElseIf e.KeyCode = Keys.F10 Then
            e.Handled = True
            BtnXLImport_Click(sender, e)
        End If
    End Sub
    ''' <summary>
    ''' Any exception in setup is swallowed with no message, so a failure part way leaves the later
    ''' steps, such as the help box condition and its default, unapplied.
    ''' </summary>
    Private Sub G2AIMPORT_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Tool.SetFrmLocation(Me)
            MDISAcc.tStripNeMo.Text = LblTitle.Text
            FillExpendAc()

            FormSkin.DGridSkin(DGrdLst)
            LblExpAcDet.Visible = False
            ChkConfirmDg.Visible = False

            '''''''''''''''''''''''''''''''''''''''''''''''''''''' Q FOR ACC HELPTEXTBOX '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            TxtTradAcNm.DbSourcePath = Tool.YEARPATH
            ' Limits the help box lookup to accounts whose TYPE equals any of four type constants,
            ' which are joined in as bare numbers to form a parenthesised OR list.
            TxtTradAcNm.DbCondition = " (TYPE = " & T_PURCHASE &
                                        " OR TYPE = " & T_FIXEDASSET &
                                        " OR TYPE = " & T_TRADEEXPENSE &
                                        " OR TYPE = " & T_EXPENSE &
                                        ")"
            ' Fills the box in advance with the purchase account stored in the global setup array.
            TxtTradAcNm.SetHelpValue(GSetupArr(GPURCHAC))
            BtnBrw.Focus()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btn_exit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_exit.Click
        ' When the grid panel is showing, Exit and Escape act as Back: they hide the grid, show
        ' the main panel again and focus the import button. The form closes only from the main
        ' panel.
        If PnlGrid.Visible = True Then
            PnlGrid.Visible = False
            pnlMain.Visible = True
            BtnXLImport.Focus()
        Else
            Me.Close()
        End If
    End Sub
    ''' <summary>
    ''' Returns the SRNO of the matching party, creating it if needed. xPArea and xPCity are cleared
    ''' first and refilled only for an existing party, so a new party or a blank name yields empty
    ''' strings.
    ''' </summary>
    Private Function GetXLPartyId(ByVal xPartyName As String, ByVal xGSTNo As String, ByVal xPType As Integer, ByRef xPArea As String, ByRef xPCity As String) As Integer
        Dim xId As Integer = 0
        Try
            xPartyName = xPartyName.Trim()
            xPArea = ""
            xPCity = ""
            ' With a blank name, xId is still 0 here, so the function returns 0 and nothing is
            ' looked up or created.
            If xPartyName = "" Then Exit Function
            ' Single quotes are doubled because both values are pasted into SQL string literals;
            ' for example, O'Neil becomes O''Neil.
            Dim xPartyNameQ As String = xPartyName.Replace("'", "''")
            Dim xGSTNoQ As String = xGSTNo.Trim().Replace("'", "''")
            Dim xDbgCode As Integer = 0
            Dim XDbgName As String = ""
            Dim xCrgCode As Integer = 0
            Dim XCrgName As String = ""
            Dim XPTypeStr As String = ""
            ' The registration code starts at 3, which the IIf below maps to "Unregistered". It
            ' becomes 1, "Regular", only when a non-blank GST number is given.
            Dim xGSTRegCode As Integer = 3
            Dim XGSTRegStr As String = ""
            ' The party type picks the debit and credit ledger names. A type other than these
            ' three leaves all three strings empty, so a new party gets empty names and the ledger
            ' lookups search for an empty NAME.
            If xPType = T_CUSTOMER Then
                XPTypeStr = "Customer"
                XDbgName = "Sundry debtors - customer"
                XCrgName = "Advance received"
            ElseIf xPType = T_SUPPLIER Then
                XPTypeStr = "Supplier"
                XDbgName = "Advance paid"
                XCrgName = "Sundry creditors - supplier"
            ElseIf xPType = T_ECOMMOP Then
                XPTypeStr = "e-Commerce operator"
                XDbgName = "Sundry debtors - other"
                XCrgName = "Sundry creditors - other"
            End If
            ' The GST number is tried first. A blank number, or no match, falls through to an
            ' exact lookup by trimmed name.
            If xGSTNo.Trim <> "" Then
                xGSTRegCode = 1
                xId = GetValue(structC.Con, "SELECT SRNO FROM PARTY WHERE GSTNO = '" & xGSTNoQ & "'")
            End If
            If xId = 0 Then
                xId = GetValue(structC.Con, "SELECT SRNO FROM PARTY WHERE NAME = '" & xPartyNameQ & "'")
            End If
            XGSTRegStr = IIf(xGSTRegCode = 1, "Regular", IIf(xGSTRegCode = 3, "Unregistered", "Unknown"))
            If xId = 0 Then
                xDbgCode = 0
                xCrgCode = 0
                ' For a new party, the next Party id is taken and the two ledger ids are looked up
                ' by the names chosen above before the Party row is inserted.
                xId = GetNextId(structC.Con, "Party")
                xDbgCode = GetValue(structC.Con, "SELECT SRNO FROM ACCOUNT WHERE NAME='" & XDbgName & "'")
                xCrgCode = GetValue(structC.Con, "SELECT SRNO FROM ACCOUNT WHERE NAME='" & XCrgName & "'")
                DBQuery(structC.Con, "INSERT INTO Party (SRNO,NAME,GSTNO,TYPE,PTYPE,DBSIDE,CRSIDE,DBGROUP,CRGROUP,GREGTYPE,GREGID) VALUES (" & xId & ",'" & xPartyNameQ & "','" & xGSTNoQ & "'," & xPType & ",'" & XPTypeStr & "'," & xDbgCode & "," & xCrgCode & ",'" & XDbgName & "', '" & XCrgName & "','" & XGSTRegStr & "'," & xGSTRegCode & ")")
                ' A Balance row is added only if this id has none in the year database, so an
                ' existing row is left as it is. The new row is inserted with only SRNO and then
                ' filled by the UPDATE.
                If GetValue(structY.Con, "SELECT SRNO FROM Balance WHERE SRNO = " & xId) = 0 Then
                    DBQuery(structY.Con, "INSERT INTO Balance (SRNO) VALUES (" & xId & ")")
                    DBQuery(structY.Con, "UPDATE Balance SET [TYPE] = " & xPType & ",[PARTYNM] = '" & xPartyNameQ & "',[PARTYPTY] = '" & XPTypeStr & "',DBNAME = '" & XDbgName & "', CRNAME = '" & XCrgName & "',DBID = " & xDbgCode & ", CRID = " & xCrgCode & ",GSTNO = '" & xGSTNoQ & "',GREGTYPE='" & XGSTRegStr & "',GREGID = " & xGSTRegCode & " WHERE SRNO = " & xId, False)
                End If
            Else
                ' For an existing party, only area and city are read back for the caller; its
                ' Party and Balance rows are left unchanged.
                xPArea = GetValue(structC.Con, "SELECT AREA FROM PARTY WHERE SRNO = " & xId)
                xPCity = GetValue(structC.Con, "SELECT CITY FROM PARTY WHERE SRNO = " & xId)
            End If
        Catch ex As Exception
            ' Errors are shown with a PARTY prefix and not rethrown. Whatever xId held at that
            ' point is still returned, which can be an id taken just before a failed insert.
            MsgBox("ERR\PARTY\" & Err.Description)
        End Try
        Return xId
    End Function
End Class
End Namespace
