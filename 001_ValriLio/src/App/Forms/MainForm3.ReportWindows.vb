Namespace App.Forms
Partial Public Class MainForm3
    Inherits Form

    Public Sub InstallOrUpdate()
        Dim launched As Boolean = False
        Dim FileName As String = Localization.StringTable.StringAt27713()
        If My.Computer.FileSystem.FileExists(DataHelpers.agjv & Localization.StringTable.GetString1043() & FileName) Then
            If My.Computer.FileSystem.GetFileInfo(DataHelpers.agjv & Localization.StringTable.GetString1043() & FileName).Length > 0 Then
                Shell(DataHelpers.agjv & Localization.StringTable.GetString1043() & FileName, AppWinStyle.NormalFocus)
                launched = True
            Else
                Try
                    My.Computer.FileSystem.DeleteFile(DataHelpers.agjv & Localization.StringTable.GetString1043() & FileName)
                Catch ex As Exception : End Try
            End If
        End If

        Dim upgradeNow As MsgBoxResult = MsgBoxResult.No
        If launched = False Then
            upgradeNow = MsgBox(Localization.StringTable.StringAt27716(), MsgBoxStyle.YesNo)
            If upgradeNow = MsgBoxResult.Yes Then

                While Not launched
                    Try
                        If My.Computer.FileSystem.FileExists(Application.StartupPath & Localization.StringTable.ResourceString14053()) Then
                            Dim downloader As Process = Process.Start(Application.StartupPath & Localization.StringTable.ResourceString14053(), Localization.StringTable.StringAt27718() & FileName & Localization.StringTable.LazyString1979() & DataHelpers.agjv & Localization.StringTable.GetString1043() & FileName & Localization.StringTable.LazyString1976())
                            If downloader IsNot Nothing Then downloader.WaitForExit()
                        Else
                            My.Computer.Network.DownloadFile(Localization.StringTable.Text30535() & FileName, DataHelpers.agjv & Localization.StringTable.GetString1043() & FileName, Localization.StringTable.A(), Localization.StringTable.A(), True, 1000000, True)
                        End If
                        If My.Computer.FileSystem.FileExists(DataHelpers.agjv & Localization.StringTable.GetString1043() & FileName) Then
                            If My.Computer.FileSystem.GetFileInfo(DataHelpers.agjv & Localization.StringTable.GetString1043() & FileName).Length > 0 Then
                                Shell(DataHelpers.agjv & Localization.StringTable.GetString1043() & FileName, AppWinStyle.NormalFocus)
                                launched = True
                            End If
                        End If
                    Catch ex As Exception : End Try
                    If Not launched Then
                        upgradeNow = MsgBox(Localization.StringTable.StringAt27720(), MsgBoxStyle.YesNo)
                        If upgradeNow = MsgBoxResult.No Then
                            launched = True
                        End If
                    End If
                End While

            End If
        End If
    End Sub
    Private Sub ExitApplication(ByVal sender As System.Object, ByVal e As System.EventArgs)
        DataHelpers.SetControlTooltip(sender)
    End Sub
    Private Sub OpenPanelMode2(ByVal sender As System.Object, ByVal e As System.EventArgs)
        My.Forms.Bt.acfo = 2
        My.Forms.Bt.Show()
        My.Forms.Bt.BringToFront()
    End Sub
    Private Sub OpenPanelMode1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        My.Forms.Bt.acfo = 1
        My.Forms.Bt.Show()
        My.Forms.Bt.BringToFront()
    End Sub
    Private Sub OpenOptionsWindow(ByVal sender As System.Object, ByVal e As System.EventArgs)
        My.Forms.o.Show()
    End Sub
    Private Sub OpenReportRangeMax(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MainToolStrip.Visible = False
        DataHelpers.agjd = True
        My.Forms.aU.lwp = True
        My.Forms.aU.lxi = My.Forms.aU.lxm
        My.Forms.aU.lxs = My.Forms.aU.lxt
        My.Forms.aU.Show()
    End Sub
    Private Sub OpenReportRangeLow(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MainToolStrip.Visible = False
        DataHelpers.agjd = True
        My.Forms.aU.lwp = True
        My.Forms.aU.lxi = My.Forms.aU.lxl
        My.Forms.aU.lxs = My.Forms.aU.lxt
        My.Forms.aU.Show()
    End Sub
    Private Sub OpenReportEndMax(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MainToolStrip.Visible = False
        DataHelpers.agjd = True
        My.Forms.aU.lwp = True
        My.Forms.aU.lxi = My.Forms.aU.lxm
        My.Forms.aU.lxs = My.Forms.aU.lxu
        My.Forms.aU.Show()
    End Sub
    Private Sub OpenReportEndLow(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MainToolStrip.Visible = False
        DataHelpers.agjd = True
        My.Forms.aU.lwp = True
        My.Forms.aU.lxi = My.Forms.aU.lxl
        My.Forms.aU.lxs = My.Forms.aU.lxu
        My.Forms.aU.Show()
    End Sub
    Private Sub OpenAboutWindow(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MainToolStrip.Visible = False
        My.Forms.aA.Show()
    End Sub
    Private Sub OpenXmlExportOn(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MainToolStrip.Visible = False
        My.Forms.aM.xml = True
        My.Forms.aM.Show()
    End Sub
    Private Sub OpenXmlExportOff(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MainToolStrip.Visible = False
        My.Forms.aM.xml = False
        My.Forms.aM.Show()
    End Sub
    Private Sub OpenGroupWindowRecent(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MainToolStrip.Visible = False
        My.Forms.Bm.adpp = My.Forms.Bm.adpr
        My.Forms.Bm.adpi = BalanceTools.Choice26
        My.Forms.Bm.adpf = True
        My.Forms.Bm.Show()
    End Sub
    Private Sub OpenWcsWindow(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MainToolStrip.Visible = False
        My.Forms.ae.wcs = True
        My.Forms.ae.Show()
    End Sub
    Private Sub OpenAhWindow(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MainToolStrip.Visible = False
        My.Forms.ah.Show()
    End Sub
    Private Sub OpenAyWindow(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MainToolStrip.Visible = False
        My.Forms.ay.tyh = BalanceTools.Choice35
        My.Forms.ay.Show()
    End Sub
    Private Sub OpenAvWindow(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MainToolStrip.Visible = False
        My.Forms.av.Show()
    End Sub
    Private Sub OpenAwWindow(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MainToolStrip.Visible = False
        My.Forms.aw.Show()
    End Sub
    Private Sub OpenAuWindow(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MainToolStrip.Visible = False
        My.Forms.au.Show()
    End Sub
    Private Sub OpenArWindow(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MainToolStrip.Visible = False
        My.Forms.aR.Show()
    End Sub
    Private Sub OpenAkWindow(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MainToolStrip.Visible = False
        My.Forms.aK.wyp = False
        My.Forms.aK.wyo = True
        My.Forms.aK.Show()
    End Sub
    Private Sub OpenAiSizedWindow(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MainToolStrip.Visible = False
        My.Forms.ai.szh = My.Forms.ai.szi
        My.Forms.ai.Show()
    End Sub
    Private Sub OpenAgWindow(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MainToolStrip.Visible = False
        My.Forms.ag.Show()
    End Sub
    Private Sub OpenAbWindow(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MainToolStrip.Visible = False
        My.Forms.aB.tgc = BalanceTools.Choice35
        My.Forms.aB.Show()
    End Sub
    Private Sub OpenAiListWindow(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MainToolStrip.Visible = False
        My.Forms.aI.Show()
    End Sub
    Private Sub OpenUGroupAllMax(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MainToolStrip.Visible = False
        My.Forms.aU.lwp = True
        My.Forms.aU.lxi = My.Forms.aU.lxm
        My.Forms.aU.lxs = My.Forms.aU.lxt
        My.Forms.aU.Show()
    End Sub
    Private Sub OpenUGroupAllLow(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MainToolStrip.Visible = False
        My.Forms.aU.lwp = True
        My.Forms.aU.lxi = My.Forms.aU.lxl
        My.Forms.aU.lxs = My.Forms.aU.lxt
        My.Forms.aU.Show()
    End Sub
    Private Sub OpenUGroupMaxEnd(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MainToolStrip.Visible = False
        DataHelpers.agjd = True
        My.Forms.aU.lwp = True
        My.Forms.aU.lxi = My.Forms.aU.lxm
        My.Forms.aU.lxs = My.Forms.aU.lxv
        My.Forms.aU.Show()
    End Sub
    Private Sub OpenUGroupLowEnd(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MainToolStrip.Visible = False
        DataHelpers.agjd = True
        My.Forms.aU.lwp = True
        My.Forms.aU.lxi = My.Forms.aU.lxl
        My.Forms.aU.lxs = My.Forms.aU.lxv
        My.Forms.aU.Show()
    End Sub
    Private Sub OpenTimeWindowMax(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MainToolStrip.Visible = False
        My.Forms.at.tok = BalanceTools.Choice35
        My.Forms.at.ton = My.Forms.at.top
        My.Forms.at.Show()
    End Sub
    Private Sub OpenTimeWindowAlt(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MainToolStrip.Visible = False
        My.Forms.at.tok = BalanceTools.Choice35
        My.Forms.at.ton = My.Forms.at.too
        My.Forms.at.Show()
    End Sub
    Private Sub OpenAxWindow2(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MainToolStrip.Visible = False
        My.Forms.ax.Show()
    End Sub
    Private Sub OpenAqWindow(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MainToolStrip.Visible = False
        My.Forms.aq.yfm = My.Forms.aq.yfj
        My.Forms.aq.Show()
    End Sub
    Private Sub OpenAsWindow(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MainToolStrip.Visible = False
        My.Forms.[as].Show()
    End Sub
    Private Sub OpenTimeWindowLow(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MainToolStrip.Visible = False
        My.Forms.at.tok = BalanceTools.Choice33
        My.Forms.at.ton = My.Forms.at.too
        My.Forms.at.Show()
    End Sub
    Private Sub OpenTimeWindowRecent(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MainToolStrip.Visible = False
        My.Forms.at.tok = BalanceTools.Choice33
        My.Forms.at.ton = My.Forms.at.top
        My.Forms.at.Show()
    End Sub
    Private Sub OpenAbLowWindow(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MainToolStrip.Visible = False
        My.Forms.aB.tgc = BalanceTools.Choice33
        My.Forms.aB.Show()
    End Sub
    Private Sub OpenAjWindow(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MainToolStrip.Visible = False
        My.Forms.aj.Show()
    End Sub
    Private Sub OpenAiLowWindow(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MainToolStrip.Visible = False
        My.Forms.ai.szh = My.Forms.ai.szj
        My.Forms.ai.Show()
    End Sub
    Private Sub OpenAlListWindow(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MainToolStrip.Visible = False
        My.Forms.aL.Show()
    End Sub
    Private Sub OpenUGroupLowWindow(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MainToolStrip.Visible = False
        My.Forms.aU.lwp = True
        My.Forms.aU.lxj = True
        My.Forms.aU.lxi = My.Forms.aU.lxl
        My.Forms.aU.Show()
    End Sub
    Private Sub OpenAoWindow(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MainToolStrip.Visible = False
        My.Forms.aO.Show()
    End Sub
    Private Sub OpenAsListWindow(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MainToolStrip.Visible = False
        My.Forms.aS.Show()
    End Sub
    Private Sub OpenAhListWindow(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MainToolStrip.Visible = False
        My.Forms.aH.Show()
    End Sub
    Private Sub OpenBqWindow(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MainToolStrip.Visible = False
        My.Forms.Bq.ahen = True
        My.Forms.Bq.Show()
    End Sub
    Private Sub OpenAqFirstWindow(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MainToolStrip.Visible = False
        My.Forms.aq.yfm = My.Forms.aq.yfk
        My.Forms.aq.Show()
    End Sub
    Private Sub OpenAqSecondWindow(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MainToolStrip.Visible = False
        My.Forms.aq.yfm = My.Forms.aq.yfl
        My.Forms.aq.Show()
    End Sub
    Private Sub OpenAfWindow(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MainToolStrip.Visible = False
        My.Forms.aF.Show()
    End Sub
    Private Sub OpenAoFirstWindow(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MainToolStrip.Visible = False
        My.Forms.ao.upm = My.Forms.ao.upo
        My.Forms.ao.Show()
    End Sub
    Private Sub OpenAoThirdWindow(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MainToolStrip.Visible = False
        My.Forms.ao.upm = My.Forms.ao.upq
        My.Forms.ao.Show()
    End Sub
    Private Sub OpenAoSecondWindow(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MainToolStrip.Visible = False
        My.Forms.ao.upm = My.Forms.ao.upp
        My.Forms.ao.Show()
    End Sub
    Private Sub OpenAbWindowAlt(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MainToolStrip.Visible = False
        My.Forms.ab.Show()
    End Sub
    Private Sub OpenAoFourthWindow(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MainToolStrip.Visible = False
        My.Forms.ao.upm = My.Forms.ao.upr
        My.Forms.ao.Show()
    End Sub
    Private Sub OpenAoUlbWindow(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MainToolStrip.Visible = False
        My.Forms.aO.ulb = True
        My.Forms.aO.Show()
    End Sub
    Private Sub OpenAsUygWindow(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MainToolStrip.Visible = False
        My.Forms.aS.uyg = True
        My.Forms.aS.Show()
    End Sub
    Private Sub OpenAoUplMax(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MainToolStrip.Visible = False
        My.Forms.ao.upl = True
        My.Forms.ao.upm = My.Forms.ao.upo
        My.Forms.ao.Show()
    End Sub
    Private Sub OpenAoUplQ(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MainToolStrip.Visible = False
        My.Forms.ao.upl = True
        My.Forms.ao.upm = My.Forms.ao.upq
        My.Forms.ao.Show()
    End Sub
    Private Sub OpenAoUplP(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MainToolStrip.Visible = False
        My.Forms.ao.upl = True
        My.Forms.ao.upm = My.Forms.ao.upp
        My.Forms.ao.Show()
    End Sub
    Private Sub OpenAoUplR(ByVal sender As System.Object, ByVal e As System.EventArgs)
        My.Forms.ao.upl = True
        MainToolStrip.Visible = False
        My.Forms.ao.upm = My.Forms.ao.upr
        My.Forms.ao.Show()
    End Sub
    Private Sub OpenAbTzvWindow(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MainToolStrip.Visible = False
        My.Forms.ab.tzv = True
        My.Forms.ab.Show()
    End Sub
    Private Sub OpenAmXmkWindow(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MainToolStrip.Visible = False
        My.Forms.aM.xmk = True
        My.Forms.aM.xml = True
        My.Forms.aM.Show()
    End Sub
    Private Sub OpenAuLwoWindow(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MainToolStrip.Visible = False
        My.Forms.aU.lwo = True
        My.Forms.aU.lwp = True
        My.Forms.aU.lxj = True
        My.Forms.aU.lxi = My.Forms.aU.lxl
        My.Forms.aU.Show()
    End Sub
    Private Sub OpenAmXmlOffWindow(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MainToolStrip.Visible = False
        My.Forms.aM.xmk = True
        My.Forms.aM.xml = False
        My.Forms.aM.Show()
    End Sub
    Private Sub OpenAkWypWindow(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MainToolStrip.Visible = False
        My.Forms.aK.wyn = True
        My.Forms.aK.wyq = True
        My.Forms.aK.wyp = False
        My.Forms.aK.wyo = True
        My.Forms.aK.Show()
    End Sub
    Private Sub OpenAjWveWindow(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MainToolStrip.Visible = False
        DataHelpers.agjd = False
        My.Forms.aJ.wve = True
        My.Forms.aJ.wvd = True
        My.Forms.aJ.Show()
    End Sub
    Private Sub OpenApXroWindow(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MainToolStrip.Visible = False
        My.Forms.ap.xro = True
        My.Forms.ap.xrn = True
        My.Forms.ap.Show()
    End Sub
    Private Sub OpenAuLwgLowWindow(ByVal sender As System.Object, ByVal e As System.EventArgs)
        DataHelpers.agjd = False
        MainToolStrip.Visible = False
        My.Forms.aU.lwp = True
        My.Forms.aU.lwo = True
        My.Forms.aU.lwg = True
        My.Forms.aU.lxi = My.Forms.aU.lxl
        My.Forms.aU.Show()
    End Sub
    Private Sub OpenAuLwgMaxWindow(ByVal sender As System.Object, ByVal e As System.EventArgs)
        DataHelpers.agjd = False
        MainToolStrip.Visible = False
        My.Forms.aU.lwp = True
        My.Forms.aU.lwo = True
        My.Forms.aU.lwg = True
        My.Forms.aU.lxi = My.Forms.aU.lxm
        My.Forms.aU.Show()
    End Sub
    Private Sub OpenAyZreWindow(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MainToolStrip.Visible = False
        My.Forms.aY.zre = True
        My.Forms.aY.zrf = True
        My.Forms.aY.Show()
    End Sub
    Private Sub OpenAuLxjMaxWindow(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MainToolStrip.Visible = False
        DataHelpers.agjd = True
        My.Forms.aU.lwp = True
        My.Forms.aU.lxj = True
        My.Forms.aU.lxi = My.Forms.aU.lxl
        My.Forms.aU.lxs = My.Forms.aU.lxt
        My.Forms.aU.Show()
    End Sub
    Private Sub OpenAuLxjUWindow(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MainToolStrip.Visible = False
        DataHelpers.agjd = True
        My.Forms.aU.lwp = True
        My.Forms.aU.lxj = True
        My.Forms.aU.lxi = My.Forms.aU.lxl
        My.Forms.aU.lxs = My.Forms.aU.lxu
        My.Forms.aU.Show()
    End Sub
    Private Sub OpenAlWindow(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MainToolStrip.Visible = False
        My.Forms.al.xef = False
        My.Forms.al.Show()
    End Sub
    Private Sub OpenAlXefWindow(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MainToolStrip.Visible = False
        My.Forms.al.xef = True
        My.Forms.al.Show()
    End Sub
    Private Sub OpenAhSutWindow(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MainToolStrip.Visible = False
        My.Forms.aH.sut = True
        My.Forms.aH.Show()
    End Sub
    Private Sub OpenTimeWindowToq(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MainToolStrip.Visible = False
        My.Forms.at.tok = BalanceTools.Choice35
        My.Forms.at.ton = My.Forms.at.toq
        My.Forms.at.Show()
    End Sub
    Private Sub OpenAuLwhMaxWindow(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MainToolStrip.Visible = False
        My.Forms.aU.lwp = True
        My.Forms.aU.lwh = True
        My.Forms.aU.lxi = My.Forms.aU.lxm
        My.Forms.aU.Show()
    End Sub
    Private Sub OpenAuLwhLowWindow(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MainToolStrip.Visible = False
        My.Forms.aU.lwp = True
        My.Forms.aU.lwh = True
        My.Forms.aU.lxi = My.Forms.aU.lxl
        My.Forms.aU.Show()
    End Sub
    Private Sub OpenAuLwhLoWindow(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MainToolStrip.Visible = False
        My.Forms.aU.lwp = True
        My.Forms.aU.lwh = True
        My.Forms.aU.lxi = My.Forms.aU.lxo
        My.Forms.aU.Show()
    End Sub
    Private Sub OpenAuLwhNWindow(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MainToolStrip.Visible = False
        My.Forms.aU.lwp = True
        My.Forms.aU.lwh = True
        My.Forms.aU.lxi = My.Forms.aU.lxn
        My.Forms.aU.Show()
    End Sub
    Private Sub OpenAhWmwWindow(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MainToolStrip.Visible = False
        My.Forms.ah.wmw = My.Forms.ah.wmv
        My.Forms.ah.Show()
    End Sub
    Private Sub OpenYWindow(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MainToolStrip.Visible = False
        My.Forms.y.Show()
    End Sub
    Private Sub ShowProgressPanel(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Panel01.BringToFront()
        Panel01.Visible = True
        Label09.Text = Localization.StringTable.GetString8866()
    End Sub
    Private Sub HideProgressPanel(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Panel01.Visible = False
        Label09.Text = Localization.StringTable.GetString8867()
    End Sub
    Private Sub OpenANWindow(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MainToolStrip.Visible = False
        My.Forms.aN.Show()
    End Sub
    Private Sub OpenAeVucWindow(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MainToolStrip.Visible = False
        My.Forms.aE.vuc = True
        My.Forms.aE.Show()
    End Sub
    Private Sub OpenAeWindow(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MainToolStrip.Visible = False
        My.Forms.aE.Show()
    End Sub
    Private Sub OpenArWindowAlt(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MainToolStrip.Visible = False
        My.Forms.ar.Show()
    End Sub
    Private Sub OpenAuLwgOWindow(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MainToolStrip.Visible = False
        My.Forms.aU.lwp = True
        My.Forms.aU.lwg = True
        My.Forms.aU.lxi = My.Forms.aU.lxo
        My.Forms.aU.Show()
    End Sub
    Private Sub OpenAuLwgNWindow(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MainToolStrip.Visible = False
        My.Forms.aU.lwp = True
        My.Forms.aU.lwg = True
        My.Forms.aU.lxi = My.Forms.aU.lxn
        My.Forms.aU.Show()
    End Sub
    Private Sub OpenAeAllWindow(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MainToolStrip.Visible = False
        My.Forms.aE.vut = True
        My.Forms.aE.vus = True
        My.Forms.aE.vuc = True
        My.Forms.aE.Show()
    End Sub
    Private Sub ForwardToMainHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        OpenRScreen(sender, e)
    End Sub

    Private Sub OpenVWindow(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If DataHelpers.agjf = False And DataHelpers.agji = False Then
            My.Forms.V.Show()
        End If
    End Sub
    Private Sub CalculateYearlyTotals(ByVal sender As System.Object, ByVal e As System.EventArgs)

        If CheckBox01.Checked Then
            Dim firstTotal0 As Double = 0
            Dim firstTotal1 As Double = 0
            Dim secondTotal0 As Double = 0
            Dim secondTotal1 As Double = 0
            For year As Integer = 2017 To DataHelpers.RunCounter
                Dim connLams As OleDb.OleDbConnection = Nothing
                Try
                    If My.Computer.FileSystem.FileExists(DataHelpers.PreviousBasePath & Localization.StringTable.GetString1043() & year & Localization.StringTable.GetString1020()) Then
                        If year = DataHelpers.RunCounter Then
                            connLams = DataHelpers.Db.connectionString
                        Else
                            connLams = New OleDb.OleDbConnection(Localization.StringTable.LazyString1955() & DataHelpers.PreviousBasePath & Localization.StringTable.GetString1043() & year & Localization.StringTable.LazyString1956() & StatusFiles.TitleText & Localization.StringTable.Sc())
                            connLams.Open()
                        End If
                        Dim primaryValues() As Double = QueryTotals(Localization.StringTable.LookupString18615(), connLams)
                        Dim secondaryValues() As Double = QueryTotals(Localization.StringTable.ResourceString14321(), connLams)

                        firstTotal0 += (primaryValues(0) + secondaryValues(0))
                        firstTotal1 += (primaryValues(1) + secondaryValues(1))
                        primaryValues = QueryTotals(Localization.StringTable.LookupString18614(), connLams)
                        secondaryValues = QueryTotals(Localization.StringTable.ResourceString14313(), connLams)

                        secondTotal0 += (primaryValues(0) + secondaryValues(0))
                        secondTotal1 += (primaryValues(1) + secondaryValues(1))
                        Try
                            If year <> DataHelpers.RunCounter Then
                                connLams.Close()
                            End If
                        Catch ex As Exception : End Try
                    End If
                Catch ex As Exception
                    MsgBox(year & ": " & ex.Message)
                Finally
                    If year <> DataHelpers.RunCounter AndAlso connLams IsNot Nothing Then connLams.Close()
                End Try
            Next
            MenuItem03.Text = ReportHelpers.FormatNumberValue(firstTotal0, Localization.StringTable.CachedString18257())
            MenuItem01.Text = ReportHelpers.FormatNumberValue(firstTotal1, Localization.StringTable.CachedString18257())
            MenuItem02.Text = ReportHelpers.FormatNumberValue(secondTotal0, Localization.StringTable.CachedString18257())
            MenuItem24.Text = ReportHelpers.FormatNumberValue(secondTotal1, Localization.StringTable.CachedString18257())
        Else
            RefreshStatistics()
        End If
    End Sub
    Private Sub OpenAuLxjLWindow(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MainToolStrip.Visible = False
        My.Forms.aU.lwp = True
        My.Forms.aU.lwg = True
        My.Forms.aU.lxj = True
        My.Forms.aU.lxi = My.Forms.aU.lxl
        My.Forms.aU.Show()
    End Sub
    Private Sub OpenPWindow(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MainToolStrip.Visible = False
        My.Forms.p.Show()
    End Sub
    Private Sub OpenAcWindow(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MainToolStrip.Visible = False
        My.Forms.aC.Show()
    End Sub
    Private Sub OpenAuLxjLAltWindow(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MainToolStrip.Visible = False
        DataHelpers.agjd = True
        My.Forms.aU.lwp = True
        My.Forms.aU.lxj = True
        My.Forms.aU.lxi = My.Forms.aU.lxl

        My.Forms.aU.Show()
    End Sub
    Private Sub OpenAjFromMenu(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If MainToolStrip.Visible Then
            MainToolStrip.Visible = False
            My.Forms.aJ.wvd = True
        End If
        DataHelpers.agjd = True
        My.Forms.aJ.Show()
    End Sub
    Private Sub OpenBmWindow(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If My.Forms.Bm.Visible = False Then
            If DataHelpers.agjf = False And DataHelpers.agji = False Then
                If MainToolStrip.Visible Then
                    MainToolStrip.Visible = False
                    My.Forms.Bm.adpf = True
                End If
                My.Forms.Bm.adpp = My.Forms.Bm.adpr
                My.Forms.Bm.Show()
            End If
        End If
    End Sub
    Private Sub OpenBfWindow(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If DataHelpers.agjf = False And DataHelpers.agji = False Then
            If MainToolStrip.Visible Then
                MainToolStrip.Visible = False
                My.Forms.BF.adtq = True
            End If
            My.Forms.BF.adtk = My.Forms.BF.adtm
            My.Forms.BF.Show()
        End If
    End Sub
    Private Sub OpenAuFromMenu(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If My.Forms.aU.Visible = False Then
            If DataHelpers.agjf = False And DataHelpers.agji = False Then
                If MainToolStrip.Visible Then
                    MainToolStrip.Visible = False
                    My.Forms.aU.lwp = True

                End If
                DataHelpers.agjd = True
                My.Forms.aU.lxi = My.Forms.aU.lxm
                My.Forms.aU.Show()
            End If
        End If
    End Sub

End Class

End Namespace
