Namespace App.Forms
Partial Class MainForm3
    Inherits System.Windows.Forms.Form

    Friend WithEvents openingGoodsEntryToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents toolStripMenuItem9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents GetMenuItem023 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents salesReturnToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GetMenuItem042 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GetMenuItem052 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GetSeparator022 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents GetSeparator032 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents GetMenuItem062 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents accountBalanceListToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents reportManagerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents printerSetupToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents calculatorToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GetMenuItem114 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GetMenuItem123 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GetMenuItem133 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents priceListOfGoodsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GetSeparator052 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents toolStripMenuItem14 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents GetMenuItem154 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GetMenuItem163 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GetMenuItem173 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents toolStripMenuItem16 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents GetMenuItem182 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GetMenuItem192 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GetSeparator07 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents GetButton01 As System.Windows.Forms.Button
    Friend WithEvents mailMergeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GetMenuItem212 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents moveAccountToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents toolStripMenuItem20 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents GetToolStrip01 As System.Windows.Forms.ToolStrip
    Friend WithEvents GetToolButton01 As System.Windows.Forms.ToolStripButton
    Friend WithEvents GetToolButton02 As System.Windows.Forms.ToolStripButton
    Friend WithEvents GetSeparator09 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents toolStripButton3 As System.Windows.Forms.ToolStripButton
    Friend WithEvents GetSeparator103 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents toolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents toolStripButton4 As System.Windows.Forms.ToolStripButton
    Friend WithEvents GetSeparator123 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents GetToolButton05 As System.Windows.Forms.ToolStripButton
    Friend WithEvents toolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents GetToolButton06 As System.Windows.Forms.ToolStripButton
    Friend WithEvents toolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents toolStripButton8 As System.Windows.Forms.ToolStripButton
    Friend WithEvents GetToolButton08 As System.Windows.Forms.ToolStripButton
End Class
End Namespace
