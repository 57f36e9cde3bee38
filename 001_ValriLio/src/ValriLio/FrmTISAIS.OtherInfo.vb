' Shows the AIS other-detail view. The button runs CallAIS for it, then fills the category combo
' with distinct categories for this year and assessee, headed by "All". Picking a category reruns
' CallAIS with the current OptFlag.
Imports Newtonsoft.Json
Imports System.Data.OleDb
Imports System.Security.Cryptography.X509Certificates
Namespace ValriLio
Partial Public Class FrmTISAIS
    Inherits System.Windows.Forms.Form

    '-----------------------------------------------------------------------
    Private Sub BtnAISotherInfo_Click(sender As Object, e As EventArgs) Handles BtnAISotherInfo.Click
        CallAIS(AIS_OTHERINFO, "AIS - OTHER DETAIL")
        Call Tool.FillList(Tool.structCQ.Con, "SELECT DISTINCT InfCate FROM TISAISMast WHERE CYEAR=" & Tool.AssYear & " AND ASSID=" & AssId & " AND TAFlag=" & AISDATA & " AND OptFlag=" & AIS_OTHERINFO, CboInfoCd, False)
        ' "All" sits at index 0, ahead of the queried categories.
        Call CboInfoCd.Items.Insert(0, "All")
        ' If this changes the selection, SelectedIndexChanged fires and CallAIS runs again.
        CboInfoCd.SelectedIndex = 0
    End Sub
    '--------------
    Private Sub CboInfoCd_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CboInfoCd.SelectedIndexChanged
        Call CallAIS(OptFlag, "")
    End Sub
End Class
End Namespace
