Imports ValriLio

''' <summary>
''' The general ledger's From box after a print and SOFTWARE SETUP's size, on a company
''' opened as a user opens it behind the licence check (Company → New → Proceed → MDISAcc).
''' </summary>
Public Class LedgerSetupTests

    Private Shared LoggedIn As Boolean

    Public Sub New()
        Runtime.CompilerServices.RuntimeHelpers.RunClassConstructor(GetType(StartChainTests).TypeHandle)
        Dialogs.Watch()
        Dialogs.Shown.Clear()
        Threading.Thread.CurrentThread.CurrentCulture = Globalization.CultureInfo.DefaultThreadCurrentCulture
        If Not LoggedIn Then GetType(Login).GetMethod("GetLoginValue", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(New Login, Nothing)
        LoggedIn = True
        RemoveHandler Application.ThreadException, AddressOf PaintFailure
        AddHandler Application.ThreadException, AddressOf PaintFailure
    End Sub

    Private Shared Sub PaintFailure(ByVal sender As Object, ByVal e As Threading.ThreadExceptionEventArgs)
    End Sub

    Private Shared ReadOnly Property Main As MDISAcc
        Get
            Return Global.My.MyProject.Forms.MDISAcc
        End Get
    End Property

    Private Shared Sub Menu(ByVal Item As ToolStripMenuItem)
        Item.PerformClick()
        Application.DoEvents()
    End Sub

    ''' <summary>A new company in the standard account format, opened with Proceed for 2024.</summary>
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
        Application.DoEvents()
        Return Frm
    End Function

    Private Shared Sub Finish(ByVal Frm As Company)
        For Each Item As ToolStripDropDownItem In Main.ToolStrip2.Items.OfType(Of ToolStripDropDownItem)
            Item.HideDropDown()
        Next
        For Each F In Application.OpenForms.Cast(Of Form).Where(Function(x) x IsNot Main AndAlso x IsNot Frm AndAlso Not x.GetType.Name.Contains("MessageBox")).ToList : F.Close() : Next
        Main.Hide()
        Frm.Close()
    End Sub

    ''' <summary>An account saved through Ledger Accounts (Party) under the given groups; returns its SRNO.</summary>
    Private Shared Function Account(ByVal Name As String, ByVal Type As Integer, ByVal DbSch As String, ByVal CrSch As String) As Integer
        Menu(Main.LedgerAccounToolStripMenuItem)
        Dim Frm As Party = Global.My.MyProject.Forms.Party
        Frm.BtnNew.PerformClick()
        Frm.TxtAccNAME.Text = Name
        Frm.CboPType.SelectedIndex = Type - 1
        Frm.TxtDbSch.SetHelpValue(Val(Tool.GetValue(Tool.structC.Con, "SELECT SRNO FROM ACCOUNT WHERE NAME = '" & DbSch & "'")))
        Frm.TxtCrSch.SetHelpValue(Val(Tool.GetValue(Tool.structC.Con, "SELECT SRNO FROM ACCOUNT WHERE NAME = '" & CrSch & "'")))
        Frm.CboState.Text = "MAHARASHTRA"
        Frm.Btnsave.PerformClick()
        Frm.Close()
        Return Val(Tool.GetValue(Tool.structC.Con, "SELECT SRNO FROM PARTY WHERE NAME = '" & Name & "'"))
    End Function

    ''' <summary>
    ''' Clicks Button, whose report opens the print options: a timer of this thread generates the
    ''' report there and leaves with Back. Returns the file Generate wrote.
    ''' </summary>
    Private Shared Function Generate(ByVal Button As Button) As String
        Dim Written As String = "", Failure As Exception = Nothing, Done As Boolean = False
        Dim T As New Timer With {.Interval = 200}
        AddHandler T.Tick, Sub()
                               Dim Opt As PrintOpt = Application.OpenForms("PrintOpt")
                               If Opt Is Nothing OrElse Not Opt.Visible Then Return
                               T.Stop()
                               Try
                                   If Opt.LblFlName.Text = "" Then Opt.BtnGnrt.PerformClick()
                                   Written = File.ReadAllText(Opt.LblFlName.Text)
                               Catch ex As Exception
                                   Failure = ex
                               Finally
                                   Done = True
                                   Opt.OptBack.Checked = True : Opt.doClick()
                               End Try
                           End Sub
        T.Start()
        Button.PerformClick()
        Dim Waited = Diagnostics.Stopwatch.StartNew
        While Not Done AndAlso Waited.ElapsedMilliseconds < 5000
            Application.DoEvents()
        End While
        Assert.True(Failure Is Nothing, Failure?.ToString & String.Join(" | ", Dialogs.Shown))
        Return Written
    End Function

    ''' <summary>Item 3: the ledger printed (annual), then the confirmation letter from the same window.</summary>
    <Fact>
    Public Sub RGLEDGER_LetterAfterTheLedgerPrintHoldsTheBalance()
        Dim Frm As Company = Opened("LEDGER LETTER LTD")
        Dim Cash As Integer = Account("CASH", Transactions.T_CASH, "Current assets", "Liabilities")
        Dim Buyer As Integer = Account("NASIK BUYER", Transactions.T_CUSTOMER, "Sundry debtors - customer", "Liabilities")
        Menu(Main.JOURNALVOUCHERToolStripMenuItem)
        Dim Jv As JVBook = Global.My.MyProject.Forms.JVBook
        Jv.BtnNew.PerformClick()
        Jv.DtDate.Text = "15/06/2024"
        Jv.TxtDebit.Text = "DR" : Jv.DbAcId = Buyer
        Jv.TxtCredit.Text = "CR" : Jv.CrAcId = Cash
        Jv.TxtAMOUNT.Text = "300"
        Jv.Btnsave.PerformClick()
        Jv.Close()
        Menu(Main.GEBERALLEDGERToolStripMenuItem)
        Dim Led As RGLEDGER = Global.My.MyProject.Forms.RGLEDGER
        Led.DgParty.Rows.Cast(Of DataGridViewRow).First(Function(R) R.Cells(Led.DgPName.Name).Value = "NASIK BUYER").Cells(Led.DgPTick.Name).Value = True
        Dialogs.Shown.Clear()
        Assert.Contains("NASIK BUYER", Generate(Led.BtnProceed))
        Dim Letter As String = Generate(Led.btnConfirmationLetter)
        Assert.Empty(Dialogs.Shown)
        Assert.Contains("<b>NASIK BUYER</b>", Letter)
        Assert.Contains("balance of Rs. 300 (", Letter)
        Finish(Frm)
    End Sub

    ''' <summary>Item 4: SOFTWARE SETUP from its menu item, with Save and its X on the screen it opens on.</summary>
    <Fact>
    Public Sub SoftSetup_FitsTheScreenItOpensOn()
        Dim Frm As Company = Opened("SETUP SIZE LTD")
        Application.OpenForms.OfType(Of SoftSetup).Single.Close()
        Menu(Main.SOFTWARESETUPToolStripMenuItem)
        Dim Setup As SoftSetup = Application.OpenForms.OfType(Of SoftSetup).Single
        Dim Area As Drawing.Rectangle = Screen.FromControl(Setup).WorkingArea
        Assert.True(Setup.Width <= Area.Width AndAlso Setup.Height <= Area.Height, Setup.Size.ToString & " on " & Area.Size.ToString)
        For Each Btn As Control In {Setup.Btnsave, Setup.BtnDefAcBack}
            Dim Shown As Drawing.Rectangle = Btn.RectangleToScreen(Btn.ClientRectangle)
            Assert.True(Area.Contains(Shown), Btn.Name & " at " & Shown.ToString & " on " & Area.ToString)
        Next
        Finish(Frm)
    End Sub
End Class
