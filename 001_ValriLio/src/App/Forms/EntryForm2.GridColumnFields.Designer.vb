Namespace App.Forms
Partial Class EntryForm2
    Inherits System.Windows.Forms.Form

    Friend WithEvents dgColumn02 As DataGridViewTextBoxColumn
    Friend WithEvents dgColumn05 As DataGridViewTextBoxColumn
    Friend WithEvents dgColumn13 As DataGridViewTextBoxColumn
    Friend WithEvents dgColumn15 As DataGridViewTextBoxColumn
    Friend WithEvents dgColumn16 As DataGridViewTextBoxColumn
    Friend WithEvents dgColumn17 As DataGridViewTextBoxColumn
    Friend WithEvents dgColumn18 As DataGridViewTextBoxColumn
    Friend WithEvents dgColumn19 As DataGridViewTextBoxColumn
    Friend WithEvents dgColumn23 As DataGridViewTextBoxColumn
    Friend WithEvents dgColumn26 As DataGridViewTextBoxColumn
    Friend WithEvents dgColumn27 As DataGridViewTextBoxColumn
    Friend WithEvents dgColumn31 As DataGridViewTextBoxColumn
    Friend WithEvents dgColumn32 As DataGridViewTextBoxColumn
    Friend WithEvents dgColumn37 As DataGridViewTextBoxColumn
    Friend WithEvents dgColumn52 As DataGridViewTextBoxColumn
End Class
End Namespace
