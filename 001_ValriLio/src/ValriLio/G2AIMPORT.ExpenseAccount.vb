' Lists expense accounts from the BALANCE table, sorted by party name, and shows the expense
' detail label and confirm checkbox only while the expand flag is checked.
Imports System.Data.OleDb

Namespace ValriLio
Partial Public Class G2AIMPORT
    Inherits System.Windows.Forms.Form

#Region "methods"


#Region "Expnad account"
    Private Sub FillExpendAc()
        Try
            DgExpAc.Items.Clear()
            ' Of the selected columns, only PARTYNM and SRNO are read below.
            Dim cmd As New OleDbCommand("SELECT PARTYNM,TYPE,PARTYPTY,GSTNO,CLBAL,PAREA,PCITY,SRNO FROM BALANCE WHERE TYPE=" & Transactions.T_EXPENSE & " ORDER BY PARTYNM", Tool.structY.Con)
            Dim dR As OleDbDataReader = cmd.ExecuteReader
            While dR.Read
                ' Each item is the name run through AutoRunK.padright with width 100 and a space,
                ' followed by SRNO.
                DgExpAc.Items.Add(AutoRunK.padright(dR.Item("PARTYNM").ToString, 100, " "c) & dR.Item("SRNO"))
            End While
            Tool.DisposeCmd(cmd, dR, Nothing)
        Catch ex As Exception
            System.Windows.Forms.MessageBox.Show(ex.Message)
        End Try
    End Sub
    Private Sub ChkExpndFlag_CheckedChanged(sender As Object, e As EventArgs) Handles ChkExpndFlag.CheckedChanged
        LblExpAcDet.Visible = ChkExpndFlag.Checked
        ChkConfirmDg.Visible = ChkExpndFlag.Checked
    End Sub

#End Region


#End Region

End Class

End Namespace
