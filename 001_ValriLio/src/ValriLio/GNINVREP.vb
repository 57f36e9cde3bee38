' Provides the report-selection form's closing, keyboard and report-header logic, with the option
' controls declared as fields. Callers set FromEntry, IsButtFlag and RepFlag before the form
' closes, and the close handler reads them to decide where focus returns. On close, it either
' reopens the invoice entry form or reopens the menu the report came from and selects that
' report's item. SetReportHead fills a list with placeholder and value pairs that a report
' template can replace.
Namespace ValriLio
Partial Public Class GNINVREP
    Inherits System.Windows.Forms.Form

    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents RdASelTran As System.Windows.Forms.RadioButton
    Friend WithEvents RdAAllTran As System.Windows.Forms.RadioButton
    Friend WithEvents txtTransNm As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents PnlTrans As System.Windows.Forms.Panel
    Friend WithEvents OptDateTransNm As System.Windows.Forms.RadioButton
    Friend WithEvents OptTransNm As System.Windows.Forms.RadioButton
    Friend WithEvents ChkGroupWise As System.Windows.Forms.CheckBox
    Friend WithEvents PnlAgComOpt As System.Windows.Forms.Panel
    Friend WithEvents RdAgCompaid As System.Windows.Forms.RadioButton
    Friend WithEvents RdAgComUnpaid As System.Windows.Forms.RadioButton
    Friend WithEvents RdAgComAll As System.Windows.Forms.RadioButton
    Friend WithEvents RdASelCustGrp As System.Windows.Forms.RadioButton
    Friend WithEvents ChkInvAmt As System.Windows.Forms.CheckBox
    Friend WithEvents RdASelSupGrp As System.Windows.Forms.RadioButton
    Friend WithEvents TxtSuppGrp As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents TxtCustGrp As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents pnlInterest As System.Windows.Forms.Panel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TxtIntDay As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TxtIntrRate As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents pnlDue As System.Windows.Forms.Panel
    Friend WithEvents RdStillOstnd As System.Windows.Forms.RadioButton
    Friend WithEvents RdOstandOvrDue As System.Windows.Forms.RadioButton
    Friend WithEvents RdOutStanding As System.Windows.Forms.RadioButton

    ''' <summary>
    ''' Picks which menu route the close handler restores: True reopens the tAGENCY dropdown, and
    ''' False reopens the GST and agency-module menus.
    ''' </summary>
    Public IsButtFlag As Boolean
    ''' <summary>
    ''' Holds one of the report-kind constants below, and decides which menu item is selected again
    ''' on close. A value matching no constant selects nothing.
    ''' </summary>
    Public RepFlag As Integer
    ''' <summary>
    ''' When True, closing returns to GNewInvoice instead of the main menus. The close handler
    ''' resets it, so a later close from the menus takes the menu route.
    ''' </summary>
    Public FromEntry As Boolean
    ' The report kinds, one number each (they were declared without values, so every kind was
    ' Nothing and every RepFlag test matched): 1 customer slip / sales register, 2 payment due,
    ' 3 customer payment, 4 agent commission, 5 LR register, 6 interest due, 7 commission by invoice.
    Public ReadOnly CUSTOMERSUPPLY As Integer = 1, CUSTOMERDUE As Integer = 2,
    CUSTOMERPAYMENT As Integer = 3, AGENTCOMMISSION As Integer = 4, LRREGISTER As Integer = 5, INTERESTDUE As Integer = 6,
    AGENTINVOICECOMMISSION As Integer = 7
    ''' <summary>
    ''' Returns the user to the place the report was opened from. The dropdown is shown before
    ''' Select is called so the selected item is in an open menu.
    ''' </summary>
    Private Sub GNINVREP_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If FromEntry = True Then
            GNewInvoice.Show()
            FromEntry = False
        Else
            MDISAcc.ToolStrip2.Visible = True
            ' In this route LRREGISTER has no branch, so RepFlag 5 leaves the dropdown open with
            ' no item selected.
            If IsButtFlag Then
                MDISAcc.tAGENCY.ShowDropDown()
                If RepFlag = CUSTOMERSUPPLY Then
                    MDISAcc.tSUPPLIERINVOCIEREGISTERToolStripMenuItem.Select()
                ElseIf RepFlag = CUSTOMERDUE Then
                    MDISAcc.tPAYMENTDUEREGISTERToolStripMenuItem1.Select()
                ElseIf RepFlag = CUSTOMERPAYMENT Then
                    MDISAcc.tPAYMENTVOUCHERREGISTERToolStripMenuItem.Select()
                ElseIf RepFlag = AGENTCOMMISSION Then
                    MDISAcc.tAGENTCOMMISSIONREPORTToolStripMenuItem2.Select()
                ElseIf RepFlag = INTERESTDUE Then
                    MDISAcc.INTERESTDUEREPORTToolStripMenuItem1.Select()
                ElseIf RepFlag = AGENTINVOICECOMMISSION Then
                    MDISAcc.AGENTCOMMISSIONREPORTIIToolStripMenuItem1.Select()
                End If
            Else
                ' The parent menu opens first, then the agency submenu, so the item selected below
                ' sits in a visible nested menu.
                MDISAcc.ToolStripGST.ShowDropDown()
                MDISAcc.AGENCYMODULEToolStripMenuItem.ShowDropDown()
                If RepFlag = CUSTOMERSUPPLY Then
                    MDISAcc.SUPPLIERINVOICEREGISTERToolStripMenuItem.Select()
                ElseIf RepFlag = CUSTOMERDUE Then
                    MDISAcc.PAYMENTDUEREGISTERToolStripMenuItem.Select()
                ElseIf RepFlag = CUSTOMERPAYMENT Then
                    MDISAcc.PAYMENTVOUCHERREPORTToolStripMenuItem.Select()
                ElseIf RepFlag = AGENTCOMMISSION Then
                    MDISAcc.AGENTCOMMISSIONREPORTToolStripMenuItem.Select()
                ElseIf RepFlag = LRREGISTER Then
                    MDISAcc.LRREGISTERToolStripMenuItem.Select()
                ElseIf RepFlag = INTERESTDUE Then
                    MDISAcc.INTERESTDUEREPORTToolStripMenuItem.Select()
                ElseIf RepFlag = AGENTINVOICECOMMISSION Then
                    MDISAcc.AGENTCOMMISSIONREPORTIIToolStripMenuItem.Select()
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' F10 runs the same path as the Proceed button. The KeyEventArgs is passed through as the
    ''' click handlers' EventArgs.
    ''' </summary>
    Private Sub GNINVREP_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F10 Then
            BtnProceed_Click(sender, e)
        ElseIf e.KeyCode = Keys.Escape Or ((e.Alt) And (e.KeyCode = Keys.F4)) Then
            e.Handled = True
            btn_exit_Click(sender, e)
        End If
    End Sub
    ''' <summary>
    ''' Appends entries to DataArr and never clears it, so calling it twice adds duplicate
    ''' placeholders. CompArr is indexed by the company-field constants.
    ''' </summary>
    Public Sub SetReportHead(ByRef DataArr As ArrayList, ByVal xRepTitle As String, Optional ByVal PrnAddress As Boolean = False, Optional ByVal PrdStr As String = "")
        DataArr.Add(New Object() {"?compname?", CompArr(CNAME)})
        DataArr.Add(New Object() {"?gstno?", CompArr(CGSTNO)})
        DataArr.Add(New Object() {"?reptitle?", xRepTitle})
        ' An empty PrdStr means the current financial year, so CurrYear n produces "FY n - n+1".
        If PrdStr = "" Then
            DataArr.Add(New Object() {"?period?", "FY " & CurrYear & " - " & (CurrYear + 1)})
        Else
            DataArr.Add(New Object() {"?period?", PrdStr})
        End If

        ' The address lines are joined by a space and a line break comes before city and PIN.
        ' Phone is added only when non-empty, and fax is nested inside that test, so a fax number
        ' with no phone is left out.
        DataArr.Add(New Object() {"?fulladdress?", CompArr(CADD1) & " " & CompArr(CADD2) & "<br>" & CompArr(CCITY) & ":" & CompArr(CPIN) & " " & IIf(CompArr(CPHONE) <> "", "Phone : " & CompArr(CPHONE) & IIf(CompArr(CFAX) <> "", " Fax :" & CompArr(CFAX), ""), "")})
    End Sub


End Class
End Namespace
