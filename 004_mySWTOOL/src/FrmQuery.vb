Imports mySWTOOL.melraRel

''' <summary>
''' Query of a MyPnlDGrdLst over the fields in QryColArr: each line is field, operator and value,
''' joined by AND. OK leaves the condition in RetQueryStr (values as "?" in RetQueryPrm) and sets
''' SetQryFlg; re-enabling QPnl on close then reloads its grid.
''' </summary>
Public Class FrmQuery
    Inherits Form

    Public Qfrm As Form
    Public QPnl As MyPnlDGrdLst
    Public SetQryFlg As Boolean = False

    Public CboField As New ComboBox
    Public CboOpr As New ComboBox
    Public TxtValue As New TextBox
    Public LstCond As New ListBox
    Public WithEvents BtnAdd As New Button
    Public WithEvents BtnClear As New Button
    Public WithEvents BtnOk As New Button
    Public WithEvents BtnCancel As New Button

    Private CondPrm As New ArrayList

    Public Sub New()
        Me.Text = "Query"
        Me.Size = New Size(470, 300)
        Me.StartPosition = FormStartPosition.CenterParent
        CboField.SetBounds(5, 8, 170, 21)
        CboField.DropDownStyle = ComboBoxStyle.DropDownList
        CboOpr.SetBounds(180, 8, 90, 21)
        CboOpr.DropDownStyle = ComboBoxStyle.DropDownList
        CboOpr.Items.AddRange(New Object() {"=", "<>", ">", ">=", "<", "<=", "LIKE"})
        TxtValue.SetBounds(275, 8, 110, 21)
        BtnAdd.SetBounds(390, 7, 60, 23)
        BtnAdd.Text = "&Add"
        LstCond.SetBounds(5, 38, 445, 180)
        BtnClear.SetBounds(220, 228, 70, 25)
        BtnClear.Text = "&Clear"
        BtnOk.SetBounds(300, 228, 70, 25)
        BtnOk.Text = "&OK"
        BtnCancel.SetBounds(380, 228, 70, 25)
        BtnCancel.Text = "E&xit"
        Me.Controls.AddRange(New Control() {CboField, CboOpr, TxtValue, BtnAdd, LstCond, BtnClear, BtnOk, BtnCancel})
    End Sub

    Private Sub FrmQuery_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        SetQryFlg = False
        CboField.Items.Clear()
        If Not IsNothing(QryColArr) Then
            For I As Integer = 0 To QryColArr.GetUpperBound(0)
                If QryColArr(I, 0) <> "" Then CboField.Items.Add(New QryField(I))
            Next
        End If
        If CboField.Items.Count > 0 Then CboField.SelectedIndex = 0
        CboOpr.SelectedIndex = 0
        BtnClear_Click(sender, e)
        If Not IsNothing(QPnl) Then QPnl.Enabled = False
    End Sub

    ''' <summary>
    ''' A field of QryColArr shown by its label.
    ''' </summary>
    Private Class QryField
        Public Index As Integer
        Public Sub New(ByVal Idx As Integer)
            Index = Idx
        End Sub
        Public Overrides Function ToString() As String
            Return QryColArr(Index, 2)
        End Function
    End Class

    Private Sub BtnAdd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnAdd.Click
        If CboField.SelectedIndex = -1 Then Exit Sub
        Dim Idx As Integer = CType(CboField.SelectedItem, QryField).Index
        ' Number fields compare as numbers; LIKE matches text that starts with the value.
        If QryColArr(Idx, 1) = "N" And CboOpr.Text <> "LIKE" Then
            CondPrm.Add(Val(TxtValue.Text))
        Else
            CondPrm.Add(TxtValue.Text & IIf(CboOpr.Text = "LIKE", "%", ""))
        End If
        LstCond.Items.Add(IIf(LstCond.Items.Count = 0, "", "AND ") & "[" & QryColArr(Idx, 0) & "] " & CboOpr.Text & " ?" & vbTab & "(" & TxtValue.Text & ")")
        TxtValue.Text = ""
    End Sub

    Private Sub BtnClear_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnClear.Click
        LstCond.Items.Clear()
        CondPrm.Clear()
    End Sub

    Private Sub BtnOk_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnOk.Click
        RetQueryStr = ""
        For Each Cond As String In LstCond.Items
            RetQueryStr &= " " & Cond.Split(vbTab)(0)
        Next
        If RetQueryStr <> "" Then RetQueryStr = " WHERE" & RetQueryStr
        RetQueryPrm = New ArrayList(CondPrm)
        SetQryFlg = True
        Me.Close()
    End Sub

    Private Sub BtnCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnCancel.Click
        Me.Close()
    End Sub

    Private Sub FrmQuery_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        If Not IsNothing(QPnl) Then QPnl.Enabled = True
    End Sub
End Class
