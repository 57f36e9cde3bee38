' Carries balances, goods stock and setup parameters forward from the previous year's database
' into the current year's database. BalCrForward looks the prior year up through the StructC
' connection and, if the user agrees, passes it to CarrBalYear. CarrBalYear opens StructPrev on
' that year's ACCYEAR.mdb, builds an opening date and runs the prompts for account and goods
' transfers, writing through structY. It then calls TrnfEnvSetPara, which reads the PARA row
' through StructPrev, so StructPrev stays open until after that call.
Imports System.Data.OleDb
Namespace ValriLio
Partial Module Transactions

    Public Function BalCrForward() As Boolean
        '''' TRANSFER OF BALANCE FROM LAST YEAR
        StructC.Cmd = New OleDbCommand("SELECT * FROM [YEAR] WHERE [YEAR] = " & CurrYear - 1, StructC.Con)
        ' Read is needed so that Dr("Year") on the next line sees the first row; when CurrYear is
        ' N, the query looks for year N - 1.
        StructC.Dr = StructC.Cmd.ExecuteReader : StructC.Dr.Read()
        '' CHECKING IF LAST YEAR IS AVAILABLE 
        If StructC.Dr.HasRows Then
            ' DefaultButton2 makes No the default answer. CarrBalYear runs while this reader is
            ' still open, because the reader is disposed only after the If block.
            If MsgBox("Do you wish to transfer previous year balances ?", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2) = MsgBoxResult.Yes Then CarrBalYear(StructC.Dr("Year"))
        Else
            MsgBox("PREVIOUS YEAR IS NOT AVAILABLE !", MsgBoxStyle.Critical)
        End If
        Tool.DisposeCmd(StructC.Cmd, StructC.Dr, Nothing)
        ' This part runs whether or not a transfer happened. Unless ShButton is set, it also opens
        ' the tools drop-down with the carry-forward menu item selected.
        MDISAcc.ToolStrip2.Visible = True
        If Not ShButton Then
            MDISAcc.toolstripTools.ShowDropDown() : MDISAcc.CFPREVBALANCESToolStripMenuItem.Select()
        End If
    End Function

    Public Function CarrBalYear(ByVal YVal As Integer) As Boolean
        ' PPath is the prior year's folder, named by the year number under GCOMPPATH.
        Dim PPath As String = GCOMPPATH & "\" & YVal, GoodPrice As Integer = 1
        ' IsGDTNeed starts at 1, which differs from vbNo, so the detailed goods branch is taken
        ' only when the user answers No to the selection prompt.
        Dim IsGrTran As Boolean = False, IsGDTNeed As Integer = 1, StDate As Object
        'CONNECTING PREVIOUS YEAR
        StructPrev.OpenConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & PPath & "\ACCYEAR.mdb;Jet OLEDB:Database Password=" & RegTool.MstrPswd)

        ' StDate is the year followed by a two-character month and a two-character day. With both
        ' setup values at zero, year Y gives Y followed by 0401.
        StDate = YVal
        If SetupArr(SSTYRMNTH) > 0 Then StDate &= Padl(SetupArr(SSTYRMNTH), 2, "0") Else StDate &= "04"
        If SetupArr(SSTYRDAY) > 0 Then StDate &= Padl(SetupArr(SSTYRDAY), 2, "0") Else StDate &= "01"

        ' Account balances are posted only when both questions get Yes.
        If MsgBox("Do you wish to TRANSFER this Year CLOSING BALANCES ?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            If MsgBox("Would you like to transfer account's closing balance ?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                CrBalPost()
            End If
        End If

        ' The goods transfer is asked independently of the account balance answers.
        If MsgBox("Would you like to transfer closing goods ?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            ' Yes here means quantities only, and No means lot-level detail.
            IsGDTNeed = MsgBox("Transfer of closing goods" & vbCrLf & vbCrLf & vbCrLf & _
                    "Selection" & vbCrLf & _
                    "PRESS 'YES' for (A) Only Closing Balances " & vbCrLf & _
                    "PRESS 'NO' for (B) With Goods Details ", MsgBoxStyle.YesNo)

            If IsGDTNeed = vbNo Then '' GOODS WITH DETAIL
                ' GoodPrice stays 1 for the bill price; 2 takes the actual purchase price.
                If MsgBox("Openning price for goods" & vbCrLf & vbCrLf & _
                       "PRESS 'YES' for - Bill price " & vbCrLf & _
                        "PRESS 'NO' for - Your actual purchase price ", MsgBoxStyle.YesNo) = MsgBoxResult.No Then GoodPrice = 2
            End If
            IsGrTran = True
            '' MAKING BALANCE QTY ONLY
            CrSGoodBalPost()

            If IsGrTran Then
                If IsGDTNeed = vbNo Then
                    ' In detail mode, the existing opening-in effects are reversed and then their
                    ' rows are deleted before the new posting. Because of this, running the
                    ' transfer again replaces earlier opening entries instead of adding to them.
                    MkStkPagSale()
                    OpGoods.GoodsReverseEff(-1, OPEN_IN)
                    DBQuery(structY.Con, "DELETE FROM gooddet WHERE Flag = " & OPEN_IN, True, True, "")
                    ' This picks the prior-year inward lots that still hold stock. A lot with Qty
                    ' 10, SaleQty 6 and Consume 4 leaves 0 and is skipped; with Consume 3 it
                    ' leaves 1 and is carried.
                    StructPrev.Cmd = New OleDbCommand("SELECT * FROM gooddet WHERE (Flag = " & OPEN_IN & " OR Flag =  " & BILL_IN & " OR Flag =  " & CHALL_IN & " Or Flag = " & OTH_IN & " ) AND (Qty - (SaleQty + Consume)) > 0.0", StructPrev.Con)
                    StructPrev.Dr = StructPrev.Cmd.ExecuteReader
                    While StructPrev.Dr.Read
                        ' No row is passed in. PostGInOpBal is called once per row while the
                        ' reader sits on that row.
                        PostGInOpBal(GoodPrice, StDate)
                    End While
                    Tool.DisposeCmd(StructPrev.Cmd, StructPrev.Dr, Nothing)
                    ' Produced-goods rows of type G_OUT are carried only while Qty exceeds
                    ' SaleQty.
                    StructPrev.Cmd = New OleDbCommand("SELECT * FROM prodsub WHERE Type = " & G_OUT & " AND ( Qty - SaleQty ) > 0.0", StructPrev.Con)
                    StructPrev.Dr = StructPrev.Cmd.ExecuteReader
                    While StructPrev.Dr.Read
                        PostPrdInOB(StDate)
                    End While
                    Tool.DisposeCmd(StructPrev.Cmd, StructPrev.Dr, Nothing)
                Else
                    ' Summary mode also clears the current year's opening-in rows, and then posts
                    ' one closing balance per subgoods row in SRNO order.
                    DBQuery(structY.Con, "DELETE FROM gooddet WHERE Flag = " & OPEN_IN, True, True, "")
                    StructPrev.Cmd = New OleDbCommand("SELECT * FROM subgoods ORDER BY SRNO", StructPrev.Con)
                    StructPrev.Dr = StructPrev.Cmd.ExecuteReader
                    While StructPrev.Dr.Read
                        PstGoodClBal(StDate)
                    End While
                    Tool.DisposeCmd(StructPrev.Cmd, StructPrev.Dr, Nothing)
                End If
            End If

        End If
        ' The setup transfer is offered even when every goods and balance prompt was declined. It
        ' must come before DisposeConnection because it reads through StructPrev.
        TrnfEnvSetPara()
        StructPrev.DisposeConnection(StructPrev)
    End Function

    ''' <summary>
    ''' With IsMsg False, the setup is copied without a prompt. Every path returns True.
    ''' </summary>
    Function TrnfEnvSetPara(Optional IsMsg As Boolean = True)
        Dim IsTrnsSB = True
        If IsMsg = True Then If MsgBox(CompArr(CNAME) & vbCrLf & vbCrLf & " Do You Wish to Transfer Software Setup ?", MsgBoxStyle.YesNo) <> MsgBoxResult.Yes Then IsTrnsSB = False
        If IsTrnsSB = True Then
            StructPrev.Cmd = New OleDbCommand("SELECT * FROM [PARA]", StructPrev.Con)
            ' Only the first PARA row of the prior year is used.
            StructPrev.Dr = StructPrev.Cmd.ExecuteReader : StructPrev.Dr.Read() : If StructPrev.Dr.HasRows Then
                ''   '' CHECKING FOR RECORDS
                If GetValue(structY.Con, "SELECT COUNT(CVNO) FROM Para", True) = 0 Then
                    DBQuery(structY.Con, "INSERT INTO Para (CVNO) VALUES (1)", True, True, "")
                End If

                ' This copies every listed setting into all current-year PARA rows and resets
                ' ClBal, GProf and NProf to 0. Text columns go through SqlStr, while numeric
                ' columns are concatenated as they are. SetParaSetup then runs after the update.
                DBQuery(structY.Con, "UPDATE [PARA] SET [FRep] = " & StructPrev.Dr("FRep") & _
                       " , [ClBal] = 0 " & " , [GProf] = 0 " & " , " & _
                       "[NProf] = 0 , [BPrnt] = " & StructPrev.Dr("BPrnt") & _
                       " , [tc1] = '" & SqlStr(StructPrev.Dr("tc1")) & "' , " & "[tc2] = '" & SqlStr(StructPrev.Dr("tc2")) & "' , [tc3] = '" & SqlStr(StructPrev.Dr("tc3")) & "' , " & _
                        "[tc4] = '" & SqlStr(StructPrev.Dr("tc4")) & "' , [tc5] = '" & SqlStr(StructPrev.Dr("tc5")) & "' , " & _
                        "[tc6] = '" & SqlStr(StructPrev.Dr("tc6")) & "' , [tc7] = '" & SqlStr(StructPrev.Dr("tc7")) & "' , " & _
                        "[Tt1] = '" & SqlStr(StructPrev.Dr("Tt1")) & "' , [Tt2] = '" & SqlStr(StructPrev.Dr("Tt2")) & "' , " & _
                        "[Tt3] = '" & SqlStr(StructPrev.Dr("Tt3")) & "' , [Tt4] = '" & SqlStr(StructPrev.Dr("Tt4")) & "' , " & _
                        "[Tt5] = '" & SqlStr(StructPrev.Dr("Tt5")) & "' , [Tt6] = '" & SqlStr(StructPrev.Dr("Tt6")) & "' , " & _
                        "[Tt7] = '" & SqlStr(StructPrev.Dr("Tt7")) & "' , [Tt8] = '" & SqlStr(StructPrev.Dr("Tt8")) & "' , " & _
                        "[Ch1] = '" & SqlStr(StructPrev.Dr("Ch1")) & "' , [Ch2] = '" & SqlStr(StructPrev.Dr("Ch2")) & "' , " & _
                        "[Ch3] = '" & SqlStr(StructPrev.Dr("Ch3")) & "' , [Ch4] = '" & SqlStr(StructPrev.Dr("Ch4")) & "' , " & _
                        "[Ch5] = '" & SqlStr(StructPrev.Dr("Ch5")) & "' , [Ch6] = '" & SqlStr(StructPrev.Dr("Ch6")) & "' , " & _
                        "[Ch7] = '" & SqlStr(StructPrev.Dr("Ch7")) & "' , [Ch8] = '" & SqlStr(StructPrev.Dr("Ch8")) & "' , " & _
                        "[Ch9] = '" & SqlStr(StructPrev.Dr("Ch9")) & "' , [Ch10] = '" & SqlStr(StructPrev.Dr("Ch10")) & "' , " & _
                        "[StYrday] = " & StructPrev.Dr("StYrday") & " , [StYrMnth] = " & StructPrev.Dr("StYrMnth") & " , " & _
                        "[Pm1]  = '" & SqlStr(StructPrev.Dr("Pm1")) & "' , [Pm2]  = '" & SqlStr(StructPrev.Dr("Pm2")) & "' , " & _
                        "[Pm3]  = '" & SqlStr(StructPrev.Dr("Pm3")) & "' , [Pm4]  = '" & SqlStr(StructPrev.Dr("Pm4")) & "' , " & _
                        "[U1]   = '" & SqlStr(StructPrev.Dr("U1")) & "' , [U2]   = '" & SqlStr(StructPrev.Dr("U2")) & "' , " & _
                        "[Acc1] = " & StructPrev.Dr("Acc1") & " , [Acc2] = " & StructPrev.Dr("Acc2") & " , " & _
                        "[Acc3] = " & StructPrev.Dr("Acc3") & " , [Acc4] = " & StructPrev.Dr("Acc4") & " , " & _
                        "[Acc5] = " & StructPrev.Dr("Acc5") & " , [Acc6] = " & StructPrev.Dr("Acc6") & " , " & _
                        "[Acc7] = " & StructPrev.Dr("Acc7") & " , [Acc8] = " & StructPrev.Dr("Acc8") & " , " & _
                        "[Stk1] = '" & SqlStr(StructPrev.Dr("Stk1")) & "' , [Stk2] = '" & SqlStr(StructPrev.Dr("Stk2")) & "' , " & _
                        "[Stk3] = '" & SqlStr(StructPrev.Dr("Stk3")) & "' , [BillPad] = " & StructPrev.Dr("BillPad") & " , " & _
                        "[VATPERC]=" & StructPrev.Dr("VATPERC") & ",[AVATPERC] = " & StructPrev.Dr("AVATPERC") & "," & _
                        "[CSTPERC]=" & StructPrev.Dr("CSTPERC") & ",[ACSTPERC] = " & StructPrev.Dr("ACSTPERC") & "," & _
                        "[TotLine] = " & StructPrev.Dr("TotLine") & " , [GapLine] = " & StructPrev.Dr("GapLine") & " , " & _
                        "[AdjLine] = " & StructPrev.Dr("AdjLine"), True, True, "")

                '' GET PARAMETER SET UP
                SetParaSetup()
            End If
            ' The reader is disposed whether or not the PARA row existed, but only when the
            ' transfer was accepted.
            Tool.DisposeCmd(StructPrev.Cmd, StructPrev.Dr, Nothing)
        End If
        Return True
    End Function

    ''' <summary>
    ''' Nothing and DBNull both give an empty string. Otherwise single quotes are doubled for use
    ''' inside a quoted SQL literal, so it's becomes it''s.
    ''' </summary>
    Private Function SqlStr(ByVal V As Object) As String
        If V Is Nothing OrElse IsDBNull(V) Then Return ""
        Return CStr(V).Replace("'", "''")
    End Function

End Module
End Namespace
