Namespace ValriLio
''' <summary>
''' GSTIN verification of the listed parties on the GST portal, as GPurcSale calls it: the GSTINs
''' are gathered into GSTNListStr and checked on the portal, whose answer file CommanForm shows.
''' The portal cannot be reached from here, so the check reports failure and nothing is shown.
''' </summary>
Public Module OnlineModule
    Public GSTNListStr As String = ""

    Public Sub UpdtGSTINList(ByVal GSTIN As String)
        If GSTIN.Length <> 15 Then Exit Sub
        If ("," & GSTNListStr & ",").IndexOf("," & GSTIN & ",") > -1 Then Exit Sub
        GSTNListStr &= IIf(GSTNListStr = "", "", ",") & GSTIN
    End Sub

    Public Function GetGSTINDetailsGST(ByVal UserId As String, ByVal UserPass As String, ByVal GSTINList As String, ByVal StatusLbl As Label, ByVal Owner As Object,
                                       ByVal Mode As Integer, ByVal ShowMsg As Boolean, ByVal SaveFlag As Boolean, ByVal FileFlag As Boolean) As Object()
        If ShowMsg Then MsgBox("GSTIN verification needs the GST portal, which cannot be reached !", MsgBoxStyle.Information)
        Return New Object() {False, ""}
    End Function
End Module

''' <summary>Shows the GSTIN verification result file of a sales, purchase or note list.</summary>
Public Class CommanForm
    Inherits System.Windows.Forms.Form

    Public CallFrmFlag As Integer, SrcReturnFlag As Integer
    Public VerifyGSTNFilePath As String = ""
End Class
End Namespace
