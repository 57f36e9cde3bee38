' Brings the database schema up to the shape the rest of the program reads, and hands over from
' this form to the Company form. AlterMasterTable runs a chain of one-time steps, each guarded by
' a marker file: when the file is absent, the step's SQL runs through DBQuery on the shared
' connection structM.Con, and then an empty file is written so later runs skip the step. The steps
' must keep their order because later ones alter or fill tables and columns that earlier ones
' create. The timer handler fills ProgressBar1 one step per tick and, once it is full, stores the
' chosen user name in CurrUserName, hides this form and shows Company.
Imports ValriLio, System.Data.OleDb
Imports mySWTOOL.Tool

Namespace ValriLio
Partial Public Class Login
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Declared WithEvents so that the Handles clause on Timer1_Tick can bind to it. Timer1_Tick
    ''' reads its Value against Maximum to decide when to leave the form.
    ''' </summary>
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents Timer1 As System.Windows.Forms.Timer

    ''' <summary>
    ''' Each If block tests for its own marker file, so a step that has already run costs only a
    ''' file check at later logins. Dependencies run top to bottom: the N11 step creates GGROUP and
    ''' Company.GGROUP, which the N12 step alters and the N13 step fills. The N16 and N26 steps add
    ''' IOPT and the CHK5 to CHK19 columns to IMPFORMAT, which the default-format inserts further
    ''' down write into.
    ''' </summary>
    Private Sub AlterMasterTable()
        ' Adding the columns and then replacing NULL with an empty string means existing Company
        ' rows carry '' rather than Null in the new fields. A row added before this step reads
        ' back STATE = '' afterwards.
        If My.Computer.FileSystem.FileExists(UPDTPATH & "\UpdtN6.txt") = False Then
            DBQuery(structM.Con, "ALTER TABLE Company ADD COLUMN STATE TEXT, STATECODE TEXT", , True)
            DBQuery(structM.Con, "UPDATE Company SET STATE='' WHERE ISNULL(STATE)", , True)
            DBQuery(structM.Con, "UPDATE Company SET STATECODE='' WHERE ISNULL(STATECODE)", , True)
            ' The content is empty and append is False; only the file's existence is tested later,
            ' so the flag is written last, after the step's queries.
            My.Computer.FileSystem.WriteAllText(UPDTPATH & "\UpdtN6.txt", "", False)
        End If
        If My.Computer.FileSystem.FileExists(UPDTPATH & "\UpdtN7.txt") = False Then
            ' GTYPE, CSTATUS and CSTATUSSTR are given defaults one column at a time: existing rows
            ' get GTYPE 'N', CSTATUS 0 and an empty CSTATUSSTR.
            DBQuery(structM.Con, "ALTER TABLE Company ADD COLUMN GTYPE TEXT(1),CSTATUS TEXT,CSTATUSSTR TEXT", , True)
            DBQuery(structM.Con, "UPDATE Company SET GTYPE='N' WHERE ISNULL(GTYPE)", , True)
            DBQuery(structM.Con, "UPDATE Company SET CSTATUS=0 WHERE ISNULL(CSTATUS)", , True)
            DBQuery(structM.Con, "UPDATE Company SET CSTATUSSTR='' WHERE ISNULL(CSTATUSSTR)", , True)
            My.Computer.FileSystem.WriteAllText(UPDTPATH & "\UpdtN7.txt", "", False)
        End If
        If My.Computer.FileSystem.FileExists(UPDTPATH & "\UpdtN8.txt") = False Then
            DBQuery(structM.Con, "ALTER TABLE Company ADD COLUMN GSTNO TEXT(25)", , True)
            ' The ALTER that follows the ADD sets GSTNO's width to 25 whether the column was
            ' created just now or was already present.
            DBQuery(structM.Con, "ALTER TABLE Company ALTER COLUMN GSTNO TEXT(25)", , True)
            My.Computer.FileSystem.WriteAllText(UPDTPATH & "\UpdtN8.txt", "", False)
        End If
        ' This flag and the N27 flag live under DATAPATH rather than UPDTPATH, so these LOGIN
        ' changes are tracked apart from the Company changes.
        If My.Computer.FileSystem.FileExists(DATAPATH & "\UpdtN9.txt") = False Then
            DBQuery(structM.Con, "ALTER TABLE LOGIN ADD COLUMN DASHOPT TEXT(1)", , True)
            DBQuery(structM.Con, "UPDATE LOGIN SET DASHOPT ='N' where ISNULL(DASHOPT)", , True)
            My.Computer.FileSystem.WriteAllText(DATAPATH & "\UpdtN9.txt", "", False)
        End If
        If My.Computer.FileSystem.FileExists(UPDTPATH & "\UpdtN10.txt") = False Then
            DBQuery(structM.Con, "ALTER TABLE Company ALTER COLUMN NAME TEXT(100)", , True)
            My.Computer.FileSystem.WriteAllText(UPDTPATH & "\UpdtN10.txt", "", False)
        End If
        If My.Computer.FileSystem.FileExists(UPDTPATH & "\UpdtN11.txt") = False Then
            ' GGROUP is keyed by SRNO, and Company.GGROUP stores that SRNO to tie a company to its
            ' group; the N13 step below relies on both.
            DBQuery(structM.Con, "CREATE TABLE GGROUP (SRNO NUMBER PRIMARY KEY,GNAME TEXT,CPERSON TEXT,CMOB TEXT,CADDR TEXT,CADDR2 TEXT,CAREA TEXT,CCITY TEXT,CPIN TEXT,CSTATE TEXT,CEMAIL TEXT)", , True)
            DBQuery(structM.Con, "ALTER TABLE Company ADD COLUMN GGROUP NUMBER", , True)
            My.Computer.FileSystem.WriteAllText(UPDTPATH & "\UpdtN11.txt", "", False)
        End If
        If My.Computer.FileSystem.FileExists(UPDTPATH & "\UpdtN12.txt") = False Then
            ' The new UPARTY and UGOODS flags default to 'Y' on every group row that exists when
            ' this step runs.
            DBQuery(structM.Con, "ALTER TABLE GGROUP ADD COLUMN UPARTY TEXT(1),UGOODS TEXT(1)", , True)
            DBQuery(structM.Con, "UPDATE GGROUP SET UPARTY ='Y' where ISNULL(UPARTY)", , True)
            DBQuery(structM.Con, "UPDATE GGROUP SET UGOODS ='Y' where ISNULL(UGOODS)", , True)
            My.Computer.FileSystem.WriteAllText(UPDTPATH & "\UpdtN12.txt", "", False)
        End If
        ' Seeding runs only while GGROUP is empty, so it never runs on top of groups that already
        ' exist. The flag is written only when the step ends without an error; an error is shown
        ' and the step runs again at the next login.
        If My.Computer.FileSystem.FileExists(UPDTPATH & "\UpdtN13.txt") = False Then
            Dim ValriLioCmd As OleDbCommand = Nothing
            Dim ValriLioRd As OleDbDataReader = Nothing
            Try
                Dim i As Integer
                ' The count is checked before any reading, so the seeding loop is skipped entirely
                ' as soon as GGROUP holds a single row. The marker is still written in that case.
                If GetValue(structM.Con, "SELECT COUNT(*) FROM GGROUP") = 0 Then
                    ' Only companies with a non-empty PANO whose Ggroup equals 0 are seeded. Each
                    ' such company gets its own new group named after its trimmed PANO.
                    ValriLioCmd = New OleDbCommand("SELECT * FROM COMPANY WHERE PANO <> '' AND Ggroup=0", structM.Con)
                    ValriLioRd = ValriLioCmd.ExecuteReader()
                    Do While ValriLioRd.Read
                        ' A fresh SRNO is taken for every company row, so two companies with the
                        ' same PANO still become two separate groups.
                        i = GetNextId(structM.Con, "GGROUP", -1)
                        ' The row is first inserted with only its key, and the next statement
                        ' fills the contact fields by matching that SRNO.
                        DBQuery(structM.Con, "INSERT INTO GGROUP (SRNO) VALUES (" & i & ")", True)
                        ' Every text value has its single quotes doubled so it can sit inside a
                        ' SQL string literal: a value ab'c is written as 'ab''c'. Company contact
                        ' fields map onto group fields, for example STCA to CPERSON and PAGER to
                        ' CMOB.
                        DBQuery(structM.Con, "UPDATE GGROUP SET GNAME = '" & ValriLioRd.Item("PANO").ToString.Trim.Replace("'", "''") & "', CPERSON = '" & ValriLioRd.Item("STCA").ToString.Replace("'", "''") & "', CMOB = '" & ValriLioRd.Item("PAGER").ToString.Replace("'", "''") & "', CADDR = '" & ValriLioRd.Item("ADD1").ToString.Replace("'", "''") & "', CADDR2 = '" & ValriLioRd.Item("ADD2").ToString.Replace("'", "''") & "', CAREA = '" & ValriLioRd.Item("AREA").ToString.Replace("'", "''") & "', CCITY = '" & ValriLioRd.Item("CITY").ToString.Replace("'", "''") & "', CPIN = '" & ValriLioRd.Item("PIN").ToString.Replace("'", "''") & "', CSTATE = '" & ValriLioRd.Item("STATE").ToString.Replace("'", "''") & "', CEMAIL = '" & ValriLioRd.Item("EMAIL").ToString.Replace("'", "''") & "',UPARTY = 'Y',UGOODS = 'Y' WHERE SRNO=" & i, , True)
                        ' The company points back to its new group. For example, company SRNO 5
                        ' seeded as group 1 ends with Ggroup = 1, which also takes it out of the
                        ' Ggroup=0 filter.
                        DBQuery(structM.Con, "UPDATE COMPANY SET Ggroup = " & i & " WHERE SRNO=" & ValriLioRd.Item("SRNO"), , True)
                    Loop
                    ValriLioCmd.Dispose()
                    ValriLioRd.Close()
                End If
                My.Computer.FileSystem.WriteAllText(UPDTPATH & "\UpdtN13.txt", "", False)
            Catch ex As Exception
                ' On any error the command and reader are released and the message is shown; the
                ' N13 marker is not written, so the step is retried.
                DisposeCmd(ValriLioCmd, ValriLioRd)
                MsgBox(ex.Message, MsgBoxStyle.Critical)
            End Try
        End If
        If My.Computer.FileSystem.FileExists(UPDTPATH & "\UpdtN14.txt") = False Then
            ' GNOTEDET is created with no primary key, so nothing in the schema itself stops
            ' duplicate SRNO values in it.
            DBQuery(structM.Con, "CREATE TABLE GNOTEDET(SRNO NUMBER,ASSID NUMBER,FYEAR NUMBER,NDATE TEXT(10),NDATET TEXT(10),NPNAME TEXT,NDESC TEXT,NATTACH TEXT,NSTATUS TEXT)", , True)
            My.Computer.FileSystem.WriteAllText(UPDTPATH & "\UpdtN14.txt", "", False)
        End If
        If My.Computer.FileSystem.FileExists(UPDTPATH & "\UpdtN15.txt") = False Then
            DBQuery(structM.Con, "ALTER TABLE Company ADD COLUMN MADDHD TEXT,NADDHD1 TEXT,NADD11 TEXT,NADD21 TEXT,NAREA1 TEXT,NCITY1 TEXT,NPIN1 TEXT,NPHONE1 TEXT,NFAX1 TEXT,NMOBILE1 TEXT,NSTATE1 TEXT,NADDHD2 TEXT,NADD12 TEXT,NADD22 TEXT,NAREA2 TEXT,NCITY2 TEXT,NPIN2 TEXT,NPHONE2 TEXT,NFAX2 TEXT,NMOBILE2 TEXT,NSTATE2 TEXT", , True)
            My.Computer.FileSystem.WriteAllText(UPDTPATH & "\UpdtN15.txt", "", False)
        End If
        If My.Computer.FileSystem.FileExists(UPDTPATH & "\UpdtN16.txt") = False Then
            DBQuery(structM.Con, "ALTER TABLE IMPFORMAT ADD COLUMN CHK5 TEXT, NCHK5 NUMBER", , True)
            My.Computer.FileSystem.WriteAllText(UPDTPATH & "\UpdtN16.txt", "", False)
        End If
        If My.Computer.FileSystem.FileExists(UPDTPATH & "\UpdtN17.txt") = False Then
            DBQuery(structM.Con, "ALTER TABLE Company ADD COLUMN SALEMAIL TEXT,SUPPEMAIL TEXT,SUPPPHNO TEXT,TIMING TEXT", , True)
            My.Computer.FileSystem.WriteAllText(UPDTPATH & "\UpdtN17.txt", "", False)
        End If
        If My.Computer.FileSystem.FileExists(UPDTPATH & "\UpdtN18.txt") = False Then
            DBQuery(structM.Con, "ALTER TABLE Company ADD COLUMN ITUNM TEXT,ITPASS TEXT,TDSUNM TEXT,TDSPASS TEXT,GSTUNM TEXT,GSTPASS TEXT,EUNM TEXT,EPASS TEXT", , True)
            My.Computer.FileSystem.WriteAllText(UPDTPATH & "\UpdtN18.txt", "", False)
        End If
        If My.Computer.FileSystem.FileExists(UPDTPATH & "\UpdtN19.txt") = False Then
            DBQuery(structM.Con, "ALTER TABLE Company ADD COLUMN VENDORPM TEXT", , True)
            DBQuery(structM.Con, "ALTER TABLE Company ADD COLUMN VENDORID TEXT", , True)
            ' Existing companies get the label 'Vendor id' and an empty VENDORID, so neither field
            ' is Null.
            DBQuery(structM.Con, "UPDATE Company SET VENDORPM ='Vendor id' where ISNULL(VENDORPM)", , True)
            DBQuery(structM.Con, "UPDATE Company SET VENDORID ='' where ISNULL(VENDORID)", , True)
            My.Computer.FileSystem.WriteAllText(UPDTPATH & "\UpdtN19.txt", "", False)
        End If
        If My.Computer.FileSystem.FileExists(UPDTPATH & "\UpdtN21.txt") = False Then
            DBQuery(structM.Con, "ALTER TABLE Company ADD COLUMN NICKNM TEXT", , True)
            My.Computer.FileSystem.WriteAllText(UPDTPATH & "\UpdtN21.txt", "", False)
        End If
        If My.Computer.FileSystem.FileExists(UPDTPATH & "\UpdtN22.txt") = False Then
            DBQuery(structM.Con, "ALTER TABLE Company ADD COLUMN EWTYPE TEXT", , True)
            ' Rows that existed before this column was added get the value 'Tax Payer'.
            DBQuery(structM.Con, "UPDATE Company SET EWTYPE='Tax Payer' where ISNULL(EWTYPE)", , True)
            My.Computer.FileSystem.WriteAllText(UPDTPATH & "\UpdtN22.txt", "", False)
        End If
        If My.Computer.FileSystem.FileExists(UPDTPATH & "\UpdtN23.txt") = False Then
            DBQuery(structM.Con, "ALTER TABLE SCHDEF ADD COLUMN ECDBDEF NUMBER,ECCRDEF NUMBER,CPDBDEF NUMBER,CPCRDEF NUMBER,TEDBDEF NUMBER,TECRDEF NUMBER,JEDBDEF NUMBER,JECRDEF NUMBER,SLDBDEF NUMBER,SLCRDEF NUMBER,ULDBDEF NUMBER,ULCRDEF NUMBER,TRDBDEF NUMBER,TRCRDEF NUMBER", , True)
            My.Computer.FileSystem.WriteAllText(UPDTPATH & "\UpdtN23.txt", "", False)
        End If
        If My.Computer.FileSystem.FileExists(UPDTPATH & "UpdtN24.txt") = False Then
            DBQuery(structM.Con, "ALTER TABLE PRINTER ADD COLUMN APASSWD TEXT,PASSANS TEXT", , True)
            DBQuery(structM.Con, "UPDATE PRINTER SET APASSWD ='' where ISNULL(APASSWD)", , True)
            DBQuery(structM.Con, "UPDATE PRINTER SET PASSANS ='' where ISNULL(PASSANS)", , True)
            My.Computer.FileSystem.WriteAllText(UPDTPATH & "UpdtN24.txt", "", False)
        End If
        If My.Computer.FileSystem.FileExists(UPDTPATH & "\UpdtN25.txt") = False Then
            DBQuery(structM.Con, "ALTER TABLE Company ADD COLUMN NGRPTYPE NUMBER,NGRPTSTR TEXT,NGLINK NUMBER", , True)
            ' The first UPDATE sets any NULL NGRPTSTR to ''. The next three map NGRPTYPE codes to
            ' labels: 0 becomes 'Direct Company', 1 becomes 'Group' and 2 becomes 'Group Company'.
            ' Rows with any other NGRPTYPE, including Null, keep ''.
            DBQuery(structM.Con, "UPDATE Company SET NGRPTSTR='' where ISNULL(NGRPTSTR)", , True)
            DBQuery(structM.Con, "UPDATE Company SET NGRPTSTR='Direct Company' where NGRPTYPE=0", , True)
            DBQuery(structM.Con, "UPDATE Company SET NGRPTSTR='Group' where NGRPTYPE=1", , True)
            DBQuery(structM.Con, "UPDATE Company SET NGRPTSTR='Group Company' where NGRPTYPE=2", , True)
            My.Computer.FileSystem.WriteAllText(UPDTPATH & "\UpdtN25.txt", "", False)
        End If
        If My.Computer.FileSystem.FileExists(UPDTPATH & "\UpdtN26.txt") = False Then
            DBQuery(structM.Con, "ALTER TABLE IMPFORMAT ADD COLUMN IOPT TEXT(5),CHK6 TEXT(1),CHK7 TEXT(1),CHK8 TEXT(1),CHK9 TEXT(1),CHK10 TEXT(1),CHK11 TEXT(1),CHK12 TEXT(1),CHK13 TEXT(1),CHK14 TEXT(1),NCHK6 NUMBER DEFAULT 0,NCHK7 NUMBER DEFAULT 0,NCHK8 NUMBER DEFAULT 0,NCHK9 NUMBER DEFAULT 0,NCHK10 NUMBER DEFAULT 0,NCHK11 NUMBER DEFAULT 0,NCHK12 NUMBER DEFAULT 0,NCHK13 NUMBER DEFAULT 0,NCHK14 NUMBER DEFAULT 0,CHK15 TEXT(1),NCHK15 NUMBER DEFAULT 0,CHK16 TEXT(1),NCHK16 NUMBER DEFAULT 0,CHK17 TEXT(1),NCHK17 NUMBER DEFAULT 0,CHK18 TEXT(1),NCHK18 NUMBER DEFAULT 0,CHK19 TEXT(1),NCHK19 NUMBER DEFAULT 0", , True)
            ' Import formats whose IOPT is Null or empty are set to 'B'.
            DBQuery(structM.Con, "UPDATE IMPFORMAT SET IOPT ='B' where ISNULL(IOPT) OR IOPT = ''", , True)
            My.Computer.FileSystem.WriteAllText(UPDTPATH & "\UpdtN26.txt", "", False)
        End If
        If My.Computer.FileSystem.FileExists(DATAPATH & "\UpdtN27.txt") = False Then
            DBQuery(structM.Con, "ALTER TABLE LOGIN ADD COLUMN IDUEREG TEXT(1)", True, True)
            My.Computer.FileSystem.WriteAllText(DATAPATH & "\UpdtN27.txt", "", False)
        End If

        ''''Imformat
        If Val(GetValue(structM.Con, "SELECT COUNT(SRNO) FROM IMPFORMAT WHERE IOPT = 'G' AND FORMNM = 'DEFAULT GST GOODS'")) = 0 Then
            Dim lnSrno As Integer
            lnSrno = GetNextId(structM.Con, "IMPFORMAT")
            DBQuery(structM.Con, "INSERT INTO IMPFORMAT (SRNO)  VALUES (" & lnSrno & ")")
            ' Each C-prefixed field set to 'Y' is paired with an N-prefixed number in the same
            ' statement. ISTART and IEND are set to 4 and 500.
            DBQuery(structM.Con, "UPDATE IMPFORMAT SET IOPT = 'G',FORMNM = 'DEFAULT GST GOODS',CSRNO = 'Y',CDATE1 = 'Y',CDATE2 = 'Y',CPARTY = 'Y',CAMT = 'Y',CTYPE = 'Y',NSRNO = 1,NDATE1 = 4,NDATE2 = 5,NPARTY = 3,NAMT = 6,NTYPE = 7,ISTART = 4,IEND = 500,CREM = 'Y',CHK1 = 'Y',CHK2 = 'Y',CHK3 = 'Y',CHK4 = 'Y',CHK5 = 'Y',NREM = 8,NCHK1 = 9,NCHK2 = 10,NCHK3 = 11,NCHK4 = 12,NCHK5 = 2,CHK6 = 'Y',NCHK6 = 13,CHK7 = 'Y',NCHK7 = 14 WHERE SRNO = " & lnSrno)
        End If

        ' Same check-then-insert pattern for the customer default; its settings are split across
        ' two UPDATEs on the new SRNO.
        If Val(GetValue(structM.Con, "SELECT COUNT(SRNO) FROM IMPFORMAT WHERE IOPT = 'C' AND FORMNM = 'DEFAULT CUSTOMER'")) = 0 Then
            Dim lnSrno As Integer
            lnSrno = GetNextId(structM.Con, "IMPFORMAT")
            DBQuery(structM.Con, "INSERT INTO IMPFORMAT (SRNO)  VALUES (" & lnSrno & ")")
            DBQuery(structM.Con, "UPDATE IMPFORMAT SET IOPT = 'C',FORMNM = 'DEFAULT CUSTOMER',CSRNO = 'Y',CDATE1 = 'Y',CDATE2 = 'Y',CPARTY = 'Y',CAMT = 'Y',CTYPE = 'Y',NSRNO = 1,NDATE1 = 3,NDATE2 = 4,NPARTY = 2,NAMT = 5,NTYPE = 7,ISTART = 4,IEND = 500,CREM = 'Y',CHK1 = 'Y',CHK2 = 'Y',CHK3 = 'Y',NREM = 8,NCHK1 = 9,NCHK2 = 10,NCHK3 = 11 WHERE SRNO = " & lnSrno)
            DBQuery(structM.Con, "UPDATE IMPFORMAT SET CHK4 = 'Y',NCHK4 = 12,CHK5 = 'Y',NCHK5 = 13,CHK6 = 'Y',NCHK6 = 14,CHK7 = 'Y',NCHK7 = 15,CHK8 = 'Y',NCHK8 = 16,CHK9 = 'Y',NCHK9 = 6,CHK10 = 'Y',NCHK10 = 17,CHK11 = 'Y',NCHK11 = 18 WHERE SRNO = " & lnSrno)
        End If

        ' The supplier default repeats the customer settings field for field, and differs only in
        ' IOPT 'S' and FORMNM.
        If Val(GetValue(structM.Con, "SELECT COUNT(SRNO) FROM IMPFORMAT WHERE IOPT = 'S' AND FORMNM = 'DEFAULT SUPPLIER'")) = 0 Then
            Dim lnSrno As Integer
            lnSrno = GetNextId(structM.Con, "IMPFORMAT")
            DBQuery(structM.Con, "INSERT INTO IMPFORMAT (SRNO)  VALUES (" & lnSrno & ")")
            DBQuery(structM.Con, "UPDATE IMPFORMAT SET IOPT = 'S',FORMNM = 'DEFAULT SUPPLIER',CSRNO = 'Y',CDATE1 = 'Y',CDATE2 = 'Y',CPARTY = 'Y',CAMT = 'Y',CTYPE = 'Y',NSRNO = 1,NDATE1 = 3,NDATE2 = 4,NPARTY = 2,NAMT = 5,NTYPE = 7,ISTART = 4,IEND = 500,CREM = 'Y',CHK1 = 'Y',CHK2 = 'Y',CHK3 = 'Y',NREM = 8,NCHK1 = 9,NCHK2 = 10,NCHK3 = 11 WHERE SRNO = " & lnSrno)
            DBQuery(structM.Con, "UPDATE IMPFORMAT SET CHK4 = 'Y',NCHK4 = 12,CHK5 = 'Y',NCHK5 = 13,CHK6 = 'Y',NCHK6 = 14,CHK7 = 'Y',NCHK7 = 15,CHK8 = 'Y',NCHK8 = 16,CHK9 = 'Y',NCHK9 = 6,CHK10 = 'Y',NCHK10 = 17,CHK11 = 'Y',NCHK11 = 18 WHERE SRNO = " & lnSrno)
        End If
        ' From here the marker files use other names, but the mechanism is the same: a missing
        ' file means the step runs, and the file is written afterwards.
        If My.Computer.FileSystem.FileExists(UPDTPATH & "\UpdteUP.txt") = False Then
            DBQuery(structM.Con, "ALTER TABLE COMPANY ADD COLUMN EIUSRNM TEXT(50),EIUSRPSW TEXT(50)", , True)
            My.Computer.FileSystem.WriteAllText(UPDTPATH & "\UpdteUP.txt", "", False)
        End If
        If My.Computer.FileSystem.FileExists(UPDTPATH & "\UpdteUP01.txt") = False Then
            DBQuery(structM.Con, "ALTER TABLE COMPANY ADD COLUMN APIUSRNM TEXT(50),APIUSRPSW TEXT(50)", , True)
            DBQuery(structM.Con, "UPDATE COMPANY SET APIUSRNM='' where ISNULL(APIUSRNM)", , True)
            DBQuery(structM.Con, "UPDATE COMPANY SET APIUSRPSW='' where ISNULL(APIUSRPSW)", , True)
            My.Computer.FileSystem.WriteAllText(UPDTPATH & "\UpdteUP01.txt", "", False)
        End If
        If My.Computer.FileSystem.FileExists(UPDTPATH & "\UDYM23.txt") = False Then
            DBQuery(structM.Con, "ALTER TABLE COMPANY ADD COLUMN UDYMREGNO TEXT(50)", , True)
            DBQuery(structM.Con, "UPDATE COMPANY SET UDYMREGNO='' where ISNULL(UDYMREGNO)", , True)
            My.Computer.FileSystem.WriteAllText(UPDTPATH & "\UDYM23.txt", "", False)
        End If
        If My.Computer.FileSystem.FileExists(UPDTPATH & "\CLYR01.txt") = False Then
            DBQuery(structM.Con, "ALTER TABLE COMPANY ADD COLUMN STARTYR NUMBER,CLOSEYR NUMBER", , True)
            ' STARTYR and CLOSEYR get the same fixed defaults for every company that existed
            ' before these columns were added.
            DBQuery(structM.Con, "UPDATE COMPANY SET STARTYR=2017 where ISNULL(STARTYR)", , True)
            DBQuery(structM.Con, "UPDATE COMPANY SET CLOSEYR=0 where ISNULL(CLOSEYR)", , True)
            My.Computer.FileSystem.WriteAllText(UPDTPATH & "\CLYR01.txt", "", False)
        End If
        If My.Computer.FileSystem.FileExists(UPDTPATH & "\GPS23N003.txt") = False Then
            DBQuery(structM.Con, "ALTER TABLE Company ADD COLUMN GSTDTCLOSE TEXT(10)", , True)
            My.Computer.FileSystem.WriteAllText(UPDTPATH & "\GPS23N003.txt", "", False)
        End If
        If My.Computer.FileSystem.FileExists(UPDTPATH & "\DOB24.txt") = False Then
            DBQuery(structM.Con, "ALTER TABLE Company ADD COLUMN DOBT TEXT,NAMEP TEXT,NAMET TEXT", , True)
            My.Computer.FileSystem.WriteAllText(UPDTPATH & "\DOB24.txt", "", False)
        End If
    End Sub

    ''' <summary>
    ''' Keeps the two combo boxes in step by position, so both lists must hold their items in the
    ''' same order. If cboTabId has fewer items than cboUsrNm, the assignment raises
    ''' ArgumentOutOfRangeException.
    ''' </summary>
    Private Sub cboUsrNm_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboUsrNm.SelectedIndexChanged
        cboTabId.SelectedIndex = cboUsrNm.SelectedIndex
    End Sub

    ''' <summary>
    ''' Adds 1 to the bar per tick until Value equals Maximum. For example, starting at 0 with
    ''' Maximum 100, ticks 1 to 100 raise it to 100 and tick 101 switches forms.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        If ProgressBar1.Value = ProgressBar1.Maximum Then
            ProgressBar1.Visible = False
            Timer1.Enabled = False
            Timer1.Stop()
            ' CurrUserName is read from the trimmed combo text after the form is hidden; the
            ' Company form opened next is shown with that value already set.
            Me.Hide()
            CurrUserName = cboUsrNm.Text.Trim
            Company.Show()
        Else
            ProgressBar1.Value += 1
        End If
    End Sub

End Class
End Namespace
