Imports System.ComponentModel
Imports System.Windows.Forms
Imports mySWTOOL.melraRel
Imports App.Forms
Imports Localization

Namespace App
Partial Public Class ExportForm
    Inherits System.Windows.Forms.Form

    Private SelectedMode As Integer

    Private Sub ExportToExcel2(ByVal ASSOCIA As System.Object, ByVal e As System.EventArgs)
        If MsgBox(StringTable.GetString13980(), MsgBoxStyle.YesNo + MsgBoxStyle.Question) = MsgBoxResult.Yes Then
            Try
                '
                Dim myAppExcel As Microsoft.Office.Interop.Excel.Application
                Dim myBook_EXCEL As Microsoft.Office.Interop.Excel.Workbook = Nothing
                Dim mySheet_EXCEL As Microsoft.Office.Interop.Excel.Worksheet = Nothing
                '
                Dim myCMD As System.Data.OleDb.OleDbCommand
                Dim myREADER As System.Data.OleDb.OleDbDataReader
                Dim VAR_EXCEL_riga, VAR_EXCEL_conta As Int32
                '
                myAppExcel = New Microsoft.Office.Interop.Excel.Application()
                VAR_EXCEL_riga = 6
                VAR_EXCEL_conta = 1
                '
                '
                Dim myCaricoIVA_istanziato As String = DataHelpers.OutputFolder & StringTable.GetString13981() & DataHelpers.ExportPrefix & StringTable.CachedText1435() & DataHelpers.CurrentYear & StringTable.GetString13841()
                '
                Try
                    myAppExcel.Workbooks.Open(DataHelpers.TemplateFolder & StringTable.GetString13982())
                Catch
                    MsgBox(StringTable.GetString13843() & Err.Description, MsgBoxStyle.Information)
                    myAppExcel.Quit()
                    Exit Sub
                End Try
                '
                myBook_EXCEL = myAppExcel.Workbooks.Item(1)
                myBook_EXCEL.CheckCompatibility = False
                mySheet_EXCEL = myBook_EXCEL.Worksheets(1)
                '
                Forms2.MainForm.ProgressForm.Start(StringTable.BlankText())
                '
                If SelectedMode = DetailModeValue Then
                    Forms2.MainForm.ProgressForm.ProgressBar.Maximum = CInt(Val(DataHelpers.ExecuteScalar(DataHelpers.ConnectionHolder3.Connection, StringTable.GetString13959() & DataHelpers.CurrentYear & StringTable.GetString9280() & BatchNumber & StringTable.GetString13763() & ChosenIndex & StringTable.GetString13764() & SelectedMode & StringTable.GetString13983(), True)))
                    Forms2.MainForm.ProgressForm.ProgressBar.Step = 1
                    DataHelpers.ConnectionHolder3.Command = New OleDb.OleDbCommand(StringTable.GetString13961() & DataHelpers.CurrentYear & StringTable.GetString9280() & BatchNumber & StringTable.GetString13763() & ChosenIndex & StringTable.GetString13764() & SelectedMode & StringTable.GetString13983(), DataHelpers.ConnectionHolder3.Connection)
                Else
                    Forms2.MainForm.ProgressForm.ProgressBar.Maximum = CInt(Val(DataHelpers.ExecuteScalar(DataHelpers.ConnectionHolder3.Connection, StringTable.GetString13959() & DataHelpers.CurrentYear & StringTable.GetString9280() & BatchNumber & StringTable.GetString13763() & ChosenIndex & StringTable.GetString13764() & SelectedMode & StringTable.GetString13984(), True)))
                    Forms2.MainForm.ProgressForm.ProgressBar.Step = 1
                    DataHelpers.ConnectionHolder3.Command = New OleDb.OleDbCommand(StringTable.GetString13961() & DataHelpers.CurrentYear & StringTable.GetString9280() & BatchNumber & StringTable.GetString13763() & ChosenIndex & StringTable.GetString13764() & SelectedMode & StringTable.GetString13984(), DataHelpers.ConnectionHolder3.Connection)
                End If
                '
                DataHelpers.ConnectionHolder3.Reader = DataHelpers.ConnectionHolder3.Command.ExecuteReader()
                '
                Do While DataHelpers.ConnectionHolder3.Reader.Read()
                    '
                    myCMD = New OleDb.OleDbCommand(StringTable.GetString13631() & DataHelpers.ConnectionHolder3.Reader(StringTable.GetText3667()) & StringTable.GetString1052() & IIf(SelectedMode = ModeEdit, StringTable.GetString13855(), StringTable.GetString13862()) & StringTable.GetString13985(), DataHelpers.ConnectionHolder3.Connection)
                    myREADER = myCMD.ExecuteReader
                    '
                    Do While myREADER.Read()
                        '
                        CallByName(mySheet_EXCEL.Cells(VAR_EXCEL_riga, StringTable.CachedText1436()), StringTable.CellPropertyName(), CallType.Let, VAR_EXCEL_conta)
                        CallByName(mySheet_EXCEL.Cells(VAR_EXCEL_riga, StringTable.SecondColumn()), StringTable.CellPropertyName(), CallType.Let, DataHelpers.ConnectionHolder3.Reader(StringTable.GetString13855()).ToString)
                        Try
                            If DataHelpers.ConnectionHolder3.Reader(StringTable.GetString13855()).ToString.LastIndexOf(StringTable.SeparatorText()) > -1 Then
                                CallByName(mySheet_EXCEL.Cells(VAR_EXCEL_riga, StringTable.SecondColumn()), StringTable.CellPropertyName(), CallType.Let, Mid(CStr(DataHelpers.ConnectionHolder3.Reader(StringTable.GetString13855())), 1, DataHelpers.ConnectionHolder3.Reader(StringTable.GetString13855()).ToString.LastIndexOf(StringTable.SeparatorText())))
                            End If
                        Catch
                        End Try
                        '
                        If SelectedMode = DetailModeValue Then
                            CallByName(mySheet_EXCEL.Cells(VAR_EXCEL_riga, StringTable.CachedString700()), StringTable.CellPropertyName(), CallType.Let, myREADER(StringTable.GetString13855()).ToString)
                        Else
                            CallByName(mySheet_EXCEL.Cells(VAR_EXCEL_riga, StringTable.CachedString700()), StringTable.CellPropertyName(), CallType.Let, StringTable.GetString1071() & DataHelpers.CurrentYear)
                        End If
                        '
                        CallByName(mySheet_EXCEL.Cells(VAR_EXCEL_riga, StringTable.LazyString2010()), StringTable.CellPropertyName(), CallType.Let, myREADER(StringTable.GetString13861()).ToString)
                        '
                        VAR_EXCEL_riga = VAR_EXCEL_riga + 1
                        VAR_EXCEL_conta = VAR_EXCEL_conta + 1
                        '
                    Loop
                    '
                    Call DataHelpers.CloseReader(myCMD, myREADER, Nothing)
                    '
                    Forms2.MainForm.ProgressForm.StepProgress()
                    '
                Loop
                '
                Call DataHelpers.CloseReader(DataHelpers.ConnectionHolder3.Command, DataHelpers.ConnectionHolder3.Reader, Nothing)
                '
                Forms2.MainForm.ProgressForm.Close()
                '
                Try
                    If Forms2.FileHelper.FileSystem.FileExists(myCaricoIVA_istanziato) Then
                        Try 'eliminazione file destinazione
                            Forms2.FileHelper.FileSystem.DeleteFile(myCaricoIVA_istanziato)
                        Catch
                        End Try
                    End If
                    mySheet_EXCEL.SaveAs(myCaricoIVA_istanziato)
                    myBook_EXCEL.Close(False)
                    myAppExcel.Quit()

                    'apri file generato? sì/no
                    If Forms2.FileHelper.FileSystem.FileExists(myCaricoIVA_istanziato) Then
                        If MsgBox(StringTable.GetString13986() & myCaricoIVA_istanziato & StringTable.GetString13979(), MsgBoxStyle.YesNo + MsgBoxStyle.Question) = MsgBoxResult.Yes Then
                            DataHelpers.RunProgram(myCaricoIVA_istanziato)
                        End If
                    End If
                Catch
                    MsgBox(Err.Description)
                End Try
                '
            Catch
                Forms2.MainForm.ProgressForm.Close()
                MsgBox(Err.Description)
            End Try
        End If
    End Sub
    Private Sub MarkSelectedRows()
        Try
            '
            Dim VAR_contatore As Integer
            '
            For VAR_contatore = 0 To (GetSecondGrid().RowCount() - 1)
                If Mid(GetSecondGrid().Item(StringTable.GetString13585(), VAR_contatore).Value, 1, 4) = DataHelpers.CurrentYear.ToString Then
                    If GetSecondGrid().Item(StringTable.GetString13589(), VAR_contatore).Value = StringTable.GetString13987() Or GetSecondGrid().Item(StringTable.GetString13589(), VAR_contatore).Value = StringTable.GetString13988() Then
                        GetSecondGrid().Item(StringTable.GetString13793(), VAR_contatore).Value = True
                    Else
                        GetSecondGrid().Item(StringTable.GetString13793(), VAR_contatore).Value = False
                    End If
                End If
            Next
            GetSecondGrid().Focus()
        Catch
        End Try
    End Sub
    Public Function BuildReport() As Object
        Try
            '
            Dim VAR_conta As Integer
            VAR_conta = 0
            '
            DataHelpers.ConnectionHolder3.Command = New OleDb.OleDbCommand(StringTable.GetString13989() & DataHelpers.CurrentYear & StringTable.GetString9280() & BatchNumber & StringTable.GetString13763() & ChosenIndex & StringTable.GetString13764() & ModeDelete & StringTable.GetString13831() & DataHelpers.CurrentYear & StringTable.CachedText1480() & Mid(CStr(DataHelpers.CurrentYear + 1), 3, 2) & StringTable.GetString13832(), DataHelpers.ConnectionHolder3.Connection)
            DataHelpers.ConnectionHolder3.Reader = DataHelpers.ConnectionHolder3.Command.ExecuteReader()
            '
            Dim VAR_LUM_DATA_OPERAZIONE As String
            Dim VAR_LUM_ID_TRASFERTA As Double
            Dim VAR_NOME, VAR_COGNOME As String
            Dim myMEMORY_TrasfertaMaster As Integer
            Dim VAR_LOG As String
            '
            Do While DataHelpers.ConnectionHolder3.Reader.Read

                VAR_LUM_DATA_OPERAZIONE = DataHelpers.ConnectionHolder3.Reader.Item(StringTable.GetString13862()).ToString
                VAR_LUM_ID_TRASFERTA = CDbl(DataHelpers.ConnectionHolder3.Reader.Item(StringTable.GetString1019()))
                VAR_NOME = DataHelpers.ConnectionHolder3.Reader.Item(StringTable.Text6952()).ToString
                VAR_COGNOME = DataHelpers.ConnectionHolder3.Reader.Item(StringTable.Text6955()).ToString
                '
                If VAR_NOME.Trim = StringTable.BlankText() Then
                    VAR_NOME = Mid(DataHelpers.ConnectionHolder3.Reader.Item(StringTable.GetString4654()).ToString, 1, 7)
                End If
                '
                If VAR_COGNOME.Trim = StringTable.BlankText() Then
                    VAR_COGNOME = Mid(DataHelpers.ConnectionHolder3.Reader.Item(StringTable.GetString4654()).ToString, 16, 5)
                End If
                VAR_NOME = VAR_NOME.Replace("'", "''")
                VAR_COGNOME = VAR_COGNOME.Replace("'", "''")
                '
                ' verifica riga di MASTER/TRASFERTA....
                '
                myMEMORY_TrasfertaMaster = CInt(DataHelpers.ExecuteScalar(DataHelpers.ConnectionHolder3.Connection, StringTable.GetString13990() & DataHelpers.ConnectionHolder3.Reader.Item(StringTable.GetStringSlot2313()) & StringTable.GetString9280() & DataHelpers.ConnectionHolder3.Reader.Item(StringTable.GetString13991()) & StringTable.GetString12998() & IIf(DataHelpers.ConnectionHolder3.Reader(StringTable.GetString13855()).ToString = StringTable.GetString13988(), 5, 4) & StringTable.GetString13992() & VAR_NOME & StringTable.GetString13993() & VAR_COGNOME & StringTable.GetString13994() & VAR_LUM_ID_TRASFERTA & StringTable.GetString13995() & ToolModule.SetDateInSaveFormat(VAR_LUM_DATA_OPERAZIONE) & StringTable.GetString1059(), True))
                If DataHelpers.CurrentYear >= 2021 Then
                    myMEMORY_TrasfertaMaster = CInt(DataHelpers.ExecuteScalar(DataHelpers.ConnectionHolder3.Connection, StringTable.GetString13990() & DataHelpers.ConnectionHolder3.Reader.Item(StringTable.GetStringSlot2313()) & StringTable.GetString9280() & DataHelpers.ConnectionHolder3.Reader.Item(StringTable.GetString13991()) & StringTable.GetString12998() & IIf(DataHelpers.ConnectionHolder3.Reader(StringTable.GetString13855()).ToString = StringTable.GetString13988(), 5, 4) & StringTable.GetString13992() & VAR_NOME & StringTable.GetString13993() & VAR_COGNOME & StringTable.GetString13994() & VAR_LUM_ID_TRASFERTA & StringTable.GetString13995() & ToolModule.SetDateInSaveFormat(VAR_LUM_DATA_OPERAZIONE) & StringTable.GetString1059(), True))
                End If
                ' se non esiste la riga di master, CREA RIGHE master/dettaglio
                If VAR_LUM_ID_TRASFERTA > 0 And myMEMORY_TrasfertaMaster = 0 Then
                    myMEMORY_TrasfertaMaster = DataHelpers.NextId(DataHelpers.ConnectionHolder3.Connection, StringTable.CounterKey(), -1)
                    DataHelpers.ExecuteCommand(DataHelpers.ConnectionHolder3.Connection, StringTable.GetString13996() & myMEMORY_TrasfertaMaster & StringTable.GetString5772() & DataHelpers.ConnectionHolder3.Reader.Item(StringTable.GetStringSlot2313()) & StringTable.GetString5772() & DataHelpers.ConnectionHolder3.Reader.Item(StringTable.GetString13991()) & StringTable.GetString1076() & IIf(DataHelpers.ConnectionHolder3.Reader(StringTable.GetString13855()).ToString = StringTable.GetString13988(), 5, 4) & StringTable.InsertTail(), True, True, StringTable.BlankText())
                    VAR_LOG = StringTable.GetString13110()
                    VAR_LOG = VAR_LOG & StringTable.GetString13997() & TextFormatter.PadText(StringTable.BlankText(), 25, " "c) & StringTable.GetString1155() & TextFormatter.PadText(StringTable.BlankText(), 25, " "c) & StringTable.GetString1094()
                    VAR_LOG = VAR_LOG & StringTable.GetString13998() & VAR_NOME & StringTable.GetString13125() & VAR_COGNOME & StringTable.GetString13999()
                    VAR_LOG = VAR_LOG & StringTable.GetString13114() & VAR_LUM_ID_TRASFERTA & StringTable.GetString14000()
                    VAR_LOG = VAR_LOG & StringTable.GetString14001() & myMEMORY_TrasfertaMaster
                    DataHelpers.ExecuteCommand(DataHelpers.ConnectionHolder3.Connection, VAR_LOG, True, True, StringTable.BlankText())
                    DataHelpers.ExecuteCommand(DataHelpers.ConnectionHolder3.Connection, StringTable.GetString13123() & ToolModule.SetDateInSaveFormat(VAR_LUM_DATA_OPERAZIONE) & StringTable.GetString14002() & myMEMORY_TrasfertaMaster, False, True, StringTable.BlankText())
                    VAR_conta = VAR_conta + 1
                End If
            Loop

            '
            Call DataHelpers.CloseReader(DataHelpers.ConnectionHolder3.Command, DataHelpers.ConnectionHolder3.Reader, Nothing)
            '
            If VAR_conta > 0 Then
                ExportScores()
                MsgBox(VAR_conta & StringTable.GetString14003())
            End If
            '
        Catch
            MsgBox(Err.Description)
            Call DataHelpers.CloseReader(DataHelpers.ConnectionHolder3.Command, DataHelpers.ConnectionHolder3.Reader, Nothing)
            Return False
        End Try
        BuildReport = True
    End Function
End Class
End Namespace
