' Handles the import-format form's column-mapping controls: keyboard navigation on the column
' checkboxes, a date-layout panel shared by two date setups, a value-mapping grid, credit/debit
' amount options, a file viewer and a blank-template copy. BtnDate1, BtnDate2 and BtnInvDate load
' a setup array into the shared date boxes and record DateSetupID. BtnDtBack later writes the
' boxes back to the array that DateSetupID names, so a load must come before each save. For the
' mapping grid, a button sets MapOptId and calls MapColSetup, which fills the grid from a saved
' text file or a built-in list; BtnBackM_Click saves it again through MapColSetup(True).
Namespace ValriLio
Partial Public Class ImpFormat
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' One handler serves every listed checkbox and passes the sender and key code to
    ''' Tool.ContKyDwn.
    ''' </summary>
    Private Sub ChkSrNo_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles _
        ChkTransDate.KeyDown, ChkValueDate.KeyDown, ChkParty.KeyDown, ChkAmt.KeyDown, ChkType.KeyDown,
        ChkDate.KeyDown, ChkCRDB.KeyDown, ChkChQNo.KeyDown, chkTransID.KeyDown, ChkRem.KeyDown, chkBalance.KeyDown, ChkSrNo.KeyDown
        Tool.ContKyDwn(sender, e.KeyCode)
    End Sub
    ''' <summary>
    ''' Saves the shared date boxes into the array chosen by DateSetupID. Any value other than 2
    ''' writes to Date1SetupArr. Slot 1 holds "Y" or "N" and slots 2 to 7 hold the six box texts;
    ''' this code never uses slot 0.
    ''' </summary>
    Private Sub BtnDtBack_Click(sender As Object, e As System.EventArgs) Handles BtnDtBack.Click
        If DateSetupID = 2 Then
            Date2SetupArr(1) = IIf(ChkDate.Checked = True, "Y", "N")
            Date2SetupArr(2) = TxtDSt.Text
            Date2SetupArr(3) = TxtDLn.Text
            Date2SetupArr(4) = TxtMSt.Text
            Date2SetupArr(5) = TxtMLn.Text
            Date2SetupArr(6) = TxtYSt.Text
            Date2SetupArr(7) = TxtYLn.Text
        Else
            Date1SetupArr(1) = IIf(ChkDate.Checked = True, "Y", "N")
            Date1SetupArr(2) = TxtDSt.Text
            Date1SetupArr(3) = TxtDLn.Text
            Date1SetupArr(4) = TxtMSt.Text
            Date1SetupArr(5) = TxtMLn.Text
            Date1SetupArr(6) = TxtYSt.Text
            Date1SetupArr(7) = TxtYLn.Text
        End If
        ' Hides the date panel and re-enables PnlEnt, which the open buttons disabled so only the
        ' date panel could be used.
        PnlDate.Visible = False
        PnlEnt.Enabled = True

        ' For "PI" or "SI", focus returns to the invoice date field; any other mode returns it to
        ' the first transaction date field.
        If iOptFlag = "PI" Or iOptFlag = "SI" Then
            TxtIDate.Focus()
        Else
            TxtTransDate1.Focus()
        End If

    End Sub
    ''' <summary>
    ''' The six position and length boxes can be edited only while ChkDate is checked. Setting
    ''' ChkDate.Checked from a saved "Y"/"N" triggers this handler only when the value actually
    ''' changes.
    ''' </summary>
    Private Sub ChkDate_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles ChkDate.CheckedChanged
        If ChkDate.Checked = True Then
            TxtDSt.Enabled = True
            TxtDLn.Enabled = True
            TxtMSt.Enabled = True
            TxtMLn.Enabled = True
            TxtYSt.Enabled = True
            TxtYLn.Enabled = True
        Else
            TxtDSt.Enabled = False
            TxtDLn.Enabled = False
            TxtMSt.Enabled = False
            TxtMLn.Enabled = False
            TxtYSt.Enabled = False
            TxtYLn.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Loads the first date setup into the shared panel. DateSetupID = 1 makes BtnDtBack save back
    ''' to Date1SetupArr.
    ''' </summary>
    Private Sub BtnDate1_Click(sender As System.Object, e As System.EventArgs) Handles BtnDate1.Click
        ' Only an exact "Y" checks the box; any other stored text leaves it unchecked.
        ChkDate.Checked = IIf(Date1SetupArr(1) = "Y", True, False)
        TxtDSt.Text = Date1SetupArr(2)
        TxtDLn.Text = Date1SetupArr(3)
        TxtMSt.Text = Date1SetupArr(4)
        TxtMLn.Text = Date1SetupArr(5)
        TxtYSt.Text = Date1SetupArr(6)
        TxtYLn.Text = Date1SetupArr(7)
        DateSetupID = 1
        PnlEnt.Enabled = False
        PnlDate.Visible = True
        PnlDate.BringToFront()
        ChkDate.Focus()
    End Sub
    ''' <summary>
    ''' Same as BtnDate1, but for Date2SetupArr with DateSetupID = 2.
    ''' </summary>
    Private Sub BtnDate2_Click(sender As System.Object, e As System.EventArgs) Handles BtnDate2.Click
        ChkDate.Checked = IIf(Date2SetupArr(1) = "Y", True, False)
        TxtDSt.Text = Date2SetupArr(2)
        TxtDLn.Text = Date2SetupArr(3)
        TxtMSt.Text = Date2SetupArr(4)
        TxtMLn.Text = Date2SetupArr(5)
        TxtYSt.Text = Date2SetupArr(6)
        TxtYLn.Text = Date2SetupArr(7)
        DateSetupID = 2
        PnlEnt.Enabled = False
        PnlDate.Visible = True
        PnlDate.BringToFront()
        ChkDate.Focus()
    End Sub
    ''' <summary>
    ''' If vFileName is already set, that file opens in Notepad and any launch error is ignored.
    ''' Otherwise the user picks a file, it is opened, and vFileName is cleared so the picked file
    ''' is not reused on the next click.
    ''' </summary>
    Private Sub BtnView_Click(sender As System.Object, e As System.EventArgs) Handles BtnView.Click
        If vFileName <> "" Then
            Try
                ' The quotes around the path keep a path with spaces as one argument. Window style
                ' 1 opens Notepad normally, with focus.
                Shell("notepad """ & vFileName & """", 1)
            Catch
            End Try
        Else
            Dim ofd As New OpenFileDialog()
            ofd.Filter = "CSV Files (*.csv)|*.csv|All Files|*.*"
            If ofd.ShowDialog = Windows.Forms.DialogResult.OK Then vFileName = ofd.FileName.Trim
            If vFileName <> "" Then
                Try : Shell("notepad """ & vFileName & """", 1) : Catch : End Try
                vFileName = ""
            End If
        End If
    End Sub
    ''' <summary>
    ''' When checked, a single signed "AMOUNT" column is used, so the separate credit-amount option
    ''' is turned off and locked. Clearing chkCrAmt here also runs its handler, which empties
    ''' txtCredit.
    ''' </summary>
    Private Sub ChkCRDB_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles ChkCRDB.CheckedChanged
        If ChkCRDB.Checked Then
            ChkAmt.Text = "AMOUNT"
            chkCrAmt.Checked = False : chkCrAmt.Enabled = False
            txtCredit.Enabled = False
        Else
            ' Unchecked means separate debit and credit columns. txtCredit becomes editable only
            ' if chkCrAmt is already ticked.
            ChkAmt.Text = "DEBIT AMOUNT"
            chkCrAmt.Enabled = True
            txtCredit.Enabled = chkCrAmt.Checked
        End If
    End Sub
    Private Sub chkCrAmt_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkCrAmt.CheckedChanged
        If chkCrAmt.Checked Then
            txtCredit.Enabled = True
        Else
            ' Clears the credit column text so a stale entry is not kept while the option is off.
            txtCredit.Text = ""
            txtCredit.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' The same keyboard forwarding, applied to the party and invoice column checkboxes.
    ''' </summary>
    Private Sub ChkcsAdd1_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles _
    ChkPGType.KeyDown, ChkcsArea.KeyDown, ChkcsCity.KeyDown, ChkcsPIn.KeyDown, ChkcsState.KeyDown,
    ChkcsAdd1.KeyDown, ChkcsAdd2.KeyDown, ChkcsCPer.KeyDown, ChkcsEmail.KeyDown,
    ChkcsGSTNo.KeyDown, ChkcsMobno.KeyDown, ChkcsName.KeyDown, ChkcsPAN.KeyDown,
    ChkcsPhone.KeyDown, ChkcsSrno.KeyDown, ChkcsSTD.KeyDown, ChkcsVendorid.KeyDown,
    ChkIPartyCT.KeyDown, ChkIIGSTRt.KeyDown, ChkICGSTRt.KeyDown, ChkISGSTRt.KeyDown, ChkIApplRt.KeyDown,
    ChkIHSN.KeyDown, ChkIrem.KeyDown, ChkIGS.KeyDown, ChkIDiscRt.KeyDown, ChkIDisc.KeyDown, ChkIAmt.KeyDown,
    ChkICessRt.KeyDown, ChkICess.KeyDown, ChkIGoods.KeyDown, ChkIPState.KeyDown, ChkIPGstno.KeyDown,
    ChkIRevChrg.KeyDown, ChkIQty.KeyDown, ChkIParty.KeyDown, ChkIGdRate.KeyDown, ChkIUnit.KeyDown,
    ChkIGSTRt.KeyDown, ChkIPTYpe.KeyDown, ChkIInvType.KeyDown, ChkINo.KeyDown, ChkIDate.KeyDown,
    ChkGType.KeyDown, ChkgRem.KeyDown, ChkgDet.KeyDown, ChkGSALERT.KeyDown
        Tool.ContKyDwn(sender, e.KeyCode)
    End Sub
    ''' <summary>
    ''' MapOptId must be set before MapColSetup runs, because it selects both the mapping file name
    ''' and the built-in value list.
    ''' </summary>
    Private Sub BtnInvType_Click(sender As Object, e As System.EventArgs) Handles BtnInvType.Click
        MapOptId = 0
        MapColSetup()
    End Sub
    Private Sub BtnIPartyRegType_Click(sender As Object, e As System.EventArgs) Handles BtnIPartyRegType.Click
        MapOptId = 1
        MapColSetup()
    End Sub
    Private Sub BtnIRevChrg_Click(sender As Object, e As System.EventArgs) Handles BtnIRevChrg.Click
        MapOptId = 2
        MapColSetup()
    End Sub
    ''' <summary>
    ''' In save mode, writes the default value and grid rows to the mapping file. In load mode,
    ''' rebuilds the grid from that file or from the built-in list and shows the panel if any rows
    ''' exist.
    ''' </summary>
    Private Sub MapColSetup(Optional ByVal xSaveFlag As Boolean = False)
        Try
            Dim FName As String
            Dim FullPath As String
            Dim spa() As String
            FName = GImport.MapFileNmArr(MapOptId)
            FullPath = REPORTPATH & "\" & FName
            Dim i As Integer = 0
            If xSaveFlag Then
                ' First line format: "Default Value=<text>=<index+1>". For example, "Regular" at
                ' index 1 gives "Default Value=Regular=2". With no selection, -1+1 gives 0. Each
                ' grid row follows as "sheet value=check value=id", and the file is overwritten.
                Dim pdt1 As String = "Default Value=" & CboDefVal.Text & "=" & CboDefVal.SelectedIndex + 1 & vbCrLf
                For i = 0 To DgDbColumn.RowCount - 1
                    pdt1 += DgDbColumn.Item(DgSheetColValue.Name, i).Value & "="
                    pdt1 += DgDbColumn.Item(DgCheckValue.Name, i).Value & "="
                    pdt1 += DgDbColumn.Item(DgCheckValueId.Name, i).Value & vbCrLf
                Next
                My.Computer.FileSystem.WriteAllText(FullPath, pdt1, False)
            Else
                DgDbColumn.Rows.Clear()
                Select Case MapOptId
                    Case 0 ''Invoice Type
                        spa = {"Tax Invoice", "Bill of supply", "Export", "Deemed Export", "Nil Rated", "Non-GST", "Zero Rated", "SEZ", "Other"}

                    Case 1 ''PartyRegType
                        spa = {"Unknown", "Regular", "Consumer", "Unregistered", "Composite", "ISD", "UIN Holder"}
                    Case 2 ''Rev Charge
                        spa = {"None", "Reverse Charge", "TCS", "TDS"}
                End Select
                CboDefVal.Items.Clear()
                CboDefVal.Items.AddRange(spa)
                If My.Computer.FileSystem.FileExists(FullPath) Then
                    Dim Data1 As String
                    Data1 = My.Computer.FileSystem.ReadAllText(FullPath)
                    ' A trailing CRLF produces an empty last element, which the empty-line check
                    ' skips.
                    spa = Split(Data1, vbCrLf)
                    For i = 0 To spa.Length - 1
                        Try
                            If spa(i) <> "" Then
                                Dim spa1() As String = Split(spa(i), "=")
                                ' Only field 1 of the first line is read, so the stored index is
                                ' ignored on load and the combo text is matched by name.
                                If i = 0 Then 'Default Value
                                    CboDefVal.Text = spa1(1)
                                Else
                                    ' Rows with an empty check value are dropped. A line with
                                    ' fewer than three fields throws inside the per-line Try, so
                                    ' only that line is reported and skipped.
                                    If spa1(1) <> "" Then
                                        Dim rowIdx As Integer = DgDbColumn.Rows.Add(1)
                                        DgDbColumn.Item(DgSheetColValue.Name, rowIdx).Value = spa1(0)
                                        DgDbColumn.Item(DgCheckValue.Name, rowIdx).Value = spa1(1)
                                        DgDbColumn.Item(DgCheckValueId.Name, rowIdx).Value = spa1(2)
                                    End If
                                End If
                            End If
                        Catch ex As Exception
                            MsgBox(Err.Description)
                        End Try
                    Next
                Else
                    If Not IsNothing(spa) Then
                        ' The grid was cleared above, so row i is the row just added. For example,
                        ' "Nil Rated" at i = 4 gets id 5, and the first entry becomes the default.
                        For i = 0 To spa.Length - 1
                            DgDbColumn.Rows.Add(1)
                            DgDbColumn.Item(DgSheetColValue.Name, i).Value = spa(i)
                            DgDbColumn.Item(DgCheckValue.Name, i).Value = spa(i)
                            DgDbColumn.Item(DgCheckValueId.Name, i).Value = i + 1
                        Next
                        CboDefVal.Text = spa(0)
                    End If
                End If
                ' The panel opens only when there is something to map.
                If DgDbColumn.RowCount > 0 Then
                    PnlMapColSetup.Visible = True
                    PnlMapColSetup.BringToFront()
                    DgDbColumn.Focus()
                End If
            End If
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub
    ''' <summary>
    ''' Closing the panel saves the grid for the current MapOptId. Focus then returns to ChkPGType
    ''' in "C" or "S" mode, or otherwise to the checkbox that matches the mapping just edited.
    ''' </summary>
    Private Sub BtnBackM_Click(sender As System.Object, e As System.EventArgs)
        PnlMapColSetup.Visible = False
        MapColSetup(True)
        If iOptFlag = "C" Or iOptFlag = "S" Then
            ChkPGType.Focus()
        Else
            If MapOptId = 1 Then
                ChkIPTYpe.Focus()
            ElseIf MapOptId = 2 Then
                ChkIRevChrg.Focus()
            Else
                ChkIInvType.Focus()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Uses the first date setup, exactly like BtnDate1.
    ''' </summary>
    Private Sub BtnInvDate_Click(sender As Object, e As System.EventArgs) Handles BtnInvDate.Click
        ChkDate.Checked = IIf(Date1SetupArr(1) = "Y", True, False)
        TxtDSt.Text = Date1SetupArr(2)
        TxtDLn.Text = Date1SetupArr(3)
        TxtMSt.Text = Date1SetupArr(4)
        TxtMLn.Text = Date1SetupArr(5)
        TxtYSt.Text = Date1SetupArr(6)
        TxtYLn.Text = Date1SetupArr(7)
        DateSetupID = 1
        PnlEnt.Enabled = False
        PnlDate.Visible = True
        PnlDate.BringToFront()
        ChkDate.Focus()
    End Sub
    Private Sub BtnCopyDefXL_Click(sender As Object, e As EventArgs)
        Try
            '''GSTGOODS,SUPPLIER,CUSTOMER
            Dim dlg As New SaveFileDialog
            dlg.InitialDirectory = EXEPATH
            ' "G", "S" and "C" pick the GSTGOODS, SUPPLIER or CUSTOMER template. Any other mode
            ' gives an empty name, both here and in the source path below.
            dlg.FileName = IIf(iOptFlag = "G", "GSTGOODS.xls", IIf(iOptFlag = "S", "SUPPLIER.xls", IIf(iOptFlag = "C", "CUSTOMER.xls", "")))
            ' Any result except Cancel copies the file, overwriting the target. Copy errors are
            ' reported.
            If dlg.ShowDialog() <> System.Windows.Forms.DialogResult.Cancel Then
                ' The source template is read from BLANKXLSPATH and copied under the same name.
                My.Computer.FileSystem.CopyFile(BLANKXLSPATH & "\" & IIf(iOptFlag = "G", "GSTGOODS.xls", IIf(iOptFlag = "S", "SUPPLIER.xls", IIf(iOptFlag = "C", "CUSTOMER.xls", ""))), dlg.FileName, True)
            End If
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub
End Class
End Namespace
