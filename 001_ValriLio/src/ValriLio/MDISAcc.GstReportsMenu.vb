Option Strict Off

Imports System.IO
Imports System.Runtime.InteropServices
Imports System.Drawing.Printing

Imports System.Data.OleDb
Imports System.Security.Permissions
Imports System.Security.Cryptography


Namespace ValriLio
Partial Public Class MDISAcc
    Inherits System.Windows.Forms.Form

    Private Sub BtnCNote_Click(sender As Object, e As EventArgs) Handles BtnCNote.Click
        ToolStrip2.Visible = False
        Tool.ShButton = True
        My.Forms.GPurcSale.CloseMe = True
        My.Forms.GPurcSale.OptionFlag = CInt(My.Forms.GPurcSale.OPTCREDITNOTE)
        My.Forms.GPurcSale.Show()
    End Sub

    Private Sub BtnDBank_Click(sender As Object, e As EventArgs) Handles BtnDBank.Click
        ToolStrip2.Visible = False
        My.Forms.OpBalance.ClFlag = True
        My.Forms.OpBalance.CloseMe = True
        My.Forms.OpBalance.mCondStr = CStr("TYPE = " & Transactions.T_BANK)
        My.Forms.OpBalance.Show()
    End Sub

    Private Sub BtnDCash_Click(sender As Object, e As EventArgs) Handles BtnDCash.Click
        ToolStrip2.Visible = False
        My.Forms.OpBalance.ClFlag = True
        My.Forms.OpBalance.CloseMe = True
        My.Forms.OpBalance.mCondStr = CStr("TYPE = " & Transactions.T_CASH)
        My.Forms.OpBalance.Show()
    End Sub



    Private Sub ADVANCEPAYMENTToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ADVANCEPAYMENTToolStripMenuItem.Click
        ToolStrip2.Visible = False
        My.Forms.GAdvance.EntFlag = CInt(My.Forms.GAdvance.ENTADVANCE_PAID)
        My.Forms.GAdvance.Show()
    End Sub

    Private Sub btnChangeYear_Click(sender As Object, e As EventArgs) Handles btnChangeYear.Click
        If Tool.DemoFlag Then
            MsgBox("Sorry ! Change in FY in not allowed in demo version !", MsgBoxStyle.Information)
        Else
            cboCurrYear.Text = CStr(Tool.CurrYear) & " - " & CStr(Tool.CurrYear + 1)
            ToolStrip2.Visible = False
            PnlButtons.Visible = False
            PnlChangeY.Visible = True
            PnlChangeY.BringToFront()
            cboCurrYear.Focus()
        End If
    End Sub

    Private Sub BtnMChange_Click(sender As Object, e As EventArgs) Handles BtnMChange.Click
        Dim oldDueFlag As Boolean = True
        If Tool.DemoFlag Then
            MsgBox("Sorry ! Change in FY in not allowed in demo version !", MsgBoxStyle.Information)
        Else
            Tool.CurrYear = CInt(Mid(cboCurrYear.Text, 1, 4))
            Tool.AssYear = Tool.CurrYear
            If Tool.CurrYear = 2021 Then
                Dim yearFile As String = Tool.eSUPPORTPATH & "\year2021" & AutoRunK.RevNumber(RegTool.MYSrno) & ".ins"
                Try
                    If My.Computer.FileSystem.FileExists(yearFile) Then
                        If My.Computer.FileSystem.GetFileInfo(yearFile).Length = 0 Then
                            Try
                                My.Computer.FileSystem.GetFileInfo(yearFile).IsReadOnly = False
                                My.Computer.FileSystem.DeleteFile(yearFile)
                            Catch
                            End Try
                        ElseIf My.Computer.FileSystem.ReadAllText(yearFile).Length > 25 Then
                            Try
                                My.Computer.FileSystem.GetFileInfo(yearFile).IsReadOnly = False
                                My.Computer.FileSystem.DeleteFile(yearFile)
                            Catch
                            End Try
                        End If
                    End If
                Catch
                End Try
                Try
                    If Tool.DateToday.Day = 17 Or Tool.DateToday.Day = 21 Or Tool.DateToday.Day = 27 Or Not My.Computer.FileSystem.FileExists(Tool.eSUPPORTPATH & "\year2021" & AutoRunK.RevNumber(RegTool.MYSrno) & ".ins") Then
                        Try
                            If Tool.GetValue(Tool.structM.Con, "SELECT PSET FROM [YEAR] WHERE REMARK='1021'", True) & Tool.GetValue(Tool.structM.Con, "SELECT SCHED FROM [YEAR] WHERE REMARK='1021'", True) <> "C5n5" Or Not My.Computer.FileSystem.FileExists(Tool.eSUPPORTPATH & "\year2021" & AutoRunK.RevNumber(RegTool.MYSrno) & ".ins") Then
                                If My.Forms.Login.CheckUpldFile(RegTool.MYSrno) Then
                                    If Tool.structM.Con.State = ConnectionState.Open Then
                                        If Val(Tool.GetValue(Tool.structM.Con, "SELECT count(*) FROM [YEAR] WHERE REMARK='1021'", True)) = 0 Then
                                            Tool.DBQuery(Tool.structM.Con, "INSERT INTO [YEAR] VALUES(True, 1000, '1021', 'C5','n5')", False, True, "")
                                        End If
                                    End If
                                Else
                                    MsgBox("Financial Year '2021-22'is not activated ! Contact MELLAVEL @ 555-0100, 555-0101", MsgBoxStyle.OkOnly)
                                    My.Forms.MsgForm.Close()
                                    My.Forms.MsgForm.ShowDialog()
                                    My.Forms.MsgForm.BringToFront()
                                    cboCurrYear.Focus()
                                    Exit Sub
                                End If
                            End If
                        Catch
                        End Try
                    End If
                Catch
                End Try
            End If
            Try
                Dim activated As Boolean = True
                If Tool.CurrYear = 2022 Then
                    Dim dataFile As String = Tool.eSUPPORTPATH & "\data2022" & AutoRunK.RevNumber(RegTool.MYSrno) & ".inf"
                    Try
                        If My.Computer.FileSystem.FileExists(dataFile) Then
                            If My.Computer.FileSystem.GetFileInfo(dataFile).Length = 0 Then
                                Try
                                    My.Computer.FileSystem.GetFileInfo(dataFile).IsReadOnly = False
                                    My.Computer.FileSystem.DeleteFile(dataFile)
                                Catch
                                End Try
                            ElseIf My.Computer.FileSystem.ReadAllText(dataFile).Length > 25 Then
                                Try
                                    My.Computer.FileSystem.GetFileInfo(dataFile).IsReadOnly = False
                                    My.Computer.FileSystem.DeleteFile(dataFile)
                                Catch
                                End Try
                            End If
                        End If
                    Catch
                    End Try
                    Try
                        If Tool.DateToday.Day = 17 Or Tool.DateToday.Day = 21 Or Tool.DateToday.Day = 27 Or Not My.Computer.FileSystem.FileExists(Tool.eSUPPORTPATH & "\data2022" & AutoRunK.RevNumber(RegTool.MYSrno) & ".inf") Then
                            Try
                                If Tool.GetValue(Tool.structM.Con, "SELECT PSET FROM [YEAR] WHERE REMARK='1022'", True) & Tool.GetValue(Tool.structM.Con, "SELECT SCHED FROM [YEAR] WHERE REMARK='1022'", True) <> "C6n6" Or Not My.Computer.FileSystem.FileExists(Tool.eSUPPORTPATH & "\data2022" & AutoRunK.RevNumber(RegTool.MYSrno) & ".inf") Then
                                    If My.Forms.Login.CheckUpldFile(RegTool.MYSrno) Then
                                        If Tool.structM.Con.State = ConnectionState.Open Then
                                            If Val(Tool.GetValue(Tool.structM.Con, "SELECT count(*) FROM [YEAR] WHERE REMARK='1022'", True)) = 0 Then
                                                Tool.DBQuery(Tool.structM.Con, "INSERT INTO [YEAR] VALUES(True, 1000, '1022', 'C6','n6')", False, True, "")
                                            End If
                                        End If
                                    Else
                                        activated = False
                                        MsgBox("Contact MELLAVEL @ 555-0100, 555-0101", MsgBoxStyle.OkOnly, "6X" & RegTool.MYSrno)
                                        My.Forms.MsgForm.Close()
                                        My.Forms.MsgForm.ShowDialog()
                                        My.Forms.MsgForm.BringToFront()
                                        Tool.structM.Con.Close()
                                        End
                                    End If
                                End If
                            Catch
                            End Try
                        End If
                    Catch
                    End Try
                End If
            Catch
            End Try
            Tool.ChangeYear()
            ChkOldYrDue.Checked = False
            ViewDetail()
            tStripFYear.Text = "FY " & CStr(Val(Tool.CurrYear)) & "-" & CStr(Val(Tool.CurrYear) + 1)
            If Not Tool.CurrYear < 2018 Then
                ChkOldYrDue.Visible = oldDueFlag And Tool.DashBoardOpt
                toolstripMaintenance.Visible = False
            Else
                ChkOldYrDue.Visible = False
                toolstripMaintenance.Visible = True
            End If
            PnlChangeY.Visible = False
            pnlMain.Visible = True
            pnlMain.BringToFront()
            PnlButtons.Visible = True
            PnlButtons.BringToFront()
            ToolStrip2.Visible = True
            ToolStrip2.BringToFront()
        End If
    End Sub

    Private Sub btn_exit_Click(sender As Object, e As EventArgs) Handles btn_exit.Click
        ToolStrip2.Visible = True
        PnlButtons.Visible = True
        PnlButtons.BringToFront()
        PnlChangeY.Visible = False
    End Sub

    Private Sub btnLC_Click(sender As Object, e As EventArgs) Handles btnLC.Click
        OpenCareFile()
    End Sub

    Public Sub OpenCareFile()
        Dim started As Boolean = False
        Dim fileName As String = "LiveCare.exe"
        If My.Computer.FileSystem.FileExists(Tool.EXEPATH & "\" & fileName) Then
            If My.Computer.FileSystem.GetFileInfo(Tool.EXEPATH & "\" & fileName).Length > 0 Then
                Shell(Tool.EXEPATH & "\" & fileName, AppWinStyle.NormalFocus, False, -1)
                started = True
            Else
                Try
                    My.Computer.FileSystem.DeleteFile(Tool.EXEPATH & "\" & fileName)
                Catch ex As Exception
                End Try
            End If
        End If
        If Not started Then
            If MsgBox("File for LiveCare is not Found !" & vbCrLf & "Would you like to download ?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                While Not started
                    Try
                        If My.Computer.FileSystem.FileExists(Application.StartupPath & "\DownloadFile.exe") Then
                            Process.Start(Application.StartupPath & "\DownloadFile.exe", """https://www.mellavel.example/download/" & fileName & """ """ & Tool.EXEPATH & "\" & fileName & """").WaitForExit()
                        Else
                            My.Computer.Network.DownloadFile("https://www.mellavel.example/download/" & fileName, Tool.EXEPATH & "\" & fileName, "", "", True, 1000000, True)
                        End If
                        If My.Computer.FileSystem.FileExists(Tool.EXEPATH & "\" & fileName) Then
                            If My.Computer.FileSystem.GetFileInfo(Tool.EXEPATH & "\" & fileName).Length > 0 Then
                                Shell(Tool.EXEPATH & "\" & fileName, AppWinStyle.NormalFocus, False, -1)
                                started = True
                            End If
                        End If
                    Catch
                    End Try
                    If Not started Then
                        If MsgBox("File Download failed !" & vbCrLf & "Would you like to Try Again ?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                            started = True
                        End If
                    End If
                End While
            End If
        End If
    End Sub

    Private Sub btnLiveCare_MouseHover(sender As Object, e As EventArgs) Handles btnSugg.MouseHover, btnLC.MouseHover, btnQry.MouseHover, btnRefereAFrnd.MouseHover, btnJobPayD.MouseHover, btnJobPay.MouseHover, btnNoteWriter.MouseHover
        Tool.MyShowToolTip(sender)
    End Sub

    Private Sub btnQry_Click(sender As Object, e As EventArgs) Handles btnQry.Click
        My.Forms.Query.optFlag = 2
        My.Forms.Query.Show()
        My.Forms.Query.BringToFront()
    End Sub

    Private Sub btnSugg_Click(sender As Object, e As EventArgs) Handles btnSugg.Click
        My.Forms.Query.optFlag = 1
        My.Forms.Query.Show()
        My.Forms.Query.BringToFront()
    End Sub

    Private Sub btnRefereAFrnd_Click(sender As Object, e As EventArgs) Handles btnRefereAFrnd.Click
        My.Forms.Friends.Show()
    End Sub

    Private Sub BtnRec_Click(sender As Object, e As EventArgs) Handles btnRec.Click
        ToolStrip2.Visible = False
        Tool.ShButton = True
        My.Forms.GPurcSale.CloseMe = True
        My.Forms.GPurcSale.OptionFlag = CInt(My.Forms.GPurcSale.OPTSALES)
        My.Forms.GPurcSale.AnalysisFlag = CInt(My.Forms.GPurcSale.A_AMTPAYREC)
        My.Forms.GPurcSale.Show()
    End Sub

    Private Sub BtnPay_Click(sender As Object, e As EventArgs) Handles btnPay.Click
        ToolStrip2.Visible = False
        Tool.ShButton = True
        My.Forms.GPurcSale.CloseMe = True
        My.Forms.GPurcSale.OptionFlag = CInt(My.Forms.GPurcSale.OPTPURCHASE)
        My.Forms.GPurcSale.AnalysisFlag = CInt(My.Forms.GPurcSale.A_AMTPAYREC)
        My.Forms.GPurcSale.Show()
    End Sub

    Private Sub BtnRecD_Click(sender As Object, e As EventArgs) Handles btnRecD.Click
        ToolStrip2.Visible = False
        Tool.ShButton = True
        My.Forms.GPurcSale.CloseMe = True
        My.Forms.GPurcSale.OptionFlag = CInt(My.Forms.GPurcSale.OPTSALES)
        My.Forms.GPurcSale.AnalysisFlag = CInt(My.Forms.GPurcSale.A_AMTPAYRECDUE)
        My.Forms.GPurcSale.Show()
    End Sub

    Private Sub BtnPayD_Click(sender As Object, e As EventArgs) Handles btnPayD.Click
        ToolStrip2.Visible = False
        Tool.ShButton = True
        My.Forms.GPurcSale.CloseMe = True
        My.Forms.GPurcSale.OptionFlag = CInt(My.Forms.GPurcSale.OPTPURCHASE)
        My.Forms.GPurcSale.AnalysisFlag = CInt(My.Forms.GPurcSale.A_AMTPAYRECDUE)
        My.Forms.GPurcSale.Show()
    End Sub


    Private Sub JOBDELIVERYCHALLANToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles JOBDELIVERYCHALLANToolStripMenuItem.Click
        ToolStrip2.Visible = False
        My.Forms.GJobwork.OutwardFlag = True
        My.Forms.GJobwork.Show()
    End Sub

    Private Sub JOBDONEINWARDToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles JOBDONEINWARDToolStripMenuItem.Click
        ToolStrip2.Visible = False
        My.Forms.GJobwork.OutwardFlag = False
        My.Forms.GJobwork.Show()
    End Sub

    Private Sub AGENTToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AGENTToolStripMenuItem.Click
        ToolStrip2.Visible = False
        My.Forms.Party.OptionFlag = CInt(My.Forms.Party.TRANSACTION)
        My.Forms.Party.PartyTypeID = CInt(Transactions.T_AGENT)
        My.Forms.Party.CloseMe = True
        My.Forms.Party.Show()
    End Sub

    Private Sub DELIVERYCHALLANToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DELIVERYCHALLANToolStripMenuItem.Click
        ToolStrip2.Visible = False
        My.Forms.GDelChal.OutwardFlag = True
        My.Forms.GDelChal.Show()
    End Sub

    Private Sub GOODSFORMULAMASTERToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles GOODSFORMULAMASTERToolStripMenuItem.Click
        ToolStrip2.Visible = False
        My.Forms.GFormula.Show()
    End Sub

    Private Sub GSTTAXREGISTERToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles GSTTAXREGISTERToolStripMenuItem.Click
        ToolStrip2.Visible = False
        My.Forms.GTAXREG.Flag = CInt(Transactions.T_SALES)
        My.Forms.GTAXREG.Show()
    End Sub


    Private Sub GSTSTOCKREPORT_Click(sender As Object, e As EventArgs) Handles GSTSTOCKREPORT.Click
        ToolStrip2.Visible = False
        My.Forms.GSTKREG.Show()
    End Sub

    Private Sub GST3BToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles GST3BToolStripMenuItem.Click
        ToolStrip2.Visible = False
        My.Forms.GST3B.Show()
    End Sub

    Private Sub OHTERINWARDOUTWARDToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles OHTERINWARDOUTWARDToolStripMenuItem.Click
        ToolStrip2.Visible = False
        My.Forms.GOther.Show()
    End Sub


    Private Sub EXPORTGSTR1ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EXPORTGSTR1ToolStripMenuItem.Click
        ToolStrip2.Visible = False
        My.Forms.GGEXPORT.OptionFlag = CInt(My.Forms.GGEXPORT.OPTGSTR1)
        My.Forms.GGEXPORT.Show()
    End Sub

    Private Sub EXPORTGSTDATAToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EXPORTGSTDATAToolStripMenuItem.Click
        ToolStrip2.Visible = False
        My.Forms.GExport.Show()
    End Sub

    Private Sub AGENTCOMMISSIONREPORTToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AGENTCOMMISSIONREPORTToolStripMenuItem.Click
        ToolStrip2.Visible = False
        My.Forms.GAGCOMM.Flag = CInt(Transactions.T_SALES)
        My.Forms.GAGCOMM.Show()
    End Sub


    Private Sub GSTOUTSTANDINGSALESToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles GSTOUTSTANDINGSALESToolStripMenuItem.Click
        ToolStrip2.Visible = False
        My.Forms.GPurcSale.CloseMe = True
        My.Forms.GPurcSale.OptionFlag = CInt(My.Forms.GPurcSale.OPTSALES)
        My.Forms.GPurcSale.AnalysisFlag = CInt(My.Forms.GPurcSale.A_AMTPAYREC)
        My.Forms.GPurcSale.Show()
    End Sub

    Private Sub GSTOUTSTANDINGPURCHASEToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles GSTOUTSTANDINGPURCHASEToolStripMenuItem.Click
        ToolStrip2.Visible = False
        My.Forms.GPurcSale.CloseMe = True
        My.Forms.GPurcSale.OptionFlag = CInt(My.Forms.GPurcSale.OPTPURCHASE)
        My.Forms.GPurcSale.AnalysisFlag = CInt(My.Forms.GPurcSale.A_AMTPAYREC)
        My.Forms.GPurcSale.Show()
    End Sub

    Private Sub GSTINVOICEDATASALEToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles GSTINVOICEDATASALEToolStripMenuItem.Click
        ToolStrip2.Visible = False
        Tool.ShButton = True
        My.Forms.GPurcSale.CloseMe = True
        My.Forms.GPurcSale.OptionFlag = CInt(My.Forms.GPurcSale.OPTSALES)
        My.Forms.GPurcSale.AnalysisFlag = CInt(My.Forms.GPurcSale.A_AMTPURCSALE)
        My.Forms.GPurcSale.Show()
    End Sub

    Private Sub GSTINVOICEDATAPURCHASEToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles GSTINVOICEDATAPURCHASEToolStripMenuItem.Click
        ToolStrip2.Visible = False
        Tool.ShButton = True
        My.Forms.GPurcSale.CloseMe = True
        My.Forms.GPurcSale.OptionFlag = CInt(My.Forms.GPurcSale.OPTPURCHASE)
        My.Forms.GPurcSale.AnalysisFlag = CInt(My.Forms.GPurcSale.A_AMTPURCSALE)
        My.Forms.GPurcSale.Show()
    End Sub

    Private Sub GSTSALESINVOICEDUEREGISTERToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles GSTSALESINVOICEDUEREGISTERToolStripMenuItem.Click
        ToolStrip2.Visible = False
        My.Forms.GPSREG.Flag = CInt(Transactions.T_SALES)
        My.Forms.GPSREG.EntOption = CInt(My.Forms.GPSREG.REP_INVOICEDUEREG)
        My.Forms.GPSREG.Show()
    End Sub

    Private Sub GSTSALEREGISTERAGEToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles GSTSALEREGISTERAGEToolStripMenuItem.Click
        ToolStrip2.Visible = False
        My.Forms.GPSREG.Flag = CInt(Transactions.T_SALES)
        My.Forms.GPSREG.EntOption = CInt(My.Forms.GPSREG.REP_AGENTWISE)
        My.Forms.GPSREG.Show()
    End Sub

    Private Sub ToolStripMenuItem38_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem38.Click
        ToolStrip2.Visible = False
        My.Forms.GSTSetup.Show()
    End Sub

    Private Sub QUATATIONToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles QUATATIONToolStripMenuItem.Click
        ToolStrip2.Visible = False
        My.Forms.GOrdForm.EntType = CInt(My.Forms.GOrdForm.OPTQUOTATION)
        My.Forms.GOrdForm.Show()
    End Sub

    Private Sub GSTGOODSANALYSISToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles GSTGOODSANALYSISToolStripMenuItem.Click
        ToolStrip2.Visible = False
        My.Forms.GGdReport.Show()
    End Sub

    Private Sub GSTINVOICEEXPENSEMASTERToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles GSTINVOICEEXPENSEMASTERToolStripMenuItem.Click
        ToolStrip2.Visible = False
        My.Forms.GADDLS.Show()
    End Sub

    Private Sub GOODSGROUPMASTERToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles GOODSGROUPMASTERToolStripMenuItem.Click
        ToolStrip2.Visible = False
        My.Forms.GGROUP.CallFromGGoods = False
        My.Forms.GGROUP.CallFromMdi = True
        My.Forms.GGROUP.Show()
    End Sub

    Private Sub LEDGERACSCHEDULEToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles LEDGERACSCHEDULEToolStripMenuItem.Click
        ToolStrip2.Visible = False
        My.Forms.FrmParty.POptType = 0
        My.Forms.FrmParty.Show()
    End Sub

    Private Sub GSTSETUPLEDGERACToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles GSTSETUPLEDGERACToolStripMenuItem.Click
        ToolStrip2.Visible = False
        My.Forms.FrmParty.POptType = 1
        My.Forms.FrmParty.Show()
    End Sub

    Private Sub GSTGOODSLEDGERToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles GSTGOODSLEDGERToolStripMenuItem.Click
        ToolStrip2.Visible = False
        My.Forms.GSTGDLEDG.Show()
    End Sub
End Class
End Namespace
