' Filters and formats data for an export form: it maps upper-case state names to display names,
' decides whether a dated entry falls in the period chosen on the form, and computes a row's total
' quantity. The period test reads the form's radio buttons, combo boxes and date pickers at call
' time, so those controls must be set before it runs. The quantity calculation reads the current
' row of an open OleDbDataReader and may run a further query on structC.Con for each row.
Imports System.Data.OleDb
Imports mySWTOOL.melraRel

Namespace ValriLio
Partial Public Class GExport
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Matching is exact and case-sensitive. Two inputs, UTTARANCHAL and UTTARAKHAND, give the same
    ''' result, and any unmatched name returns an empty string.
    ''' </summary>
    Public Function GetGState(ByVal xState As String) As String
        Dim GState As String = ""
        Select Case xState
            Case "JAMMU & KASHMIR"
                GState = "Jammu & Kashmir"
            Case "HIMACHAL PRADESH"
                GState = "Himachal Pradesh"
            Case "PUNJAB"
                GState = "Punjab"
            Case "CHANDIGARH"
                GState = "Chandigarh"
            Case "UTTARANCHAL", "UTTARAKHAND"
                GState = "Uttarakhand"
            Case "HARYANA"
                GState = "Haryana"
            Case "DELHI"
                GState = "Delhi"
            Case "RAJASTHAN"
                GState = "Rajasthan"
            Case "UTTAR PRADESH"
                GState = "Uttar Pradesh"
            Case "BIHAR"
                GState = "Bihar"
            Case "SIKKIM"
                GState = "Sikkim"
            Case "ARUNACHAL PRADESH"
                GState = "Arunachal Pradesh"
            Case "NAGALAND"
                GState = "Nagaland"
            Case "MANIPUR"
                GState = "Manipur"
            Case "MIZORAM"
                GState = "Mizoram"
            Case "TRIPURA"
                GState = "Tripura"
            Case "MEGHALAYA"
                GState = "Meghalaya"
            Case "ASSAM"
                GState = "Assam"
            Case "WEST BENGAL"
                GState = "West Bengal"
            Case "JHARKHAND"
                GState = "Jharkhand"
            Case "ORISSA"
                GState = "Odisha"
            Case "CHHATISHGARH"
                GState = "Chhattisgarh"
            Case "MADHYA PRADESH"
                GState = "Madhya Pradesh"
            Case "GUJARAT"
                GState = "Gujarat"
            Case "DAMAN & DIU"
                GState = "Daman & Diu"
            Case "DADRA & NAGAR HAVELI"
                GState = "Dadra & Nagar Haveli"
            Case "MAHARASHTRA"
                GState = "Maharashtra"
            Case "KARNATAKA"
                GState = "Karnataka"
            Case "GOA"
                GState = "Goa"
            Case "LAKHSWADEEP"
                GState = "Lakshdweep"
            Case "KERALA"
                GState = "Kerala"
            Case "TAMILNADU"
                GState = "Tamil Nadu"
            Case "PONDICHERRY"
                GState = "Pondicherry"
            Case "ANDAMAN AND NICOBAR ISLANDS"
                GState = "Andaman & Nicobar Islands"
            Case "TELANGANA"
                GState = "Telengana"
            Case "ANDHRA PRADESH"
                GState = "Andhra Pradesh"
            Case "OTHERS"
                GState = "Other Territory"
        End Select
        GetGState = GState
    End Function

    ''' <summary>
    ''' Returns True when annual is selected, when no period option is checked, or when the quarter
    ''' text matches none of the four names.
    ''' </summary>
    Private Function CheckEntry(ByVal xDate As Integer) As Boolean
        CheckEntry = True
        If RdAnnaul.Checked = False Then
            Dim xMonth As Integer = GetMon(CStr(xDate), True)
            If RdMonthly.Checked = True Then
                ' Maps the combo index to a month number with the list starting at April: index 0
                ' gives 0+4=4, index 8 gives 12, index 9 gives 9-8=1, and index 11 gives 3.
                CheckEntry = IIf(xMonth = CboMonth.SelectedIndex + IIf(CboMonth.SelectedIndex > 8, -8, +4), True, False)
            ElseIf RdQtr.Checked = True Then
                ' Quarters follow an April-to-March year, so First is months 4 to 6 and Fourth is
                ' months 1 to 3.
                If CboQrt.Text = "First" Then
                    CheckEntry = IIf(xMonth = 4 Or xMonth = 5 Or xMonth = 6, True, False)
                ElseIf CboQrt.Text = "Second" Then
                    CheckEntry = IIf(xMonth = 7 Or xMonth = 8 Or xMonth = 9, True, False)
                ElseIf CboQrt.Text = "Third" Then
                    CheckEntry = IIf(xMonth = 10 Or xMonth = 11 Or xMonth = 12, True, False)
                ElseIf CboQrt.Text = "Fourth" Then
                    CheckEntry = IIf(xMonth = 1 Or xMonth = 2 Or xMonth = 3, True, False)
                End If
            Else
                If RdPeriod.Checked = True Then
                    ' Both ends are inclusive, and the check compares the entry and both picker
                    ' values as integers.
                    CheckEntry = IIf(xDate >= Me.DtFrom.SetDateInSaveFormat() And xDate <= Me.DtTo.SetDateInSaveFormat(), True, False)
                End If
            End If
        End If
    End Function

    ''' <summary>
    ''' Example: qty 10, SIZE1 2, SIZE2 null, SIZE3 0, PERQ 4 with the setup flag "Y" gives 10*2=20,
    ''' then 20/4=5.
    ''' </summary>
    Private Function GetTotalQty(ByVal GoodDr As OleDbDataReader) As String
        ' This read sits outside the Try, so an error here goes to the caller.
        Dim QTY As Double = GoodDr!qty
        ' Null or non-positive factors are skipped. If a step throws, the empty Catch keeps
        ' whatever product was built so far.
        Try
            If Not IsDBNull(GoodDr!SIZE1) AndAlso GoodDr!SIZE1 > 0 Then QTY *= GoodDr!SIZE1
            If Not IsDBNull(GoodDr!SIZE2) AndAlso GoodDr!SIZE2 > 0 Then QTY *= GoodDr!SIZE2
            If Not IsDBNull(GoodDr!SIZE3) AndAlso GoodDr!SIZE3 > 0 Then QTY *= GoodDr!SIZE3
            If GSetupArr(GPERQ) = "Y" AndAlso Not IsDBNull(GoodDr!PERQ) AndAlso GoodDr!PERQ > 0 Then QTY /= GoodDr!PERQ
        Catch

        End Try

        If ChkPrintServQ.Checked = False Then
            ' While the checkbox is clear, any goods record whose GTYPE equals 1 produces an empty
            ' string instead of the quantity.
            If GetValue(structC.Con, "SELECT GTYPE FROM GGOODS WHERE SRNO = " & GoodDr!GOODS, True) = 1 Then
                Return ""
            Else
                Return QTY.ToString
            End If
        Else
            Return QTY.ToString
        End If
    End Function
End Class
End Namespace
