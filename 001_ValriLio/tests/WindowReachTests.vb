Imports ValriLio

''' <summary>
''' The windows opened from MDISAcc's menu items on a new company behind the licence check
''' (Company → New → Proceed → MDISAcc), with each named button where a click reaches it and a way to close them.
''' </summary>
Public Class WindowReachTests

    Public Sub New()
        Runtime.CompilerServices.RuntimeHelpers.RunClassConstructor(GetType(StartChainTests).TypeHandle)
        Dialogs.Watch()
        Threading.Thread.CurrentThread.CurrentCulture = Globalization.CultureInfo.DefaultThreadCurrentCulture
        GetType(Login).GetMethod("GetLoginValue", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(New Login, Nothing)
    End Sub

    Private Shared ReadOnly Property Main As MDISAcc
        Get
            Return Global.My.MyProject.Forms.MDISAcc
        End Get
    End Property

    ''' <summary>A new company opened with Proceed for 2024, and SOFTWARE SETUP, which its first opening shows, closed.</summary>
    Private Shared Function Opened(ByVal Name As String) As Company
        Tool.CurrYear = 2024
        Dim Frm As New Company
        Frm.Show()
        Frm.BtnNew.PerformClick()
        Frm.TXTCNAME.Text = Name
        Frm.TxtASFormat.SetHelpValue(1)
        Frm.Btnsave.PerformClick()
        Frm.DgCmpList.CurrentCell = Frm.DgCmpList.Rows.Cast(Of DataGridViewRow).First(Function(R) R.Cells(Frm.DgNAME.Name).Value = Name).Cells(Frm.DgNAME.Name)
        Global.My.MyProject.Forms.MDISAcc = Nothing
        Frm.BtnProceed.PerformClick()
        Pump()
        Application.OpenForms.OfType(Of SoftSetup).Single.Close()
        Pump()
        Return Frm
    End Function

    Private Shared Sub Pump()
        For I As Integer = 1 To 10
            Application.DoEvents() : Threading.Thread.Sleep(30)
        Next
    End Sub

    Private Shared Function Menu(Of T As Form)(ByVal Item As ToolStripMenuItem) As T
        Item.PerformClick()
        Pump()
        Return Application.OpenForms.OfType(Of T).Single
    End Function

    ''' <summary>Esc as the user presses it on the window (its KeyDown, the form previewing the keys).</summary>
    Private Shared Sub Esc(ByVal Frm As Form)
        Frm.GetType.GetMethod("OnKeyDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Frm, {New KeyEventArgs(Keys.Escape)})
        Pump()
    End Sub

    ''' <summary>
    ''' Each button is shown within its form on the screen and, in an MDI window, within MDISAcc above its
    ''' status strip.
    ''' </summary>
    Private Shared Sub InReach(ByVal Frm As Form, ByVal ParamArray Buttons() As Control)
        Dim Area As Drawing.Rectangle = Frm.RectangleToScreen(Frm.ClientRectangle)
        Area.Intersect(Screen.FromControl(Frm).Bounds)
        If Frm.MdiParent IsNot Nothing Then Area.Intersect(Main.RectangleToScreen(New Drawing.Rectangle(0, 0, Main.ClientSize.Width, Main.StatusStrip.Top)))
        For Each Btn As Control In Buttons
            Dim Shown As Drawing.Rectangle = Btn.RectangleToScreen(Btn.ClientRectangle)
            Assert.True(Btn.Visible AndAlso Area.Contains(Shown), Frm.Name & "." & Btn.Name & Btn.Text & " at " & Shown.ToString & " in " & Area.ToString)
        Next
    End Sub

    ''' <summary>Items 2-4: LEDGER ACCOUNT (list and entry), LEDGER BOOK and ITR RETRUN STATUS.</summary>
    <Fact>
    Public Sub EachButtonIsInReachAndTheWindowsClose()
        Dim Frm As Company = Opened("WINDOW REACH LTD")
        Dim Led As Party = Menu(Of Party)(Main.LedgerAccounToolStripMenuItem)
        InReach(Led, Led.BtnNew, Led.BtnMod, Led.BtnRem, Led.BtnPrnt)
        Led.BtnNew.PerformClick()
        InReach(Led, Led.Btnsave, Led.BtnBack, Led.BtnShipDet)
        Led.Close()

        Dim Book As LedgerBook = Menu(Of LedgerBook)(Main.LedgerBookToolStripMenuItem1)
        InReach(Book, Book.btnPrint, Book.btnExcel, Book.btnJV, Book.BtnBack, Book.btn_exit)
        Esc(Book)
        Assert.True(Book.IsDisposed)

        Dim Ret As FrmReturnDet = Menu(Of FrmReturnDet)(Main.RETRUNSTATUSToolStripMenuItem)
        Assert.False(Main.ToolStrip2.Visible)
        Ret.BtnExt.PerformClick()
        Pump()
        Assert.True(Ret.IsDisposed)
        Assert.True(Main.ToolStrip2.Visible And Main.PnlButtons.Visible)
        Ret = Menu(Of FrmReturnDet)(Main.RETRUNSTATUSToolStripMenuItem)
        Esc(Ret)
        Assert.True(Ret.IsDisposed)
        Assert.True(Main.ToolStrip2.Visible)
        Global.My.MyProject.Forms.MDISAcc = Nothing
        Frm.Close()
    End Sub
End Class
