' Collects report criteria from this form's controls and passes them to one of two report
' builders, picked by a check box on the main form. The radio buttons set the report type, the
' date pickers set the date range, and the lookup boxes supply ID arrays.
Imports mySWTOOL.melraRel.myTextbox1
Imports mySWTOOL


Namespace App.Forms
Partial Public Class ReportForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents DetailRadio As System.Windows.Forms.RadioButton
    Friend WithEvents SummaryRadio As System.Windows.Forms.RadioButton
    Friend WithEvents PartyCombo As System.Windows.Forms.ComboBox
    Friend WithEvents InterestDayBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Caption1Label As System.Windows.Forms.Label
    Friend WithEvents InterestRateBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents FooterPanel As System.Windows.Forms.Panel


    Public Function RunReport() As Object
        Dim SubTotState As Object
        Dim StTotState As Object
        Dim RowState As Object
        Dim DetState As Object
        Dim QBencPara As Object


        Dim strTradeParty As Object
        Dim strbuf As Object
        Dim strDateFrom As Object
        Dim strDateTo As Object
        Dim dblExRate As Double
        Dim arrTrade As Object
        Dim arrDest As Object
        Dim RepType As Object
        Dim arrParty As Object
        Dim blnResetSQLString As Boolean

        Dim NxtFunc As Object = 0


        RowState = False
        DetState = False
        StTotState = False
        SubTotState = False
        ' Only indexes 1 to 3 are set, so slot 0 stays empty.
        ReDim QBencPara(3)
        QBencPara(1) = True
        QBencPara(2) = False
        QBencPara(3) = False

        ' The value of InterestRateBox goes in as strTradeParty and the value of InterestDayBox as
        ' dblExRate.
        strTradeParty = InterestRateBox.Value()
        dblExRate = InterestDayBox.Value()

        strbuf = Space(8)

        strDateFrom = FromDatePicker.SetDateInSaveFormat
        strDateTo = ToDatePicker.SetDateInSaveFormat

        ' Each array is replaced by the HelpIDArr of its lookup box.
        ReDim arrParty(1)
        arrParty = PartyNameBox.HelpIDArr
        ReDim arrDest(1)
        arrDest = TradeAccountNameBox.HelpIDArr
        ReDim arrTrade(1)
        arrTrade = AgentNameBox.HelpIDArr

        ' The first checked option wins in this order: Summary gives 1, Detail 2, InvoiceDue 3,
        ' and any other case gives 4.
        RepType = IIf(SummaryRadio.Checked = True, 1, IIf(DetailRadio.Checked = True, 2, IIf(InvoiceDueRadio.Checked = True, 3, 4)))

        REM Proceed and produce the report of Detail, Inv/Pay or Inv/Over Due Summary
        blnResetSQLString = False

        ' Both builders receive the same arguments in the same order, including this form's window
        ' handle and NxtFunc set to 0.
        If App.Forms2.MainForm.Instance.ArWiseCheck.Checked = True Then
            Call BuildReport(arrParty, LoadedSetting, Me.Handle, RepType, strDateFrom, strDateTo, strTradeParty, dblExRate, arrTrade, NxtFunc, arrDest)

        Else
            Dim ParaResult As Object = BuildReport2(arrParty, LoadedSetting, Me.Handle, RepType, strDateFrom, strDateTo, strTradeParty, dblExRate, arrTrade, NxtFunc, arrDest)
        End If

        ' Returns True whichever builder ran, and ignores what that builder returned.
        Return True
    End Function


End Class


End Namespace
