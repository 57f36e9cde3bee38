Namespace App.Forms
Partial Public Class MainForm3
    Inherits Form
#Region "Class Members"
    ''' <summary>
    ''' Declared WithEvents so any method in this partial class can attach with a Handles clause.
    ''' Assigning a new instance to one of these fields moves those handlers to the new object, and
    ''' setting it to Nothing detaches them.
    ''' </summary>
    Friend WithEvents StatusBar As StatusStrip
    Friend WithEvents StatusLabel As ToolStripStatusLabel
    Friend WithEvents RefreshTimer As Timer
    Friend WithEvents TitleLabel As Label
    Friend WithEvents SubtitleLabel As Label
    Friend WithEvents ContentPanel As Panel
    Friend WithEvents FooterLabel As Label
    Friend WithEvents HintLabel As Label
    Friend WithEvents DetailLabel As Label
    Friend WithEvents ProgressLabel As ToolStripStatusLabel
    Friend WithEvents ClickStatusLabel As ToolStripStatusLabel
    Friend WithEvents SaveButton As ToolStripButton
    Friend WithEvents MainToolStrip As ToolStrip
    Friend WithEvents OptionsDropDown As ToolStripDropDownButton
    Friend WithEvents FileMenuItem As ToolStripMenuItem
    Friend WithEvents OpenButton As ToolStripButton
    Friend WithEvents PrintButton As ToolStripButton
    Friend WithEvents ViewDropDown As ToolStripDropDownButton
    Friend WithEvents InfoLabel As Label
    Friend WithEvents NoteLabel As Label

#End Region
    ''' <summary>
    ''' These follow the same rule as the fields above. Friend access lets other code in this
    ''' assembly reach the controls directly, so renaming one breaks those references as well as any
    ''' Handles clause naming it.
    ''' </summary>
    Friend WithEvents ExitMenuItem As ToolStripMenuItem
    Friend WithEvents HelpMenuItem As ToolStripMenuItem
    Friend WithEvents AboutMenuItem As ToolStripMenuItem
    Friend WithEvents FileSeparator As ToolStripSeparator
    Friend WithEvents EditMenuItem As ToolStripMenuItem
    Friend WithEvents EditSeparator As ToolStripSeparator
    Friend WithEvents UndoMenuItem As ToolStripMenuItem
    Friend WithEvents RedoMenuItem As ToolStripMenuItem
    Friend WithEvents CutMenuItem As ToolStripMenuItem
    Friend WithEvents CopyMenuItem As ToolStripMenuItem
    Friend WithEvents PasteMenuItem As ToolStripMenuItem
    Friend WithEvents PasteSeparator As ToolStripSeparator
    Friend WithEvents ZoomDropDown As ToolStripDropDownButton
    Friend WithEvents FitDropDown As ToolStripDropDownButton
    Friend WithEvents RotateDropDown As ToolStripDropDownButton
    Friend WithEvents SidePanel As Panel
    Friend WithEvents ViewMenuItem As ToolStripMenuItem
    Friend WithEvents ToolsMenuItem As ToolStripMenuItem
    Friend WithEvents ToolsSeparator As ToolStripSeparator
    Friend WithEvents SettingsMenuItem As ToolStripMenuItem
    Friend WithEvents ThemeMenuItem As ToolStripMenuItem
    Friend WithEvents LanguageMenuItem As ToolStripMenuItem
    Friend WithEvents FontMenuItem As ToolStripMenuItem
    Friend WithEvents ZoomMenuItem As ToolStripMenuItem
    Friend WithEvents WindowMenuItem As ToolStripMenuItem
    Friend WithEvents ExportMenuItem As ToolStripMenuItem
    Friend WithEvents ImportMenuItem As ToolStripMenuItem
End Class
End Namespace
