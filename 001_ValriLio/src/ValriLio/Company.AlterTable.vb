' Brings each company's database tables and default ledger rows up to the layout the rest of the
' program reads, one named step at a time. Every guarded step looks for an empty marker file in a
' per-company folder under Tool.UPDTPATH. When the marker is missing, the step's CREATE, ALTER,
' UPDATE and INSERT statements go through DBQuery on structC.Con, and the marker is then written
' so later calls skip that step. The fixed-id GST ledger rows and the default add/less entries are
' instead checked on every call. Steps run top to bottom, and several depend on tables or columns
' that earlier steps add.
Imports System.IO
Imports System.Security.AccessControl
Imports Microsoft.Office.Interop

Namespace ValriLio
Partial Public Class Company
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Expects structC.Con to be open: the ExecuteReader calls below need an open connection and
    ''' nothing here opens it. Also reads CompArr, CompanyID and the Tool paths. Each marker is
    ''' written after its step's statements regardless of the value DBQuery returns, so a statement
    ''' that did not take effect is not attempted again on a later call while the marker file
    ''' exists.
    ''' </summary>
    Sub AlterCompanyTable()
        Dim UPDTDIR As String
        Dim filename As String
        Dim CpyDetFileName As String
        ' H1 holds the SRNO of the PARTY row being checked or inserted. H2 and H3 hold the ACCOUNT
        ' SRNOs written into DBSIDE and CRSIDE. They are reassigned between steps, so each insert
        ' uses whatever the nearest lookup above it left in them.
        Dim H1 As Integer, H2 As Integer, H3 As Integer

        ' Folder name is the trimmed company name with space, %, -, & and . each turned into an
        ' underscore, then "_" and CompanyID. For a padded name that trims to "A.B & Co" and a
        ' CompanyID of 7, the folder ends in A_B___Co_7. Because the folder is keyed on
        ' Tool.CmpName and CompanyID, a change to either points at a folder with no markers, and
        ' every guarded step below runs again.
        UPDTDIR = Tool.UPDTPATH & "\" & (AutoRunK.padright(Tool.CmpName, 15, " "c).Trim.Replace(" ", "_").Trim.Replace("%", "_").Replace("-", "_").Replace("&", "_").Replace(".", "_")) & "_" & CompanyID
        If Not My.Computer.FileSystem.DirectoryExists(UPDTDIR) Then My.Computer.FileSystem.CreateDirectory(UPDTDIR)
        ' Marker paths are this prefix plus a step name and ".txt", so the first step checks
        ' <folder>\UPST.txt. The trailing U is part of each file name, not a subfolder.
        CpyDetFileName = UPDTDIR & "\U"

        ' The custom invoice folder sits under the LAN file path and is also the logo source
        ' below; the user-defined invoice formats of SOFTWARE SETUP (UsrBillPath) are kept in it.
        Tool.CustomiseInvPath = Tool.LanFilePath & "\" & "USRBILL" : Tool.UsrBillPath = Tool.CustomiseInvPath
        'WORKING PATCH START FOR LOGO' 
        If Not My.Computer.FileSystem.FileExists(Tool.REPORTPATH & "\" & "LOGO1.PNG") Then
            ' The logo is copied only when the report folder lacks LOGO1.PNG and the custom
            ' invoice folder has one. Overwrite is False, and any copy error is discarded, so a
            ' missing or locked logo does not stop the schema steps that follow.
            If My.Computer.FileSystem.FileExists(Tool.CustomiseInvPath & "\" & "LOGO1.PNG") Then
                Try
                    My.Computer.FileSystem.CopyFile(Tool.CustomiseInvPath & "\" & "LOGO1.PNG",
                                                    Tool.REPORTPATH & "\" & "LOGO1.PNG", False)
                Catch ex As Exception
                End Try
            End If
        End If

        ' First step: creates GGOODS with its base columns and adds CUSTID and GSTNO to PARTY. The
        ' UPDATEs then turn NULL STATE, CUSTID and GSTNO into empty strings. The later STATE=''
        ' tests for the cash ledgers depend on this, because a NULL STATE would not match them.
        filename = CpyDetFileName & "PST.txt"
        If Not My.Computer.FileSystem.FileExists(filename) Then
            DBQuery(structC.Con, "CREATE TABLE GGOODS (SRNO NUMBER PRIMARY KEY,MARK YESNO,GCODE TEXT,NAME TEXT,DETAIL TEXT,PRINTDET TEXT(1),TYPE NUMBER,REMARK TEXT,UTYPE NUMBER,GTYPESTR TEXT,UTYPESTR TEXT,BTYPE NUMBER,TAXES NUMBER,GTYPE NUMBER,GTYPESTR1 TEXT,GSTRT NUMBER,CESSAPPL TEXT(1),CESSRT NUMBER,QTYDEC NUMBER,DISCRATE NUMBER,CLOSEYR NUMBER,PURCRATE NUMBER,SALERATE NUMBER)", False, True, "")
            DBQuery(structC.Con, "ALTER TABLE PARTY ADD COLUMN CUSTID TEXT,GSTNO TEXT", False, True, "")
            DBQuery(structC.Con, "UPDATE PARTY SET STATE='' WHERE ISNULL(STATE)", False, True, "")
            DBQuery(structC.Con, "UPDATE PARTY SET CUSTID='' WHERE ISNULL(CUSTID)", False, True, "")
            DBQuery(structC.Con, "UPDATE PARTY SET GSTNO='' WHERE ISNULL(GSTNO)", False, True, "")
            ' An empty string with append False creates a zero-length file. Only the file's
            ' existence is ever checked. The same WriteAllText line closes every guarded step
            ' below.
            My.Computer.FileSystem.WriteAllText(filename, "", False)
        End If

        ' Not marker-guarded: this block runs on every call. Each ledger has a fixed SRNO taken
        ' from GstTool. Before inserting, the code counts PARTY rows with that SRNO and inserts
        ' only when the count is 0. A row already holding that SRNO under any name therefore
        ' counts as present.
        H1 = GstTool.OUTPUTIGSTAC
        ' The ACCOUNT SRNOs of 'Asset' and 'Liabilities' become DBSIDE and CRSIDE for all ten
        ' fixed-id ledgers inserted below. DBGROUP and CRGROUP store the same two group names as
        ' text.
        H2 = GetValue(structC.Con, "SELECT SRNO FROM ACCOUNT WHERE NAME='Asset'", True)
        H3 = GetValue(structC.Con, "SELECT SRNO FROM ACCOUNT WHERE NAME='Liabilities'", True)
        If GetValue(structC.Con, "SELECT COUNT(SRNO) FROM PARTY WHERE SRNO=" & H1, True) = 0 Then DBQuery(structC.Con, "INSERT INTO PARTY (SRNO,NAME,TYPE,PTYPE,DBSIDE,CRSIDE,DBGROUP,CRGROUP) VALUES (" & H1 & ",'Output IGST a/c'," & Transactions.T_OTHER & ",'Other A/cs'," & H2 & "," & H3 & ",'Asset','Liabilities')", True, True, "")
        H1 = GstTool.OUTPUTSGSTAC
        If GetValue(structC.Con, "SELECT COUNT(SRNO) FROM PARTY WHERE SRNO=" & H1, True) = 0 Then DBQuery(structC.Con, "INSERT INTO PARTY (SRNO,NAME,TYPE,PTYPE,DBSIDE,CRSIDE,DBGROUP,CRGROUP) VALUES (" & H1 & ",'Output SGST a/c'," & Transactions.T_OTHER & ",'Other A/cs'," & H2 & "," & H3 & ",'Asset','Liabilities')", True, True, "")
        H1 = GstTool.OUTPUTCGSTAC
        If GetValue(structC.Con, "SELECT COUNT(SRNO) FROM PARTY WHERE SRNO=" & H1, True) = 0 Then DBQuery(structC.Con, "INSERT INTO PARTY (SRNO,NAME,TYPE,PTYPE,DBSIDE,CRSIDE,DBGROUP,CRGROUP) VALUES (" & H1 & ",'Output CGST a/c'," & Transactions.T_OTHER & ",'Other A/cs'," & H2 & "," & H3 & ",'Asset','Liabilities')", True, True, "")
        H1 = GstTool.OUTPUTCESSAC
        If GetValue(structC.Con, "SELECT COUNT(SRNO) FROM PARTY WHERE SRNO=" & H1, True) = 0 Then DBQuery(structC.Con, "INSERT INTO PARTY (SRNO,NAME,TYPE,PTYPE,DBSIDE,CRSIDE,DBGROUP,CRGROUP) VALUES (" & H1 & ",'Output CESS a/c'," & Transactions.T_OTHER & ",'Other A/cs'," & H2 & "," & H3 & ",'Asset','Liabilities')", True, True, "")
        H1 = GstTool.INPUTIGSTAC
        If GetValue(structC.Con, "SELECT COUNT(SRNO) FROM PARTY WHERE SRNO=" & H1, True) = 0 Then DBQuery(structC.Con, "INSERT INTO PARTY (SRNO,NAME,TYPE,PTYPE,DBSIDE,CRSIDE,DBGROUP,CRGROUP) VALUES (" & H1 & ",'Input IGST a/c'," & Transactions.T_OTHER & ",'Other A/cs'," & H2 & "," & H3 & ",'Asset','Liabilities')", True, True, "")
        H1 = GstTool.INPUTSGSTAC
        If GetValue(structC.Con, "SELECT COUNT(SRNO) FROM PARTY WHERE SRNO=" & H1, True) = 0 Then DBQuery(structC.Con, "INSERT INTO PARTY (SRNO,NAME,TYPE,PTYPE,DBSIDE,CRSIDE,DBGROUP,CRGROUP) VALUES (" & H1 & ",'Input SGST A/C'," & Transactions.T_OTHER & ",'Other A/cs'," & H2 & "," & H3 & ",'Asset','Liabilities')", True, True, "")
        H1 = GstTool.INPUTCGSTAC
        If GetValue(structC.Con, "SELECT COUNT(SRNO) FROM PARTY WHERE SRNO=" & H1, True) = 0 Then DBQuery(structC.Con, "INSERT INTO PARTY (SRNO,NAME,TYPE,PTYPE,DBSIDE,CRSIDE,DBGROUP,CRGROUP) VALUES (" & H1 & ",'Input CGST a/c'," & Transactions.T_OTHER & ",'Other A/cs'," & H2 & "," & H3 & ",'Asset','Liabilities')", True, True, "")
        H1 = GstTool.INPUTCESSAC
        If GetValue(structC.Con, "SELECT COUNT(SRNO) FROM PARTY WHERE SRNO=" & H1, True) = 0 Then DBQuery(structC.Con, "INSERT INTO PARTY (SRNO,NAME,TYPE,PTYPE,DBSIDE,CRSIDE,DBGROUP,CRGROUP) VALUES (" & H1 & ",'Input CESS a/c'," & Transactions.T_OTHER & ",'Other A/cs'," & H2 & "," & H3 & ",'Asset','Liabilities')", True, True, "")
        ' The cash ledger and advance-received rows follow the same pattern as the eight tax
        ' ledgers above: the same T_OTHER type, 'Other A/cs' label and Asset/Liabilities sides.
        H1 = GstTool.CASLEDGERAC
        If GetValue(structC.Con, "SELECT COUNT(SRNO) FROM PARTY WHERE SRNO=" & H1, True) = 0 Then DBQuery(structC.Con, "INSERT INTO PARTY (SRNO,NAME,TYPE,PTYPE,DBSIDE,CRSIDE,DBGROUP,CRGROUP) VALUES (" & H1 & ",'Cash Ledger a/c'," & Transactions.T_OTHER & ",'Other A/cs'," & H2 & "," & H3 & ",'Asset','Liabilities')", True, True, "")
        H1 = GstTool.ADVANCERECEIVEDSALESAC
        If GetValue(structC.Con, "SELECT COUNT(SRNO) FROM PARTY WHERE SRNO=" & H1, True) = 0 Then DBQuery(structC.Con, "INSERT INTO PARTY (SRNO,NAME,TYPE,PTYPE,DBSIDE,CRSIDE,DBGROUP,CRGROUP) VALUES (" & H1 & ",'Advance Received Sales a/c'," & Transactions.T_OTHER & ",'Other A/cs'," & H2 & "," & H3 & ",'Asset','Liabilities')", True, True, "")

        ' Makes sure the company itself exists as a PARTY ledger. The name match is
        ' case-insensitive, with UCASE on the column and ToUpper on CompArr(CNAME). Quotes are
        ' doubled for the SQL literal, so "Abc Traders" finds a stored "ABC TRADERS".
        filename = CpyDetFileName & "NINV3.txt"
        If Not My.Computer.FileSystem.FileExists(filename) Then
            Dim TID As Integer
            TID = GetValue(structC.Con, "SELECT SRNO FROM PARTY WHERE UCASE(NAME)='" & CompArr(CNAME).ToString.ToUpper.Trim.Replace("'", "''") & "'", True)
            If TID = 0 Then
                ' A TID of 0 is taken as no match. The new row gets the next PARTY id and still
                ' uses the Asset/Liabilities SRNOs in H2 and H3. That is why this insert must stay
                ' ahead of the Trading lookups that overwrite those two variables.
                H1 = GetNextId(structC.Con, "PARTY", -1)
                DBQuery(structC.Con, "INSERT INTO PARTY (SRNO,NAME,TYPE,PTYPE,DBSIDE,CRSIDE,DBGROUP,CRGROUP) VALUES (" & H1 & ",'" & CompArr(CNAME).ToString.Trim.Replace("'", "''") & "'," & Transactions.T_OTHER & ",'Other A/cs'," & H2 & "," & H3 & ",'Asset','Liabilities')", True, True, " SRNO=" & H1)
            End If

            ' From here H2 and H3 hold the Trading-Debit and Trading-Credit SRNOs for the four GST
            ' trading ledgers. These ledgers are matched by exact name rather than fixed id, and
            ' each gets a fresh id from GetNextId only when no row has that name.
            H2 = GetValue(structC.Con, "SELECT SRNO FROM ACCOUNT WHERE NAME='Trading-Debit'", True)
            H3 = GetValue(structC.Con, "SELECT SRNO FROM ACCOUNT WHERE NAME='Trading-Credit'", True)
            If GetValue(structC.Con, "SELECT COUNT(SRNO) FROM PARTY WHERE NAME = 'GST Purchase a/c'", True) = 0 Then
                H1 = GetNextId(structC.Con, "PARTY", -1)
                ' The four trading ledgers differ only in name and in the pair of a Transactions
                ' constant in TYPE with its display text in PTYPE.
                DBQuery(structC.Con, "INSERT INTO PARTY (SRNO,NAME,TYPE,PTYPE,DBSIDE,CRSIDE,DBGROUP,CRGROUP) VALUES (" & H1 & ",'GST Purchase a/c'," & Transactions.T_PURCHASE & ",'Purchase'," & H2 & "," & H3 & ",'Trading-debit','Trading-credit')", True, True, "")
            End If
            If GetValue(structC.Con, "SELECT COUNT(SRNO) FROM PARTY WHERE NAME = 'GST Purchase adjustment a/c'", True) = 0 Then
                H1 = GetNextId(structC.Con, "PARTY", -1)
                DBQuery(structC.Con, "INSERT INTO PARTY (SRNO,NAME,TYPE,PTYPE,DBSIDE,CRSIDE,DBGROUP,CRGROUP) VALUES (" & H1 & ",'GST Purchase adjustment a/c'," & Transactions.T_PURCHASERETURN & ",'Purchase Return'," & H2 & "," & H3 & ",'Trading-debit','Trading-credit')", True, True, "")
            End If
            If GetValue(structC.Con, "SELECT COUNT(SRNO) FROM PARTY WHERE NAME = 'GST Sales a/c'", True) = 0 Then
                H1 = GetNextId(structC.Con, "PARTY", -1)
                DBQuery(structC.Con, "INSERT INTO PARTY (SRNO,NAME,TYPE,PTYPE,DBSIDE,CRSIDE,DBGROUP,CRGROUP) VALUES (" & H1 & ",'GST Sales a/c'," & Transactions.T_SALES & ",'Sales'," & H2 & "," & H3 & ",'Trading-debit','Trading-credit')", True, True, "")
            End If
            If GetValue(structC.Con, "SELECT COUNT(SRNO) FROM PARTY WHERE NAME = 'GST Sales adjustment a/c'", True) = 0 Then
                H1 = GetNextId(structC.Con, "PARTY", -1)
                DBQuery(structC.Con, "INSERT INTO PARTY (SRNO,NAME,TYPE,PTYPE,DBSIDE,CRSIDE,DBGROUP,CRGROUP) VALUES (" & H1 & ",'GST Sales adjustment a/c'," & Transactions.T_SALESRETURN & ",'Sales Return'," & H2 & "," & H3 & ",'Trading-debit','Trading-credit')", True, True, "")
            End If
            My.Computer.FileSystem.WriteAllText(filename, "", False)
        End If

        ' The ADD COLUMN then UPDATE ... WHERE ISNULL pairs used from here on give rows that
        ' existed before the column a 0 or '' value. Rows inserted afterwards without naming the
        ' column stay NULL unless their own INSERT sets it.
        filename = CpyDetFileName & "PTFLAG.txt"
        If Not My.Computer.FileSystem.FileExists(filename) Then
            DBQuery(structC.Con, "ALTER TABLE GGOODS ADD COLUMN TAXCRAPLI NUMBER", False, True, "")
            DBQuery(structC.Con, "UPDATE GGOODS SET TAXCRAPLI=0 WHERE ISNULL(TAXCRAPLI)", False, True, "")
            DBQuery(structC.Con, "ALTER TABLE PARTY ADD COLUMN GREGID NUMBER, GREGTYPE TEXT", False, True, "")
            DBQuery(structC.Con, "UPDATE PARTY SET GREGTYPE='' WHERE ISNULL(GREGTYPE)", False, True, "")
            DBQuery(structC.Con, "UPDATE PARTY SET GREGID=0 WHERE ISNULL(GREGID)", False, True, "")
            My.Computer.FileSystem.WriteAllText(filename, "", False)
        End If

        filename = CpyDetFileName & "GPS3.txt"
        If Not My.Computer.FileSystem.FileExists(filename) Then
            DBQuery(structC.Con, "ALTER TABLE PARTY ADD COLUMN COUNTRY TEXT", False, True, "")
            DBQuery(structC.Con, "UPDATE PARTY SET COUNTRY='' WHERE ISNULL(COUNTRY)", False, True, "")
            My.Computer.FileSystem.WriteAllText(filename, "", False)
        End If

        ' GADDLS is created here. The GPS24, GPSAGSTYPE and GPSGUQC steps later add columns to it,
        ' so this step has to come before them.
        filename = CpyDetFileName & "GPS11.txt"
        If Not My.Computer.FileSystem.FileExists(filename) Then
            DBQuery(structC.Con, "CREATE TABLE GADDLS(SRNO NUMBER PRIMARY KEY,PARTICULAR TEXT,PARTYNM TEXT,PARTYTY TEXT,GAPLI TEXT(1),GSTRT NUMBER,PARTY NUMBER)", False, True, "")
            My.Computer.FileSystem.WriteAllText(filename, "", False)
        End If

        filename = CpyDetFileName & "GPS21.txt"
        If Not My.Computer.FileSystem.FileExists(filename) Then
            ' Targets GOODS, a separate table from GGOODS. GGOODS already got PURCRATE and
            ' SALERATE in its CREATE in the first step.
            DBQuery(structC.Con, "ALTER TABLE GOODS ADD COLUMN PURCRATE NUMBER,SALERATE NUMBER", False, True, "")
            My.Computer.FileSystem.WriteAllText(filename, "", False)
        End If

        filename = CpyDetFileName & "GPS24.txt"
        If Not My.Computer.FileSystem.FileExists(filename) Then
            ' GGROUP is created and widened in the same step. GPS81, GPS99H, GPS99M and GPS101L
            ' add further columns to it, so their ALTERs rely on this CREATE having run first.
            DBQuery(structC.Con, "CREATE TABLE GGROUP(SRNO NUMBER PRIMARY KEY,GNAME TEXT,GCODE TEXT,GSTRATE NUMBER)", False, True, "")
            DBQuery(structC.Con, "ALTER TABLE GGROUP ADD COLUMN ICODE TEXT,TAXCRAPLI TEXT(1)", False, True, "")
            DBQuery(structC.Con, "ALTER TABLE GGROUP ADD COLUMN UType NUMBER,UTYPESTR TEXT", False, True, "")
            ' Also adds ACODE to GADDLS, so this step depends on the GPS11 step that creates that
            ' table.
            DBQuery(structC.Con, "ALTER TABLE GGOODS ADD COLUMN MRP NUMBER,CCODE TEXT,CIMG TEXT,GGROUP NUMBER", False, True, "")
            DBQuery(structC.Con, "ALTER TABLE GADDLS ADD COLUMN ACODE TEXT", False, True, "")
            My.Computer.FileSystem.WriteAllText(filename, "", False)
        End If

        filename = CpyDetFileName & "GPS25.txt"
        If Not My.Computer.FileSystem.FileExists(filename) Then
            DBQuery(structC.Con, "ALTER TABLE PARTY ADD COLUMN AGENT NUMBER,VIEWCS TEXT(1)", False, True, "")
            DBQuery(structC.Con, "ALTER TABLE PARTY ADD COLUMN VIEWCS TEXT(1)", False, True, "")
            ' Existing parties default to VIEWCS 'N' and AGENT 0.
            DBQuery(structC.Con, "UPDATE PARTY SET VIEWCS='N' WHERE ISNULL(VIEWCS)", False, True, "")
            DBQuery(structC.Con, "UPDATE PARTY SET AGENT=0 WHERE ISNULL(AGENT)", False, True, "")
            ' DISOPT defaults to 0 here. The GPS40 step reads it to decide how DISCRATE is split.
            DBQuery(structC.Con, "ALTER TABLE GGOODS ADD COLUMN DISOPT NUMBER", False, True, "")
            DBQuery(structC.Con, "UPDATE GGOODS SET DISOPT=0 WHERE ISNULL(DISOPT)", False, True, "")
            My.Computer.FileSystem.WriteAllText(filename, "", False)
        End If

        filename = CpyDetFileName & "GPS28.txt"
        If Not My.Computer.FileSystem.FileExists(filename) Then
            DBQuery(structC.Con, "ALTER TABLE GGOODS ADD COLUMN GUQC NUMBER,GUQCSTR TEXT", False, True, "")
            DBQuery(structC.Con, "UPDATE GGOODS SET GUQC=0 WHERE ISNULL(GUQC)", False, True, "")
            DBQuery(structC.Con, "UPDATE GGOODS SET GUQCSTR='' WHERE ISNULL(GUQCSTR)", False, True, "")
            My.Computer.FileSystem.WriteAllText(filename, "", False)
        End If

        filename = CpyDetFileName & "GPS31.txt"
        If Not My.Computer.FileSystem.FileExists(filename) Then
            DBQuery(structC.Con, "ALTER TABLE PARTY ADD COLUMN COMMRT NUMBER", False, True, "")
            My.Computer.FileSystem.WriteAllText(filename, "", False)
        End If

        filename = CpyDetFileName & "GPS35.txt"
        If Not My.Computer.FileSystem.FileExists(filename) Then
            DBQuery(structC.Con, "ALTER TABLE PARTY ADD COLUMN BIFSCD TEXT", False, True, "")
            My.Computer.FileSystem.WriteAllText(filename, "", False)
        End If

        filename = CpyDetFileName & "GPS40.txt"
        If Not My.Computer.FileSystem.FileExists(filename) Then
            ' The backfill runs only when the ALTER call returns True. It only touches rows whose
            ' DISPURCH equals 0. With DISOPT 0, DISCRATE is copied and kept, so DISCRATE 5 gives
            ' DISPURCH 5 and DISCRATE 5. With DISOPT 1, it is moved, so DISCRATE 5 gives DISPURCH
            ' 5 and DISCRATE 0. The two UPDATEs must stay in this order, since the second clears
            ' DISCRATE.
            If DBQuery(structC.Con, "ALTER TABLE GGOODS ADD COLUMN DISPURCH NUMBER", False, True, "") Then
                DBQuery(structC.Con, "UPDATE GGOODS SET DISPURCH = DISCRATE WHERE DISOPT = 0 AND DISPURCH = 0", False, True, "")
                DBQuery(structC.Con, "UPDATE GGOODS SET DISPURCH = DISCRATE,DISCRATE = 0 WHERE DISOPT = 1 AND DISPURCH = 0", False, True, "")
            End If
            My.Computer.FileSystem.WriteAllText(filename, "", False)
        End If

        filename = CpyDetFileName & "GPS42.txt"
        If Not My.Computer.FileSystem.FileExists(filename) Then
            ' Rows with NULL or 0 in RATEDEC get 2. The first UPDATE covers NULL and the second
            ' covers 0, because ISNULL does not match 0. Rows with any other value are kept.
            If DBQuery(structC.Con, "ALTER TABLE GGOODS ADD COLUMN RATEDEC NUMBER", False, True, "") Then
                DBQuery(structC.Con, "UPDATE GGOODS SET RATEDEC = 2 WHERE ISNULL(RATEDEC)", False, True, "")
                DBQuery(structC.Con, "UPDATE GGOODS SET RATEDEC = 2 WHERE RATEDEC = 0", False, True, "")
            End If
            My.Computer.FileSystem.WriteAllText(filename, "", False)
        End If

        filename = CpyDetFileName & "GPS52.txt"
        If Not My.Computer.FileSystem.FileExists(filename) Then
            DBQuery(structC.Con, "ALTER TABLE PARTY ADD COLUMN D4 TEXT,D5 TEXT", False, True, "")
            DBQuery(structC.Con, "UPDATE PARTY SET D4='' WHERE ISNULL(D4)", False, True, "")
            DBQuery(structC.Con, "UPDATE PARTY SET D5='' WHERE ISNULL(D5)", False, True, "")
            My.Computer.FileSystem.WriteAllText(filename, "", False)
        End If

        filename = CpyDetFileName & "GPS54.txt"
        If Not My.Computer.FileSystem.FileExists(filename) Then
            DBQuery(structC.Con, "CREATE TABLE GGDRATE (GOODID NUMBER,GDATE TEXT,GRATE NUMBER,GREMARK TEXT)", False, True, "")
            My.Computer.FileSystem.WriteAllText(filename, "", False)
        End If

        filename = CpyDetFileName & "GPS56.txt"
        If Not My.Computer.FileSystem.FileExists(filename) Then
            DBQuery(structC.Con, "ALTER TABLE PARTY ADD COLUMN DUEDAY NUMBER", False, True, "")
            DBQuery(structC.Con, "UPDATE PARTY SET DUEDAY=0 WHERE ISNULL(DUEDAY)", False, True, "")
            My.Computer.FileSystem.WriteAllText(filename, "", False)
        End If

        filename = CpyDetFileName & "GPS62.txt"
        If Not My.Computer.FileSystem.FileExists(filename) Then
            DBQuery(structC.Con, "ALTER TABLE PARTY ADD COLUMN TRANSDET TEXT", False, True, "")
            My.Computer.FileSystem.WriteAllText(filename, "", False)
        End If

        filename = CpyDetFileName & "GPS63.txt"
        If Not My.Computer.FileSystem.FileExists(filename) Then
            DBQuery(structC.Con, "ALTER TABLE GGOODS ADD COLUMN TAXESPURC NUMBER", False, True, "")
            ' TAXESPURC is seeded from TAXES only where it is NULL or 0, so a purchase tax already
            ' set on a row survives a rerun.
            DBQuery(structC.Con, "UPDATE GGOODS SET TAXESPURC = TAXES WHERE ISNULL(TAXESPURC) OR TAXESPURC = 0", False, True, "")
            My.Computer.FileSystem.WriteAllText(filename, "", False)
        End If

        filename = CpyDetFileName & "GPS63CC.txt"
        If Not My.Computer.FileSystem.FileExists(filename) Then
            ' Same statements as GPS63 under a separate marker. A company folder holding GPS63 but
            ' not GPS63CC runs them again. The WHERE clause limits the copy to rows whose
            ' TAXESPURC is still NULL or 0.
            DBQuery(structC.Con, "ALTER TABLE GGOODS ADD COLUMN TAXESPURC NUMBER", False, True, "")
            DBQuery(structC.Con, "UPDATE GGOODS SET TAXESPURC = TAXES WHERE ISNULL(TAXESPURC) OR TAXESPURC = 0", False, True, "")
            My.Computer.FileSystem.WriteAllText(filename, "", False)
        End If

        ' Runs on every call, so avoiding repeat rows is left to InsertDefAddLess. All three calls
        ' share one Try: an exception in one skips the calls after it, is discarded, and the steps
        ' below still run.
        Try
            InsertDefAddLess("Packing and forwarding charges", "Y", "Packing and forwarding charges a/c", 6, "Expense", False)
            InsertDefAddLess("Frieght charges", "Y", "Frieght charges a/c", 6, "Expense", False)
            InsertDefAddLess("Other charges", "Y", "Other expense a/c", 6, "Expense", False)
        Catch ex As Exception
        End Try

        filename = CpyDetFileName & "GPS75.txt"
        If Not My.Computer.FileSystem.FileExists(filename) Then
            DBQuery(structC.Con, "ALTER TABLE PARTY ADD COLUMN EXTYPE NUMBER", False, True, "")
            DBQuery(structC.Con, "UPDATE PARTY SET EXTYPE = 0 WHERE ISNULL(EXTYPE)", False, True, "")
            My.Computer.FileSystem.WriteAllText(filename, "", False)
        End If

        filename = CpyDetFileName & "GPS76.txt"
        If Not My.Computer.FileSystem.FileExists(filename) Then
            DBQuery(structC.Con, "ALTER TABLE PARTY ADD COLUMN DISCRATE NUMBER", False, True, "")
            DBQuery(structC.Con, "UPDATE PARTY SET DISCRATE = 0 WHERE ISNULL(DISCRATE)", False, True, "")
            My.Computer.FileSystem.WriteAllText(filename, "", False)
        End If

        filename = CpyDetFileName & "GPS81.txt"
        If Not My.Computer.FileSystem.FileExists(filename) Then
            ' Changes COMPANY.GSTNO to TEXT(25) and adds ten text columns, GQ1 to GQ10, to GGROUP.
            ' Neither change backfills values.
            DBQuery(structC.Con, "ALTER TABLE COMPANY ALTER GSTNO TEXT(25)", False, True, "")
            DBQuery(structC.Con, "ALTER TABLE GGROUP ADD COLUMN GQ1 TEXT,GQ2 TEXT,GQ3 TEXT,GQ4 TEXT,GQ5 TEXT,GQ6 TEXT,GQ7 TEXT,GQ8 TEXT,GQ9 TEXT,GQ10 TEXT", False, True, "")
            My.Computer.FileSystem.WriteAllText(filename, "", False)
        End If

        filename = CpyDetFileName & "GPS87.txt"
        If Not My.Computer.FileSystem.FileExists(filename) Then
            DBQuery(structC.Con, "ALTER TABLE PARTY ADD COLUMN CVLIMIT NUMBER", False, True, "")
            DBQuery(structC.Con, "ALTER TABLE GGOODS ADD COLUMN DISRNDOFF NUMBER", False, True, "")
            My.Computer.FileSystem.WriteAllText(filename, "", False)
        End If

        filename = CpyDetFileName & "GPS92.txt"
        If Not My.Computer.FileSystem.FileExists(filename) Then
            DBQuery(structC.Con, "ALTER TABLE GGOODS ADD COLUMN DIFPUUQC TEXT(1),GUQCP NUMBER,GUQCSTRP TEXT,SLPERPS NUMBER", False, True, "")
            ' Seeds the purchase-side unit fields from the sales-side ones where they are empty. A
            ' row with UType 3 and UTYPESTR 'BOX' and no purchase unit ends with GUQCP 3 and
            ' GUQCSTRP 'BOX'.
            DBQuery(structC.Con, "UPDATE GGOODS SET GUQCP = UType WHERE ISNULL(GUQCP) OR GUQCP = 0", False, True, "")
            DBQuery(structC.Con, "UPDATE GGOODS SET GUQCSTRP = UTYPESTR WHERE ISNULL(GUQCSTRP) OR GUQCSTRP = ''", False, True, "")
            My.Computer.FileSystem.WriteAllText(filename, "", False)
        End If

        filename = CpyDetFileName & "GPS95.txt"
        If Not My.Computer.FileSystem.FileExists(filename) Then
            DBQuery(structC.Con, "ALTER TABLE PARTY ADD COLUMN DTGST TEXT(10)", False, True, "")
            DBQuery(structC.Con, "UPDATE PARTY SET DTGST = '' WHERE ISNULL(DTGST)", False, True, "")
            My.Computer.FileSystem.WriteAllText(filename, "", False)
        End If

        filename = CpyDetFileName & "GPS98.txt"
        If Not My.Computer.FileSystem.FileExists(filename) Then
            DBQuery(structC.Con, "ALTER TABLE GGOODS ADD COLUMN CONVSALE TEXT(1)", False, True, "")
            DBQuery(structC.Con, "UPDATE GGOODS SET CONVSALE = 'N' WHERE ISNULL(CONVSALE)", False, True, "")
            My.Computer.FileSystem.WriteAllText(filename, "", False)
        End If

        filename = CpyDetFileName & "GPS99D.txt"
        If Not My.Computer.FileSystem.FileExists(filename) Then
            DBQuery(structC.Con, "ALTER TABLE PARTY ADD COLUMN PCODE NUMBER", False, True, "")
            DBQuery(structC.Con, "UPDATE PARTY SET PCODE = 0 WHERE ISNULL(PCODE)", False, True, "")
            My.Computer.FileSystem.WriteAllText(filename, "", False)
        End If

        filename = CpyDetFileName & "GPS99E.txt"
        If Not My.Computer.FileSystem.FileExists(filename) Then
            ' New table with no backfill. Its SRNO primary key means rows added later need unique
            ' ids.
            DBQuery(structC.Con, "CREATE TABLE GPGOODS (SRNO NUMBER PRIMARY KEY,PLINK NUMBER,GLINK NUMBER,GRPNAME TEXT,GROUPID NUMBER,GNAME TEXT,GCODE TEXT,PRATE NUMBER,SRATE NUMBER)", False, True, "")
            My.Computer.FileSystem.WriteAllText(filename, "", False)
        End If

        filename = CpyDetFileName & "GPS99H.txt"
        If Not My.Computer.FileSystem.FileExists(filename) Then
            DBQuery(structC.Con, "ALTER TABLE GGOODS ADD COLUMN PLINK NUMBER", False, True, "")
            DBQuery(structC.Con, "ALTER TABLE GGOODS ADD COLUMN MINSTOCK NUMBER,STYEAR NUMBER,NDYEAR NUMBER", False, True, "")
            DBQuery(structC.Con, "ALTER TABLE GGROUP ADD COLUMN GUQC NUMBER,GUQCSTR TEXT,QTYDEC NUMBER,RATEDEC NUMBER", False, True, "")
            Try
                ' Links parties that share the same TRANSDET text. For every PARTY row with a
                ' non-empty TRANSDET, all rows with that same text and TRANSID 0 get TRANSID set
                ' to the current row's SRNO. If rows 10 and 11 both hold 'X' and 10 is read first,
                ' both get 10. Reading 11 then matches nothing, because neither row still has
                ' TRANSID 0.
                Dim CMD As New OleDb.OleDbCommand("SELECT * FROM PARTY WHERE TRANSDET<>''", structC.Con)
                Dim RD As OleDb.OleDbDataReader
                RD = CMD.ExecuteReader()
                While RD.Read
                    Try
                        ' Per-row Try: a failed update for one party is discarded and the loop
                        ' moves on to the next row.
                        DBQuery(structC.Con, "UPDATE PARTY SET TRANSID = " & RD.Item("SRNO") & " WHERE TRANSID=0 AND [TRANSDET] = '" & RD.Item("TRANSDET").ToString.Replace("'", "''") & "'", False, True, "")
                    Catch ex As Exception
                    End Try
                End While
                CMD.Dispose()
                RD.Close()
            Catch ex As Exception
            End Try
            ' Creates the 'Cash sales a/c' customer ledger if no row has that name. The debit side
            ' is the first ACCOUNT found, in order, among 'Sundry debtors - customer', 'Sundry
            ' debtors' and 'Current assets'. The credit side comes from 'Advance Received',
            ' 'Sundry creditors' and 'Current liablities'. A lookup result of 0 moves on to the
            ' next candidate.
            If GetValue(structC.Con, "SELECT COUNT(SRNO) FROM PARTY WHERE NAME ='Cash sales a/c'", True) = 0 Then
                H1 = GetNextId(structC.Con, "PARTY", -1)
                H2 = GetValue(structC.Con, "SELECT SRNO FROM ACCOUNT WHERE NAME='Sundry debtors - customer'", True)
                H3 = GetValue(structC.Con, "SELECT SRNO FROM ACCOUNT WHERE NAME='Advance Received'", True)
                Dim CushAc As String = ""
                Dim CusAdv As String = ""
                If H2 = 0 Then H2 = GetValue(structC.Con, "SELECT SRNO FROM ACCOUNT WHERE NAME='Sundry debtors'", True)
                If H3 = 0 Then H3 = GetValue(structC.Con, "SELECT SRNO FROM ACCOUNT WHERE NAME='Sundry creditors'", True)
                If H2 = 0 Then H2 = GetValue(structC.Con, "SELECT SRNO FROM ACCOUNT WHERE NAME='Current assets'", True)
                If H3 = 0 Then H3 = GetValue(structC.Con, "SELECT SRNO FROM ACCOUNT WHERE NAME='Current liablities'", True)
                ' The names of the chosen accounts are read back from their SRNOs and stored,
                ' quote-doubled, in DBGROUP and CRGROUP. This keeps the text group fields matching
                ' whichever fallback account was used.
                CushAc = GetValue(structC.Con, "SELECT NAME FROM ACCOUNT WHERE SRNO=" & H2, True)
                CusAdv = GetValue(structC.Con, "SELECT NAME FROM ACCOUNT WHERE SRNO=" & H3, True)
                DBQuery(structC.Con, "INSERT INTO PARTY (SRNO,NAME,TYPE,PTYPE,DBSIDE,CRSIDE,DBGROUP,CRGROUP) VALUES (" & H1 & ",'Cash sales a/c'," & Transactions.T_CUSTOMER & ",'Customer'," & H2 & "," & H3 & ",'" & Replace(CushAc, "'", "''") & "','" & Replace(CusAdv, "'", "''") & "')", True, True, "")
                ' The new ledger takes the company's state from CompArr(CSTATE).
                DBQuery(structC.Con, "UPDATE PARTY SET STATE = '" & Replace(CStr(CompArr(CSTATE)), "'", "''") & "' WHERE SRNO=" & H1, False, True, "")
            Else
                ' When the ledger already exists, STATE is filled only where it is an empty
                ' string, so a state the user already set is kept.
                DBQuery(structC.Con, "UPDATE PARTY SET STATE = '" & Replace(CStr(CompArr(CSTATE)), "'", "''") & "' WHERE NAME ='Cash sales a/c' AND STATE=''", False, True, "")
            End If
            ' Same pattern for the supplier side. The debit side tries 'Advance Paid' first and
            ' the credit side tries 'Sundry Creditors - Supplier' first, then both use the same
            ' fallbacks as the cash sales ledger.
            If GetValue(structC.Con, "SELECT COUNT(SRNO) FROM PARTY WHERE NAME ='Cash purchase a/c'", True) = 0 Then
                H1 = GetNextId(structC.Con, "PARTY", -1)
                H2 = GetValue(structC.Con, "SELECT SRNO FROM ACCOUNT WHERE NAME='Advance Paid'", True)
                H3 = GetValue(structC.Con, "SELECT SRNO FROM ACCOUNT WHERE NAME='Sundry Creditors - Supplier'", True)
                Dim CEM As String = ""
                Dim CEX As String = ""
                If H2 = 0 Then H2 = GetValue(structC.Con, "SELECT SRNO FROM ACCOUNT WHERE NAME='Sundry debtors'", True)
                If H3 = 0 Then H3 = GetValue(structC.Con, "SELECT SRNO FROM ACCOUNT WHERE NAME='Sundry creditors'", True)
                If H2 = 0 Then H2 = GetValue(structC.Con, "SELECT SRNO FROM ACCOUNT WHERE NAME='Current assets'", True)
                If H3 = 0 Then H3 = GetValue(structC.Con, "SELECT SRNO FROM ACCOUNT WHERE NAME='Current liablities'", True)
                CEM = GetValue(structC.Con, "SELECT NAME FROM ACCOUNT WHERE SRNO=" & H2, True)
                CEX = GetValue(structC.Con, "SELECT NAME FROM ACCOUNT WHERE SRNO=" & H3, True)
                DBQuery(structC.Con, "INSERT INTO PARTY (SRNO,NAME,TYPE,PTYPE,DBSIDE,CRSIDE,DBGROUP,CRGROUP) VALUES (" & H1 & ",'Cash purchase a/c'," & Transactions.T_SUPPLIER & ",'Supplier'," & H2 & "," & H3 & ",'" & Replace(CEM, "'", "''") & "','" & Replace(CEX, "'", "''") & "')", True, True, "")
                DBQuery(structC.Con, "UPDATE PARTY SET STATE = '" & Replace(CStr(CompArr(CSTATE)), "'", "''") & "' WHERE SRNO=" & H1, False, True, "")
            Else
                DBQuery(structC.Con, "UPDATE PARTY SET STATE = '" & Replace(CStr(CompArr(CSTATE)), "'", "''") & "' WHERE NAME ='Cash purchase a/c' AND STATE=''", False, True, "")
            End If
            My.Computer.FileSystem.WriteAllText(filename, "", False)
        End If

        filename = CpyDetFileName & "GPS99M.txt"
        If Not My.Computer.FileSystem.FileExists(filename) Then
            DBQuery(structC.Con, "ALTER TABLE GGOODS ADD COLUMN MFGCODE TEXT,GSIZE TEXT", False, True, "")
            DBQuery(structC.Con, "ALTER TABLE GGROUP ADD COLUMN PLINK NUMBER", False, True, "")
            My.Computer.FileSystem.WriteAllText(filename, "", False)
        End If

        filename = CpyDetFileName & "GPS99W.txt"
        If Not My.Computer.FileSystem.FileExists(filename) Then
            DBQuery(structC.Con, "ALTER TABLE GGOODS ADD COLUMN JOBEXRATE NUMBER", False, True, "")
            DBQuery(structC.Con, "UPDATE GGOODS SET JOBEXRATE = 0 WHERE ISNULL(JOBEXRATE)", False, True, "")
            My.Computer.FileSystem.WriteAllText(filename, "", False)
        End If

        filename = CpyDetFileName & "GPS99AB.txt"
        If Not My.Computer.FileSystem.FileExists(filename) Then
            DBQuery(structC.Con, "ALTER TABLE PARTY ADD COLUMN SHORTNM TEXT(10)", False, True, "")
            DBQuery(structC.Con, "UPDATE PARTY SET SHORTNM = '' WHERE ISNULL(SHORTNM)", False, True, "")
            My.Computer.FileSystem.WriteAllText(filename, "", False)
        End If

        filename = CpyDetFileName & "GPS99AF.txt"
        If Not My.Computer.FileSystem.FileExists(filename) Then
            DBQuery(structC.Con, "ALTER TABLE GGOODS ADD COLUMN MFACTOR NUMBER", False, True, "")
            My.Computer.FileSystem.WriteAllText(filename, "", False)
        End If

        filename = CpyDetFileName & "GPS99AI.txt"
        If Not My.Computer.FileSystem.FileExists(filename) Then
            DBQuery(structC.Con, "ALTER TABLE PARTY ADD COLUMN PGROUP TEXT, PGROUPID NUMBER", False, True, "")
            DBQuery(structC.Con, "UPDATE PARTY SET PGROUP='' WHERE ISNULL(PGROUP)", False, True, "")
            DBQuery(structC.Con, "UPDATE PARTY SET PGROUPID=0 WHERE ISNULL(PGROUPID)", False, True, "")
            My.Computer.FileSystem.WriteAllText(filename, "", False)
        End If

        filename = CpyDetFileName & "GPS99AM.txt"
        If Not My.Computer.FileSystem.FileExists(filename) Then
            ' Adds STATE, VENDORID and GGROUP to COMPANY, then calls UpdtDBNullField on the
            ' COMPANY table.
            DBQuery(structC.Con, "ALTER TABLE COMPANY ADD COLUMN STATE TEXT", False, True, "")
            DBQuery(structC.Con, "ALTER TABLE COMPANY ADD COLUMN VENDORID TEXT,GGROUP NUMBER", False, True, "")
            UpdtDBNullField(structC.Con, "COMPANY", "")
            My.Computer.FileSystem.WriteAllText(filename, "", False)
        End If

        filename = CpyDetFileName & "GPS100D.txt"
        If Not My.Computer.FileSystem.FileExists(filename) Then
            ' Adds fourteen numeric columns to SCHDEF, in seven DBDEF/CRDEF pairs, with no
            ' backfill.
            DBQuery(structC.Con, "ALTER TABLE SCHDEF ADD COLUMN ECDBDEF NUMBER,ECCRDEF NUMBER,CPDBDEF NUMBER,CPCRDEF NUMBER,TEDBDEF NUMBER,TECRDEF NUMBER,JEDBDEF NUMBER,JECRDEF NUMBER,SLDBDEF NUMBER,SLCRDEF NUMBER,ULDBDEF NUMBER,ULCRDEF NUMBER,TRDBDEF NUMBER,TRCRDEF NUMBER", False, True, "")
            My.Computer.FileSystem.WriteAllText(filename, "", False)
        End If

        filename = CpyDetFileName & "GPS100H.txt"
        If Not My.Computer.FileSystem.FileExists(filename) Then
            DBQuery(structC.Con, "ALTER TABLE PARTY ADD COLUMN DEPRAC NUMBER", False, True, "")
            My.Computer.FileSystem.WriteAllText(filename, "", False)
        End If

        filename = CpyDetFileName & "GPS100J.txt"
        If Not My.Computer.FileSystem.FileExists(filename) Then
            DBQuery(structC.Con, "ALTER TABLE PARTY ADD COLUMN NTVIEWSINV TEXT(1)", False, True, "")
            DBQuery(structC.Con, "ALTER TABLE GGOODS ADD COLUMN NTVIEWSINV TEXT(1)", False, True, "")
            My.Computer.FileSystem.WriteAllText(filename, "", False)
        End If

        filename = CpyDetFileName & "GPS101L.txt"
        If Not My.Computer.FileSystem.FileExists(filename) Then
            ' GGROUP rows existing before this step get MARK set to FALSE.
            DBQuery(structC.Con, "ALTER TABLE GGROUP ADD COLUMN MARK YESNO", False, True, "")
            DBQuery(structC.Con, "UPDATE GGROUP SET MARK=FALSE WHERE ISNULL(MARK)", False, True, "")
            My.Computer.FileSystem.WriteAllText(filename, "", False)
        End If

        ' Steps run in the order they appear in this method, not in marker-name order. GPS100K
        ' runs after GPS101L. The BLOASST=0 condition means a row whose BLOASST is already set is
        ' left alone.
        filename = CpyDetFileName & "GPS100K.txt"
        If Not My.Computer.FileSystem.FileExists(filename) Then
            DBQuery(structC.Con, "UPDATE PARTY SET BLOASST=2,TYPE=" & Transactions.T_FIXEDASSET & ",PTYPE='Fixed Asset',DEPRATE=40 WHERE NAME='Computer & peripheral a/c' AND BLOASST=0", False, True, "")
            DBQuery(structC.Con, "UPDATE PARTY SET BLOASST=1,TYPE=" & Transactions.T_FIXEDASSET & ",PTYPE='Fixed Asset',DEPRATE=10 WHERE NAME='Furniture A/C' AND BLOASST=0", False, True, "")
            My.Computer.FileSystem.WriteAllText(filename, "", False)
        End If

        filename = CpyDetFileName & "GPS100N.txt"
        If Not My.Computer.FileSystem.FileExists(filename) Then
            ' Adds TRANSID and KM to PARTY and sets both to 0 on existing rows where they are
            ' NULL.
            DBQuery(structC.Con, "ALTER TABLE PARTY ADD COLUMN TRANSID NUMBER,KM NUMBER", False, True, "")
            DBQuery(structC.Con, "UPDATE PARTY SET TRANSID=0 WHERE ISNULL(TRANSID)", False, True, "")
            DBQuery(structC.Con, "UPDATE PARTY SET KM=0 WHERE ISNULL(KM)", False, True, "")
            My.Computer.FileSystem.WriteAllText(filename, "", False)
        End If

        filename = CpyDetFileName & "GPS102I.txt"
        If Not My.Computer.FileSystem.FileExists(filename) Then
            Try
                ' One default goods row per GST rate, each named "GOODS @<rate>%", such as "GOODS
                ' @18%". The rate strings are spliced into the SQL unquoted, so "0.25" enters
                ' GSTRT as a number.
                Dim GST() As String = {"0", "0.25", "3", "5", "12", "18", "28"}
                Dim GSID As Integer = 0
                Dim TGNM As String = ""
                For I As Integer = 0 To GST.Length - 1
                    TGNM = "GOODS @" & GST(I) & "%"
                    GSID = GetValue(structC.Con, "SELECT SRNO FROM GGOODS WHERE NAME = '" & TGNM & "'", True)
                    ' A GSID of 0 is taken as not found, and only then is a row added. A rerun
                    ' does not duplicate rows, because the lookup finds each one by name.
                    If GSID = 0 Then
                        GSID = GetNextId(structC.Con, "GGOODS", -1)
                        DBQuery(structC.Con, "INSERT INTO GGOODS (SRNO,NAME,GSTRT,GTYPE,GTYPESTR1) VALUES (" & GSID & ",'" & TGNM & "'," & GST(I) & ",0,'G')", True, True, "")
                        ' Positional VALUES rely on the GGDRATE column order from the GPS54
                        ' CREATE: GOODID, GDATE, GRATE, GREMARK. GDATE is CurrYear followed by
                        ' "0401", so a CurrYear of Y gives "Y0401".
                        DBQuery(structC.Con, "INSERT INTO GGDRATE VALUES(" & GSID & ",'" & CurrYear & "0401'," & GST(I) & ",'')", False, True, "")
                    End If
                Next
            Catch ex As Exception
                ' An exception stops the loop at the first failing rate, and only the message box
                ' reports it. The marker below is still written, so the rates after the failure
                ' are not attempted on later calls.
                MsgBox("ERR\GOODS\" & Err.Description)
            End Try
            My.Computer.FileSystem.WriteAllText(filename, "", False)
        End If

        filename = CpyDetFileName & "GPS100FX.txt"
        If Not My.Computer.FileSystem.FileExists(filename) Then
            ' The account is renamed first and then the matching DBGROUP text in PARTY, so parties
            ' keep naming an account that exists. Both statements replace the double-spaced 'Fixed
            ' assets' with the single-spaced form.
            DBQuery(structC.Con, "UPDATE ACCOUNT SET NAME='Fixed assets' WHERE NAME='Fixed  assets'", False, True, "")
            DBQuery(structC.Con, "UPDATE PARTY SET BLOASST=2,DEPRATE=40 WHERE NAME='Computers & peripherals' AND BLOASST=0", False, True, "")

            DBQuery(structC.Con, "UPDATE PARTY SET DBGROUP='Fixed assets' WHERE DBGROUP='Fixed  assets'", False, True, "")
            ' Same two updates as in the GPS100K step. The BLOASST=0 condition makes them leave
            ' rows alone when that step already set BLOASST.
            DBQuery(structC.Con, "UPDATE PARTY SET BLOASST=2,TYPE=" & Transactions.T_FIXEDASSET & ",PTYPE='Fixed Asset',DEPRATE=40 WHERE NAME='Computer & peripheral a/c' AND BLOASST=0", False, True, "")
            DBQuery(structC.Con, "UPDATE PARTY SET BLOASST=1,TYPE=" & Transactions.T_FIXEDASSET & ",PTYPE='Fixed Asset',DEPRATE=10 WHERE NAME='Furniture A/C' AND BLOASST=0", False, True, "")
            ' The building rows only get DEPRATE 5 where it is still 0. Their BLOASST is not
            ' changed.
            DBQuery(structC.Con, "UPDATE PARTY SET DEPRATE=5 WHERE NAME='Factory building' AND DEPRATE=0", False, True, "")
            DBQuery(structC.Con, "UPDATE PARTY SET DEPRATE=5 WHERE NAME='Godown building' AND DEPRATE=0", False, True, "")
            DBQuery(structC.Con, "UPDATE PARTY SET DEPRATE=5 WHERE NAME='Office building' AND DEPRATE=0", False, True, "")
            DBQuery(structC.Con, "UPDATE PARTY SET DEPRATE=5 WHERE NAME='Residential building' AND DEPRATE=0", False, True, "")
            DBQuery(structC.Con, "UPDATE PARTY SET BLOASST=1,DEPRATE=10 WHERE NAME='Furniture & fixtures' AND BLOASST=0", False, True, "")
            DBQuery(structC.Con, "UPDATE PARTY SET BLOASST=2,DEPRATE=40 WHERE NAME='Aeroplanes' AND BLOASST=0", False, True, "")
            DBQuery(structC.Con, "UPDATE PARTY SET BLOASST=2,DEPRATE=40 WHERE NAME='Buses, lorries and taxies' AND BLOASST=0", False, True, "")
            DBQuery(structC.Con, "UPDATE PARTY SET BLOASST=2,DEPRATE=40 WHERE NAME='Containers made of glass or plastic' AND BLOASST=0", False, True, "")
            DBQuery(structC.Con, "UPDATE PARTY SET BLOASST=2,DEPRATE=40 WHERE NAME='Energy saving devices' AND BLOASST=0", False, True, "")
            DBQuery(structC.Con, "UPDATE PARTY SET BLOASST=2,DEPRATE=40 WHERE NAME='Motors cars' AND BLOASST=0", False, True, "")
            DBQuery(structC.Con, "UPDATE PARTY SET BLOASST=2,DEPRATE=40 WHERE NAME='Pollution control equipments' AND BLOASST=0", False, True, "")
            DBQuery(structC.Con, "UPDATE PARTY SET BLOASST=2,DEPRATE=40 WHERE NAME='Temporary erection' AND BLOASST=0", False, True, "")
            DBQuery(structC.Con, "UPDATE PARTY SET BLOASST=3,DEPRATE=25 WHERE NAME='Intangible assets' AND BLOASST=0", False, True, "")
            DBQuery(structC.Con, "UPDATE PARTY SET BLOASST=4,DEPRATE=20 WHERE NAME='ships, vessels' AND BLOASST=0", False, True, "")
            My.Computer.FileSystem.WriteAllText(filename, "", False)
        End If

        filename = CpyDetFileName & "GPS102G.txt"
        If Not My.Computer.FileSystem.FileExists(filename) Then
            DBQuery(structC.Con, "ALTER TABLE PARTY ADD COLUMN BANKDET TEXT", False, True, "")
            My.Computer.FileSystem.WriteAllText(filename, "", False)
        End If

        filename = CpyDetFileName & "GPS19N001.txt"
        If Not My.Computer.FileSystem.FileExists(filename) Then
            ' NGRPTSTR is first set to '' where NULL, then overwritten from NGRPTYPE: 0 gives
            ' 'Direct Company', 1 gives 'Group' and 2 gives 'Group Company'. Rows with a NULL or
            ' any other NGRPTYPE keep the empty string.
            DBQuery(structC.Con, "ALTER TABLE Company ADD COLUMN NGRPTYPE NUMBER,NGRPTSTR TEXT,NGLINK NUMBER", False, True, "")
            DBQuery(structC.Con, "UPDATE Company SET NGRPTSTR='' where ISNULL(NGRPTSTR)", False, True, "")
            DBQuery(structC.Con, "UPDATE Company SET NGRPTSTR='Direct Company' where NGRPTYPE=0", False, True, "")
            DBQuery(structC.Con, "UPDATE Company SET NGRPTSTR='Group' where NGRPTYPE=1", False, True, "")
            DBQuery(structC.Con, "UPDATE Company SET NGRPTSTR='Group Company' where NGRPTYPE=2", False, True, "")
            My.Computer.FileSystem.WriteAllText(filename, "", False)
        End If

        filename = CpyDetFileName & "CHQ19.txt"
        If Not My.Computer.FileSystem.FileExists(filename) Then
            DBQuery(structC.Con, "ALTER TABLE PARTY ADD COLUMN CHQTMPL TEXT", False, True, "")
            DBQuery(structC.Con, "UPDATE PARTY SET CHQTMPL='' WHERE ISNULL(CHQTMPL)", False, True, "")
            My.Computer.FileSystem.WriteAllText(filename, "", False)
        End If

        filename = CpyDetFileName & "GPS21N001.txt"
        If Not My.Computer.FileSystem.FileExists(filename) Then
            ' Seven numeric GGOODS columns with no backfill, so existing rows hold NULL in them.
            DBQuery(structC.Con, "ALTER TABLE GGOODS ADD COLUMN RATEMM NUMBER,RATEKG NUMBER,RATEAPPL NUMBER,CLENGTHMM NUMBER,CWIDTHMM NUMBER,CTHICKMM NUMBER,CWEIGHT NUMBER", False, True, "")
            My.Computer.FileSystem.WriteAllText(filename, "", False)
        End If

        filename = CpyDetFileName & "GPS22N001.txt"
        If Not My.Computer.FileSystem.FileExists(filename) Then
            DBQuery(structC.Con, "ALTER TABLE PARTY ADD COLUMN DTGSTCL TEXT(10)", False, True, "")
            DBQuery(structC.Con, "UPDATE PARTY SET DTGSTCL = '' WHERE ISNULL(DTGSTCL)", False, True, "")
            My.Computer.FileSystem.WriteAllText(filename, "", False)
        End If

        filename = CpyDetFileName & "GPS22N002.txt"
        If Not My.Computer.FileSystem.FileExists(filename) Then
            DBQuery(structC.Con, "ALTER TABLE GGOODS ADD COLUMN STYEAR NUMBER,NDYEAR NUMBER", False, True, "")
            ' Existing goods with a NULL or 0 STYEAR get 2017, and a NULL NDYEAR becomes 0. Values
            ' already set are kept.
            DBQuery(structC.Con, "UPDATE GGOODS SET STYEAR=2017 WHERE ISNULL(STYEAR) or STYEAR=0", False, True, "")
            DBQuery(structC.Con, "UPDATE GGOODS SET NDYEAR=0 WHERE ISNULL(NDYEAR)", False, True, "")
            My.Computer.FileSystem.WriteAllText(filename, "", False)
        End If

        filename = CpyDetFileName & "GPS22N003.txt"
        If Not My.Computer.FileSystem.FileExists(filename) Then
            DBQuery(structC.Con, "ALTER TABLE PARTY ADD COLUMN OTDSAC NUMBER", False, True, "")
            DBQuery(structC.Con, "UPDATE PARTY SET OTDSAC=0 where ISNULL(OTDSAC)", False, True, "")
            My.Computer.FileSystem.WriteAllText(filename, "", False)
        End If

        filename = CpyDetFileName & "GPSAGSTYPE.txt"
        If Not My.Computer.FileSystem.FileExists(filename) Then
            DBQuery(structC.Con, "ALTER TABLE GADDLS ADD COLUMN AGSTYPE TEXT", False, True, "")
            ' Existing GADDLS rows default to AGSTYPE 'S'.
            DBQuery(structC.Con, "UPDATE GADDLS SET AGSTYPE='S' where ISNULL(AGSTYPE)", False, True, "")
            My.Computer.FileSystem.WriteAllText(filename, "", False)
        End If

        filename = CpyDetFileName & "GPSGUQC.txt"
        If Not My.Computer.FileSystem.FileExists(filename) Then
            DBQuery(structC.Con, "ALTER TABLE GADDLS ADD COLUMN GUQC TEXT", False, True, "")
            DBQuery(structC.Con, "UPDATE GADDLS SET GUQC='' where ISNULL(GUQC)", False, True, "")
            My.Computer.FileSystem.WriteAllText(filename, "", False)
        End If

        filename = CpyDetFileName & "GPS23N001.txt"
        If Not My.Computer.FileSystem.FileExists(filename) Then
            ' Seven PARTY text columns added with no backfill, so existing rows hold NULL in them.
            DBQuery(structC.Con, "ALTER TABLE PARTY ADD COLUMN SBUILDNO TEXT,SBUILDNM TEXT,SROAD TEXT,SAREA TEXT,SCITY TEXT,SPIN TEXT,SSTATE TEXT", False, True, "")
            My.Computer.FileSystem.WriteAllText(filename, "", False)
        End If

        filename = CpyDetFileName & "GPS23N002.txt"
        If Not My.Computer.FileSystem.FileExists(filename) Then
            DBQuery(structC.Con, "ALTER TABLE PARTY ADD COLUMN SGSTNO TEXT", False, True, "")
            DBQuery(structC.Con, "UPDATE PARTY SET SGSTNO='' where ISNULL(SGSTNO)", False, True, "")
            My.Computer.FileSystem.WriteAllText(filename, "", False)
        End If

        filename = CpyDetFileName & "UDYM23.txt"
        If Not My.Computer.FileSystem.FileExists(filename) Then
            DBQuery(structC.Con, "ALTER TABLE PARTY ADD COLUMN UDYMREGNO TEXT(50)", False, True, "")
            DBQuery(structC.Con, "UPDATE PARTY SET UDYMREGNO='' where ISNULL(UDYMREGNO)", False, True, "")
            My.Computer.FileSystem.WriteAllText(filename, "", False)
        End If

        ' This block runs only when at least one of the four flags is set. Its markers are built
        ' inline, but they sit in the same folder with the same U prefix as the others.
        If IsGARROLINFlag Or IsGARROLINCall Or IsGARROLINAccountant Or IsVelvetiaCall Then
            If Not My.Computer.FileSystem.FileExists(CpyDetFileName & "A24.txt") Then
                ' Adds ten columns to PARTY in two parallel groups, EA* and EG*. The UPDATEs give
                ' each NULL numeric a 0 and each NULL text an empty string.
                DBQuery(structC.Con, "ALTER TABLE PARTY ADD COLUMN EAYEAR NUMBER,EADATE TEXT(50),EAITYPE TEXT(50),EALANCOUNT NUMBER,EARENEWFROM NUMBER,EGYEAR NUMBER,EGDATE TEXT(50),EGITYPE TEXT(50),EGLANCOUNT NUMBER,EGRENEWFROM NUMBER", False, True, "")
                DBQuery(structC.Con, "UPDATE PARTY SET EAYEAR=0 WHERE ISNULL(EAYEAR)", False, True, "")
                DBQuery(structC.Con, "UPDATE PARTY SET EADATE='' WHERE ISNULL(EADATE)", False, True, "")
                DBQuery(structC.Con, "UPDATE PARTY SET EAITYPE='' WHERE ISNULL(EAITYPE)", False, True, "")
                DBQuery(structC.Con, "UPDATE PARTY SET EALANCOUNT=0 WHERE ISNULL(EALANCOUNT)", False, True, "")
                DBQuery(structC.Con, "UPDATE PARTY SET EARENEWFROM=0 WHERE ISNULL(EARENEWFROM)", False, True, "")
                DBQuery(structC.Con, "UPDATE PARTY SET EGYEAR=0 WHERE ISNULL(EGYEAR)", False, True, "")
                DBQuery(structC.Con, "UPDATE PARTY SET EGDATE='' WHERE ISNULL(EGDATE)", False, True, "")
                DBQuery(structC.Con, "UPDATE PARTY SET EGITYPE='' WHERE ISNULL(EGITYPE)", False, True, "")
                DBQuery(structC.Con, "UPDATE PARTY SET EGLANCOUNT=0 WHERE ISNULL(EGLANCOUNT)", False, True, "")
                DBQuery(structC.Con, "UPDATE PARTY SET EGRENEWFROM=0 WHERE ISNULL(EGRENEWFROM)", False, True, "")
                My.Computer.FileSystem.WriteAllText(CpyDetFileName & "A24.txt", "", False)
            End If

            If Not My.Computer.FileSystem.FileExists(CpyDetFileName & "GPS22N004.txt") Then
                Try
                    Dim str As String = ""
                    ' Removes line breaks from the D1 text of every PARTY row where D1 is
                    ' non-empty. CRLF pairs are removed first, then any lone CR or LF, so "Line1"
                    ' CRLF "Line2" is stored back as "Line1Line2".
                    Dim CMD As New OleDb.OleDbCommand("SELECT * FROM PARTY WHERE D1<>''", structC.Con)
                    Dim RD As OleDb.OleDbDataReader
                    RD = CMD.ExecuteReader()
                    While RD.Read
                        Try
                            str = RD.Item("D1").ToString.Replace(vbCrLf, "").Replace(vbCr, "").Replace(vbLf, "")
                            ' Each cleaned value is written back by SRNO with quotes doubled. A
                            ' failure for one row is discarded, and the loop continues with the
                            ' next row.
                            DBQuery(structC.Con, "UPDATE PARTY SET D1='" & str.Replace("'", "''") & "' WHERE SRNO=" & RD.Item("SRNO"), False, True, "")
                        Catch ex As Exception
                        End Try

                    End While
                    CMD.Dispose()
                    RD.Close()
                Catch ex As Exception
                End Try
                ' The marker is written even when the outer Try caught an exception, so the
                ' cleanup is not attempted on later calls.
                My.Computer.FileSystem.WriteAllText(CpyDetFileName & "GPS22N004.txt", "", False)
            End If
        End If

    End Sub


End Class
End Namespace
