Namespace App.Forms
Partial Class MainForm3
    Inherits System.Windows.Forms.Form

    Friend WithEvents MenuItem01 As ToolStripMenuItem
    Friend WithEvents MenuItem02 As ToolStripMenuItem
    Friend WithEvents MenuItem03 As ToolStripMenuItem
    Friend WithEvents MenuItem04 As ToolStripMenuItem
    Friend WithEvents MenuItem05 As ToolStripMenuItem
    Friend WithEvents MenuItem06 As ToolStripMenuItem
    Friend WithEvents MenuItem07 As ToolStripMenuItem
    Friend WithEvents MenuItem08 As ToolStripMenuItem
    Friend WithEvents MenuItem09 As ToolStripMenuItem
    Friend WithEvents MenuItem102 As ToolStripMenuItem
    Friend WithEvents MenuItem112 As ToolStripMenuItem
    Friend WithEvents MenuItem122 As ToolStripMenuItem
    Friend WithEvents MenuItem13 As ToolStripMenuItem
    Friend WithEvents MenuItem14 As ToolStripMenuItem
    Friend WithEvents MenuItem15 As ToolStripMenuItem
    Friend WithEvents MenuItem16 As ToolStripMenuItem
    Friend WithEvents MenuItem17 As ToolStripMenuItem
    Friend WithEvents Separator01 As ToolStripSeparator
    Friend WithEvents MenuItem18 As ToolStripMenuItem
    Friend WithEvents MenuItem19 As ToolStripMenuItem
    Friend WithEvents MenuItem20 As ToolStripMenuItem
    Friend WithEvents MenuItem21 As ToolStripMenuItem
    Friend WithEvents MenuItem22 As ToolStripMenuItem
    Friend WithEvents MenuItem23 As ToolStripMenuItem
    Friend WithEvents Separator02 As ToolStripSeparator
    Friend WithEvents MenuItem24 As ToolStripMenuItem
    Friend WithEvents MenuItem25 As ToolStripMenuItem
    Friend WithEvents MenuItem26 As ToolStripMenuItem
    Friend WithEvents MenuItem27 As ToolStripMenuItem
    Friend WithEvents MenuItem28 As ToolStripMenuItem
    Friend WithEvents MenuItem29 As ToolStripMenuItem
    Friend WithEvents Separator03 As ToolStripSeparator
    Friend WithEvents MenuItem30 As ToolStripMenuItem
    Friend WithEvents MenuItem31 As ToolStripMenuItem
    Friend WithEvents MenuItem32 As ToolStripMenuItem
    Friend WithEvents Separator04 As ToolStripSeparator
    Friend WithEvents MenuItem33 As ToolStripMenuItem
    Friend WithEvents MenuItem34 As ToolStripMenuItem
    Friend WithEvents MainTabs As System.Windows.Forms.TabControl
    Friend WithEvents MainTabPage As System.Windows.Forms.TabPage
    Friend WithEvents ContentPanel2 As System.Windows.Forms.Panel
    Friend WithEvents ActionButton As System.Windows.Forms.Button
End Class
End Namespace
