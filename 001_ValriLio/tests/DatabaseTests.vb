Imports ValriLio

''' <summary>
''' The databases as CreateDB builds them from the shipped catalogue (ASUPPORT\SADATADEF.Mdb) in an
''' empty data folder, and the program's own queries on them through Tool.
''' </summary>
Public Class DatabaseTests

    Private Shared ReadOnly Support As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "ASUPPORT")

    ''' <summary>
    ''' Runs Body with the program's folders on a new empty data folder (company 1, year 2024), as
    ''' Login and Company set them, and puts the folders back and removes the data folder afterwards.
    ''' </summary>
    Private Shared Sub InNewDataFolder(ByVal Body As Action)
        Dim Saved() As String = {Tool.EXEPATH, Tool.LanFilePath, Tool.eSUPPORTPATH, Tool.DATAPATH, Tool.COMPPATH, Tool.YEARPATH}
        Dim Root As String = Path.Combine(Path.GetTempPath(), "ValriLioDb" & Guid.NewGuid.ToString("N"))
        Directory.CreateDirectory(Root)
        Try
            Tool.EXEPATH = Root : Tool.LanFilePath = Root : Tool.eSUPPORTPATH = Support
            Tool.DATAPATH = Root & "\ADATA" : Tool.COMPPATH = Tool.DATAPATH & "\1" : Tool.YEARPATH = Tool.COMPPATH & "\2024"
            Body()
        Finally
            Tool.EXEPATH = Saved(0) : Tool.LanFilePath = Saved(1) : Tool.eSUPPORTPATH = Saved(2)
            Tool.DATAPATH = Saved(3) : Tool.COMPPATH = Saved(4) : Tool.YEARPATH = Saved(5)
            Directory.Delete(Root, True)
        End Try
    End Sub

    Private Shared Function Open(ByVal DbFile As String) As Tool.MyDatabase
        Dim Db As New Tool.MyDatabase
        Db.OpenConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & DbFile & ";Jet OLEDB:Database Password=" & RegTool.MstrPswd)
        Return Db
    End Function

    <Fact>
    Public Sub CheckDatabase_BuildsEachLevelFromTheCatalogue()
        InNewDataFolder(
            Sub()
                CreateDB.CheckDatabase(2) : CreateDB.CheckDatabase(3) : CreateDB.CheckDatabase(4)
                Assert.True(File.Exists(Tool.DATAPATH & "\" & CreateDB.UpDtFileNm))
                Dim M As Tool.MyDatabase = Open(Tool.DATAPATH & "\MASTERS.MDB")
                Dim C As Tool.MyDatabase = Open(Tool.COMPPATH & "\ACCDATA.mdb")
                Dim Y As Tool.MyDatabase = Open(Tool.YEARPATH & "\ACCYEAR.mdb")
                Assert.True(Tool.DBQuery(M.Con, "INSERT INTO COMPANY (SRNO,NAME) VALUES (1,'A & B TRADERS')", False))
                Assert.True(Tool.DBQuery(C.Con, "INSERT INTO PARTY (SRNO,NAME,GSTNO) VALUES (7,'CASH','')", False))
                Assert.True(Tool.DBQuery(Y.Con, "INSERT INTO GSALE (SRNO,BILL,PARTY,AMOUNT) VALUES (1,'S-1',7,1180.5)", False))
                Assert.Equal("A & B TRADERS", Tool.GetValue(M.Con, "SELECT NAME FROM COMPANY WHERE SRNO=1"))
                Assert.Equal("1180.5", Tool.GetValue(Y.Con, "SELECT SUM(AMOUNT) FROM GSALE WHERE PARTY=" & Tool.GetValue(C.Con, "SELECT SRNO FROM PARTY WHERE UCASE(NAME)='CASH'")))
                M.Con.Close() : C.Con.Close() : Y.Con.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub LoginStartSteps_AddTheirColumnsToANewDataFolderOnce()
        InNewDataFolder(
            Sub()
                ' As Login's Load leaves a new data folder: the shipped masters, CheckDatabase(2), structM, structCQ, UPATH.
                Dim Saved() As Object = {Tool.structM, Tool.structCQ, Tool.UPDTPATH, Tool.UsrEnvPath}
                Directory.CreateDirectory(Tool.DATAPATH)
                File.Copy(Support & "\MASTERS.MDB", Tool.DATAPATH & "\MASTERS.MDB")
                File.Copy(Support & "\GSMASTERS.MDB", Tool.DATAPATH & "\GSMASTERS.MDB")
                CreateDB.CheckDatabase(2)
                Tool.structM = Open(Tool.DATAPATH & "\MASTERS.MDB") : Tool.structCQ = Open(Tool.DATAPATH & "\GSMASTERS.MDB")
                Tool.UPDTPATH = Tool.EXEPATH & "\UPATH" : Tool.UsrEnvPath = Tool.EXEPATH & "\UENVELOP"
                Directory.CreateDirectory(Tool.UPDTPATH) : Directory.CreateDirectory(Tool.UsrEnvPath)
                Dialogs.Watch()
                Dim Said As Integer = Dialogs.Shown.Count
                Try
                    ' The first start and a second one.
                    For Each Start As Integer In {1, 2}
                        Using Frm As New Login
                            GetType(Login).GetMethod("GetLoginValue", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Frm, Nothing)
                        End Using
                    Next
                    ' Neither start shows a box.
                    Assert.Empty(Dialogs.Shown.Skip(Said))
                    For Each Sql As String In {"UPDATE COMPANY SET STATE='', GSTNO='', GGROUP=0, NADDHD2='', NICKNM='', NGRPTSTR='', UDYMREGNO='', DOBT=''",
                                               "UPDATE LOGIN SET DASHOPT='N', IDUEREG='N'", "UPDATE GGROUP SET UPARTY='Y'", "UPDATE SCHDEF SET ECDBDEF=0, TRCRDEF=0",
                                               "UPDATE PRINTER SET APASSWD=''", "INSERT INTO GNOTEDET (SRNO) VALUES (1)"}
                        Assert.True(Tool.DBQuery(Tool.structM.Con, Sql, False), Sql)
                    Next
                    Assert.Equal("Y", Tool.GetValue(Tool.structM.Con, "SELECT CHK5 FROM IMPFORMAT WHERE IOPT = 'G'", False))
                Finally
                    Tool.structM.Con.Close() : Tool.structCQ.Con.Close()
                    Tool.structM = Saved(0) : Tool.structCQ = Saved(1) : Tool.UPDTPATH = Saved(2) : Tool.UsrEnvPath = Saved(3)
                End Try
            End Sub)
    End Sub

    <Fact>
    Public Sub SeteSUPPORTData_CopiesTheShippedAccountGroupsIntoANewDataFolder()
        InNewDataFolder(
            Sub()
                CreateDB.CheckDatabase(2)
                Dim Saved As Tool.MyDatabase = Tool.structM
                Tool.structM = Open(Tool.DATAPATH & "\MASTERS.MDB")
                Try
                    Tool.SeteSUPPORTData(2)
                    ' The groups the program looks up by name, each under the group above it.
                    Dim Debtors As String = Tool.GetValue(Tool.structM.Con, "SELECT SRNO FROM ACCOUNT WHERE NAME='Sundry debtors'", True)
                    Assert.Equal(Debtors, Tool.GetValue(Tool.structM.Con, "SELECT HEAD FROM ACCOUNT WHERE NAME='Sundry debtors - customer'", True))
                    Assert.Equal("Current assets", Tool.GetValue(Tool.structM.Con, "SELECT HEADNM FROM ACCOUNT WHERE SRNO=" & Debtors, True))
                    Assert.StartsWith("B", Tool.GetValue(Tool.structM.Con, "SELECT CODE FROM ACCOUNT WHERE NAME='Sundry creditors'", True))
                Finally
                    Tool.structM.Con.Close()
                    Tool.structM = Saved
                End Try
            End Sub)
    End Sub

    <Fact>
    Public Sub CheckDatabase_AddsTheMissingColumnsOfAnOlderTable()
        InNewDataFolder(
            Sub()
                ' An ACCDATA.MDB from an older version: PARTY with two columns and one row.
                Directory.CreateDirectory(Tool.COMPPATH)
                File.Copy(Support & "\blank.mdb", Tool.COMPPATH & "\ACCDATA.mdb")
                Dim C As Tool.MyDatabase = Open(Tool.COMPPATH & "\ACCDATA.mdb")
                Assert.True(Tool.DBQuery(C.Con, "CREATE TABLE PARTY (SRNO NUMBER, NAME TEXT(50))", False))
                Assert.True(Tool.DBQuery(C.Con, "INSERT INTO PARTY (SRNO,NAME) VALUES (1,'OLD PARTY')", False))
                CreateDB.CheckDatabase(3)
                ' The row stays; new text columns get a space in it, new number columns 0.
                Assert.Equal("OLD PARTY", Tool.GetValue(C.Con, "SELECT NAME FROM PARTY WHERE SRNO=1"))
                Assert.Equal(" ", Tool.GetValue(C.Con, "SELECT CITY FROM PARTY WHERE SRNO=1"))
                Assert.Equal("0", Tool.GetValue(C.Con, "SELECT AGENT FROM PARTY WHERE SRNO=1"))
                C.Con.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub DBQuery_InsertFillsTheEmptyColumnsByTheirType()
        InNewDataFolder(
            Sub()
                CreateDB.CheckDatabase(2)
                Dim G As Tool.MyDatabase = Open(Tool.DATAPATH & "\GSMASTERS.MDB")
                Assert.True(Tool.DBQuery(G.Con, "INSERT INTO RETURNDET (TABID,ASSID) VALUES (3,9)", False))
                ' UpdtDBNullField: '' for text, 0 for numbers, Jet's day zero for dates, False for yes/no.
                Assert.Equal("", Tool.GetValue(G.Con, "SELECT ASSNM FROM RETURNDET WHERE TABID=3"))
                Assert.Equal("0", Tool.GetValue(G.Con, "SELECT TAXAMT FROM RETURNDET WHERE TABID=3"))
                Assert.Equal(New Date(1899, 12, 30), CDate(Tool.GetValue(G.Con, "SELECT RETDUEDT FROM RETURNDET WHERE TABID=3")))
                Assert.Equal("False", Tool.GetValue(G.Con, "SELECT SELCOL FROM RETURNDET WHERE TABID=3"))
                Assert.False(Tool.DBQuery(G.Con, "UPDATE NOSUCHTABLE SET A=1", False))
                G.Con.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub GetValue_GivesTheDefaultOfTheColumnTypeWhenNoRowIsFound()
        InNewDataFolder(
            Sub()
                CreateDB.CheckDatabase(2)
                Dim G As Tool.MyDatabase = Open(Tool.DATAPATH & "\GSMASTERS.MDB")
                Assert.Equal("0", Tool.GetValue(G.Con, "SELECT TAXAMT FROM RETURNDET WHERE TABID=-1"))
                Assert.Equal("", Tool.GetValue(G.Con, "SELECT ASSNM FROM RETURNDET WHERE TABID=-1"))
                Assert.Equal(CStr(DateTime.MinValue), Tool.GetValue(G.Con, "SELECT RETDUEDT FROM RETURNDET WHERE TABID=-1"))
                G.Con.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub GetNextId_FollowsTheHighestSrnoAndOnlyRaisesToStartId()
        InNewDataFolder(
            Sub()
                CreateDB.CheckDatabase(2)
                Dim M As Tool.MyDatabase = Open(Tool.DATAPATH & "\MASTERS.MDB")
                Assert.Equal(1, Tool.GetNextId(M.Con, "COMPANY", 10))
                Tool.DBQuery(M.Con, "INSERT INTO COMPANY (SRNO,NAME) VALUES (4,'FOUR')", False)
                Assert.Equal(5, Tool.GetNextId(M.Con, "COMPANY"))
                Assert.Equal(10, Tool.GetNextId(M.Con, "COMPANY", 10))
                Assert.Equal(5, Tool.GetNextId(M.Con, "COMPANY", 3))
                M.Con.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub JetSql_DateLiteralAndIsNullUpdateRun()
        InNewDataFolder(
            Sub()
                CreateDB.CheckDatabase(2)
                Dim G As Tool.MyDatabase = Open(Tool.DATAPATH & "\GSMASTERS.MDB")
                ' A Jet #date# literal is month first; ISNULL(x) with one argument tests for Null.
                Assert.True(Tool.DBQuery(G.Con, "INSERT INTO RETURNDET (TABID,ASSID,RETDUEDT) VALUES (5,1,#04/20/2024#)", False))
                Assert.Equal(New Date(2024, 4, 20), CDate(Tool.GetValue(G.Con, "SELECT RETDUEDT FROM RETURNDET WHERE RETDUEDT = #04/20/2024#")))
                Assert.True(Tool.DBQuery(G.Con, "UPDATE RETURNDET SET ASSNM = NULL WHERE TABID=5", False))
                Assert.True(Tool.DBQuery(G.Con, "UPDATE RETURNDET SET ASSNM = 'NO NAME' WHERE ISNULL(ASSNM)", False))
                Assert.Equal("NO NAME", Tool.GetValue(G.Con, "SELECT ASSNM FROM RETURNDET WHERE TABID=5"))
                G.Con.Close()
            End Sub)
    End Sub
End Class
