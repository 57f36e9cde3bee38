' Helpers for a GST export form: turning a goods row into a quantity, mapping state names and
' note-reason codes to export labels, and two buttons that open the exported file or its folder.
' The shared functions read only their arguments, apart from one setup flag, so they can be called
' without a form instance.
Imports System.Data.OleDb
Namespace ValriLio
Partial Public Class GEXPORTG4
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Multiplies qty by each SIZE column that is non-null and positive, then divides by PERQ when
    ''' the setup flag is "Y" and PERQ is positive. Example: qty 10, SIZE1 2, SIZE2 null, SIZE3 0,
    ''' PERQ 4 gives 10*2/4 = 5.
    ''' </summary>
    Public Shared Function GetTotalQty(GoodDr As OleDbDataReader) As Double
        ' This conversion sits outside the Try, so a qty that cannot convert raises an error to
        ' the caller.
        Dim TotQty As Double = CDbl(GoodDr!qty)
        ' Any error inside stops the remaining adjustments silently, leaving whatever product was
        ' reached so far.
        Try
            If Not IsDBNull(GoodDr!SIZE1) AndAlso GoodDr!SIZE1 > 0 Then TotQty = TotQty * GoodDr!SIZE1
            If Not IsDBNull(GoodDr!SIZE2) AndAlso GoodDr!SIZE2 > 0 Then TotQty = TotQty * GoodDr!SIZE2
            If Not IsDBNull(GoodDr!SIZE3) AndAlso GoodDr!SIZE3 > 0 Then TotQty = TotQty * GoodDr!SIZE3
            'IF PACKWISE QTY THEN
            If GstTool.GSetupArr(GstTool.GPERQ) = "Y" AndAlso Not IsDBNull(GoodDr!PERQ) AndAlso GoodDr!PERQ > 0 Then TotQty = TotQty / GoodDr!PERQ
        Catch
        End Try
        ' Rounded to two decimals only at the end, so intermediate products keep full precision.
        Return Math.Round(TotQty, 2)
    End Function

    ''' <summary>
    ''' Input must match one of these upper-case spellings exactly; anything else returns an empty
    ''' string. Two spellings map to the same code 05.
    ''' </summary>
    Public Shared Function GetGState(xState As String) As String
        GetGState = ""
        Select Case xState
            Case "JAMMU & KASHMIR" : GetGState = "01-Jammu & Kashmir"
            Case "HIMACHAL PRADESH" : GetGState = "02-Himachal Pradesh"
            Case "PUNJAB" : GetGState = "03-Punjab"
            Case "CHANDIGARH" : GetGState = "04-Chandigarh"
            Case "UTTARANCHAL", "UTTARAKHAND" : GetGState = "05-Uttarakhand"
            Case "HARYANA" : GetGState = "06-Haryana"
            Case "DELHI" : GetGState = "07-Delhi"
            Case "RAJASTHAN" : GetGState = "08-Rajasthan"
            Case "UTTAR PRADESH" : GetGState = "09-Uttar Pradesh"
            Case "BIHAR" : GetGState = "10-Bihar"
            Case "SIKKIM" : GetGState = "11-Sikkim"
            Case "ARUNACHAL PRADESH" : GetGState = "12-Arunachal Pradesh"
            Case "NAGALAND" : GetGState = "13-Nagaland"
            Case "MANIPUR" : GetGState = "14-Manipur"
            Case "MIZORAM" : GetGState = "15-Mizoram"
            Case "TRIPURA" : GetGState = "16-Tripura"
            Case "MEGHALAYA" : GetGState = "17-Meghalaya"
            Case "ASSAM" : GetGState = "18-Assam"
            Case "WEST BENGAL" : GetGState = "19-West Bengal"
            Case "JHARKHAND" : GetGState = "20-Jharkhand"
            Case "ORISSA" : GetGState = "21-Odisha"
            Case "CHHATISHGARH" : GetGState = "22-Chhattisgarh"
            Case "MADHYA PRADESH" : GetGState = "23-Madhya Pradesh"
            Case "GUJARAT" : GetGState = "24-Gujarat"
            Case "DAMAN & DIU" : GetGState = "25-Daman & Diu"
            Case "DADRA & NAGAR HAVELI" : GetGState = "26-Dadra & Nagar Haveli"
            Case "MAHARASHTRA" : GetGState = "27-Maharashtra"
            Case "KARNATAKA" : GetGState = "29-Karnataka"
            Case "GOA" : GetGState = "30-Goa"
            Case "LAKHSWADEEP" : GetGState = "31-Lakshdweep"
            Case "KERALA" : GetGState = "32-Kerala"
            Case "TAMILNADU" : GetGState = "33-Tamil Nadu"
            Case "PONDICHERRY" : GetGState = "34-Pondicherry"
            Case "ANDAMAN AND NICOBAR ISLANDS" : GetGState = "35-Andaman & Nicobar Islands"
            Case "TELANGANA" : GetGState = "36-Telangana"
            Case "ANDHRA PRADESH" : GetGState = "37-Andhra Pradesh"
            Case "OTHERS" : GetGState = "97-Other Territory"
        End Select
    End Function

    ''' <summary>
    ''' Launches the configured spreadsheet program on the file named in LblFileNm.
    ''' </summary>
    Private Sub BtnViewFile_Click(sender As Object, e As EventArgs) Handles BtnViewFile.Click
        If My.Computer.FileSystem.FileExists(LblFileNm.Text) Then
            ' SetExcelPath may still leave the path blank, hence the second check before
            ' launching.
            If Tool.ExcelPath.Trim = "" Then Tool.SetExcelPath()
            ' The file name is wrapped in quotes so paths containing spaces reach the program as
            ' one argument.
            If Tool.ExcelPath.Trim <> "" Then Shell(Tool.ExcelPath + " """ + LblFileNm.Text + """", AppWinStyle.NormalFocus)
        Else
            MsgBox(LblFileNm.Text + " ' file not found !")
        End If
    End Sub

    Private Sub btnFileLoc_Click(sender As Object, e As EventArgs) Handles btnFileLoc.Click
        ' Opens Explorer at the report folder, quoted for spaces.
        Shell("explorer """ + Tool.REPORTPATH + """", AppWinStyle.NormalFocus)
    End Sub

    ''' <summary>
    ''' Every branch of the Select assigns a result, so values 2 to 7 get their named reason and any
    ''' other value yields "Others".
    ''' </summary>
    Public Shared Function GetNoteReason(xReasonType As Integer) As String
        GetNoteReason = "07-Others"
        Select Case xReasonType
            Case "2"    'SALES RETURN
                GetNoteReason = "Sales Return"
            Case "3"    'Post Sale Discount
                GetNoteReason = "Post Sale Discount"
            Case "4"
                GetNoteReason = "Deficiency in services"
            Case "5"
                GetNoteReason = "Correction in Invoice"
            Case "6"
                GetNoteReason = "Change in POS"
            Case "7"
                GetNoteReason = "Finalization of Provisional assessment"
            Case Else
                GetNoteReason = "Others"
        End Select
    End Function

End Class
End Namespace
