Namespace App.Forms
Partial Class MainForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents lblHeader As System.Windows.Forms.Label
    Friend WithEvents chkOption As System.Windows.Forms.CheckBox
    Friend WithEvents lblSurrender As System.Windows.Forms.Label
    Friend WithEvents webBrowser1 As System.Windows.Forms.WebBrowser
    Friend WithEvents picLogo As System.Windows.Forms.PictureBox
    Friend WithEvents lblBank As System.Windows.Forms.Label
    Friend WithEvents btnLiveCare As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents pnlBank As System.Windows.Forms.Panel
    Friend WithEvents btnSecondary As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents label94 As System.Windows.Forms.Label
    Friend WithEvents label95 As System.Windows.Forms.Label
    Friend WithEvents lblNote As System.Windows.Forms.Label
    Friend WithEvents lblCaption As System.Windows.Forms.Label
    Friend WithEvents label6 As System.Windows.Forms.Label
    Friend WithEvents lblUnit As System.Windows.Forms.Label
    Friend WithEvents picIcon As System.Windows.Forms.PictureBox
    Friend WithEvents lblMessage As System.Windows.Forms.Label
    Friend WithEvents btnCArefresh As System.Windows.Forms.Button
    Friend WithEvents lblUpGradePackage As System.Windows.Forms.Label
    Friend WithEvents lblLANPC As System.Windows.Forms.Label
    Friend WithEvents lblPleaseWait As System.Windows.Forms.Label
    Friend WithEvents lblInfo As System.Windows.Forms.Label
    Friend WithEvents buyMenuStrip As System.Windows.Forms.MenuStrip
    Friend WithEvents buyOption As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents buyLANConnectionItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents toolStripSeparator24 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents upgradeSoftwareItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents toolStripSeparator27 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents buyOtherSoftwaresItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents toolStripSeparator22 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents refreshOrderItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnDownloadUpdate As System.Windows.Forms.Button
    Friend WithEvents btnWhatsApp As System.Windows.Forms.Button
    Friend WithEvents btnUTubeSubscribe As System.Windows.Forms.Button
    Friend WithEvents btnDataPath As System.Windows.Forms.Button
    Friend WithEvents btnRefreshOrder As System.Windows.Forms.Button
    Friend WithEvents btnDisclaimer As System.Windows.Forms.Button
    Friend WithEvents label13 As System.Windows.Forms.Label
    Friend WithEvents btnUpdtMail As System.Windows.Forms.Label
    Friend WithEvents lblResetOTP As System.Windows.Forms.Label
    Friend WithEvents lblGoogleLink As System.Windows.Forms.Label
    Friend WithEvents btnSoftwarePrice As System.Windows.Forms.Button
    Friend WithEvents btnContactUs As System.Windows.Forms.Button
    Friend WithEvents lblCount As System.Windows.Forms.Label
    Friend WithEvents toolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents buyLANRenewalItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lanRenewalSetupItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lanPurchaseActivationItem As System.Windows.Forms.ToolStripMenuItem
End Class
End Namespace
