' Saves one assessee's due-date settings for the current year into AMASTER. It looks up the row by
' CYear and AssId and inserts a new one when none is found. It then writes the party details and
' return-period flags, followed by one batch of date columns chosen by AssTypeFlag. The form
' fields TabId, CYear, AssId, CompanyID, AssTypeFlag and AssRetPeriod carry state in and out, and
' IsSaveFlag is raised at the end.
Imports MessagingToolkit.QRCode.Codec

Imports Microsoft.Office.Interop
Imports word = Microsoft.Office.Interop.Word
Imports System.Data.SqlClient
Imports OpenQA.Selenium
Imports System.Data.Common
Imports System.Math
Imports mySWTOOL.melraRel


Namespace ValriLio
Partial Public Class DueDateMaster
    Inherits Form

    Private Sub SaveRecord()
        Dim I As Integer
        ' Val turns an empty or non-numeric lookup result into 0, and 0 is taken to mean no row
        ' exists yet for this year and assessee.
        I = Val(GetValue(structCQ.Con, "SELECT TABID FROM AMASTER WHERE CYEAR=" & CYear & " AND ASSID=" & AssId, False))  '** Get TabId (First Col Val)
        If I = 0 Then
            ' The new key comes from GetNextId, and the insert starts ANNUALYN and AUDITYN at 'N'
            ' before the updates below fill in the rest.
            TabId = GetNextId(structCQ.Con, "AMASTER", -1)
            DBQuery(structCQ.Con, "Insert Into AMASTER (TabId,ASSID,ASSTYPEID,CYEAR,ANNUALYN,AUDITYN) VALUES(" & TabId & "," & CompanyID & "," & AssTypeFlag & "," & CYear & ",'N','N')", True, True, "")
            ' Runs only for a freshly inserted row, scoped to that row by its new TabId.
            UpdtDBNullField(structCQ.Con, "AMASTER", " TABID=" & TabId)
        Else
            ' Reusing the found key makes every later UPDATE target the existing row instead of
            ' creating a duplicate.
            TabId = I
        End If
        ' Single quotes in the name, GSTIN and state are doubled so they stay inside the SQL
        ' literal, e.g. A'B is written as 'A''B'. The four quarter flags are concatenated as they
        ' are.
        DBQuery(structCQ.Con, "UPDATE AMASTER SET ASSTYPEID=" & AssTypeFlag & "," & "ASSNAME='" & Replace(txtPartyName.Text, "'", "''") & "',GSTNO='" & Replace(txtPartyGSTIN.Text, "'", "''") & "',STATE='" & Replace(TxtPartyState.Text, "'", "''") & "',RETFLAGQ1='" & AssRetPeriodQ1 & "',RETFLAGQ2='" & AssRetPeriodQ2 & "',RETFLAGQ3='" & AssRetPeriodQ3 & "',RETFLAGQ4='" & AssRetPeriodQ4 & "' WHERE TabId=" & TabId, True, True, "")
        ' RETFLAG becomes 'Q' when the quarterly option is checked and 'M' in every other case.
        ' The next line copies the same letter into AssRetPeriod so the form state matches the
        ' stored value.
        DBQuery(structCQ.Con, "UPDATE AMASTER SET RETFLAG='" & IIf(RdQrt.Checked, "Q", "M") & "' WHERE TabId=" & TabId, True, True, "")
        AssRetPeriod = IIf(RdQrt.Checked, "Q", "M")
        ' Only the value 1 takes the regular branch, and any other AssTypeFlag value, 0 included,
        ' falls through to the composite branch.
        If AssTypeFlag = 1 Then         '** For Regular Assessee
            tmpcstr = "UPDATE AMASTER SET "
            ' Each date control fills two columns: a numeric column from SetDateInSaveFormat
            ' passed through Val, so unparseable text stores 0, and a text column that gets the
            ' shown text or an empty string when IsBlankDate reports the control blank.
            tmpcstr += "G1DT1=" & Val(SetDateInSaveFormat(dt1Due1.Text)) & ",G1DT1STR='" & IIf(dt1Due1.IsBlankDate("", False), "", dt1Due1.Text) & "',"
            tmpcstr += "G1DT2=" & Val(SetDateInSaveFormat(dt1Due2.Text)) & ",G1DT2STR='" & IIf(dt1Due2.IsBlankDate("", False), "", dt1Due2.Text) & "',"
            tmpcstr += "G1DT3=" & Val(SetDateInSaveFormat(dt1Due3.Text)) & ",G1DT3STR='" & IIf(dt1Due3.IsBlankDate("", False), "", dt1Due3.Text) & "',"
            tmpcstr += "G1DT4=" & Val(SetDateInSaveFormat(dt1Due4.Text)) & ",G1DT4STR='" & IIf(dt1Due4.IsBlankDate("", False), "", dt1Due4.Text) & "',"
            tmpcstr += "G1DT5=" & Val(SetDateInSaveFormat(dt1Due5.Text)) & ",G1DT5STR='" & IIf(dt1Due5.IsBlankDate("", False), "", dt1Due5.Text) & "',"
            tmpcstr += "G1DT6=" & Val(SetDateInSaveFormat(dt1Due6.Text)) & ",G1DT6STR='" & IIf(dt1Due6.IsBlankDate("", False), "", dt1Due6.Text) & "',"
            tmpcstr += "G1DT7=" & Val(SetDateInSaveFormat(dt1Due7.Text)) & ",G1DT7STR='" & IIf(dt1Due7.IsBlankDate("", False), "", dt1Due7.Text) & "',"
            tmpcstr += "G1DT8=" & Val(SetDateInSaveFormat(dt1Due8.Text)) & ",G1DT8STR='" & IIf(dt1Due8.IsBlankDate("", False), "", dt1Due8.Text) & "',"
            tmpcstr += "G1DT9=" & Val(SetDateInSaveFormat(dt1Due9.Text)) & ",G1DT9STR='" & IIf(dt1Due9.IsBlankDate("", False), "", dt1Due9.Text) & "',"
            tmpcstr += "G1DT10=" & Val(SetDateInSaveFormat(dt1Due10.Text)) & ",G1DT10STR='" & IIf(dt1Due10.IsBlankDate("", False), "", dt1Due10.Text) & "',"
            tmpcstr += "G1DT11=" & Val(SetDateInSaveFormat(dt1Due11.Text)) & ",G1DT11STR='" & IIf(dt1Due11.IsBlankDate("", False), "", dt1Due11.Text) & "',"
            tmpcstr += "G1DT12=" & Val(SetDateInSaveFormat(dt1Due12.Text)) & ",G1DT12STR='" & IIf(dt1Due12.IsBlankDate("", False), "", dt1Due12.Text) & "',"
            ' The G3BDT columns repeat the same two-column pattern for a second set of twelve
            ' monthly dates.
            tmpcstr += "G3BDT1=" & Val(SetDateInSaveFormat(dt3BDue1.Text)) & ",G3BDT1STR='" & IIf(dt3BDue1.IsBlankDate("", False), "", dt3BDue1.Text) & "',"
            tmpcstr += "G3BDT2=" & Val(SetDateInSaveFormat(dt3BDue2.Text)) & ",G3BDT2STR='" & IIf(dt3BDue2.IsBlankDate("", False), "", dt3BDue2.Text) & "',"
            tmpcstr += "G3BDT3=" & Val(SetDateInSaveFormat(dt3BDue3.Text)) & ",G3BDT3STR='" & IIf(dt3BDue3.IsBlankDate("", False), "", dt3BDue3.Text) & "',"
            tmpcstr += "G3BDT4=" & Val(SetDateInSaveFormat(dt3BDue4.Text)) & ",G3BDT4STR='" & IIf(dt3BDue4.IsBlankDate("", False), "", dt3BDue4.Text) & "',"
            tmpcstr += "G3BDT5=" & Val(SetDateInSaveFormat(dt3BDue5.Text)) & ",G3BDT5STR='" & IIf(dt3BDue5.IsBlankDate("", False), "", dt3BDue5.Text) & "',"
            tmpcstr += "G3BDT6=" & Val(SetDateInSaveFormat(dt3BDue6.Text)) & ",G3BDT6STR='" & IIf(dt3BDue6.IsBlankDate("", False), "", dt3BDue6.Text) & "',"
            tmpcstr += "G3BDT7=" & Val(SetDateInSaveFormat(dt3BDue7.Text)) & ",G3BDT7STR='" & IIf(dt3BDue7.IsBlankDate("", False), "", dt3BDue7.Text) & "',"
            tmpcstr += "G3BDT8=" & Val(SetDateInSaveFormat(dt3BDue8.Text)) & ",G3BDT8STR='" & IIf(dt3BDue8.IsBlankDate("", False), "", dt3BDue8.Text) & "',"
            tmpcstr += "G3BDT9=" & Val(SetDateInSaveFormat(dt3BDue9.Text)) & ",G3BDT9STR='" & IIf(dt3BDue9.IsBlankDate("", False), "", dt3BDue9.Text) & "',"
            tmpcstr += "G3BDT10=" & Val(SetDateInSaveFormat(dt3BDue10.Text)) & ",G3BDT10STR='" & IIf(dt3BDue10.IsBlankDate("", False), "", dt3BDue10.Text) & "',"
            tmpcstr += "G3BDT11=" & Val(SetDateInSaveFormat(dt3BDue11.Text)) & ",G3BDT11STR='" & IIf(dt3BDue11.IsBlankDate("", False), "", dt3BDue11.Text) & "',"
            tmpcstr += "G3BDT12=" & Val(SetDateInSaveFormat(dt3BDue12.Text)) & ",G3BDT12STR='" & IIf(dt3BDue12.IsBlankDate("", False), "", dt3BDue12.Text) & "',"
            ' The four ITC4 quarterly dates use the same numeric-plus-text pairing.
            tmpcstr += "ITC4Q1=" & Val(SetDateInSaveFormat(dtITC4DueQ1.Text)) & ",ITC4Q1STR='" & IIf(dtITC4DueQ1.IsBlankDate("", False), "", dtITC4DueQ1.Text) & "',"
            tmpcstr += "ITC4Q2=" & Val(SetDateInSaveFormat(dtITC4DueQ2.Text)) & ",ITC4Q2STR='" & IIf(dtITC4DueQ2.IsBlankDate("", False), "", dtITC4DueQ2.Text) & "',"
            tmpcstr += "ITC4Q3=" & Val(SetDateInSaveFormat(dtITC4DueQ3.Text)) & ",ITC4Q3STR='" & IIf(dtITC4DueQ3.IsBlankDate("", False), "", dtITC4DueQ3.Text) & "',"
            tmpcstr += "ITC4Q4=" & Val(SetDateInSaveFormat(dtITC4DueQ4.Text)) & ",ITC4Q4STR='" & IIf(dtITC4DueQ4.IsBlankDate("", False), "", dtITC4DueQ4.Text) & "',"
            ' Every fragment ends with a comma so the next assignment can follow directly.
            tmpcstr += "GANNUALDT=" & Val(SetDateInSaveFormat(dt1Due13.Text)) & ",GANNUALDTSTR='" & IIf(dt1Due13.IsBlankDate("", False), "", dt1Due13.Text) & "',"       '** Annual GSTR Date
            ' This last assignment has no trailing comma because the WHERE clause comes next, so a
            ' column added after it needs a comma put back here.
            tmpcstr += "GAUDITDT=" & Val(SetDateInSaveFormat(dt1Due14.Text)) & ",GAUDITDTSTR='" & IIf(dt1Due14.IsBlankDate("", False), "", dt1Due14.Text) & "'"         '** Couse Audit Date

            tmpcstr += " WHERE TABID=" & TabId
            ' One statement writes all forty date-related columns of the row together.
            DBQuery(structCQ.Con, tmpcstr, True, True, "")
            MsgBox("Date Save Successfully for Regular Assessee ... ")
        Else
            '** Composite Assesse Date
            tmpcstr = "UPDATE AMASTER SET "
            ' The composite branch writes only the CMP08 quarter dates and the annual date. The
            ' G1, G3B, ITC4 and audit columns keep whatever they already held.
            tmpcstr += "CMP08Q1=" & Val(SetDateInSaveFormat(dtCmp08DueQ1.Text)) & ",CMP08Q1STR='" & IIf(dtCmp08DueQ1.IsBlankDate("", False), "", dtCmp08DueQ1.Text) & "',"
            tmpcstr += "CMP08Q2=" & Val(SetDateInSaveFormat(dtCmp08DueQ2.Text)) & ",CMP08Q2STR='" & IIf(dtCmp08DueQ2.IsBlankDate("", False), "", dtCmp08DueQ2.Text) & "',"
            tmpcstr += "CMP08Q3=" & Val(SetDateInSaveFormat(dtCmp08DueQ3.Text)) & ",CMP08Q3STR='" & IIf(dtCmp08DueQ3.IsBlankDate("", False), "", dtCmp08DueQ3.Text) & "',"
            tmpcstr += "CMP08Q4=" & Val(SetDateInSaveFormat(dtCmp08DueQ4.Text)) & ",CMP08Q4STR='" & IIf(dtCmp08DueQ4.IsBlankDate("", False), "", dtCmp08DueQ4.Text) & "',"
            ' GANNUALDT is shared with the regular branch, but here it is taken from the composite
            ' annual control.
            tmpcstr += "GANNUALDT=" & Val(SetDateInSaveFormat(dtCmp08Anl.Text)) & ",GANNUALDTSTR='" & IIf(dtCmp08Anl.IsBlankDate("", False), "", dtCmp08Anl.Text) & "'"
            tmpcstr += " WHERE TABID=" & TabId
            DBQuery(structCQ.Con, tmpcstr, True, True, "")
            MsgBox("Date Save Successfully for Composite Assessee ... ")
        End If
        ' Set after either branch has issued its update, so callers can tell a save took place
        ' during this session of the form.
        IsSaveFlag = True
    End Sub
End Class
End Namespace
