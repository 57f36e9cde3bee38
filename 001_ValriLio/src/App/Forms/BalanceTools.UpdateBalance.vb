' Adjusts and rebuilds stored quantities for the record identified by PID. UpdateBalance reads
' that record's row, picks one column from LoaiCTa and LoaiKho, adds or subtracts Num depending on
' KN, writes the result back and then calls ExportYearlyRecords. ConfirmAndRebuild asks the user
' first, runs GenerateEntries in a fixed order, then reads a row and issues three further
' statements. ConfirmAndRebuild works through the shared Command and Reader on
' DataHelpers.ConnectionHolder2, while UpdateBalance uses its own locals.
Imports System.Data.OleDb
Imports Localization

Namespace App.Forms
Partial Module BalanceTools

    ''' <summary>
    ''' Returns False only when an exception is caught; a missing row or an unmatched LoaiCTa still
    ''' returns True without writing anything.
    ''' </summary>
    Public Function UpdateBalance(PID As Integer, Num As Double, KN As Integer, LoaiKho As Integer, Optional LoaiCTa As Object = Nothing) As Boolean
        Dim MyCmdx As OleDbCommand = Nothing
        Dim MyReader As OleDbDataReader = Nothing
        Try
            ' The PID is appended straight to the command text, and only the first row of the
            ' result is read.
            MyCmdx = New OleDbCommand(StringTable.CachedString14887() & PID, DataHelpers.ConnectionHolder2.connectionString)
            MyReader = MyCmdx.ExecuteReader()
            MyReader.Read()

            If (MyReader.HasRows) Then
                Dim ColNum As String = StringTable.EmptyText()
                Dim NumUp As Double = 0
                If IsNothing(LoaiCTa) = False Then

                    ' Only values 0 to 5 choose a column; any other LoaiCTa leaves ColNum empty,
                    ' so the update below is skipped.
                    Select Case LoaiCTa
                        Case 0
                            ' Case 0 is the only case that also depends on LoaiKho.
                            If LoaiKho = Choice09 Then
                                ColNum = StringTable.ResourceString14265()
                            Else
                                ColNum = StringTable.ResourceString14266()
                            End If
                        Case 1
                            ColNum = StringTable.ResourceString14273()
                        Case 2
                            ColNum = StringTable.ResourceString14272()
                        Case 3
                            ColNum = StringTable.ResourceString14267()
                        Case 4
                            ColNum = StringTable.ResourceString14268()
                        Case 5
                            ColNum = StringTable.ResourceString14269()
                    End Select
                Else
                    ' With no LoaiCTa, the column depends on LoaiKho alone.
                    If LoaiKho = Choice09 Then
                        ColNum = StringTable.GetString842()
                    Else
                        ColNum = StringTable.ResourceString14264()
                    End If
                End If
                If Trim(ColNum) <> StringTable.EmptyText() Then
                    ' Reads the current value from the open reader before any write. For example,
                    ' a stored 10 with Num 3 gives 13 when KN equals Choice11 and 7 otherwise. The
                    ' result is then formatted with InvariantCulture so the decimal separator in
                    ' the statement does not follow the machine's locale.
                    NumUp = MyReader(ColNum) + IIf(KN = Choice11, Num, -Num)
                    'Update Lai Num Da Nhap Vao Kho
                    DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.ResourceString14270() & ColNum & StringTable.LocalizedText7801() & NumUp.ToString(System.Globalization.CultureInfo.InvariantCulture) & StringTable.GetString1046() & PID, True, True, StringTable.EmptyText())
                    ' Runs only after a successful write, never when no column was chosen.
                    ExportYearlyRecords(PID)
                End If
            End If
        Catch ex As Exception
            System.Diagnostics.Debug.WriteLine(ex.ToString())
            ' The Finally block still runs after this return.
            Return False
        Finally
            ' If ExecuteReader threw, MyReader is still Nothing and this cleanup is skipped.
            If MyReader IsNot Nothing Then
                Dim MyExit As OleDbConnection = Nothing
                DataHelpers.ExecuteNonQuery(MyCmdx, MyReader, MyExit)
            End If
        End Try
        Return True
    End Function


    ''' <summary>
    ''' Returns False and changes nothing when the user answers No.
    ''' </summary>
    Public Function ConfirmAndRebuild(PID As Integer, KN As Integer) As Boolean

        If MsgBox(StringTable.CachedString15102(), MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then

            ' The passes run in the order 1, 2, 3, 4, 5, 7, 8, 6, 9.
            GenerateEntries(PID, KN, 1)
            GenerateEntries(PID, KN, 2)
            GenerateEntries(PID, KN, 3)
            GenerateEntries(PID, KN, 4)
            GenerateEntries(PID, KN, 5)
            GenerateEntries(PID, KN, 7)
            GenerateEntries(PID, KN, 8)
            GenerateEntries(PID, KN, 6)
            GenerateEntries(PID, KN, 9)

            ' Overwrites the shared Command and Reader, so any other code holding them at the same
            ' time loses them.
            DataHelpers.ConnectionHolder2.Command = New OleDbCommand(StringTable.LookupString28643() & PID, DataHelpers.ConnectionHolder2.connectionString)
            Try
                DataHelpers.ConnectionHolder2.Reader = DataHelpers.ConnectionHolder2.Command.ExecuteReader()
                DataHelpers.ConnectionHolder2.Reader.Read()
                ' All three statements run only when a row exists. The first uses three values
                ' from that row and is keyed by KN, the second by KN, and the third by PID.
                If (DataHelpers.ConnectionHolder2.Reader.HasRows) Then

                    'Cập Nhật Số Lượng Sản Phẩm
                    DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.ResetQueryPart1() & DataHelpers.ConnectionHolder2.Reader(StringTable.ResourceString14267()) &
                                     StringTable.ResetQueryPart2() & DataHelpers.ConnectionHolder2.Reader(StringTable.GetString14470()) &
                                     StringTable.ResetQueryPart3() & DataHelpers.ConnectionHolder2.Reader(StringTable.GetString14472()) &
                                     StringTable.GetString1046() & KN, True, True, StringTable.EmptyText())

                    DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.CachedString14881() & KN, True, True, StringTable.EmptyText())
                    DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.ResetQueryFinal() & PID, True, True, StringTable.EmptyText())
                End If
            Finally
                ' There is no Catch here, so an exception closes the shared objects and then
                ' reaches the caller, skipping the message below.
                DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.Command, DataHelpers.ConnectionHolder2.Reader, Nothing)
            End Try
            ' Shown even when no row was found.
            MsgBox(StringTable.ResetDoneMessage(), MsgBoxStyle.Information)
            Return True
        End If
        Return False
    End Function

End Module
End Namespace
