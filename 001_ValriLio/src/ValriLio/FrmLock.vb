' Edits the lock flags stored in the LOCKSETUP table through a grid of monthly check boxes, plus
' separate opening-balance and ledger flags. On load, the form chooses between the setup panel and
' the password panel depending on whether a type-1 login has an empty password. Saving first makes
' sure a row exists, then writes every flag, then leaves through the same path as Back. F10 and
' Escape from the keyboard run the same handlers as the buttons.
Imports System.Drawing.Printing
Imports System.Data.OleDb
Imports System.Runtime.InteropServices
Imports Microsoft.Office.Interop.Excel
Imports Microsoft.Office.Interop.Word
Namespace ValriLio
Partial Public Class FrmLock
    Inherits System.Windows.Forms.Form

    Private Sub BtnOk_Click(sender As Object, e As EventArgs) Handles BtnOk.Click
        ' If LOCKSETUP has no rows, a seed row is inserted, because the UPDATE below has no WHERE
        ' clause and would otherwise change nothing.
        If Val(GetValue(structY.Con, "SELECT COUNT(*) FROM LOCKSETUP", True).ToString) = 0 Then
            DBQuery(structY.Con, "INSERT INTO LOCKSETUP (JANBPAY) VALUES (0)", True, True, "")
        End If

        ' Every flag is written as 1 when its box is checked and 0 otherwise. Box N of each group
        ' maps to month N, so ChkSal3 checked gives MARSAL=1. With no WHERE clause, every row in
        ' the table gets the same values.
        DBQuery(structY.Con, "UPDATE LOCKSETUP SET " _
                & "JANBPAY=" & IIf(ChkBPay1.Checked, 1, 0) & ",FEBBPAY=" & IIf(ChkBPay2.Checked, 1, 0) & "," _
                & "MARBPAY=" & IIf(ChkBPay3.Checked, 1, 0) & ",APRBPAY=" & IIf(ChkBPay4.Checked, 1, 0) & "," _
                & "MAYBPAY=" & IIf(ChkBPay5.Checked, 1, 0) & ",JUNBPAY=" & IIf(ChkBPay6.Checked, 1, 0) & "," _
                & "JULBPAY=" & IIf(ChkBPay7.Checked, 1, 0) & ",AUGBPAY=" & IIf(ChkBPay8.Checked, 1, 0) & "," _
                & "SEPBPAY=" & IIf(ChkBPay9.Checked, 1, 0) & ",OCTBPAY=" & IIf(ChkBPay10.Checked, 1, 0) & "," _
                & "NOVBPAY=" & IIf(ChkBPay11.Checked, 1, 0) & ",DECBPAY=" & IIf(ChkBPay12.Checked, 1, 0) & "," _
                & "JANBCHQ= " & IIf(ChkBChq1.Checked, 1, 0) & ",FEBBCHQ=" & IIf(ChkBChq2.Checked, 1, 0) & "," _
                & "MARBCHQ=" & IIf(ChkBChq3.Checked, 1, 0) & ",APRBCHQ=" & IIf(ChkBChq4.Checked, 1, 0) & "," _
                & "MAYBCHQ=" & IIf(ChkBChq5.Checked, 1, 0) & ",JUNBCHQ=" & IIf(ChkBChq6.Checked, 1, 0) & "," _
                & "JULBCHQ=" & IIf(ChkBChq7.Checked, 1, 0) & ",AUGBCHQ=" & IIf(ChkBChq8.Checked, 1, 0) & "," _
                & "SEPBCHQ=" & IIf(ChkBChq9.Checked, 1, 0) & ",OCTBCHQ=" & IIf(ChkBChq10.Checked, 1, 0) & "," _
                & "NOVBCHQ=" & IIf(ChkBChq11.Checked, 1, 0) & ",DECBCHQ=" & IIf(ChkBChq12.Checked, 1, 0) & "," _
                & "JANCPAY= " & IIf(ChkCPay1.Checked, 1, 0) & ",FEBCPAY=" & IIf(ChkCPay2.Checked, 1, 0) & "," _
                & "MARCPAY=" & IIf(ChkCPay3.Checked, 1, 0) & ",APRCPAY=" & IIf(ChkCPay4.Checked, 1, 0) & "," _
                & "MAYCPAY=" & IIf(ChkCPay5.Checked, 1, 0) & ",JUNCPAY=" & IIf(ChkCPay6.Checked, 1, 0) & "," _
                & "JULCPAY=" & IIf(ChkCPay7.Checked, 1, 0) & ",AUGCPAY=" & IIf(ChkCPay8.Checked, 1, 0) & "," _
                & "SEPCPAY=" & IIf(ChkCPay9.Checked, 1, 0) & ",OCTCPAY=" & IIf(ChkCPay10.Checked, 1, 0) & "," _
                & "NOVCPAY=" & IIf(ChkCPay11.Checked, 1, 0) & ",DECCPAY=" & IIf(ChkCPay12.Checked, 1, 0) & "," _
                & "JANCREC= " & IIf(ChkCRec1.Checked, 1, 0) & ",FEBCREC=" & IIf(ChkCRec2.Checked, 1, 0) & "," _
                & "MARCREC=" & IIf(ChkCRec3.Checked, 1, 0) & ",APRCREC=" & IIf(ChkCRec4.Checked, 1, 0) & "," _
                & "MAYCREC=" & IIf(ChkCRec5.Checked, 1, 0) & ",JUNCREC=" & IIf(ChkCRec6.Checked, 1, 0) & "," _
                & "JULCREC=" & IIf(ChkCRec7.Checked, 1, 0) & ",AUGCREC=" & IIf(ChkCRec8.Checked, 1, 0) & "," _
                & "SEPCREC=" & IIf(ChkCRec9.Checked, 1, 0) & ",OCTCREC=" & IIf(ChkCRec10.Checked, 1, 0) & "," _
                & "NOVCREC=" & IIf(ChkCRec11.Checked, 1, 0) & ",DECCREC=" & IIf(ChkCRec12.Checked, 1, 0) & "," _
                & "JANJV= " & IIf(ChkJV1.Checked, 1, 0) & ",FEBJV=" & IIf(ChkJV2.Checked, 1, 0) & "," _
                & "MARJV=" & IIf(ChkJV3.Checked, 1, 0) & ",APRJV=" & IIf(ChkJV4.Checked, 1, 0) & "," _
                & "MAYJV=" & IIf(ChkJV5.Checked, 1, 0) & ",JUNJV=" & IIf(ChkJV6.Checked, 1, 0) & "," _
                & "JULJV=" & IIf(ChkJV7.Checked, 1, 0) & ",AUGJV=" & IIf(ChkJV8.Checked, 1, 0) & "," _
                & "SEPJV=" & IIf(ChkJV9.Checked, 1, 0) & ",OCTJV=" & IIf(ChkJV10.Checked, 1, 0) & "," _
                & "NOVJV=" & IIf(ChkJV11.Checked, 1, 0) & ",DECJV=" & IIf(ChkJV12.Checked, 1, 0) & "," _
                & "JANPURC= " & IIf(ChkPurc1.Checked, 1, 0) & ",FEBPURC=" & IIf(ChkPurc2.Checked, 1, 0) & "," _
                & "MARPURC=" & IIf(ChkPurc3.Checked, 1, 0) & ",APRPURC=" & IIf(ChkPurc4.Checked, 1, 0) & "," _
                & "MAYPURC=" & IIf(ChkPurc5.Checked, 1, 0) & ",JUNPURC=" & IIf(ChkPurc6.Checked, 1, 0) & "," _
                & "JULPURC=" & IIf(ChkPurc7.Checked, 1, 0) & ",AUGPURC=" & IIf(ChkPurc8.Checked, 1, 0) & "," _
                & "SEPPURC=" & IIf(ChkPurc9.Checked, 1, 0) & ",OCTPURC=" & IIf(ChkPurc10.Checked, 1, 0) & "," _
                & "NOVPURC=" & IIf(ChkPurc11.Checked, 1, 0) & ",DECPURC=" & IIf(ChkPurc12.Checked, 1, 0) & "," _
                & "JANSAL= " & IIf(ChkSal1.Checked, 1, 0) & ",FEBSAL=" & IIf(ChkSal2.Checked, 1, 0) & "," _
                & "MARSAL=" & IIf(ChkSal3.Checked, 1, 0) & ",APRSAL=" & IIf(ChkSal4.Checked, 1, 0) & "," _
                & "MAYSAL=" & IIf(ChkSal5.Checked, 1, 0) & ",JUNSAL=" & IIf(ChkSal6.Checked, 1, 0) & "," _
                & "JULSAL=" & IIf(ChkSal7.Checked, 1, 0) & ",AUGSAL=" & IIf(ChkSal8.Checked, 1, 0) & "," _
                & "SEPSAL=" & IIf(ChkSal9.Checked, 1, 0) & ",OCTSAL=" & IIf(ChkSal10.Checked, 1, 0) & "," _
                & "NOVSAL=" & IIf(ChkSal11.Checked, 1, 0) & ",DECSAL=" & IIf(ChkSal12.Checked, 1, 0), True, True, "")

        ' These two flags are written by separate statements, passing False as the third argument
        ' where the monthly update passes True. They also carry no WHERE clause.
        DBQuery(structY.Con, "UPDATE LOCKSETUP SET OPBAL=" & IIf(chkOpBal.Checked, 1, 0), False, True, "")
        DBQuery(structY.Con, "UPDATE LOCKSETUP SET PARTYLDG=" & IIf(chkLedgerAcMaster.Checked, 1, 0), False, True, "")
        ' Saving reuses the Back handler, so a successful save also closes the form and restores
        ' the main window state.
        BtnBack_Click(sender, e)
    End Sub
    Private Sub BtnBack_Click(sender As Object, e As EventArgs) Handles BtnBack.Click
        ' SetLockSetup runs only after this form has closed, so it runs after any save made
        ' through BtnOk_Click.
        Me.Close()
        SetLockSetup()
        MDISAcc.ToolStrip2.Visible = True
        ' When ShButton is False, the tools drop-down is reopened and the entry-security item
        ' selected, returning the user to the menu they came from.
        If ShButton = False Then
            MDISAcc.toolstripTools.ShowDropDown()
            MDISAcc.ENTRYSECURITYToolStripMenuItem.Select()
        End If
    End Sub
    ''' <summary>
    ''' F10 acts as the default action of whichever panel is showing: BtnProceed_Click while the
    ''' password panel is visible, otherwise a save.
    ''' </summary>
    Private Sub FrmLock_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.Escape Then
            ' Marking the key handled before closing keeps Escape from being processed any
            ' further.
            e.Handled = True : BtnBack_Click(sender, e)
        ElseIf e.KeyCode = Keys.F10 Then
            If PnlPswd.Visible Then
                BtnProceed_Click(sender, e)
            Else
                BtnOk_Click(sender, e)
            End If
        End If
    End Sub

    ''' <summary>
    ''' The form is hidden while it is positioned and ShowRecord runs, then shown once both are
    ''' done.
    ''' </summary>
    Private Sub FrmLock_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Me.Hide()
            SetFrmLocation(Me, -1, -1, -1, True)
            MDISAcc.tStripNeMo.Text = Label4.Text
            ShowRecord()
            Me.Show()
            ' Any type-1 login with an empty password skips the password step: the setup panel
            ' opens directly with focus on the April box of the first group. Otherwise the setup
            ' panel is hidden, the password panel's visibility is left as it is, and focus goes to
            ' TxtPass.
            If GetValue(structM.Con, "SELECT COUNT(TabId) FROM login WHERE usrtype=1 AND passwd=''", True) > 0 Then
                PnlStup.Visible = True : PnlPswd.Visible = False : ChkBPay4.Focus()
            Else
                PnlStup.Visible = False : TxtPass.Focus()
            End If
        Catch ex As Exception
            ' Any failure during loading is reported in a message box using Err's description,
            ' with Err's source as the caption, and the form stays open.
            MsgBox(Err.Description, vbInformation, Err.Source)
        End Try
    End Sub
End Class
End Namespace
