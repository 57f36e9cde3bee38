Imports System.Data.OleDb

Namespace ValriLio
''' <summary>
''' The e-way bill portal client: for option 13 (consolidated e-way bill) it sends the consolidated
''' bill's JSON (EWayModule.CEWBJSONFile of the bill list in xValue(3)) to the portal address set for
''' this machine (eWayPortal.txt beside the program) and returns the consolidated bill number and date
''' of the portal's answer in RetValueArr. xValue holds user id, password, GSTIN and the bill list.
''' </summary>
Public Class EWBOnline
    Inherits System.Windows.Forms.Form

    Public xValue As New ArrayList
    Public EWayToolFlag As Boolean
    Public eOption As Integer
    Public RetValueArr As New ArrayList

    Public Sub New()
        Me.Text = "E-WAY BILL PORTAL"
        Me.StartPosition = FormStartPosition.CenterScreen
        Me.Size = New Size(360, 120)
        Me.Controls.Add(New Label With {.Text = "PLEASE WAIT - E-WAY BILL PORTAL ...", .Location = New Point(12, 20), .AutoSize = True})
    End Sub

    Private Sub EWBOnline_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        RetValueArr.Clear()
        Try
            Dim xUrlFile As String = Application.StartupPath & "\eWayPortal.txt"
            If Not My.Computer.FileSystem.FileExists(xUrlFile) Then
                MsgBox("E-Way bill portal address is not set (eWayPortal.txt) !", MsgBoxStyle.Exclamation)
            ElseIf eOption = 13 Then
                Dim xJson As String = CEWBJSONFile(xValue(3))
                Dim xUrl As String = My.Computer.FileSystem.ReadAllText(xUrlFile).Trim.TrimEnd("/"c) & "/consolidated?gstin=" & xValue(2)
                Using xClient As New Net.WebClient
                    xClient.Credentials = New Net.NetworkCredential(CStr(xValue(0)), CStr(xValue(1)))
                    Dim xAnswer As Hashtable = (New JsonParse).GetFirstObject(System.Text.Encoding.UTF8.GetString(xClient.UploadData(xUrl, "POST", My.Computer.FileSystem.ReadAllBytes(xJson))))
                    If Not IsNothing(xAnswer) AndAlso xAnswer("cEwbNo") & "" <> "" Then
                        RetValueArr.Add(xAnswer("cEwbNo").ToString) : RetValueArr.Add(xAnswer("cEwbDate") & "")
                    Else
                        MsgBox("E-Way bill portal : " & If(IsNothing(xAnswer), "no answer", xAnswer("message") & ""), MsgBoxStyle.Exclamation)
                    End If
                End Using
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "E-Way bill portal")
        End Try
        Me.Close()
    End Sub
End Class

''' <summary>Keeps the e-way bill number and date the portal gave in the bill's row.</summary>
Module EWayDetail
    Public Sub UpdatEwayBillDetail(ByVal xCon As OleDbConnection, ByVal xTabId As Integer, ByVal xEwbNo As String, ByVal xEwbDate As String, ByVal xTable As String, ByVal xFlag As Boolean)
        Dim Cmd As New OleDbCommand("UPDATE " & xTable & " SET EBILLNO = ?, EBILLDATESTR = ?, EBILLDATE = ? WHERE TABID = ?", xCon)
        Cmd.Parameters.AddWithValue("?", xEwbNo)
        Cmd.Parameters.AddWithValue("?", xEwbDate)
        Cmd.Parameters.AddWithValue("?", Val(SetDateInSaveFormat(xEwbDate)))
        Cmd.Parameters.AddWithValue("?", xTabId)
        Cmd.ExecuteNonQuery()
        Cmd.Dispose()
    End Sub
End Module
End Namespace
