' Sets up per-size garment quantity entry for a goods line and keeps the overall quantity equal to
' the sum of the size quantities. GGroupEntry first applies size captions from the global setup
' array. It then looks up the selected goods' group and, when that group defines its own captions,
' uses those instead. Whenever captions apply, it shows the size panel and locks the single
' quantity box, and each caption decides whether its grid column, label and input box are visible.
' Leaving any size box totals the ten boxes into TxtNQty and then calls CalcTotGoodsAmtN.
Imports System.Data.OleDb
Namespace ValriLio
Partial Public Class GCPDet
    Inherits System.Windows.Forms.Form

    Private Sub GGroupEntry()
        'GGROUP ENTRY
        If GSetupArr(GGARMYN) = "Y" Then
            With Me
                Try
                    ' Resets to plain quantity entry first, so a panel shown for earlier goods is
                    ' hidden again unless the checks below reopen it.
                    .PnlGarm.Visible = False
                    .TxtNQty.Enabled = True
                    .TxtNQty.BackColor = Color.White
                    .LblGQ1.Text = GSetupArr(GGARMQ1)
                    .LblGQ2.Text = GSetupArr(GGARMQ2)
                    .LblGQ3.Text = GSetupArr(GGARMQ3)
                    .LblGQ4.Text = GSetupArr(GGARMQ4)
                    .LblGQ5.Text = GSetupArr(GGARMQ5)
                    .LblGQ6.Text = GSetupArr(GGARMQ6)
                    .LblGQ7.Text = GSetupArr(GGARMQ7)
                    .LblGQ8.Text = GSetupArr(GGARMQ8)
                    .LblGQ9.Text = GSetupArr(GGARMQ9)
                    .LblGQ10.Text = GSetupArr(GGARMQ10)
                    .DgNQ1.HeaderText = GSetupArr(GGARMQ1)
                    .DgNQ2.HeaderText = GSetupArr(GGARMQ2)
                    .DgNQ3.HeaderText = GSetupArr(GGARMQ3)
                    .DgNQ4.HeaderText = GSetupArr(GGARMQ4)
                    .DgNQ5.HeaderText = GSetupArr(GGARMQ5)
                    .DgNQ6.HeaderText = GSetupArr(GGARMQ6)
                    .DgNQ7.HeaderText = GSetupArr(GGARMQ7)
                    .DgNQ8.HeaderText = GSetupArr(GGARMQ8)
                    .DgNQ9.HeaderText = GSetupArr(GGARMQ9)
                    .DgNQ10.HeaderText = GSetupArr(GGARMQ10)
                    ' GoodsID is the last element of the goods box's help values; when the box is
                    ' empty, GoodsID keeps its previous value and the group lookup uses that
                    ' earlier goods.
                    If Not .TxtNGoods.Text.Trim = "" Then
                        GoodsID = .TxtNGoods.HelpValues(.TxtNGoods.HelpValues.Length - 1)
                    End If
                    ' A group of 0 means no group, so the setup captions already on the labels
                    ' stay in force.
                    Dim GGroup As Integer = GetValue(structC.Con, "SELECT GGROUP FROM GGOODS WHERE SRNO = " & GoodsID, True)
                    If GGroup = 0 Then
                        ' One non-empty setup caption is enough to open the panel, for example
                        ' only GQ3 set.
                        If GSetupArr(GGARMQ1) <> "" Or
                            GSetupArr(GGARMQ2) <> "" Or
                            GSetupArr(GGARMQ3) <> "" Or
                            GSetupArr(GGARMQ4) <> "" Or
                            GSetupArr(GGARMQ5) <> "" Or
                            GSetupArr(GGARMQ6) <> "" Or
                            GSetupArr(GGARMQ7) <> "" Or
                            GSetupArr(GGARMQ8) <> "" Or
                            GSetupArr(GGARMQ9) <> "" Or
                            GSetupArr(GGARMQ10) <> "" Then
                            .PnlGarm.Visible = True
                            .PnlGarm.BringToFront()
                            .TxtNQty.Enabled = False
                            .TxtNQty.BackColor = Color.Gainsboro
                        End If
                    Else
                        ' Only a group row with at least one non-empty caption is returned, so a
                        ' group whose ten captions are all blank leaves the panel hidden and the
                        ' setup captions on the labels.
                        Dim cmd As New OleDbCommand("SELECT * FROM GGROUP WHERE (GQ1 <> '' OR GQ2 <> '' OR GQ3 <> '' OR GQ4 <> '' OR GQ5 <> '' OR GQ6 <> '' OR GQ7 <> '' OR GQ8 <> '' OR GQ9 <> '' OR GQ10 <> '') AND SRNO = " & GGroup, structC.Con)
                        Dim DRead As OleDbDataReader = cmd.ExecuteReader
                        DRead.Read()
                        If DRead.HasRows Then
                            .PnlGarm.Visible = True
                            .PnlGarm.BringToFront()
                            .TxtNQty.Enabled = False
                            .TxtNQty.BackColor = Color.Gainsboro
                            ' The group's captions replace all ten setup captions, including blank
                            ' ones, so a size named in setup but blank in the group is hidden
                            ' below.
                            .LblGQ1.Text = DRead("GQ1").ToString.Trim
                            .LblGQ2.Text = DRead("GQ2").ToString.Trim
                            .LblGQ3.Text = DRead("GQ3").ToString.Trim
                            .LblGQ4.Text = DRead("GQ4").ToString.Trim
                            .LblGQ5.Text = DRead("GQ5").ToString.Trim
                            .LblGQ6.Text = DRead("GQ6").ToString.Trim
                            .LblGQ7.Text = DRead("GQ7").ToString.Trim
                            .LblGQ8.Text = DRead("GQ8").ToString.Trim
                            .LblGQ9.Text = DRead("GQ9").ToString.Trim
                            .LblGQ10.Text = DRead("GQ10").ToString.Trim
                            .DgNQ1.HeaderText = .LblGQ1.Text
                            .DgNQ2.HeaderText = .LblGQ2.Text
                            .DgNQ3.HeaderText = .LblGQ3.Text
                            .DgNQ4.HeaderText = .LblGQ4.Text
                            .DgNQ5.HeaderText = .LblGQ5.Text
                            .DgNQ6.HeaderText = .LblGQ6.Text
                            .DgNQ7.HeaderText = .LblGQ7.Text
                            .DgNQ8.HeaderText = .LblGQ8.Text
                            .DgNQ9.HeaderText = .LblGQ9.Text
                            .DgNQ10.HeaderText = .LblGQ10.Text
                        End If
                        ' Command and reader are released whether or not a row was found.
                        DisposeCmd(cmd, DRead, Nothing)
                    End If
                Catch ex As Exception
                    ' Errors are only reported, and execution continues to the visibility steps
                    ' with whatever captions were set before the failure.
                    MsgBox(ex.Message, MsgBoxStyle.Exclamation)
                End Try
                ' These steps sit outside the Try, so visibility always follows the current label
                ' text. Example: captions S, M and L in GQ1 to GQ3 show three grid columns, labels
                ' and boxes, and hide the other seven.
                .DgNQ1.Visible = IIf(.LblGQ1.Text <> "", True, False)
                .DgNQ2.Visible = IIf(.LblGQ2.Text <> "", True, False)
                .DgNQ3.Visible = IIf(.LblGQ3.Text <> "", True, False)
                .DgNQ4.Visible = IIf(.LblGQ4.Text <> "", True, False)
                .DgNQ5.Visible = IIf(.LblGQ5.Text <> "", True, False)
                .DgNQ6.Visible = IIf(.LblGQ6.Text <> "", True, False)
                .DgNQ7.Visible = IIf(.LblGQ7.Text <> "", True, False)
                .DgNQ8.Visible = IIf(.LblGQ8.Text <> "", True, False)
                .DgNQ9.Visible = IIf(.LblGQ9.Text <> "", True, False)
                .DgNQ10.Visible = IIf(.LblGQ10.Text <> "", True, False)
                .LblGQ1.Visible = IIf(.LblGQ1.Text <> "", True, False)
                .LblGQ2.Visible = IIf(.LblGQ2.Text <> "", True, False)
                .LblGQ3.Visible = IIf(.LblGQ3.Text <> "", True, False)
                .LblGQ4.Visible = IIf(.LblGQ4.Text <> "", True, False)
                .LblGQ5.Visible = IIf(.LblGQ5.Text <> "", True, False)
                .LblGQ6.Visible = IIf(.LblGQ6.Text <> "", True, False)
                .LblGQ7.Visible = IIf(.LblGQ7.Text <> "", True, False)
                .LblGQ8.Visible = IIf(.LblGQ8.Text <> "", True, False)
                .LblGQ9.Visible = IIf(.LblGQ9.Text <> "", True, False)
                .LblGQ10.Visible = IIf(.LblGQ10.Text <> "", True, False)
                .TxtQ1.Visible = IIf(.LblGQ1.Text <> "", True, False)
                .TxtQ2.Visible = IIf(.LblGQ2.Text <> "", True, False)
                .TxtQ3.Visible = IIf(.LblGQ3.Text <> "", True, False)
                .TxtQ4.Visible = IIf(.LblGQ4.Text <> "", True, False)
                .TxtQ5.Visible = IIf(.LblGQ5.Text <> "", True, False)
                .TxtQ6.Visible = IIf(.LblGQ6.Text <> "", True, False)
                .TxtQ7.Visible = IIf(.LblGQ7.Text <> "", True, False)
                .TxtQ8.Visible = IIf(.LblGQ8.Text <> "", True, False)
                .TxtQ9.Visible = IIf(.LblGQ9.Text <> "", True, False)
                .TxtQ10.Visible = IIf(.LblGQ10.Text <> "", True, False)

                ' Size boxes take the decimal places of the main quantity, so sizes are entered at
                ' the same precision as the total.
                .TxtQ1.DecimalsPlaces = .TxtNQty.DecimalsPlaces
                .TxtQ2.DecimalsPlaces = .TxtNQty.DecimalsPlaces
                .TxtQ3.DecimalsPlaces = .TxtNQty.DecimalsPlaces
                .TxtQ4.DecimalsPlaces = .TxtNQty.DecimalsPlaces
                .TxtQ5.DecimalsPlaces = .TxtNQty.DecimalsPlaces
                .TxtQ6.DecimalsPlaces = .TxtNQty.DecimalsPlaces
                .TxtQ7.DecimalsPlaces = .TxtNQty.DecimalsPlaces
                .TxtQ8.DecimalsPlaces = .TxtNQty.DecimalsPlaces
                .TxtQ9.DecimalsPlaces = .TxtNQty.DecimalsPlaces
                .TxtQ10.DecimalsPlaces = .TxtNQty.DecimalsPlaces
            End With
        End If
    End Sub
    ''' <summary>
    ''' A single handler serves all ten size boxes, so leaving any one of them recomputes the total.
    ''' </summary>
    Private Sub TxtQ1_Leave(sender As Object, e As EventArgs) Handles TxtQ10.Leave, TxtQ9.Leave, TxtQ8.Leave, TxtQ7.Leave, TxtQ6.Leave, TxtQ5.Leave, TxtQ4.Leave, TxtQ3.Leave, TxtQ2.Leave, TxtQ1.Leave
        ' All ten values are summed, hidden boxes included, and the result is written into TxtNQty
        ' as text. Example: 2 and 3.5 with the rest at 0 gives 5.5.
        TxtNQty.Text = TxtQ1.Value + TxtQ2.Value + TxtQ3.Value + TxtQ4.Value + TxtQ5.Value + TxtQ6.Value + TxtQ7.Value + TxtQ8.Value + TxtQ9.Value + TxtQ10.Value
        ' Called only after TxtNQty holds the new total.
        CalcTotGoodsAmtN()
    End Sub
End Class
End Namespace
