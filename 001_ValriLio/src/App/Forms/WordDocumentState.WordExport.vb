' RunWordExport opens a new Word instance and calls A once for each checked row of grid BS.d. If
' no row was checked, or rows were skipped, it calls A once with DataHelpers.agmj. It then sets
' captions on form Bq, closes the documents and quits Word. It returns True even when the outer
' handler caught an error.
Imports System.Reflection
Imports Newtonsoft.Json
Imports System.Runtime.InteropServices
Imports System.Timers
Imports System.Security.Cryptography
Imports Localization

Namespace App.Forms
Partial Module WordDocumentState


    Public Function RunWordExport(ByVal flag As Boolean, Optional ByVal alternate As Boolean = False, Optional ByVal skipSelectedRows As Boolean = False) As Object
        Try
            Dim totalA As Double = 0
            Dim totalB As Double = 0
            Dim counter As Integer = 0
            Dim int_found As Integer = 0
            Dim int_DBType As String = StringTable.A()
            Dim int_SheetIndex As Integer = 1
            _wordApplication = New Microsoft.Office.Interop.Word.Application
            _wordDocuments = _wordApplication.Documents
            ' aeqm becomes True only when DataHelpers.TargetObject(DataHelpers.CD) equals 1.
            My.Forms.BS.aeqm = IIf(DataHelpers.TargetObject(DataHelpers.CD) = 1, True, False)
            Dim i As Integer
            If Not skipSelectedRows Then
                For i = 0 To My.Forms.BS.d.RowCount - 1
                    Try
                        ' If one row fails, a message naming that row index appears and the loop
                        ' moves on to the next row.
                        If My.Forms.BS.d(My.Forms.BS.DE.Name, i).Value Then int_found = 1 : A(flag, i, alternate)
                    Catch
                        MsgBox(StringTable.StringAt33028() & Err.Description, MsgBoxStyle.Critical, StringTable.GetCachedString7870() & i)
                    End Try
                Next
            End If
            ' This fallback sets int_found to 1, so once it runs, the no-rows message below can no
            ' longer appear.
            If int_found = 0 Then A(flag, DataHelpers.agmj, alternate) : My.Forms.Bq.Bc.Text = DataHelpers.agmk : int_found = 1
            ' Only the last suffix depends on alternate; the rest of the caption text is the same
            ' in both cases.
            If alternate Then My.Forms.Bq.C.Text = DataHelpers.agke & StringTable.GetString1043() & ReportHelpers.PrefixText & StringTable.GetCachedString2906() Else My.Forms.Bq.C.Text = DataHelpers.agke & StringTable.GetString1043() & ReportHelpers.PrefixText & StringTable.LookupString15225()

            If int_found = 0 Then MsgBox(StringTable.CachedString29166(), vbInformation)
            Try : _wordDocuments.Close() : Catch : End Try


            ' Quit(False) closes Word without saving any open changes.
            _wordApplication.Quit(False)
            _wordApplication = Nothing

        Catch
            MsgBox(StringTable.StringAt33029() & Err.Description)
        End Try
        Return True
    End Function

End Module
End Namespace
