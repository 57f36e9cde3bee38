Imports ValriLio

''' <summary>
''' Jobs of a company opened as a user opens it behind the licence check: Company → New → Proceed
''' → MDISAcc, then the forms its menu items open, on entries made through those forms.
''' </summary>
Public Class CompanyJobsTests

    Public Sub New()
        Runtime.CompilerServices.RuntimeHelpers.RunClassConstructor(GetType(StartChainTests).TypeHandle)
        Dialogs.Watch()
        Threading.Thread.CurrentThread.CurrentCulture = Globalization.CultureInfo.DefaultThreadCurrentCulture
    End Sub

    Private Shared ReadOnly Property Main As MDISAcc
        Get
            Return Global.My.MyProject.Forms.MDISAcc
        End Get
    End Property

    ''' <summary>A new company made through Company's entry panel and opened with Proceed.</summary>
    Private Shared Function Opened(ByVal Name As String, Optional ByVal Fill As Action(Of Company) = Nothing) As Company
        Dim Frm As New Company
        Frm.Show()
        Frm.BtnNew.PerformClick()
        Frm.TXTCNAME.Text = Name
        If Fill IsNot Nothing Then Fill(Frm)
        Frm.Btnsave.PerformClick()
        Frm.DgCmpList.CurrentCell = Frm.DgCmpList.Rows.Cast(Of DataGridViewRow).First(Function(R) R.Cells(Frm.DgNAME.Name).Value = Name).Cells(Frm.DgNAME.Name)
        Global.My.MyProject.Forms.MDISAcc = Nothing
        Frm.BtnProceed.PerformClick()
        Return Frm
    End Function

    Private Shared Sub Menu(ByVal Item As ToolStripMenuItem)
        Item.PerformClick()
        Application.DoEvents()
    End Sub

    <Fact>
    Public Sub ClosingAWindow_LeavesMDISAccAndItsCompanyOpen()
        Dim Frm As Company = Opened("WINDOWS LTD")
        Menu(Main.CASHPAIDToolStripMenuItem)
        Dim Book As CBook = Global.My.MyProject.Forms.CBook
        Assert.True(Book.Visible, String.Join(" | ", Dialogs.Shown))
        Book.Close()
        Application.DoEvents()
        Assert.True(Main.Visible)
        Assert.True(Main.ToolStrip2.Visible)
        Assert.Equal(ConnectionState.Open, Tool.structY.Con.State)
        Main.Close()
        Frm.Close()
    End Sub
End Class
