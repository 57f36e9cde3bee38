' Builds one field value from a row of values according to a setup array, which can rearrange it
' into three slash-joined pieces. It also switches back from the grid panel to the main panel,
' opens the format form with this form disabled, and fills MapFileNmArr with mapping file names
' suffixed by a numeric id.
Imports myGTOOLS.FuncGlobal
Imports myGTOOLS.FuncRead
Imports mySWTOOL.melraRel.MyDataGrid
Imports mySWTOOL.melraRel.MyTextBox
Imports mySWTOOL.melraRel.MyButton
Imports mySWTOOL.melraRel.MyComboBox

Namespace ValriLio
Partial Public Class GImport
    Inherits System.Windows.Forms.Form

    Public MapFileNmArr() As String

    ''' <summary>
    ''' Index 0 of xiSetupArr must be "Y" and index 1 is a 1-based column, so {"Y",3} returns
    ''' ValueArr(2) trimmed. An exception leaves "" or the trimmed value.
    ''' </summary>
    Private Function GetFrmValue(ValueArr, xiSetupArr) As String
        GetFrmValue = ""

        Try
            If xiSetupArr(0) = "Y" Then
                If xiSetupArr(1) > 0 Then
                    GetFrmValue = ValueArr(xiSetupArr(1) - 1).ToString.Trim

                    Try
                        If xiSetupArr.Length = 8 Then
                            ' Pairs (2,3), (4,5) and (6,7) are Mid start and length, so "20240115"
                            ' with 7,2,5,2,1,4 gives "15/01/2024".
                            GetFrmValue = Mid(GetFrmValue, xiSetupArr(2), xiSetupArr(3)) & "/" & Mid(GetFrmValue, xiSetupArr(4), xiSetupArr(5)) & "/" & Mid(GetFrmValue, xiSetupArr(6), xiSetupArr(7))
                        End If
                    Catch
                    End Try
                End If
            End If
        Catch
        End Try
    End Function
    Private Sub BtnImpBack_Click(sender As Object, e As EventArgs) Handles BtnImpBack.Click
        PnlGrid.Visible = False
        PnlImpMain.Enabled = True
        BtnIBrw.Focus()
    End Sub
    Private Sub BtnFormat_Click(sender As Object, e As EventArgs) Handles BtnFormat.Click
        Me.Enabled = False

        ' The flag is copied before Show so ImpFormat has it when it opens.
        ImpFormat.iOptFlag = iOptFlag
        ImpFormat.Show()
    End Sub
    Public Sub SetPIMapFileNmArr(Optional ByVal xFmId As Integer = -1)
        ReDim MapFileNmArr(2)
        ' With the default id -1 this gives "INVTYPE-1.TXT".
        MapFileNmArr(0) = "INVTYPE" & xFmId & ".TXT"
        MapFileNmArr(1) = "IPREGTYPE" & xFmId & ".TXT"
        MapFileNmArr(2) = "IREVCHRG" & xFmId & ".TXT"
    End Sub
    Public Sub SetBankMapFileNmArr(Optional ByVal xFmId As Integer = -1)
        ' ReDim(1) makes two slots, but only index 0 is filled and index 1 stays Nothing.
        ReDim MapFileNmArr(1)
        MapFileNmArr(0) = "BDBCR" & xFmId & ".TXT"
    End Sub
    Public Sub SetPartyMapFileNmArr(Optional ByVal xFmId As Integer = -1)
        ReDim MapFileNmArr(1)
        MapFileNmArr(0) = "LPREGTYPE" & xFmId & ".TXT"
    End Sub
End Class
End Namespace
