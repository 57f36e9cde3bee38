' When the company's group-party setting is "Y", copies the party being saved into every other
' company of the same group. It reads those companies from COMPANY, opens each one's ACCDATA.mdb
' and, if it exists, that company's current-year ACCYEAR.mdb, then passes both connections and any
' matching party SRNO to SavePartyRecord.
Imports System.Data.OleDb
Imports mySWTOOL
Imports MyGTOOL
Imports MyGTOOL.Tool
Imports MyGTOOL.MyDataGridView
Imports System.Drawing.Printing
Namespace ValriLio
Partial Public Class Party
    Inherits System.Windows.Forms.Form

    Private Sub GroupPartyRecord()
        If CompArr(CGROUPUPARTY) = "Y" Then
            ' When CCTYPEID is 1 the flag starts True, so no PCODE is generated from another
            ' company.
            Dim blnFlag As Boolean = IIf(CompArr(CCTYPEID) = 1, True, False)
            Dim mdb As New MyDatabase
            Dim pID As Integer = 0
            ' The current company is excluded, and ORDER BY CTYPE fixes which company is opened
            ' first and so supplies a new PCODE.
            structM.Cmd = New OleDbCommand("SELECT * FROM COMPANY WHERE SRNO <> " & CompanyID & " AND GGROUP = " & CompArr(CGROUPID) & " ORDER BY CTYPE", structM.Con)
            structM.Dr = structM.Cmd.ExecuteReader()
            While structM.Dr.Read
                Try
                    If My.Computer.FileSystem.FileExists(DATAPATH & "\" & structM.Dr("SRNO") & "\ACCDATA.mdb") Then
                        mdb.OpenConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & DATAPATH & "\" & structM.Dr("SRNO") & "\ACCDATA.mdb;Jet OLEDB:Database Password=" & MstrPswd)
                        Dim cmdDB As New MyDatabase
                        Try
                        DBQuery(mdb.Con, "ALTER TABLE PARTY ADD COLUMN PCODE NUMBER", False, True, "")  'ONLY FIRST TIME
                        If blnFlag = False And ModifyFlag = False Then
                            ' The new code is one above the first opened company's highest PCODE,
                            ' e.g. MAX 41 gives 42; setting blnFlag keeps that code for later
                            ' companies.
                            txtPCode.Text = GetValue(mdb.Con, "SELECT MAX(PCODE) FROM PARTY", False) + 1
                            blnFlag = True
                        End If
                        ' A party counts as existing only when both PCODE and name match; doubled
                        ' quotes let names like O'Neil match.
                        If txtPCode.Value > 0 Then pID = Val(GetValue(mdb.Con, "SELECT SRNO FROM Party WHERE PCODE = " & txtPCode.Value & " AND NAME='" & TxtAccNAME.Text.Trim.Replace("'", "''") & "'", False))
                        If My.Computer.FileSystem.FileExists(DATAPATH & "\" & structM.Dr("SRNO") & "\" & CurrYear & "\ACCYEAR.mdb") Then cmdDB.OpenConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & DATAPATH & "\" & structM.Dr("SRNO") & "\" & CurrYear & "\ACCYEAR.mdb;Jet OLEDB:Database Password=" & MstrPswd)
                        SavePartyRecord(mdb.Con, cmdDB.Con, pID)
                        Finally
                        ' Both connections close even if saving throws; the outer Catch then
                        ' reports that company and the loop moves on.
                        mdb.DisposeConnection(mdb)
                        cmdDB.DisposeConnection(cmdDB)
                        End Try
                    End If
                Catch ex As Exception
                    MsgBox("Party record could not be saved for company " & structM.Dr("SRNO") & ": " & ex.Message, MsgBoxStyle.Exclamation)
                End Try
            End While
            DisposeCmd(structM.Cmd, structM.Dr, Nothing)
        End If
    End Sub
End Class
End Namespace
