' Lets the invoice form pick a customer, supplier or transporter from a pop-up party list. Space,
' a help button, or focus landing on an empty name box calls OpenPartyHelp, which loads matching
' BALANCE rows into DgPartyMast, shows PnlParty, disables PnlEntry and focuses the grid. Enter in
' the grid copies the row's SRNO and name into the chosen party's fields; Enter or Escape then
' runs BtnPMBack_Click, which hides the panel, re-enables entry and moves focus on. PartyTypeID is
' shared state: OpenPartyHelp sets it, and the grid, back button and register filter read it.
' Due-date and party-group handlers sit alongside.
Imports mySWTOOL.melraRel
Imports myGTOOL.Tool

Namespace ValriLio
Partial Public Class GNewInvoice
    Inherits System.Windows.Forms.Form

    Private Sub DgGoodsDet_MouseClick(sender As Object, e As MouseEventArgs) Handles DgGoodsDet.MouseClick
        EnterKeyFlag = False
    End Sub
    Private Sub DtDue_Leave(sender As Object, e As EventArgs) Handles DtDue.Leave
        ' The day count is taken from the invoice and due dates, then the due date is rebuilt from
        ' invoice date plus that count, so the two fields always agree after leaving DtDue.
        TxtNDays.Text = GetDateDifference(DtDATE.SetDateInSaveFormat, DtDue.SetDateInSaveFormat, True)
        DtDue.Text = DtDATE.AddDaysInDate(TxtNDays.Value, DtDATE.Text)
    End Sub
    Private Sub BtnPMNew_Click(sender As Object, e As EventArgs) Handles BtnPMNew.Click
        ' PartyID 0 opens the party form for a new record of the current type; Show is non-modal,
        ' so this form stays usable.
        Party.CloseMe = False
        Party.InvFlag = True
        Party.PartyID = 0
        Party.PartyTypeID = PartyTypeID
        Party.Show()
    End Sub

    Private Sub BtnPMMod_Click(sender As Object, e As EventArgs) Handles BtnPMMod.Click
        If Not IsNothing(DgPartyMast.CurrentRow) Then
            Party.CloseMe = False
            Party.InvFlag = True
            ' Cells are read by the designer columns' Name, so the lookup follows the column, not
            ' its position in the grid.
            Party.PartyID = DgPartyMast.CurrentRow.Cells(DgPSrNo.Name).Value
            Party.PartyTypeID = DgPartyMast.CurrentRow.Cells(DgPType.Name).Value
            Party.Show()
        End If
    End Sub

    Private Sub DgPartyMast_KeyDown(sender As Object, e As KeyEventArgs) Handles DgPartyMast.KeyDown
        Try
            ' CurrentRow is Nothing when the grid is empty, so Enter there does nothing.
            If e.KeyCode = Keys.Enter AndAlso Not IsNothing(DgPartyMast.CurrentRow) Then
                If PartyTypeID = Transactions.T_CUSTOMER Then
                    CustID = DgPartyMast.CurrentRow.Cells(DgPSrNo.Name).Value
                    TxtCustNm.Text = Convert.ToString(DgPartyMast.CurrentRow.Cells(DgPName.Name).Value)
                    ' When modifying an existing invoice only the id and name change; the party's
                    ' details are reloaded only for new entries.
                    If (Not ModifyFlag) Then ViewCustomerDetail()
                ElseIf PartyTypeID = Transactions.T_SUPPLIER Then
                    SupId = DgPartyMast.CurrentRow.Cells(DgPSrNo.Name).Value
                    TxtSuppNm.Text = Convert.ToString(DgPartyMast.CurrentRow.Cells(DgPName.Name).Value)
                    If (Not ModifyFlag) Then ViewSupplierDetail()
                ElseIf PartyTypeID = Transactions.T_TRANSPORTER Then
                    TransId = DgPartyMast.CurrentRow.Cells(DgPSrNo.Name).Value
                    TxtTransNm.Text = Convert.ToString(DgPartyMast.CurrentRow.Cells(DgPName.Name).Value)
                End If
                BtnPMBack_Click(sender, e)
            ElseIf e.KeyCode = Keys.Escape Then
                e.Handled = True
                BtnPMBack_Click(sender, e)
            End If
        Catch
        End Try
    End Sub

    Private Sub BtnPMBack_Click(sender As Object, e As EventArgs) Handles BtnPMBack.Click
        ' Clearing HlpOpenFlag here lets the next GotFocus on an empty name box open the list
        ' again.
        HlpOpenFlag = False
        PnlParty.Visible = False
        PnlEntry.Enabled = True
        ' Focus moves to the field after the chosen party: the group box for customers and
        ' suppliers, the LR number for a transporter, and the transporter box for any other type.
        If PartyTypeID = Transactions.T_SUPPLIER Then
            TxtSuppGroup.Focus()
        ElseIf PartyTypeID = Transactions.T_CUSTOMER Then
            TxtCustGroup.Focus()
        ElseIf PartyTypeID = Transactions.T_TRANSPORTER Then
            TxtLRNo.Focus()
        Else
            TxtTransNm.Focus()
        End If
    End Sub

    Private Sub CboGRegType_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CboGRegType.SelectedIndexChanged
        Dim WhereClause As String = ""
        ' Index 0 means no register filter; index n filters on GREGID = n - 1, so index 2 adds "
        ' AND GREGID = 1".
        WhereClause = IIf(CboGRegType.SelectedIndex > 0, " AND GREGID = " & CboGRegType.SelectedIndex - 1, "")
        ' Unlike OpenPartyHelp, the type test is bracketed so the register filter applies to both
        ' alternatives, e.g. "WHERE (TYPE = t OR VIEWCS = 'Y') AND GREGID = 1".
        FillGridData(structY.Con, "SELECT PARTYNM,TYPE,PARTYPTY,GSTNO,CLBAL,PAREA,PCITY,SRNO FROM BALANCE WHERE (TYPE = " & PartyTypeID & IIf(PartyTypeID = Transactions.T_CUSTOMER Or PartyTypeID = Transactions.T_SUPPLIER, " OR VIEWCS = 'Y'", "") & ")" & WhereClause & " ORDER BY PARTYNM", DgPartyMast)
    End Sub

    Private Sub TxtCustNm_GotFocus(sender As Object, e As EventArgs) Handles TxtCustNm.GotFocus
        ' A filled box never opens the list on focus. With the flag already True, focus returning
        ' here only resets it instead of reopening the panel.
        If TxtCustNm.Text.Trim = "" Then
            Try
                If HlpOpenFlag = False Then
                    HlpOpenFlag = True
                    OpenPartyHelp(Transactions.T_CUSTOMER, CustID)
                Else
                    HlpOpenFlag = False
                End If
            Catch ex As Exception
            End Try
        End If
    End Sub
    Private Sub TxtSuppNm_GotFocus(sender As Object, e As EventArgs) Handles TxtSuppNm.GotFocus
        If TxtSuppNm.Text.Trim = "" Then
            Try
                If HlpOpenFlag = False Then
                    HlpOpenFlag = True
                    OpenPartyHelp(Transactions.T_SUPPLIER, SupId)
                Else
                    HlpOpenFlag = False
                End If
            Catch ex As Exception
            End Try
        End If
    End Sub
    Private Sub TxtTransNm_GotFocus(sender As Object, e As EventArgs) Handles TxtTransNm.GotFocus

        If TxtTransNm.Text.Trim = "" Then
            Try
                If HlpOpenFlag = False Then
                    HlpOpenFlag = True
                    OpenPartyHelp(Transactions.T_TRANSPORTER, TransId)
                Else
                    HlpOpenFlag = False
                End If
            Catch ex As Exception
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Shows the party list for one type, pre-selecting xSrno when it is above 0.
    ''' </summary>
    Private Sub OpenPartyHelp(xPartyType As Integer, xSrno As Integer)
        PartyTypeID = xPartyType
        ' Customers and suppliers also see any row flagged VIEWCS = 'Y', whatever its own type.
        FillGridData(structY.Con, "SELECT PARTYNM,TYPE,PARTYPTY,GSTNO,CLBAL,PAREA,PCITY,SRNO FROM BALANCE WHERE TYPE = " & xPartyType & IIf(xPartyType = Transactions.T_CUSTOMER Or xPartyType = Transactions.T_SUPPLIER, " OR VIEWCS = 'Y'", "") & " ORDER BY PARTYNM", DgPartyMast)
        If xSrno > 0 Then
            ' Hands DgRowFocus the grid, the name and SRNO column indexes and the id to look for.
            DgRowFocus(DgPartyMast, DgPartyMast.Columns(DgPName.Name).Index, DgPartyMast.Columns(DgPSrNo.Name).Index, xSrno)
        ElseIf DgPartyMast.RowCount > 0 Then
            ' With no known id the first row's name cell becomes current; an empty grid is left
            ' with no current cell.
            DgPartyMast.CurrentCell = DgPartyMast.Item(DgPName.Name, 0)
        End If
        ' Header text and colour are set only for the three known types; any other type keeps the
        ' previous look.
        If PartyTypeID = Transactions.T_CUSTOMER Then
            lblhelphead.Text = "CUSTOMER MASTER"
            PnlParty.BackColor = System.Drawing.Color.LightYellow
        ElseIf PartyTypeID = Transactions.T_SUPPLIER Then
            lblhelphead.Text = "SUPPLIER MASTER"
            PnlParty.BackColor = System.Drawing.Color.MintCream
        ElseIf PartyTypeID = Transactions.T_TRANSPORTER Then
            lblhelphead.Text = "TRANSPORTER MASTER"
            PnlParty.BackColor = System.Drawing.Color.GhostWhite
        End If
        DgPartyMast.BackgroundColor = PnlParty.BackColor
        PnlParty.Visible = True
        PnlParty.BringToFront()
        TxtPMSearch.Text = ""
        ' Disabling PnlEntry leaves the panel as the only input until BtnPMBack_Click re-enables
        ' it.
        PnlEntry.Enabled = False
        DgPartyMast.Focus()
    End Sub

    Private Sub TxtCustNm_KeyDown(sender As Object, e As KeyEventArgs) Handles TxtCustNm.KeyDown
        ' Space opens the list even when the box already holds a name, unlike GotFocus.
        If e.KeyCode = Keys.Space Then OpenPartyHelp(Transactions.T_CUSTOMER, CustID)
    End Sub

    Private Sub TxtSuppNm_KeyDown(sender As Object, e As KeyEventArgs) Handles TxtSuppNm.KeyDown
        If e.KeyCode = Keys.Space Then OpenPartyHelp(Transactions.T_SUPPLIER, SupId)
    End Sub
    Private Sub TxtTransNm_KeyDown(sender As Object, e As KeyEventArgs) Handles TxtTransNm.KeyDown
        If e.KeyCode = Keys.Space Then
            OpenPartyHelp(Transactions.T_TRANSPORTER, TransId)
        ElseIf e.KeyCode = Keys.Delete Then
            TxtTransNm.Text = ""
            TransId = 0
        End If
    End Sub
    Private Sub BtnCustHelp_Click(sender As Object, e As EventArgs) Handles BtnCustHelp.Click
        OpenPartyHelp(Transactions.T_CUSTOMER, CustID)
    End Sub

    Private Sub BtnSuppHelp_Click(sender As Object, e As EventArgs) Handles BtnSuppHelp.Click
        OpenPartyHelp(Transactions.T_SUPPLIER, SupId)
    End Sub

    Private Sub BtnTransNm_Click(sender As Object, e As EventArgs) Handles BtnTransNm.Click
        OpenPartyHelp(Transactions.T_TRANSPORTER, TransId)
    End Sub

    Private Sub TxtFTranNm_TextChanged(sender As Object, e As EventArgs) Handles TxtFTranNm.TextChanged
        ' The grid is refilled on every keystroke in the transporter filter box.
        FillGrid()
    End Sub

    Private Sub btnCustGroup_Click(sender As Object, e As EventArgs) Handles btnCustGroup.Click
        ' The party-group screen (CmpGroup) is not in the sources: the customer's group is taken
        ' again from the customer's party record.
        GrpFlag = "C"
        ' The box is emptied before ViewCustomerDetail refills the group from the selected
        ' customer.
        TxtCustGroup.Text = ""
        ViewCustomerDetail()
    End Sub
    Private Sub btnSuppGroup_Click(sender As Object, e As EventArgs) Handles btnSuppGroup.Click
        ' Supplier counterpart of btnCustGroup_Click, flagging "S" and refilling through
        ' ViewSupplierDetail.
        GrpFlag = "S"
        TxtSuppGroup.Text = ""
        ViewSupplierDetail()
    End Sub
    Private Sub TxtCustGroup_KeyDown(sender As Object, e As KeyEventArgs) Handles TxtCustGroup.KeyDown
        If e.KeyCode = Keys.Space Then
            ' Space reuses the group button handler; Delete clears the text and sets CUgroupId to
            ' 0.
            btnCustGroup_Click(sender, e)
        ElseIf e.KeyCode = Keys.Delete Then
            TxtCustGroup.Text = ""
            CUgroupId = 0
        End If
    End Sub
    Private Sub TxtSuppGroup_KeyDown(sender As Object, e As KeyEventArgs) Handles TxtSuppGroup.KeyDown
        If e.KeyCode = Keys.Space Then
            ' Same keys as the customer group box, clearing SUgroupId on Delete.
            btnSuppGroup_Click(sender, e)
        ElseIf e.KeyCode = Keys.Delete Then
            TxtSuppGroup.Text = ""
            SUgroupId = 0
        End If
    End Sub
End Class
End Namespace
