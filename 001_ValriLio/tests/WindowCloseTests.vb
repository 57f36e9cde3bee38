Imports ValriLio

''' <summary>
''' MDISAcc's windows on a company opened as a user opens it behind the licence check
''' (Company → New → Proceed → MDISAcc): its toolbar comes back when a window closes, and an
''' existing year opens again without an error box.
''' </summary>
Public Class WindowCloseTests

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

    ''' <summary>A new company in the standard account format, opened with Proceed (its year made; SOFTWARE SETUP, which the first opening shows, left open).</summary>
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

    ''' <summary>Ends the test's MDISAcc with its windows, disposed, and Company.</summary>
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

    <Fact>
    Public Sub AnExistingYearOpensAgainWithoutABox()
        Dim Frm As Company = Opened("AGAIN WORKS")
        ' The row SOFTWARE SETUP made holds numbers where the catalogue's columns are numbers.
        Assert.NotEqual("text", Tool.GetValue(Tool.structY.Con, "SELECT typeof(GRPNLAC1) FROM PARA", True))
        Dim Said As Integer = Dialogs.Shown.Count
        Global.My.MyProject.Forms.MDISAcc = Nothing
        Frm.BtnProceed.PerformClick()
        Pump()
        Assert.Equal("", String.Join(" | ", Dialogs.Shown.Skip(Said)))
        Assert.Equal(5002.0, CDbl(Tool.SetupArr(Tool.PLGROSSPROFLOSSACC)))
        Finish(Frm)
    End Sub

    <Fact>
    Public Sub TheToolbarComesBackAndTheGSTCalculatorWorks()
        Dim Frm As Company = Opened("TOOLBAR WORKS")
        For Each Item In {Main.PRODUCTIONPLANToolStripMenuItem, Main.ITCREVERSALRECLAIMToolStripMenuItem}
            Item.PerformClick()
            Assert.False(Main.ToolStrip2.Visible)
            Esc(Application.OpenForms.Cast(Of Form).Last(Function(F) TypeOf F Is GProdPlan Or TypeOf F Is GITCR))
            Assert.True(Main.ToolStrip2.Visible And Main.btnGSTCalc.Visible)
        Next
        Main.btnGSTCalc.PerformClick()
        Dim Calc As GSTCalc = Global.My.MyProject.Forms.GSTCalc
        Assert.True(Calc.Visible)
        Calc.TxtAmount.Text = "1000" : Calc.TxtRate.Text = "18"
        Assert.Equal({"90.00", "90.00", "0.00", "1180.00"}, {Calc.TxtCGST.Text, Calc.TxtSGST.Text, Calc.TxtIGST.Text, Calc.TxtTotal.Text})
        Calc.Close()
        Finish(Frm)
    End Sub

    ''' <summary>A window closed with Esc leaves nothing behind on MDISAcc to paint, so the next one opens with no fault, and the year stays open.</summary>
    <Fact>
    Public Sub AClosedWindowLeavesTheYearOpen()
        Dim Frm As Company = Opened("CLOSE WORKS")
        Application.OpenForms.OfType(Of SoftSetup).Single.Close()
        Dim Failed As New List(Of String)
        Dim Failure As Threading.ThreadExceptionEventHandler = Sub(s, e) Failed.Add(e.Exception.Message)
        AddHandler Application.ThreadException, Failure
        For Each Item In {Main.CASHRECEIVEDToolStripMenuItem, Main.CASHPAIDToolStripMenuItem}
            Item.PerformClick()
            Pump()
            Esc(Application.OpenForms.OfType(Of CBook).Last)
            ' The mouse then passes over where the window stood.
            Cursor.Position = Main.PointToScreen(New Drawing.Point(Main.ClientSize.Width \ 2, Main.ClientSize.Height \ 2))
            Pump()
        Next
        RemoveHandler Application.ThreadException, Failure
        Assert.Equal("", String.Join(" | ", Failed))
        Assert.True(Main.Visible And Tool.structY.Con.State = ConnectionState.Open)
        Finish(Frm)
    End Sub
End Class
