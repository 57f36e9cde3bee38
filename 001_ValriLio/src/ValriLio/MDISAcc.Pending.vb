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
    Private Sub IMPORTMASTERFROMEASYGSTToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles IMPORTMASTERFROMEASYGSTToolStripMenuItem.Click
        ShButton = False
        ToolStrip2.Visible = False
        My.Forms.EGSTParty.Show()
    End Sub

    Private Sub SUPPLIERRATECOMPARISIONToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles SUPPLIERRATECOMPARISIONToolStripMenuItem.Click
        ToolStrip2.Visible = False
        My.Forms.FrmRateCmpr.Show()
    End Sub

    Private Sub GSTRETURNSUMMARYToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles GSTRETURNSUMMARYToolStripMenuItem.Click
        ToolStrip2.Visible = False
        My.Forms.RetSummary.Show()
    End Sub

    ' From MDISAcc.4.vb
    Private Sub SCHEDULESToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SCHEDULESToolStripMenuItem.Click
        ShButton = False
        ToolStrip2.Visible = False
        Schedule.OptionFlag = Schedule.TRANSACTION
        Schedule.Show()
    End Sub

    Private Sub DEBITNOTEToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles DEBITNOTEToolStripMenuItem.Click
        ToolStrip2.Visible = False
        DCNote.OptionFlag = Transactions.L_DNOTE
        DCNote.Show()
    End Sub

    Private Sub CREDITNOTEToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CREDITNOTEToolStripMenuItem.Click
        ToolStrip2.Visible = False
        DCNote.OptionFlag = Transactions.L_CNOTE
        DCNote.Show()
    End Sub

    Private Sub REPORTMANAGERToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles REPORTMANAGERToolStripMenuItem.Click
        ToolStrip2.Visible = False
        RepMgr.Show()
    End Sub

    Private Sub PRINTERSETUPToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PRINTERSETUPToolStripMenuItem.Click
        ToolStrip2.Visible = False
        PrintSetup.Show()
    End Sub

    Private Sub MERGEACCOUNTToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MERGEACCOUNTToolStripMenuItem.Click
        ToolStrip2.Visible = False
        MergeAcc.Show()
    End Sub

    Private Sub CFPREVBALANCESToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CFPREVBALANCESToolStripMenuItem.Click
        ToolStrip2.Visible = False
        PrevData.Show()
    End Sub

    Private Sub SCHEDULETOSCHEDULEToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SCHEDULETOSCHEDULEToolStripMenuItem.Click
        ToolStrip2.Visible = False
        MergeGrp.Show()
    End Sub

    Private Sub MAILMERGEToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MAILMERGEToolStripMenuItem.Click
        ShButton = False
        ToolStrip2.Visible = False
        Email.Show()

    End Sub

    Private Sub TDSDETAILSToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TDSDETAILSToolStripMenuItem.Click
        ToolStrip2.Visible = False
        ' LinkId is reset to 0 on every opening, so no link id left on the shared instance carries
        ' into this one.
        MapDet.LinkId = 0
        MapDet.Show()
    End Sub

    Private Sub PDFSIGNERToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PDFSIGNERToolStripMenuItem.Click
        ' ShowDialog blocks the main form until PdfSigner closes. The toolbar is not hidden here,
        ' so the main form does not switch into MDI mode.
        PdfSigner.ShowDialog()
    End Sub

    ' From MDISAcc.5.vb
    Private Sub IMPORTMASTERFROMEASYOFFICEToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IMPORTMASTERFROMEASYOFFICEToolStripMenuItem.Click
        ShButton = False
        ToolStrip2.Visible = False
        ETAXParty.Show()
    End Sub

    Private Sub IMPORTMASTERFROMEASYVATToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IMPORTMASTERFROMEASYVATToolStripMenuItem.Click
        ShButton = False
        ToolStrip2.Visible = False
        EVATParty.Show()
    End Sub

    Private Sub VATCSVRETURNToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VATCSVRETURNToolStripMenuItem.Click
        ShButton = False
        ToolStrip2.Visible = False
        CSVFile.Show()
    End Sub

    ' From MDISAcc.6.vb
    Private Sub LEDGERACSCHEDULEToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles LEDGERACSCHEDULEToolStripMenuItem.Click
        ToolStrip2.Visible = False
        My.Forms.FrmParty.POptType = 0
        My.Forms.FrmParty.Show()
    End Sub

    Private Sub GSTSETUPLEDGERACToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles GSTSETUPLEDGERACToolStripMenuItem.Click
        ToolStrip2.Visible = False
        My.Forms.FrmParty.POptType = 1
        My.Forms.FrmParty.Show()
    End Sub

    Private Sub GSTINVOICEEXPENSEMASTERToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles GSTINVOICEEXPENSEMASTERToolStripMenuItem.Click
        ToolStrip2.Visible = False
        My.Forms.GADDLS.Show()
    End Sub

    Private Sub GOODSGROUPMASTERToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles GOODSGROUPMASTERToolStripMenuItem.Click
        ToolStrip2.Visible = False
        My.Forms.GGROUP.CallFromGGoods = False
        My.Forms.GGROUP.CallFromMdi = True
        My.Forms.GGROUP.Show()
    End Sub

    Private Sub GSTGOODSANALYSISToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles GSTGOODSANALYSISToolStripMenuItem.Click
        ToolStrip2.Visible = False
        My.Forms.GGdReport.Show()
    End Sub

    ' From MDISAcc.7.vb
    Private Sub ITCREVERSALRECLAIMToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ITCREVERSALRECLAIMToolStripMenuItem.Click
        Me.ToolStrip2.Visible = False
        GITCR.Show()
    End Sub

    Private Sub AGENCYSETUPToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AGENCYSETUPToolStripMenuItem.Click
        Me.ToolStrip2.Visible = False
        GASetup.Show()
    End Sub

    Private Sub AGENCYSETUPToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles tAGENCYSETUPToolStripMenuItem1.Click
        Me.ToolStrip2.Visible = False
        GASetup.IsButtFlag = True
        GASetup.Show()
    End Sub

    Private Sub garmentGOODSHEADToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles garmentGOODSHEADToolStripMenuItem.Click
        Me.ToolStrip2.Visible = False
        GGROUP.IsButtFlag = True
        GGROUP.GarmFlag = True
        GGROUP.CallFromGGoods = False
        GGROUP.CallFromMdi = True
        GGROUP.Show()
    End Sub

    Private Sub btnStateCode_Click(sender As Object, e As EventArgs) Handles btnStateCode.Click
        Me.ToolStrip2.Visible = False
        FrmState.Show()
    End Sub

    Private Sub PARTYWISEGOODSToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PARTYWISEGOODSToolStripMenuItem.Click
        Me.ToolStrip2.Visible = False
        GPartyGoods.Show()
    End Sub

    ' From MDISAcc.8.vb
    Private Sub MERGEGOODSToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MERGEGOODSToolStripMenuItem.Click
        ToolStrip2.Visible = False
        GMergeGds.Show()
    End Sub

    Private Sub BALANCEVERIFIERToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles BALANCEVERIFIERToolStripMenuItem.Click
        ToolStrip2.Visible = False
        ChkLedger.Show()
        ' The thread is blocked for half a second between showing ChkLedger and starting the
        ' check, and no window messages are processed in that time.
        Threading.Thread.Sleep(500)
        ChkLedger.CheckBalLedger()
    End Sub

    Private Sub VERIFYLEDGERWITHBANKBOOKToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles VERIFYLEDGERWITHBANKBOOKToolStripMenuItem.Click
        ToolStrip2.Visible = False
        ChkLedger.OptFlag = ChkLedger.CHKBANKLEDGER
        ChkLedger.Show()
    End Sub

    Private Sub PRODUCTIONPLANToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PRODUCTIONPLANToolStripMenuItem.Click
        ToolStrip2.Visible = False
        GProdPlan.Show()
    End Sub

    Private Sub btnGSTCalc_Click(sender As Object, e As EventArgs) Handles btnGSTCalc.Click
        ' A visible calculator is brought forward instead of being shown again.
        If GSTCalc.Visible Then GSTCalc.Activate() : GSTCalc.BringToFront() : Exit Sub
        GSTCalc.Show()
    End Sub
    ' From MDISAcc.4.vb
    Private Sub ToolStripButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton3.Click
        SCHEDULESToolStripMenuItem_Click(sender, e)
        ShButton = True
    End Sub

    Private Sub ToolStripButton18_Click(sender As Object, e As EventArgs) Handles ToolStripButton18.Click
        TDSDETAILSToolStripMenuItem_Click(sender, e)
        ShButton = True
    End Sub

    Private Sub ToolStripButton14_Click(sender As Object, e As EventArgs) Handles ToolStripButton14.Click
        MAILMERGEToolStripMenuItem_Click(sender, e)
        ShButton = True
    End Sub
End Class
End Namespace
