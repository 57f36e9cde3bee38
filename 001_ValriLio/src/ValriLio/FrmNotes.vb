Namespace ValriLio
''' <summary>
''' The note writer (Alt+W on Login, Note Writer in MDISAcc): a text note kept in NOTES.TXT, in the
''' open company's folder when CmpNoteFlag is set, else in the program folder.
''' </summary>
Public Class FrmNotes
    Inherits System.Windows.Forms.Form

    Public CmpNoteFlag As Boolean = True
    Friend WithEvents TxtNotes As New System.Windows.Forms.TextBox
    Friend WithEvents BtnSave As New System.Windows.Forms.Button

    Public Sub New()
        Me.Text = "Notes"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.ClientSize = New System.Drawing.Size(500, 360)
        TxtNotes.Multiline = True
        TxtNotes.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        TxtNotes.Dock = System.Windows.Forms.DockStyle.Fill
        BtnSave.Text = "Save"
        BtnSave.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Controls.Add(TxtNotes)
        Me.Controls.Add(BtnSave)
    End Sub

    Public ReadOnly Property NotesFile() As String
        Get
            Return IIf(CmpNoteFlag And COMPPATH <> "", COMPPATH, Application.StartupPath) & "\NOTES.TXT"
        End Get
    End Property

    Private Sub FrmNotes_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        TxtNotes.Text = IIf(My.Computer.FileSystem.FileExists(NotesFile), My.Computer.FileSystem.ReadAllText(NotesFile), "")
    End Sub

    Private Sub BtnSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnSave.Click
        My.Computer.FileSystem.WriteAllText(NotesFile, TxtNotes.Text, False)
        Me.Close()
    End Sub
End Class
End Namespace
