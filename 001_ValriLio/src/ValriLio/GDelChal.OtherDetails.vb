' Handles the other-details area of the delivery form: it labels and shows the optional text,
' number and date fields from setup strings, ticks or clears the mark column for every grid row,
' and keeps the date inside one April-to-March year. The field setup reads GSetupArr, which must
' already be filled, and the date check relies on CurrYear being set.
Imports mySWTOOL
Imports myGTOOL
Imports Excel = Microsoft.Office.Interop.Excel
Imports Word = Microsoft.Office.Interop.Word


Namespace ValriLio
Partial Public Class GDelChal
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each optional field's caption comes from its GSetupArr entry, and a blank entry hides both
    ''' the label and its input, so an unused field takes no space on screen. If any lookup throws,
    ''' the empty Catch skips the rest, and those controls keep whatever text and visibility they
    ''' had before.
    ''' </summary>
    Private Sub SetGOtherDetEntry()
        Try
            LblGText1.Text = GSetupArr(GGTEXT1)
            LblGText2.Text = GSetupArr(GGTEXT2)
            LblGText3.Text = GSetupArr(GGTEXT3)
            LblGText4.Text = GSetupArr(GGTEXT4)
            LblGText5.Text = GSetupArr(GGTEXT5)
            LblGText6.Text = GSetupArr(GGTEXT6)
            LblGText7.Text = GSetupArr(GGTEXT7)
            LblGText8.Text = GSetupArr(GGTEXT8)
            LblGNum1.Text = GSetupArr(GGNUMBER1)
            LblGNum2.Text = GSetupArr(GGNUMBER2)
            LblGNum3.Text = GSetupArr(GGNUMBER3)
            LblGNum4.Text = GSetupArr(GGNUMBER4)
            LblGDate1.Text = GSetupArr(GGDATE1)
            LblGDate2.Text = GSetupArr(GGDATE2)
            LblGText1.Visible = IIf(GSetupArr(GGTEXT1) <> "", True, False)
            LblGText2.Visible = IIf(GSetupArr(GGTEXT2) <> "", True, False)
            LblGText3.Visible = IIf(GSetupArr(GGTEXT3) <> "", True, False)
            LblGText4.Visible = IIf(GSetupArr(GGTEXT4) <> "", True, False)
            LblGText5.Visible = IIf(GSetupArr(GGTEXT5) <> "", True, False)
            LblGText6.Visible = IIf(GSetupArr(GGTEXT6) <> "", True, False)
            LblGText7.Visible = IIf(GSetupArr(GGTEXT7) <> "", True, False)
            LblGText8.Visible = IIf(GSetupArr(GGTEXT8) <> "", True, False)
            LblGNum1.Visible = IIf(GSetupArr(GGNUMBER1) <> "", True, False)
            LblGNum2.Visible = IIf(GSetupArr(GGNUMBER2) <> "", True, False)
            LblGNum3.Visible = IIf(GSetupArr(GGNUMBER3) <> "", True, False)
            LblGNum4.Visible = IIf(GSetupArr(GGNUMBER4) <> "", True, False)
            LblGDate1.Visible = IIf(GSetupArr(GGDATE1) <> "", True, False)
            LblGDate2.Visible = IIf(GSetupArr(GGDATE2) <> "", True, False)
            TxtGText1.Visible = IIf(GSetupArr(GGTEXT1) <> "", True, False)
            TxtGText2.Visible = IIf(GSetupArr(GGTEXT2) <> "", True, False)
            TxtGText3.Visible = IIf(GSetupArr(GGTEXT3) <> "", True, False)
            TxtGText4.Visible = IIf(GSetupArr(GGTEXT4) <> "", True, False)
            TxtGText5.Visible = IIf(GSetupArr(GGTEXT5) <> "", True, False)
            TxtGText6.Visible = IIf(GSetupArr(GGTEXT6) <> "", True, False)
            TxtGText7.Visible = IIf(GSetupArr(GGTEXT7) <> "", True, False)
            TxtGText8.Visible = IIf(GSetupArr(GGTEXT8) <> "", True, False)
            TxtGNum1.Visible = IIf(GSetupArr(GGNUMBER1) <> "", True, False)
            TxtGNum2.Visible = IIf(GSetupArr(GGNUMBER2) <> "", True, False)
            TxtGNum3.Visible = IIf(GSetupArr(GGNUMBER3) <> "", True, False)
            TxtGNum4.Visible = IIf(GSetupArr(GGNUMBER4) <> "", True, False)
            DtGDate1.Visible = IIf(GSetupArr(GGDATE1) <> "", True, False)
            DtGDate2.Visible = IIf(GSetupArr(GGDATE2) <> "", True, False)
        Catch

        End Try
      
    End Sub

    ''' <summary>
    ''' Copies the header checkbox state into the DgMARK cell of each row. An empty grid runs no
    ''' loops.
    ''' </summary>
    Private Sub ChkAll_CheckedChanged(sender As Object, e As System.EventArgs) Handles chkAll.CheckedChanged
        Dim I As Integer

        For I = 0 To DGrdLst.RowCount - 1
            DGrdLst.Item(DgMARK.Name, I).Value = chkAll.Checked
        Next
    End Sub

   

    ''' <summary>
    ''' The allowed range runs from 1 April of CurrYear to 31 March of the next year. Because +
    ''' binds tighter than &amp;, CurrYear + 1 is worked out before it is joined to the text. For a
    ''' CurrYear of N, the range ends on "31/03/" followed by N+1.
    ''' </summary>
    Private Sub DtDATE_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles DtDATE.Leave

        If DateModule.IsValidDate(DtDATE.Text, "01/04/" & CurrYear, "31/03/" & CurrYear + 1) = False Then
            ' Sending focus back to DtDATE keeps the user in the field until the date falls inside
            ' the range.
            DtDATE.Focus()
            Exit Sub
        End If
    End Sub

End Class
End Namespace
