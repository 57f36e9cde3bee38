Imports System.Data.OleDb
Imports mySWTOOL.melraRel.myTextbox1

Namespace ValriLio
''' <summary>
''' Pre-GST debit and credit notes (menu DEBIT NOTE / CREDIT NOTE, OptionFlag L_DNOTE or L_CNOTE),
''' which no file of the program holds. A note (table NOTE, FLAG its kind) is posted as the other
''' pre-GST entries post (as the data rectifier posts it again): a debit note debits the party and
''' credits the note's account (NACC), a credit note the other way round, in BALANCE and as a LEDGER
''' pair of its kind; modifying or removing a note first takes its old posting back.
''' </summary>
Public Class DCNote
    Inherits System.Windows.Forms.Form

    Public OptionFlag As Integer
    Private NoteId, PartyID, NAccID As Integer, ModifyFlag As Boolean

    Friend WithEvents DGrdLst As New DataGridView With {.Dock = DockStyle.Fill, .AllowUserToAddRows = False, .ReadOnly = True, .SelectionMode = DataGridViewSelectionMode.FullRowSelect, .RowHeadersVisible = False}
    Friend WithEvents PnlEntry As New Panel With {.Dock = DockStyle.Bottom, .Height = 126, .Visible = False, .BorderStyle = BorderStyle.FixedSingle}
    Friend DtDATE As New Mydate1.MyDate With {.Location = New Point(90, 6), .Width = 100}
    Friend TxtNOTE As New MyTextbox With {.Location = New Point(290, 6), .Width = 100}
    Friend TxtPartyNm As New MyHelpTextBox.MyHelpBox With {.Location = New Point(90, 34), .Width = 400}
    Friend TxtNAccNm As New MyHelpTextBox.MyHelpBox With {.Location = New Point(90, 62), .Width = 400}
    Friend TxtAMOUNT As New MyTextbox With {.Location = New Point(590, 6), .Width = 120, .myFlag = MyTextbox.myFlag1.Numbers, .DecimalsPlaces = 2}
    Friend TxtREMARK As New MyTextbox With {.Location = New Point(90, 90), .Width = 400}
    Friend WithEvents Btnsave As New Button With {.Text = "F10. Save", .Location = New Point(590, 88), .Width = 80}
    Friend WithEvents BtnBack As New Button With {.Text = "Back", .Location = New Point(676, 88), .Width = 64}
    Friend WithEvents PnlButtons As New FlowLayoutPanel With {.Dock = DockStyle.Bottom, .Height = 34}
    Friend WithEvents BtnNew As New Button With {.Text = "New"}
    Friend WithEvents BtnMod As New Button With {.Text = "Modify"}
    Friend WithEvents BtnRem As New Button With {.Text = "Remove"}
    Friend WithEvents BtnExit As New Button With {.Text = "Exit"}

    Public Sub New()
        ClientSize = New Size(760, 440) : KeyPreview = True
        For Each C In {({"DgSRNO", ""}), ({"DgDATE", "Date"}), ({"DgNOTE", "Note No."}), ({"DgPARTYNM", "Party"}), ({"DgNACCNM", "Account"}), ({"DgAMOUNT", "Amount"}), ({"DgREMARK", "Remark"}), ({"DgPARTY", ""}), ({"DgNACC", ""})}
            DGrdLst.Columns.Add(C(0), C(1))
            DGrdLst.Columns(C(0)).Visible = C(1) <> ""
        Next
        DGrdLst.Columns("DgPARTYNM").Width = 200 : DGrdLst.Columns("DgNACCNM").Width = 160
        For Each H In {TxtPartyNm, TxtNAccNm}
            H.DbSourceFile = "ACCYEAR.mdb" : H.DbSourceType = mySWTOOL.melraRel.DbSrcTy.YEARPATH : H.DbTableName = "BALANCE"
            H.DbFieldNames = New String() {"PARTYNM", "PARTYPTY", "CLBAL", "SRNO"}
            H.DbFieldWidth = New Integer() {300, 150, 120, 50}
            H.DbGridHeadText = New String() {"ACCOUNT", "A/C TYPE", "BALANCE", "SRNO"}
        Next
        Dim Lbl = Function(T As String, X As Integer, Y As Integer) New Label With {.Text = T, .Location = New Point(X, Y + 3), .Width = 80}
        PnlEntry.Controls.AddRange(New Control() {Lbl("Date", 6, 6), DtDATE, Lbl("Note No.", 206, 6), TxtNOTE, Lbl("Amount", 506, 6), TxtAMOUNT, Lbl("Party", 6, 34), TxtPartyNm,
                                                  Lbl("Account", 6, 62), TxtNAccNm, Lbl("Remark", 6, 90), TxtREMARK, Btnsave, BtnBack})
        PnlButtons.Controls.AddRange({BtnNew, BtnMod, BtnRem, BtnExit})
        Controls.Add(DGrdLst) : Controls.Add(PnlEntry) : Controls.Add(PnlButtons)
    End Sub

    Private ReadOnly Property IsDebit As Boolean
        Get
            Return OptionFlag = Transactions.L_DNOTE
        End Get
    End Property

    Private Sub DCNote_Load(sender As Object, e As EventArgs) Handles Me.Load
        Text = IIf(IsDebit, "DEBIT NOTE", "CREDIT NOTE")
        TxtPartyNm.DbSourcePath = YEARPATH : TxtNAccNm.DbSourcePath = YEARPATH
        FillGrid()
    End Sub

    ''' <summary>The default window opened again from the other menu item shows that kind's notes.</summary>
    Private Sub DCNote_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        If Text <> IIf(IsDebit, "DEBIT NOTE", "CREDIT NOTE") Then DCNote_Load(sender, e)
    End Sub

    Private Sub FillGrid()
        Dim Cmd As New OleDbCommand("SELECT SRNO, [DATE], [NOTE], PARTYNM, NACCNM, AMOUNT, REMARK, PARTY, NACC FROM [NOTE] WHERE FLAG = ? ORDER BY [DATE], SRNO", structY.Con)
        Cmd.Parameters.AddWithValue("?", OptionFlag)
        Dim Dr As OleDbDataReader = Cmd.ExecuteReader
        DGrdLst.Rows.Clear()
        While Dr.Read
            DGrdLst.Rows.Add(Dr("SRNO"), DateModule.SetDateInShowFormat(Dr("DATE") & ""), Dr("NOTE") & "", Dr("PARTYNM") & "", Dr("NACCNM") & "", Val(Dr("AMOUNT") & ""), Dr("REMARK") & "", Dr("PARTY"), Dr("NACC"))
        End While
        DisposeCmd(Cmd, Dr, Nothing)
        BtnMod.Enabled = DGrdLst.RowCount > 0 : BtnRem.Enabled = BtnMod.Enabled
    End Sub

    Private Sub BtnNew_Click(sender As Object, e As EventArgs) Handles BtnNew.Click
        ModifyFlag = False : NoteId = 0
        DtDATE.SetDateInShowFormat(DateTodayStr, False)
        For Each T As TextBox In {TxtNOTE, TxtPartyNm, TxtNAccNm, TxtAMOUNT, TxtREMARK} : T.Text = "" : Next
        ShowEntry()
    End Sub

    Private Sub BtnMod_Click(sender As Object, e As EventArgs) Handles BtnMod.Click
        If IsNothing(DGrdLst.CurrentRow) Then Exit Sub
        ModifyFlag = True : NoteId = DGrdLst.CurrentRow.Cells("DgSRNO").Value
        DtDATE.Text = DGrdLst.CurrentRow.Cells("DgDATE").Value
        TxtNOTE.Text = DGrdLst.CurrentRow.Cells("DgNOTE").Value
        TxtPartyNm.SetHelpValue(DGrdLst.CurrentRow.Cells("DgPARTY").Value)
        TxtNAccNm.SetHelpValue(DGrdLst.CurrentRow.Cells("DgNACC").Value)
        TxtAMOUNT.Text = DGrdLst.CurrentRow.Cells("DgAMOUNT").Value
        TxtREMARK.Text = DGrdLst.CurrentRow.Cells("DgREMARK").Value
        ShowEntry()
    End Sub

    Private Sub ShowEntry()
        PnlEntry.Visible = True : DGrdLst.Enabled = False : PnlButtons.Enabled = False
        DtDATE.Focus()
    End Sub

    ''' <summary>The note's posting taken back: its balances and its ledger pair.</summary>
    Private Sub NoteReverseEff(ByVal Row As DataGridViewRow)
        Dim Amt As Double = Val("" & Row.Cells("DgAMOUNT").Value)
        PostEntToBal(Row.Cells("DgPARTY").Value, IIf(IsDebit, DEBIT, CREDIT), SUBTRACT, Amt)
        PostEntToBal(Row.Cells("DgNACC").Value, IIf(IsDebit, CREDIT, DEBIT), SUBTRACT, Amt)
        LedgBackEff(OptionFlag, Row.Cells("DgSRNO").Value)
    End Sub

    Private Sub BtnRem_Click(sender As Object, e As EventArgs) Handles BtnRem.Click
        If IsNothing(DGrdLst.CurrentRow) Then Exit Sub
        If MsgBox("ARE YOU SURE TO REMOVE THIS NOTE ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, "Delete Confirmation") <> MsgBoxResult.Yes Then Exit Sub
        NoteReverseEff(DGrdLst.CurrentRow)
        DBQueryP(structY.Con, "DELETE FROM [NOTE] WHERE SRNO = ?", DGrdLst.CurrentRow.Cells("DgSRNO").Value)
        FillGrid()
    End Sub

    ''' <summary>Date, party, account and an amount are required, as for the other pre-GST entries.</summary>
    Private Function CheckNote() As Boolean
        If DtDATE.IsBlankDate() Then
            MsgBox("PLEASE ENTER TRANSACTION DATE !", MsgBoxStyle.Information, "ERROR") : DtDATE.Focus() : Return False
        ElseIf Not IsValidDate(DtDATE.Text, "01/04/" & CurrYear, "30/06/" & CurrYear + 1) And CurrYear = 2017 Then : DtDATE.Focus() : Return False
        ElseIf Not IsValidDate(DtDATE.Text, "01/04/" & CurrYear, "31/03/" & CurrYear + 1) And CurrYear < 2017 Then : DtDATE.Focus() : Return False
        ElseIf TxtPartyNm.Text.Trim = "" Then
            MsgBox("PLEASE SELECT PARTY FROM THE LIST !", MsgBoxStyle.Information, "ERROR") : TxtPartyNm.Focus() : Return False
        ElseIf TxtNAccNm.Text.Trim = "" Then
            MsgBox("PLEASE SELECT " & IIf(IsDebit, "CREDIT", "DEBIT") & " A/C FROM THE LIST !", MsgBoxStyle.Information, "ERROR") : TxtNAccNm.Focus() : Return False
        ElseIf TxtAMOUNT.Value <= 0 Then
            MsgBox("INVALID NOTE AMOUNT !", MsgBoxStyle.Information, "ERROR") : TxtAMOUNT.Focus() : Return False
        End If
        PartyID = TxtPartyNm.HelpValues(TxtPartyNm.HelpValues.Length - 1)
        NAccID = TxtNAccNm.HelpValues(TxtNAccNm.HelpValues.Length - 1)
        Return True
    End Function

    Private Sub Btnsave_Click(sender As Object, e As EventArgs) Handles Btnsave.Click
        If Not CheckNote() Then Exit Sub
        If ModifyFlag Then
            NoteReverseEff(DGrdLst.CurrentRow)
        Else
            NoteId = GetNextId(structY.Con, "NOTE", -1)
            DBQueryP(structY.Con, "INSERT INTO [NOTE] (SRNO, FLAG, AGENT, AGENTNM) VALUES (?, ?, 0, '')", NoteId, OptionFlag)
        End If
        DBQueryP(structY.Con, "UPDATE [NOTE] SET [DATE] = ?, [NOTE] = ?, PARTY = ?, PARTYNM = ?, NACC = ?, NACCNM = ?, AMOUNT = ?, REMARK = ? WHERE SRNO = ?",
                 DtDATE.SetDateInSaveFormat, TxtNOTE.Text.Trim, PartyID, TxtPartyNm.Text.Trim, NAccID, TxtNAccNm.Text.Trim, TxtAMOUNT.Value, TxtREMARK.Text.Trim, NoteId)
        PostEntToBal(PartyID, IIf(IsDebit, DEBIT, CREDIT), ADDITION, TxtAMOUNT.Value)
        PostEntToBal(NAccID, IIf(IsDebit, CREDIT, DEBIT), ADDITION, TxtAMOUNT.Value)
        Dim itms(9) As Object
        itms(LDATE) = DtDATE.SetDateInSaveFormat : itms(LADATE) = itms(LDATE)
        itms(LDBACC) = IIf(IsDebit, PartyID, NAccID) : itms(LCRACC) = IIf(IsDebit, NAccID, PartyID)
        itms(LAMNT) = TxtAMOUNT.Value : itms(LREFNO) = TxtNOTE.Text.Trim
        itms(LREMARK) = TxtREMARK.Text.Trim : itms(LLINK) = NoteId
        PostToLedg(itms, False, OptionFlag)
        BtnBack_Click(sender, e)
        FillGrid()
    End Sub

    Private Sub BtnBack_Click(sender As Object, e As EventArgs) Handles BtnBack.Click
        PnlEntry.Visible = False : DGrdLst.Enabled = True : PnlButtons.Enabled = True
        DGrdLst.Focus()
    End Sub

    Private Sub BtnExit_Click(sender As Object, e As EventArgs) Handles BtnExit.Click
        Close()
    End Sub

    Private Sub DCNote_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F10 And PnlEntry.Visible Then Btnsave.PerformClick()
        If e.KeyCode = Keys.Escape And PnlEntry.Visible Then
            BtnBack.PerformClick()
        ElseIf e.KeyCode = Keys.Escape Then
            Close()
        End If
    End Sub
End Class
End Namespace
