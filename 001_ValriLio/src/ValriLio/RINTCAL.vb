' Reads interest settings and a party choice from the form's controls and passes them, with the
' window handle, to StIntGet to work out accrued interest.
Namespace ValriLio
Partial Public Class RINTCAL
    Inherits System.Windows.Forms.Form

    Friend WithEvents BtnAutoJV As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents DGrdLst As System.Windows.Forms.DataGridView
    Friend WithEvents DgPARTYNM As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgIRAmt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgIPAmt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgJvID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgAcTypeid As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgSRNO As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' These fields hold the interest rate, interest days and invoice due days read in R_Intrest.
    ''' </summary>
    Private r1 As Object
    Private r2 As Object
    Private r3 As Object

#Region "Calculate Accrued Intrest"
    Function R_Intrest()
        Dim Party As Object
        Dim PartySt(1) As Double
        Dim pType, tType
        ' pType is 1 when summary is checked and 2 otherwise; it also sets the Boolean argument to
        ' StIntGet (False for 1, True for 2).
        pType = IIf(RdClSummary.Checked = True, 1, 2)
        r1 = TxtIntrRate.Value : r2 = TxtIntDay.Value : r3 = TxtInvDueDay.Value
        tType = 0
        If RdManual.Checked = False Then
            PartySt = TxtParty.SetHelpIDArr(False)
            ' For example, with customer checked tType is 2, with supplier it is 3, and with
            ' neither it is 1.
            tType = IIf(RdCustomer.Checked = True, 2, IIf(RdSupplier.Checked = True, 3, 1))
        Else
            ' Manual mode uses type 4 and zeroes both party slots.
            tType = 4 : PartySt(0) = 0 : PartySt(1) = 0
        End If
        ' The result in Party is not used, and the function always returns True.
        Party = StIntGet(Me.Handle, PartySt, IIf(pType = 1, False, True), pType, tType)
        Return True
    End Function
#End Region
End Class
End Namespace
