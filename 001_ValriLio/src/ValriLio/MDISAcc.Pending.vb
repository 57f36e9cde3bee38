Imports MyGTOOL.Tool
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports System.IO
Imports System.Runtime.InteropServices
Imports System.Security.Cryptography
Imports System.Security.Permissions
Imports myGMOD.GModule
Imports myGMOD.Transactions
Imports myGMOD.plbs
Imports myGTOOL
Imports mySWTOOL.melraRel
Imports talviNo.Utilities
Namespace ValriLio
''' <summary>
''' MDISAcc's handlers that wait for a form or member no file holds yet (kept out of the build, see the
''' README); each comes back into its piece once what it opens is built.
''' </summary>
Partial Public Class MDISAcc
    Inherits System.Windows.Forms.Form

    ' From MDISAcc.10.vb
    ' From MDISAcc.4.vb
    Private Sub VATREGISTERPURCHToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles VATREGISTERPURCHToolStripMenuItem.Click
        ToolStrip2.Visible = False
        RVATREG.Flag = Transactions.T_PURCHASE
        RVATREG.Show()
    End Sub

    Private Sub VATREGISTERSALESToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles VATREGISTERSALESToolStripMenuItem.Click
        ToolStrip2.Visible = False
        RVATREG.Flag = Transactions.T_SALES
        RVATREG.Show()
    End Sub

    Private Sub SERVICETAXREGISTERToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SERVICETAXREGISTERToolStripMenuItem.Click
        ToolStrip2.Visible = False
        RSTAXREG.Flag = Transactions.T_SALES
        RSTAXREG.Show()

    End Sub

    Private Sub MONTHLYBANKSTATEMENTToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MONTHLYBANKSTATEMENTToolStripMenuItem.Click
        ToolStrip2.Visible = False
        FrmMon.Flag = FrmMon.RBANK
        FrmMon.Show()
    End Sub

    Private Sub MONTHLYCASHSTATEMENTToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MONTHLYCASHSTATEMENTToolStripMenuItem.Click
        ToolStrip2.Visible = False
        FrmMon.Flag = FrmMon.RCASH
        FrmMon.Show()
    End Sub

    ' From MDISAcc.5.vb
    ''' <summary>
    ''' RDUEREG serves both the purchase and the sales register. Flag and title are set on every
    ''' open so they match the menu entry chosen.
    ''' </summary>
    Private Sub PURCHASEToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PURCHASEToolStripMenuItem.Click
        ToolStrip2.Visible = False
        RDUEREG.Flag = T_PURCHASE
        RDUEREG.LblTitle.Text = "OUTSTANDING PURCHASE REGISTER"
        RDUEREG.Show()
    End Sub

    Private Sub SALESToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SALESToolStripMenuItem.Click
        ToolStrip2.Visible = False
        RDUEREG.Flag = T_SALES
        RDUEREG.LblTitle.Text = "OUTSTANDING SALES REGISTER"
        RDUEREG.Show()
    End Sub

    ' From MDISAcc.6.vb
    Private Sub GSTGOODSLEDGERToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles GSTGOODSLEDGERToolStripMenuItem.Click
        ToolStrip2.Visible = False
        My.Forms.GSTGDLEDG.Show()
    End Sub

    ' From MDISAcc.7.vb
    Private Sub PARTYMASTERREPORTToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PARTYMASTERREPORTToolStripMenuItem.Click
        Me.ToolStrip2.Visible = False
        GPrintParty.Show()
    End Sub

    Private Sub GOODSDETAILToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles GOODSDETAILToolStripMenuItem.Click
        Me.ToolStrip2.Visible = False
        GGOODSREP.Show()
    End Sub

    Private Sub JOBENTRYToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles JOBENTRYToolStripMenuItem.Click
        Me.ToolStrip2.Visible = False
        GJobCard.DetGridFlag = False
        GJobCard.Show()
    End Sub

    Private Sub JOBANALYSISToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles JOBANALYSISToolStripMenuItem.Click
        Me.ToolStrip2.Visible = False
        GJobCard.DetGridFlag = True
        GJobCard.Show()
    End Sub

    ' From MDISAcc.8.vb
    ' From MDISAcc.4.vb
End Class
End Namespace
