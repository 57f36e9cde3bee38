Imports ValriLio

''' <summary>
''' MDISAcc's windows opened from its menu items on a new company behind the licence check
''' (Company → New → Proceed → MDISAcc) and closed as the user closes them: the toolbar and the
''' button panel come back once no window is left open, and nothing fails on closing.
''' </summary>
Public Class ToolbarReturnTests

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

    ''' <summary>A new company opened with Proceed: its year made, and SOFTWARE SETUP, which the first opening shows, open.</summary>
    Private Shared Function Opened(ByVal Name As String) As Company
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
        Return Frm
    End Function

    Private Shared Sub Finish(ByVal Frm As Company)
        For Each Item As ToolStripDropDownItem In Main.ToolStrip2.Items.OfType(Of ToolStripDropDownItem)
            Item.HideDropDown()
        Next
        Global.My.MyProject.Forms.MDISAcc = Nothing
        Frm.Close()
    End Sub

    Private Shared Sub Pump()
        For I As Integer = 1 To 10
            Application.DoEvents() : Threading.Thread.Sleep(30)
        Next
    End Sub

    ''' <summary>Esc as the user presses it on the window (its KeyDown, the form previewing the keys).</summary>
    Private Shared Sub Esc(ByVal Frm As Form)
        Frm.GetType.GetMethod("OnKeyDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Frm, {New KeyEventArgs(Keys.Escape)})
        Pump()
    End Sub

    Private Shared Function Back() As Boolean
        Return Main.ToolStrip2.Visible And Main.PnlButtons.Visible
    End Function

    <Fact>
    Public Sub TheLastWindowClosedGivesTheToolbarBack()
        Dim Frm As Company = Opened("TOOLBAR BACK")
        Assert.False(Back)
        Application.OpenForms.OfType(Of SoftSetup).Single.Close()
        Pump()
        Assert.True(Back)
        Main.TRIALBALANCEToolStripMenuItem.PerformClick()
        Pump()
        Main.ACCOUNTBALANCELISTToolStripMenuItem.PerformClick()
        Pump()
        Esc(Application.OpenForms.OfType(Of RTRIAL).Single)
        ' The balance list is still open.
        Assert.False(Back)
        Esc(Application.OpenForms.OfType(Of RBAL).Single)
        Assert.True(Back)
        Finish(Frm)
    End Sub

    <Fact>
    Public Sub SoftwareSetupAndTheOldReturnCloseWithoutAFault()
        Dim Frm As Company = Opened("CLOSING WORKS")
        Application.OpenForms.OfType(Of SoftSetup).Single.Close()
        Dim Failed As New List(Of String)
        Dim Failure As Threading.ThreadExceptionEventHandler = Sub(s, e) Failed.Add(e.Exception.Message)
        AddHandler Application.ThreadException, Failure
        Main.SOFTWARESETUPToolStripMenuItem.PerformClick()
        Pump()
        Dim Setup As SoftSetup = Application.OpenForms.OfType(Of SoftSetup).Single
        Assert.Equal(Format(Tool.DateToday, "dd/MM/yyyy"), Setup.DtToday.Text)
        Esc(Setup)
        Assert.True(Setup.IsDisposed)
        ' A GST year hides the pre-GST menu that the return's closing drops down.
        Main.SALESRETURNToolStripMenuItem.PerformClick()
        Pump()
        Application.OpenForms.OfType(Of PurcSaleRet).Single.Close()
        Pump()
        RemoveHandler Application.ThreadException, Failure
        Assert.Equal("", String.Join(" | ", Failed))
        Assert.True(Back)
        Finish(Frm)
    End Sub
End Class
