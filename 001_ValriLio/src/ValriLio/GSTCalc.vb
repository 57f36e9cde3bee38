Imports mySWTOOL.melraRel.myTextbox1

Namespace ValriLio
''' <summary>
''' The GST calculator, which no file of the program holds (MDISAcc's "GST Calculator" button shows
''' it, or brings a visible one forward): the tax on an amount at a GST rate, split into CGST and
''' SGST halves within the state or charged whole as IGST to another state, and the total with tax.
''' </summary>
Public Class GSTCalc
    Inherits System.Windows.Forms.Form

    Friend TxtAmount As New MyTextbox With {.Location = New Point(130, 12), .Width = 120, .myFlag = MyTextbox.myFlag1.Numbers, .DecimalsPlaces = 2}
    Friend TxtRate As New MyTextbox With {.Location = New Point(130, 40), .Width = 60, .myFlag = MyTextbox.myFlag1.Numbers, .DecimalsPlaces = 2}
    Friend WithEvents ChkInterState As New CheckBox With {.Location = New Point(130, 68), .Width = 160, .Text = "Inter-state (IGST)"}
    Friend TxtCGST As New TextBox With {.Location = New Point(130, 100), .Width = 120, .ReadOnly = True}
    Friend TxtSGST As New TextBox With {.Location = New Point(130, 128), .Width = 120, .ReadOnly = True}
    Friend TxtIGST As New TextBox With {.Location = New Point(130, 156), .Width = 120, .ReadOnly = True}
    Friend TxtTotal As New TextBox With {.Location = New Point(130, 184), .Width = 120, .ReadOnly = True}
    Friend WithEvents BtnExit As New Button With {.Location = New Point(175, 218), .Text = "Exit"}

    Public Sub New()
        Text = "GST CALCULATOR" : ClientSize = New Size(270, 252) : KeyPreview = True
        FormBorderStyle = FormBorderStyle.FixedDialog : MaximizeBox = False
        Dim Y As Integer = 15
        For Each Caption In {"Amount", "GST Rate %", "", "CGST", "SGST", "IGST", "Total"}
            If Caption <> "" Then Controls.Add(New Label With {.Text = Caption, .Location = New Point(12, Y), .Width = 110})
            Y += IIf(Caption = "", 32, 28)
        Next
        Controls.AddRange(New Control() {TxtAmount, TxtRate, ChkInterState, TxtCGST, TxtSGST, TxtIGST, TxtTotal, BtnExit})
        AddHandler TxtAmount.TextChanged, AddressOf Calculate
        AddHandler TxtRate.TextChanged, AddressOf Calculate
        AddHandler ChkInterState.CheckedChanged, AddressOf Calculate
        Calculate(Nothing, Nothing)
    End Sub

    ''' <summary>The tax on the amount at the rate: half CGST and half SGST, or all IGST.</summary>
    Private Sub Calculate(sender As Object, e As EventArgs)
        Dim Amount As Double = Val(TxtAmount.Text.Replace(",", ""))
        Dim Tax As Double = Math.Round(Amount * Val(TxtRate.Text) / 100, 2)
        Dim Half As Double = IIf(ChkInterState.Checked, 0, Math.Round(Tax / 2, 2))
        TxtCGST.Text = Format(Half, "0.00")
        TxtSGST.Text = Format(IIf(ChkInterState.Checked, 0, Tax - Half), "0.00")
        TxtIGST.Text = Format(IIf(ChkInterState.Checked, Tax, 0), "0.00")
        TxtTotal.Text = Format(Amount + Tax, "0.00")
    End Sub

    Private Sub BtnExit_Click(sender As Object, e As EventArgs) Handles BtnExit.Click
        Close()
    End Sub

    Private Sub GSTCalc_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then Close()
    End Sub
End Class
End Namespace
