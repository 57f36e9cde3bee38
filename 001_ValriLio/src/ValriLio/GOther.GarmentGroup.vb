' When a garment group is entered, quantity entry moves from the single TxtQTY box to up to ten
' split boxes, and their captions come from the group's GGROUP row, or from setup values if there
' is none. GGroupEntry runs when focus leaves TxtGroup, and only while GarmFlag is True. It sets
' the label texts first, and then shows or hides each label and its box by whether that caption is
' empty. Leaving any split box sums the visible ones into TxtQTY and then calls CalcTotGoodsAmt.
Imports System.Data.OleDb
Imports mySWTOOL.GTools

Namespace ValriLio
Partial Public Class GOther
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' When False, GGroupEntry does nothing, so the panel, labels and TxtQTY keep whatever state
    ''' they already had.
    ''' </summary>
    Public GarmFlag As Boolean
    Private Sub GGroupEntry()
        If GarmFlag = True Then
            Try
                ' Reset to plain entry first: panel hidden, TxtQTY editable and setup captions. A
                ' group with no matching row therefore ends in this state.
                PnlGarm.Visible = False
                TxtQTY.Enabled = True : TxtQTY.BackColor = Color.White
                LblGQ1.Text = GstTool.GSetupArr(GstTool.GGARMQ1)
                LblGQ2.Text = GstTool.GSetupArr(GstTool.GGARMQ2)
                LblGQ3.Text = GstTool.GSetupArr(GstTool.GGARMQ3)
                LblGQ4.Text = GstTool.GSetupArr(GstTool.GGARMQ4)
                LblGQ5.Text = GstTool.GSetupArr(GstTool.GGARMQ5)
                LblGQ6.Text = GstTool.GSetupArr(GstTool.GGARMQ6)
                LblGQ7.Text = GstTool.GSetupArr(GstTool.GGARMQ7)
                LblGQ8.Text = GstTool.GSetupArr(GstTool.GGARMQ8)
                LblGQ9.Text = GstTool.GSetupArr(GstTool.GGARMQ9)
                LblGQ10.Text = GstTool.GSetupArr(GstTool.GGARMQ10)
                If TxtGroup.Text.Trim <> "" Then
                    ' Only rows with at least one non-empty caption match, so a group whose ten
                    ' captions are all blank is treated like an unknown group.
                    Dim GGroup As New OleDbCommand("SELECT * FROM GGROUP WHERE (GQ1 <> '' OR GQ2 <> '' OR GQ3 <> '' OR GQ4 <> '' OR GQ5 <> '' OR GQ6 <> '' OR GQ7 <> '' OR GQ8 <> '' OR GQ9 <> '' OR GQ10 <> '') AND SRNO = ?", structC.Con)
                    ' The last element of HelpIDArr is the value bound to SRNO.
                    GGroup.Parameters.AddWithValue("?", TxtGroup.HelpIDArr(TxtGroup.HelpIDArr.Length - 1))
                    Dim DtrGroup As OleDbDataReader : DtrGroup = GGroup.ExecuteReader
                    ' The result of Read is not checked; HasRows alone decides whether the row's
                    ' captions replace the setup ones.
                    DtrGroup.Read()
                    If DtrGroup.HasRows Then
                        PnlGarm.Visible = True
                        ' With the split panel shown, TxtQTY is greyed and locked because its
                        ' value comes from the split boxes.
                        TxtQTY.Enabled = False : TxtQTY.BackColor = Color.Gainsboro
                        LblGQ1.Text = DtrGroup("GQ1").ToString.Trim
                        LblGQ2.Text = DtrGroup("GQ2").ToString.Trim
                        LblGQ3.Text = DtrGroup("GQ3").ToString.Trim
                        LblGQ4.Text = DtrGroup("GQ4").ToString.Trim
                        LblGQ5.Text = DtrGroup("GQ5").ToString.Trim
                        LblGQ6.Text = DtrGroup("GQ6").ToString.Trim
                        LblGQ7.Text = DtrGroup("GQ7").ToString.Trim
                        LblGQ8.Text = DtrGroup("GQ8").ToString.Trim
                        LblGQ9.Text = DtrGroup("GQ9").ToString.Trim
                        LblGQ10.Text = DtrGroup("GQ10").ToString.Trim
                    End If
                    DisposeCmd(GGroup, DtrGroup, Nothing)
                End If
            Catch

            End Try
            ' Any error in the query is caught and ignored, so this step still runs with whatever
            ' captions were set. An empty caption hides its label; with captions "S", "M" and ""
            ' only the first two show.
            LblGQ1.Visible = IIf(LblGQ1.Text <> "", True, False)
            LblGQ2.Visible = IIf(LblGQ2.Text <> "", True, False)
            LblGQ3.Visible = IIf(LblGQ3.Text <> "", True, False)
            LblGQ4.Visible = IIf(LblGQ4.Text <> "", True, False)
            LblGQ5.Visible = IIf(LblGQ5.Text <> "", True, False)
            LblGQ6.Visible = IIf(LblGQ6.Text <> "", True, False)
            LblGQ7.Visible = IIf(LblGQ7.Text <> "", True, False)
            LblGQ8.Visible = IIf(LblGQ8.Text <> "", True, False)
            LblGQ9.Visible = IIf(LblGQ9.Text <> "", True, False)
            LblGQ10.Visible = IIf(LblGQ10.Text <> "", True, False)

            ' Each box follows its own caption, so a hidden box drops out of the sum in
            ' TxtQ1_Leave.
            TxtQ1.Visible = IIf(LblGQ1.Text <> "", True, False)
            TxtQ2.Visible = IIf(LblGQ2.Text <> "", True, False)
            TxtQ3.Visible = IIf(LblGQ3.Text <> "", True, False)
            TxtQ4.Visible = IIf(LblGQ4.Text <> "", True, False)
            TxtQ5.Visible = IIf(LblGQ5.Text <> "", True, False)
            TxtQ6.Visible = IIf(LblGQ6.Text <> "", True, False)
            TxtQ7.Visible = IIf(LblGQ7.Text <> "", True, False)
            TxtQ8.Visible = IIf(LblGQ8.Text <> "", True, False)
            TxtQ9.Visible = IIf(LblGQ9.Text <> "", True, False)
            TxtQ10.Visible = IIf(LblGQ10.Text <> "", True, False)


            ' The split boxes take TxtQTY's decimal places, so their sum has the same precision as
            ' the total.
            TxtQ1.DecimalsPlaces = TxtQTY.DecimalsPlaces
            TxtQ2.DecimalsPlaces = TxtQTY.DecimalsPlaces
            TxtQ3.DecimalsPlaces = TxtQTY.DecimalsPlaces
            TxtQ4.DecimalsPlaces = TxtQTY.DecimalsPlaces
            TxtQ5.DecimalsPlaces = TxtQTY.DecimalsPlaces
            TxtQ6.DecimalsPlaces = TxtQTY.DecimalsPlaces
            TxtQ7.DecimalsPlaces = TxtQTY.DecimalsPlaces
            TxtQ8.DecimalsPlaces = TxtQTY.DecimalsPlaces
            TxtQ9.DecimalsPlaces = TxtQTY.DecimalsPlaces
            TxtQ10.DecimalsPlaces = TxtQTY.DecimalsPlaces
        End If
    End Sub
    Private Sub TxtGroup_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtGroup.Leave
        GGroupEntry()
    End Sub
    Private Sub TxtQ1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtQ10.Leave, TxtQ9.Leave, TxtQ8.Leave, TxtQ7.Leave, TxtQ6.Leave, TxtQ5.Leave, TxtQ4.Leave, TxtQ3.Leave, TxtQ2.Leave, TxtQ1.Leave
        ' Hidden boxes add 0 even if they still hold values. For example, Q1=2, Q2=3 and a hidden
        ' Q3=5 give TxtQTY 5.
        TxtQTY.Text = IIf(TxtQ1.Visible, TxtQ1.Value, 0) + IIf(TxtQ2.Visible, TxtQ2.Value, 0) + IIf(TxtQ3.Visible, TxtQ3.Value, 0) + IIf(TxtQ4.Visible, TxtQ4.Value, 0) + IIf(TxtQ5.Visible, TxtQ5.Value, 0) + IIf(TxtQ6.Visible, TxtQ6.Value, 0) + IIf(TxtQ7.Visible, TxtQ7.Value, 0) + IIf(TxtQ8.Visible, TxtQ8.Value, 0) + IIf(TxtQ9.Visible, TxtQ9.Value, 0) + IIf(TxtQ10.Visible, TxtQ10.Value, 0)
        ' This runs after TxtQTY is set, so it works from the new total.
        CalcTotGoodsAmt()
    End Sub

End Class
End Namespace
