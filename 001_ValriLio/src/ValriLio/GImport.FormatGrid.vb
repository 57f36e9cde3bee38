' Builds the rows of the import preview grid on the GImport form and handles its exit and
' format-selection controls. FillGrid adds one row to DGrdLst per call. Depending on iOptFlag, it
' fills the party, goods or invoice column set. Each cell comes from ValueArr through GetFrmValue,
' using the slot that iSetupArr holds at a field index. In invoice mode, a short date text is
' rewritten as day/month/year with a four-digit year. The exit button first leaves the grid panel
' through BtnImpBack_Click before it closes the form, and choosing a format copies a fixed slice
' of its text into TxtRStart.
Namespace ValriLio
Partial Public Class GImport
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Field indexes into iSetupArr for the invoice layout. ISRNO is also read by the party and
    ''' goods branches, and in invoice mode its value goes to INVNO. The number passed to
    ''' iSetupArr.Item decides which source value lands in each cell, not the grid column name.
    ''' </summary>
    Private Const ISRNO As Integer = 1
    Private Const IINVDATE As Integer = 2
    Private Const IINVTYPE As Integer = 3
    Private Const IIPARTYNM As Integer = 4
    Private Const IIPGSTIN As Integer = 5
    Private Const IIPREGTYPE As Integer = 6
    Private Const IIPSTATE As Integer = 7
    Private Const IIREVCHRG As Integer = 8
    Private Const IIAMOUNT As Integer = 9
    Private Const IIREMARK As Integer = 10
    Private Const IIGNAME As Integer = 11
    Private Const IIGSTYPE As Integer = 12
    Private Const IIGUNIT As Integer = 13
    Private Const IIGQTY As Integer = 14
    Private Const IIGRATE As Integer = 15
    Private Const IIGSTRATE As Integer = 16
    Private Const IIGDISCAMT As Integer = 17
    Private Const IIGDISCRATE As Integer = 18
    Private Const IIGCESSAMT As Integer = 19
    Private Const IIGCESSRATE As Integer = 20
    Private Const IIGHSNCD As Integer = 21
    Private Const IIAPRATE As Integer = 22
    Private Const IIPARTYCT As Integer = 23
    Private Const IIGSGSTRATE As Integer = 24
    Private Const IIGCGSTRATE As Integer = 25
    Private Const IIGIGSTRATE As Integer = 26

    ''' <summary>
    ''' Adds exactly one row per call, even when iOptFlag matches none of the branches; in that case
    ''' the row stays empty. Any exception is caught at the end and shown in a message box. Because
    ''' the row is added first, a failure partway leaves a partly filled row in the grid.
    ''' </summary>
    Private Sub FillGrid(ByVal ValueArr As Object)
        Try
            DGrdLst.Rows.Add(1)
            ' Index of the last grid row, taken as the row just added; every cell write below
            ' targets it.
            Dim MRowsCount As Integer = DGrdLst.Rows.Count - 1
            ' Party layout for the "S" and "C" modes.
            If iOptFlag = "S" Or iOptFlag = "C" Then
                DGrdLst("PSRNO", MRowsCount).Value = GetFrmValue(ValueArr, iSetupArr.Item(ISRNO))
                DGrdLst("PNAME", MRowsCount).Value = GetFrmValue(ValueArr, iSetupArr.Item(INAME))
                DGrdLst("PGSTIN", MRowsCount).Value = GetFrmValue(ValueArr, iSetupArr.Item(IGSTIN))
                DGrdLst("PPAN", MRowsCount).Value = GetFrmValue(ValueArr, iSetupArr.Item(IPAN))
                DGrdLst("PMOB", MRowsCount).Value = GetFrmValue(ValueArr, iSetupArr.Item(IMOBILENO))
                DGrdLst("PEMAIL", MRowsCount).Value = GetFrmValue(ValueArr, iSetupArr.Item(IEMAILID))
                DGrdLst("PADD1", MRowsCount).Value = GetFrmValue(ValueArr, iSetupArr.Item(IADDR1))
                DGrdLst("PADD2", MRowsCount).Value = GetFrmValue(ValueArr, iSetupArr.Item(IADDR2))
                DGrdLst("PAREA", MRowsCount).Value = GetFrmValue(ValueArr, iSetupArr.Item(IAREA))
                DGrdLst("PCITY", MRowsCount).Value = GetFrmValue(ValueArr, iSetupArr.Item(ICITY))
                DGrdLst("PSTATE", MRowsCount).Value = GetFrmValue(ValueArr, iSetupArr.Item(ISTATE))
                DGrdLst("PPIN", MRowsCount).Value = GetFrmValue(ValueArr, iSetupArr.Item(IPINCODE))
                DGrdLst("PSTD", MRowsCount).Value = GetFrmValue(ValueArr, iSetupArr.Item(ISTD))
                DGrdLst("PPHONE", MRowsCount).Value = GetFrmValue(ValueArr, iSetupArr.Item(IPHONE))
                DGrdLst("PCPERSON", MRowsCount).Value = GetFrmValue(ValueArr, iSetupArr.Item(ICONTACTPERSON))
                DGrdLst("PVID", MRowsCount).Value = GetFrmValue(ValueArr, iSetupArr.Item(IVENDORID))
                DGrdLst("PGSTRTYPE", MRowsCount).Value = GetFrmValue(ValueArr, iSetupArr.Item(IGSTRETTYPE))
                DGrdLst("POPBALANCE", MRowsCount).Value = GetFrmValue(ValueArr, iSetupArr.Item(IPOPBALANCE))
            ElseIf iOptFlag = "G" Then
                DGrdLst("GSRNO", MRowsCount).Value = GetFrmValue(ValueArr, iSetupArr.Item(ISRNO))
                DGrdLst("GTYPE", MRowsCount).Value = GetFrmValue(ValueArr, iSetupArr.Item(IGTYPE))
                DGrdLst("GNAME", MRowsCount).Value = GetFrmValue(ValueArr, iSetupArr.Item(IGNAME))
                DGrdLst("GHSNCD", MRowsCount).Value = GetFrmValue(ValueArr, iSetupArr.Item(IGHSNCD))
                DGrdLst("GSTRate", MRowsCount).Value = GetFrmValue(ValueArr, iSetupArr.Item(IGSTRATE))
                DGrdLst("GMARP", MRowsCount).Value = GetFrmValue(ValueArr, iSetupArr.Item(IGMRP))
                DGrdLst("GPURCRT", MRowsCount).Value = GetFrmValue(ValueArr, iSetupArr.Item(IGPURCHRT))
                DGrdLst("GSALERT", MRowsCount).Value = GetFrmValue(ValueArr, iSetupArr.Item(IGSALERT))
                DGrdLst("GUNIT", MRowsCount).Value = GetFrmValue(ValueArr, iSetupArr.Item(IGUNIT))
                DGrdLst("GICODE", MRowsCount).Value = GetFrmValue(ValueArr, iSetupArr.Item(IGICODE))
                DGrdLst("GGOODSDET", MRowsCount).Value = GetFrmValue(ValueArr, iSetupArr.Item(IGGOODSDET))
                DGrdLst("GGOODSREM", MRowsCount).Value = GetFrmValue(ValueArr, iSetupArr.Item(IGGOODSREM))
                DGrdLst("GGDGROUPNM", MRowsCount).Value = GetFrmValue(ValueArr, iSetupArr.Item(IGGDGROUPNM))
                DGrdLst("GGDOPSTOCK", MRowsCount).Value = GetFrmValue(ValueArr, iSetupArr.Item(IGGDOPSTOCK))
            ElseIf iOptFlag = "SI" Or iOptFlag = "PI" Then
                DGrdLst("INVNO", MRowsCount).Value = GetFrmValue(ValueArr, iSetupArr.Item(ISRNO))
                DGrdLst("INVDATE", MRowsCount).Value = GetFrmValue(ValueArr, iSetupArr.Item(IINVDATE))
                Try
                    ' Only dates of 8 or 9 characters are rewritten; longer text such as
                    ' "05/01/2024" (10 characters) is kept as read. Characters 1–2 are taken as
                    ' the day, so "05-Jan-24" starts as "05/".
                    If Len(DGrdLst("INVDATE", MRowsCount).Value) = 8 Or Len(DGrdLst("INVDATE", MRowsCount).Value) = 9 Then
                        Dim ImpYr As String = ""
                        Dim ImpDt As String = Mid(DGrdLst("INVDATE", MRowsCount).Value, 1, 2) & "/"
                        ' Characters 4–6 are matched to a month name without regard to case. Any
                        ' other text falls to Case Else, which takes two characters from position
                        ' 4, so "05/01/24" also gives "05/01".
                        Select Case Mid(DGrdLst("INVDATE", MRowsCount).Value, 4, 3).ToLower()
                            Case "jan" : ImpDt = ImpDt & "01"
                            Case "feb" : ImpDt = ImpDt & "02"
                            Case "mar" : ImpDt = ImpDt & "03"
                            Case "apr" : ImpDt = ImpDt & "04"
                            Case "may" : ImpDt = ImpDt & "05"
                            Case "jun" : ImpDt = ImpDt & "06"
                            Case "jul" : ImpDt = ImpDt & "07"
                            Case "aug" : ImpDt = ImpDt & "08"
                            Case "sep" : ImpDt = ImpDt & "09"
                            Case "oct" : ImpDt = ImpDt & "10"
                            Case "nov" : ImpDt = ImpDt & "11"
                            Case "dec" : ImpDt = ImpDt & "12"
                            Case Else : ImpDt = ImpDt & Mid(DGrdLst("INVDATE", MRowsCount).Value, 4, 2)
                        End Select
                        ImpDt = ImpDt & "/"
                        Try
                            ' The year is the last two characters; for both "05-Jan-24" and
                            ' "05/01/24" this is "24".
                            ImpYr = Mid(DGrdLst("INVDATE", MRowsCount).Value, Len(DGrdLst("INVDATE", MRowsCount).Value) - 1, 2)
                        Catch
                            ImpYr = CurrYear
                        End Try
                        ' A numeric two-character year is prefixed with "20", so "24" becomes
                        ' "2024" and the cell ends as "05/01/2024". A non-numeric tail is replaced
                        ' by the numeric value read from character 7 onward.
                        If IsNumeric(ImpYr) = True Then
                            If ImpYr.Length = 2 Then ImpYr = "20" & ImpYr
                        Else
                            ImpYr = Val(Mid(DGrdLst("INVDATE", MRowsCount).Value, 7, 4))
                        End If
                        ImpDt = ImpDt & ImpYr
                        DGrdLst("INVDATE", MRowsCount).Value = ImpDt
                    End If
                Catch
                End Try
                ' If any step of the date conversion throws, the empty Catch keeps the date as
                ' GetFrmValue returned it, and filling continues with the remaining columns.
                DGrdLst("INVTYPE", MRowsCount).Value = GetFrmValue(ValueArr, iSetupArr.Item(IINVTYPE))
                DGrdLst("IPARTYNM", MRowsCount).Value = GetFrmValue(ValueArr, iSetupArr.Item(IIPARTYNM))
                DGrdLst("IPGSTIN", MRowsCount).Value = GetFrmValue(ValueArr, iSetupArr.Item(IIPGSTIN))
                DGrdLst("IPARTYCT", MRowsCount).Value = GetFrmValue(ValueArr, iSetupArr.Item(IIPARTYCT))
                DGrdLst("IPREGTYPE", MRowsCount).Value = GetFrmValue(ValueArr, iSetupArr.Item(IIPREGTYPE))
                DGrdLst("IPSTATE", MRowsCount).Value = GetFrmValue(ValueArr, iSetupArr.Item(IIPSTATE))
                DGrdLst("IAMOUNT", MRowsCount).Value = GetFrmValue(ValueArr, iSetupArr.Item(IIAMOUNT))
                DGrdLst("IREVCHRG", MRowsCount).Value = GetFrmValue(ValueArr, iSetupArr.Item(IIREVCHRG))
                DGrdLst("IAPRATE", MRowsCount).Value = GetFrmValue(ValueArr, iSetupArr.Item(IIAPRATE))
                DGrdLst("IREMARK", MRowsCount).Value = GetFrmValue(ValueArr, iSetupArr.Item(IIREMARK))
                DGrdLst("GNAME", MRowsCount).Value = GetFrmValue(ValueArr, iSetupArr.Item(IIGNAME))
                DGrdLst("GS", MRowsCount).Value = GetFrmValue(ValueArr, iSetupArr.Item(IIGSTYPE))
                DGrdLst("GUNIT", MRowsCount).Value = GetFrmValue(ValueArr, iSetupArr.Item(IIGUNIT))
                DGrdLst("GHSNCD", MRowsCount).Value = GetFrmValue(ValueArr, iSetupArr.Item(IIGHSNCD))
                DGrdLst("GQTY", MRowsCount).Value = GetFrmValue(ValueArr, iSetupArr.Item(IIGQTY))
                DGrdLst("GRATE", MRowsCount).Value = GetFrmValue(ValueArr, iSetupArr.Item(IIGRATE))
                DGrdLst("GSTRATE", MRowsCount).Value = GetFrmValue(ValueArr, iSetupArr.Item(IIGSTRATE))
                DGrdLst("GDISC", MRowsCount).Value = GetFrmValue(ValueArr, iSetupArr.Item(IIGDISCAMT))
                DGrdLst("GDISCRT", MRowsCount).Value = GetFrmValue(ValueArr, iSetupArr.Item(IIGDISCRATE))
                DGrdLst("GCESS", MRowsCount).Value = GetFrmValue(ValueArr, iSetupArr.Item(IIGCESSAMT))
                DGrdLst("GCESSRT", MRowsCount).Value = GetFrmValue(ValueArr, iSetupArr.Item(IIGCESSRATE))
                DGrdLst("GSGSTRATE", MRowsCount).Value = GetFrmValue(ValueArr, iSetupArr.Item(IIGSGSTRATE))
                DGrdLst("GCGSTRATE", MRowsCount).Value = GetFrmValue(ValueArr, iSetupArr.Item(IIGCGSTRATE))
                DGrdLst("GIGSTRATE", MRowsCount).Value = GetFrmValue(ValueArr, iSetupArr.Item(IIGIGSTRATE))
            End If
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub
    ''' <summary>
    ''' While the grid panel is shown, Exit acts as Back through BtnImpBack_Click. It closes the
    ''' form only from the other screen, so leaving from the grid takes two presses.
    ''' </summary>
    Private Sub btn_exit_Click(sender As Object, e As EventArgs) Handles btn_exit.Click
        If PnlGrid.Visible = True Then
            BtnImpBack_Click(sender, e)
        Else
            Me.Close()
        End If
    End Sub
    Private Sub CboFormat_KeyDown(sender As Object, e As KeyEventArgs) Handles CboFormat.KeyDown
        ' Key handling is passed to the shared ContKyDwn routine with only the key code.
        ContKyDwn(sender, e.KeyCode)
    End Sub

    Private Sub CboFormat_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CboFormat.SelectedIndexChanged
        ' Mid is 1-based, so this copies characters 203 to 207 of the selected text, trimmed, into
        ' TxtRStart. Text of 201 or 202 characters gives an empty string, and text of 200
        ' characters or fewer leaves TxtRStart unchanged.
        If CboFormat.Text.Length > 200 Then TxtRStart.Text = Mid(CboFormat.Text, 203, 5).Trim()
    End Sub


End Class
End Namespace
