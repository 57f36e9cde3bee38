' Copies the form's stored values into labels, then lets event handlers copy that label text into
' the editable controls. PopulateAllControls writes the _extraValue fields and chosen elements of
' _extraList1 to _extraList4 into labels through CStr. The Load handlers read only those labels,
' never the fields, except LoadHeaderFields. PopulateAllControls must therefore run before the
' Load handlers, or they copy whatever text the labels hold at that moment.
Namespace App.Forms
Partial Public Class OptionsForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Repeats the header assignments made in PopulateAllControls, so the three labels pick up
    ''' changed field values without a full repopulate.
    ''' </summary>
    Private Sub LoadHeaderFields(sender As Object, e As EventArgs)
        GetLabel102.Text = CStr(_extraValue2)
        GetLabel9.Text = CStr(_extraValue3)
        GetLabel8.Text = CStr(_extraValue4)
    End Sub

    ''' <summary>
    ''' Reads labels that PopulateAllControls fills from _extraValue5 to _extraValue7.
    ''' </summary>
    Private Sub LoadFilterTextBoxes(sender As Object, e As EventArgs)
        TextBoxEleven.Text = GetLabel39.Text
        DateOne.Text = GetLabel38.Text
        GetTextInput1.Text = GetLabel40.Text
    End Sub

    Private Sub LoadItemTextBoxes(sender As Object, e As EventArgs)
        GetTextEntry01.Text = GetLabel5.Text
        TextBoxSeventeen.Text = GetLabel4.Text
        TextBoxSixteen.Text = GetLabel3.Text
        GetSelectorList02.Text = GetLabel2.Text
        GetSelectorList03.Text = GetLabel56.Text
        GetTextEntry03.Text = GetLabel55.Text
        TextBoxEighteen.Text = GetLabel54.Text
    End Sub

    ''' <summary>
    ''' The selector and entries take text from labels filled from _extraList2 elements 1, 3 and 4.
    ''' </summary>
    Private Sub LoadFilterCheckStates(sender As Object, e As EventArgs)
        GetSelectorList07.Text = GetLabel27.Text
        GetDateEntry04.Text = GetLabel25.Text
        GetTextEntry11.Text = GetLabel24.Text
        ' A box is cleared only when its label text equals LicenseManager.FieldNames.A(), and any
        ' other text checks it. For example, _extraList2(7) reaches GetLabel33 and then sets
        ' GetOptionCheck05.
        GetOptionCheck05.Checked = CBool(IIf(GetLabel33.Text <> LicenseManager.FieldNames.A(), True, False))
        GetOptionCheck04.Checked = CBool(IIf(GetLabel30.Text <> LicenseManager.FieldNames.A(), True, False))
        GetOptionCheck03.Checked = CBool(IIf(GetLabel29.Text <> LicenseManager.FieldNames.A(), True, False))
        GetOptionCheck02.Checked = CBool(IIf(GetLabel28.Text <> LicenseManager.FieldNames.A(), True, False))
    End Sub

    Private Sub LoadSecondaryTextBoxes(sender As Object, e As EventArgs)
        GetSelectorList06.Text = GetLabel14.Text
        GetDateEntry03.Text = GetLabel12.Text
        GetTextEntry08.Text = GetLabel11.Text
        GetTextEntry05.Text = GetCaptionLabel22.Text
    End Sub

    ''' <summary>
    ''' These sources come from _extraList4 elements 1, 3 and 4, and GetCaptionLabel20 from element
    ''' 7.
    ''' </summary>
    Private Sub LoadTertiaryTextBoxes(sender As Object, e As EventArgs)
        GetSelectorList05.Text = GetLabel173.Text
        GetDateEntry02.Text = GetLabel06.Text
        GetTextEntry06.Text = GetLabel03.Text
        GetTextEntry04.Text = GetCaptionLabel20.Text
    End Sub

    ''' <summary>
    ''' Indexes begin at 1 and skip some positions. Each index used must exist in its list, or the
    ''' read throws before any later label is set.
    ''' </summary>
    Private Sub PopulateAllControls()
        GetLabel142.Text = CStr(_extraValue1)
        GetLabel102.Text = CStr(_extraValue2)
        GetLabel9.Text = CStr(_extraValue3)
        GetLabel8.Text = CStr(_extraValue4)
        GetLabel39.Text = CStr(_extraValue5)
        GetLabel38.Text = CStr(_extraValue6)
        GetLabel40.Text = CStr(_extraValue7)
        ' CStr throws InvalidCastException for an element it cannot convert, which stops the
        ' remaining assignments.
        GetLabel5.Text = CStr(_extraList1(1))
        GetLabel4.Text = CStr(_extraList1(2))
        GetLabel3.Text = CStr(_extraList1(3))
        GetLabel2.Text = CStr(_extraList1(4))
        GetLabel56.Text = CStr(_extraList1(5))
        GetLabel55.Text = CStr(_extraList1(6))
        GetLabel54.Text = CStr(_extraList1(7))
        GetLabel53.Text = CStr(_extraList1(8))
        GetLabel52.Text = CStr(_extraList1(9))
        GetLabel27.Text = CStr(_extraList2(1))
        GetLabel26.Text = CStr(_extraList2(2))
        GetLabel25.Text = CStr(_extraList2(3))
        GetLabel24.Text = CStr(_extraList2(4))
        GetLabel23.Text = CStr(_extraList2(6))
        GetLabel33.Text = CStr(_extraList2(7))
        GetLabel30.Text = CStr(_extraList2(11))
        GetLabel29.Text = CStr(_extraList2(15))
        GetLabel28.Text = CStr(_extraList2(18))
        GetCaptionLabel27.Text = CStr(_extraList3(9))
        GetCaptionLabel26.Text = CStr(_extraList3(13))
        GetCaptionLabel25.Text = CStr(_extraList3(17))
        GetCaptionLabel24.Text = CStr(_extraList3(20))
        GetLabel14.Text = CStr(_extraList3(1))
        GetLabel13.Text = CStr(_extraList3(2))
        GetLabel12.Text = CStr(_extraList3(3))
        GetLabel11.Text = CStr(_extraList3(4))
        GetLabel10.Text = CStr(_extraList3(6))
        GetCaptionLabel22.Text = CStr(_extraList3(7))
        GetLabel173.Text = CStr(_extraList4(1))
        GetLabel04.Text = CStr(_extraList4(2))
        GetLabel06.Text = CStr(_extraList4(3))
        GetLabel03.Text = CStr(_extraList4(4))
        GetLabel02.Text = CStr(_extraList4(6))
        GetCaptionLabel20.Text = CStr(_extraList4(7))
    End Sub

    ''' <summary>
    ''' This handler only hides GetGroupPanel2.
    ''' </summary>
    Private Sub HideDetailPanel(sender As Object, e As EventArgs)
        GetGroupPanel2.Visible = False
    End Sub
End Class
End Namespace
