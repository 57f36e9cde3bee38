Option Explicit On
Option Infer Off
Imports Microsoft.VisualBasic.ControlChars
Imports System.Data.OleDb
Imports System.Math
Imports Localization
Namespace App.Forms
Partial Public Class ReportForm2
    Inherits System.Windows.Forms.Form

    Public Function LoadRows(ByRef rows As Object, ByRef totalAmount As Object, ByVal fromValue As Object, ByVal toValue As Object, ByRef totalQuantity As Object) As Object
        Dim index As Object
        Dim row(8) As Object
        totalQuantity = 0.0
        _command = New OleDbCommand(StringTable.QueryText1() & fromValue & StringTable.StringAt22904() & BalanceTools.Choice10 _
                                    & StringTable.StringAt32782() & toValue & StringTable.StringAt32783(), DataHelpers.ConnectionHolder2.connectionString)
        _reader = _command.ExecuteReader
        While _reader.Read
            ReDim Preserve rows(CInt(CallByName(rows, StringTable.SizeMemberName(), CallType.Get)))
            index = CallByName(rows, StringTable.SizeMemberName(), CallType.Get) - 1
            rows(index) = row.Clone
            rows(index)(1) = _reader(StringTable.RowField1())
            rows(index)(2) = _reader(StringTable.LazyString2009())
            rows(index)(3) = _reader(StringTable.CachedStringAt18914())
            rows(index)(4) = _reader(StringTable.RowField4())
            rows(index)(5) = _reader(StringTable.GetString823())
            rows(index)(6) = _reader(StringTable.GetStringSlot2452())
            rows(index)(7) = _reader(StringTable.CachedText6073())
            rows(index)(8) = _reader(StringTable.LazyStringAt32360())
            totalAmount = totalAmount + _reader(StringTable.GetStringSlot2452()) * _reader(StringTable.CachedText6073())
            totalQuantity = totalQuantity + _reader(StringTable.GetStringSlot2452())
        End While
        DataHelpers.ExecuteNonQuery(_command, _reader, Nothing)
        Return True
    End Function

    Public Function WriteHeader(ByVal lp As Object, ByVal S As Object) As Object
        Dim TT As String = StringTable.EmptyText()
        TT = TT & Space(101)
        TT = TT & ReportHelpers.FormatNumberValue(S(_debitIndex), StringTable.CachedText1523())
        TT = TT & Space(75)
        TT = TT & ReportHelpers.FormatNumberValue(S(_creditIndex), StringTable.CachedText1523())
        TT = TT & Space(12)
        TT = TT & ReportHelpers.FormatNumberValue(S(_thirdColumnKey), StringTable.CachedText1523())
        ReportHelpers.AppendToBuffer(lp, TT)

        Return True
    End Function

    Public Function WriteDetailRow(ByVal lp As Object, ByVal x As Object, ByRef iPage As Object, ByRef StartLine As Object, ByRef tMoney As Object, ByVal CLines As Object) _
    As Object
        Dim Z As String = StringTable.EmptyText()
        Dim xQ As Double = 0
        Dim xP As Double = 0
        If CLines < 5 Then BalanceTools.ComputeAggregate(CLines, _reader(StringTable.ModeField()), xQ, _reader(StringTable.CachedStringAt18890()), _reader(StringTable.CachedStringAt18891())) Else xQ = _reader(StringTable.CachedStringAt18891())
        xP = CDbl(_reader(StringTable.ResourceString14267()) + _reader(StringTable.GetString842()) + _reader(StringTable.ResourceString14273()) + _reader(StringTable.ResourceString14265()) _
        + _reader(StringTable.ResourceString14268()) - _reader(StringTable.ResourceString14264()) - _reader(StringTable.ResourceString14272()) - _reader(StringTable.ResourceString14266()) _
        - _reader(StringTable.AdjustmentField()))
        If xP <> 0 Then
            Z = DataHelpers.SetLen(CStr(_reader(StringTable.CachedText6064())), 25, " "c)
            Z = Z & Space(2)
            Z = Z & ReportHelpers.FormatNumberValue(_reader(StringTable.ResourceString14267()), StringTable.CachedStringAt18892())
            Z = Z & Space(2)
            Z = Z & ReportHelpers.FormatNumberValue(_reader(StringTable.GetString842()) + _reader(StringTable.ResourceString14265()) + _reader(StringTable.ResourceString14273()) _
                - _reader(StringTable.AdjustmentField()), StringTable.CachedStringAt18892())
            Z = Z & Space(2)
            Z = Z & ReportHelpers.FormatNumberValue(_reader(StringTable.ResourceString14264()) + _reader(StringTable.ResourceString14266()) + _reader(StringTable.ResourceString14272()) _
                - _reader(StringTable.ResourceString14268()), StringTable.CachedStringAt18892())
            Z = Z & Space(2)
            Z = Z & ReportHelpers.FormatNumberValue(xP, StringTable.CachedStringAt18892())
            Z = Z & Space(2)
            Z = Z & ReportHelpers.FormatNumberValue(xQ, StringTable.RateFormat())
            Z = Z & Space(2)
            Z = Z & ReportHelpers.FormatNumberValue(xP * xQ, StringTable.CachedText1523())
            tMoney = tMoney + xP * xQ
            ReportHelpers.AppendToBuffer(lp, Z)
            StartLine = StartLine + 1
        End If
        If StartLine > 58 Then
            ReportHelpers.AppendToBuffer(lp, x(4))
            ReportHelpers.AppendToBuffer(lp, DataHelpers.AlignLen(ReportHelpers.FormatNumberValue(tMoney, StringTable.CachedString18257()), Len(x(4)), " "c))
            ReportHelpers.AppendToBuffer(lp, ReportHelpers.FormFeedChar)
            iPage = iPage + 1
            ReportHelpers.WriteNestedItems(x, StartLine)
        End If
        Return True
    End Function

    Private Sub RestoreMainWindow(ByVal Sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        My.Forms.MainForm.PnlMenu.Visible = True
        If Not DataHelpers.doDebugg Then
            My.Forms.MainForm.MnuReports.ShowDropDown()
            My.Forms.MainForm.MnuStrip.Select()
        End If
    End Sub

    Private Sub HandleKeyDown(ByVal Sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F10 Then
            PrintReport(Sender, e)
        ElseIf ((e.KeyCode = Keys.Escape) Or (e.Alt And (e.KeyCode = Keys.F4))) Then
            e.Handled = True
            HandleCloseClick(Sender, e)
        End If
    End Sub

    Private Sub SetupGrids(ByVal Sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Me.Hide()
            DataHelpers.ArrangeChildForm(Me, -1, -1, -1, True)
            TxtPartyNm.DbSourcePath = DataHelpers.CurrentPath
            TxtGoodsNm.DbSourcePath = DataHelpers.BasePath
            TxtPartyNm.DbFieldNames = {StringTable.PartyField1(), StringTable.PartyField2(), StringTable.PartyField3(), StringTable.PartyField4(), StringTable.SharedField(), StringTable.MarkerField()}
            TxtPartyNm.DbFieldWidth = {CInt(250 * DataHelpers.ScreenScale), CInt(75 * DataHelpers.ScreenScale), CInt(80 * DataHelpers.ScreenScale), CInt(100 * DataHelpers.ScreenScale), 1, 1}
            TxtPartyNm.DbGridHeadText = {StringTable.StringAt7197(), StringTable.CachedString528(), StringTable.PartyHeader3(), StringTable.PartyHeader4(), StringTable.GetString1035(), StringTable.MarkerField()}
            TxtGoodsNm.DbFieldNames = {StringTable.GoodsField1(), StringTable.GoodsField2(), StringTable.GoodsField3(), StringTable.GoodsField4(), StringTable.SharedField(), StringTable.GoodsField6(), StringTable.MarkerField()}
            TxtGoodsNm.DbFieldWidth = {CInt(350 * DataHelpers.ScreenScale), CInt(75 * DataHelpers.ScreenScale), CInt(80 * DataHelpers.ScreenScale), CInt(100 * DataHelpers.ScreenScale), 1, 1, 1}
            TxtGoodsNm.DbGridHeadText = {StringTable.CachedString15135(), StringTable.GoodsHeader2(), StringTable.SharedField(), StringTable.GoodsField4(), StringTable.SharedField(), StringTable.GoodsField6(), StringTable.MarkerField()}
            DirectCast(DtFrom, MaskedTextBox).Text = DateHelper.FormatDate(DataHelpers.PeriodStart, True)
            DirectCast(DtTo, MaskedTextBox).Text = DateHelper.FormatDate(DataHelpers.PeriodEnd, True)
            RdLotWise.Visible = False
            PnlClDet.Visible = False
            My.Forms.MainForm.LblFormTitle.Text = LblTitle.Text
            MyBase.Show()
            DirectCast(TxtPartyNm, Control).Focus()
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Information, Err.Source)

        End Try

    End Sub

    Private Sub HandleCloseClick(ByVal Sender As Object, ByVal e As System.EventArgs)
        Close()
    End Sub

    Private Sub PrintReport(ByVal Sender As Object, ByVal e As System.EventArgs)
        Try
            ReportHelpers.ShowReportForm(ReportHelpers.Slot16, Me, False, False, False)
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub ForwardKeyToMain(ByVal Sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        DataHelpers.EscCloseForm(Sender, e.KeyCode)
    End Sub

    Private Sub RefreshCheckedState(ByVal sender As Object, ByVal e As System.EventArgs)
        PnlClDet.Enabled = RdClStock.Checked
        UpdateSecondaryState(sender, e)
    End Sub

    Private Sub UpdateSecondaryState(ByVal sender As Object, ByVal e As System.EventArgs)
        PnlPurcPrice.Enabled = RdClSummary.Checked And RdClSummary.Enabled
    End Sub

End Class
End Namespace
