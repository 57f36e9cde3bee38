Imports ValriLio

''' <summary>
''' Windows that MDISAcc's menu items open on a company opened as a user opens it behind the
''' licence check (Company → New → Proceed → MDISAcc) are shown on screen: Mono maps their window.
''' </summary>
Public Class WindowShowTests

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

    Private Shared Sub Pump()
        For I As Integer = 1 To 10
            Application.DoEvents() : Threading.Thread.Sleep(30)
        Next
    End Sub

    ''' <summary>Whether Mono's X11 driver has mapped the form's window (its Hwnd's mapped flag), which the form's Visible does not tell.</summary>
    Private Shared Function Mapped(ByVal Frm As Form) As Boolean
        Dim Hwnd As Type = GetType(Control).Assembly.GetType("System.Windows.Forms.Hwnd")
        Return CBool(Hwnd.GetField("mapped", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(Hwnd.GetMethod("ObjectFromHandle").Invoke(Nothing, {Frm.Handle})))
    End Function

    ''' <summary>GSTR-1 (GGEXPORT), ITC-04 (GEXPORTG4) and AIS/TIS (FrmTISAIS) hide themselves at the start of their Load: each is mapped once its menu item opened it.</summary>
    <Fact>
    Public Sub TheReturnWindowsAreShownFromTheirMenuItems()
        Dim Frm As New Company
        Frm.Show()
        Frm.BtnNew.PerformClick()
        Frm.TXTCNAME.Text = "SHOWN WORKS"
        Frm.TxtASFormat.SetHelpValue(1)
        Frm.Btnsave.PerformClick()
        Frm.DgCmpList.CurrentCell = Frm.DgCmpList.Rows.Cast(Of DataGridViewRow).First(Function(R) R.Cells(Frm.DgNAME.Name).Value = "SHOWN WORKS").Cells(Frm.DgNAME.Name)
        Global.My.MyProject.Forms.MDISAcc = Nothing
        Frm.BtnProceed.PerformClick()
        Pump()
        Application.OpenForms.OfType(Of SoftSetup).Single.Close()
        For Each Item In {Main.EXPORTGSTR1ToolStripMenuItem, Main.EXPORTTOITC4GOVTSHEETToolStripMenuItem, Main.ANNUALINCOMESTATEMENTAISTISToolStripMenuItem}
            Item.PerformClick()
            Pump()
            Dim Opened As Form = Application.OpenForms.Cast(Of Form).Last
            Assert.True(Opened.Visible And Mapped(Opened), Opened.Name)
            Opened.Close()
            Pump()
        Next
        Global.My.MyProject.Forms.MDISAcc = Nothing
        Frm.Close()
    End Sub
End Class
