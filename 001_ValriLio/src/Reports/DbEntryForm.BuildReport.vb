Imports System.Data.OleDb
Imports App.Forms
Imports DataEntry
Imports Localization
Imports mySWTOOL.melraRel

Namespace Reports
    Partial Public Class DbEntryForm
        Inherits System.Windows.Forms.Form

        Private Function BuildReport(ByVal ba As Object, ByVal bb As Object, ByVal bc As Object, ByVal bd As Object, ByVal be As Object) As Object
            Dim bg As Integer = 0
            Dim bh As Object
            ReportHelpers.LineCount = 0
            ReportHelpers.agcy = 1
            Dim bi As Object = False
            ReportHelpers.OutputBuffer = My.Computer.FileSystem.ReadAllText(DataHelpers.agkc & StringTable.CachedStringAt18928)
            Dim bj As New ArrayList
            Dim bk As New ArrayList
            Dim bl(9) As Object
            Dim bm As New ArrayList
            Dim bn(1) As Object
            Dim bo(bl.Length) As Object
            Dim bp(bn.Length) As Object
            Dim bq As String = StringTable.A
            Dim br As String = StringTable.A
            Dim bs As String = StringTable.A
            bp(1) = StringTable.LookupString17196
            bp(2) = StringTable.CachedStringAt18929
            bo(1) = StringTable.LookupString17204
            bo(2) = StringTable.LookupString17194
            bo(3) = StringTable.LookupString17195
            bo(4) = StringTable.bDx
            bo(5) = StringTable.LookupString17193
            bo(6) = StringTable.CachedStringAt18895
            bo(7) = StringTable.CachedStringAt18930
            bo(8) = StringTable.CachedString18399
            bo(9) = StringTable.GetString8918
            bo(10) = StringTable.LookupString17197
            My.Forms.MainForm.A(bj, StringTable.CachedStringAt18931, False, StringTable.A)
            bj.Add(New Object() {StringTable.LookupString17206, (IIf(bd(1) <> StringTable.A, StringTable.GetCachedString8130 & CType(FromDateBox, MaskedTextBox).Text, StringTable.A) & IIf(bd(2) <> StringTable.A, StringTable.GetCachedString8131 & CType(ToDateBox, MaskedTextBox).Text, StringTable.A))})
            ReDim bh(4)
            ReportHelpers.FillArrayRange(bh, 0, 0)
            ReportHelpers.OutputBuffer = ReportHelpers.RenderTableList(bj, ReportHelpers.OutputBuffer)

            Dim bu As String = StringTable.A
            Dim bt = DataHelpers.A(StringTable.CachedString18238, StringTable.CachedString18239, ReportHelpers.OutputBuffer)
            Dim bv As String = StringTable.A
            If TypeCheck1.Checked Then
                bv += StringTable.LookupString17172 & BalanceTools.Choice80
            End If
            If TypeCheck2.Checked Then
                bv += IIf(bv.Trim = StringTable.A, StringTable.A, StringTable.GetCachedString2909) & StringTable.LookupString17172 & BalanceTools.Choice81
            End If
            If TypeCheck3.Checked Then
                bv += IIf(bv.Trim = StringTable.A, StringTable.A, StringTable.GetCachedString2909) & StringTable.CachedStringAt18932 & BalanceTools.Choice88 & StringTable.bBn & BalanceTools.Choice89 & StringTable.CachedStringAt18933 & BalanceTools.Choice10 & StringTable.bT
            End If
            If TypeCheck4.Checked Then
                bv += IIf(bv.Trim = StringTable.A, StringTable.A, StringTable.GetCachedString2909) & StringTable.CachedStringAt18932 & BalanceTools.Choice88 & StringTable.bBn & BalanceTools.Choice89 & StringTable.CachedStringAt18933 & BalanceTools.Choice09 & StringTable.bT
            End If
            If TypeCheck5.Checked Then
                bv += IIf(bv.Trim = StringTable.A, StringTable.A, StringTable.GetCachedString2909) & StringTable.LookupString17172 & BalanceTools.Choice79
            End If
            If TypeCheck6.Checked Then
                bv += IIf(bv.Trim = StringTable.A, StringTable.A, StringTable.GetCachedString2909) & StringTable.LookupString17172 & BalanceTools.Choice90
            End If
            If TypeCheck7.Checked Then
                bv += IIf(bv.Trim = StringTable.A, StringTable.A, StringTable.GetCachedString2909) & StringTable.LookupString17172 & BalanceTools.Choice91
            End If
            If TypeCheck8.Checked Then
                bv += IIf(bv.Trim = StringTable.A, StringTable.A, StringTable.GetCachedString2909) & StringTable.LookupString17172 & BalanceTools.Choice82
            End If
            If TypeCheck9.Checked Then
                bv += IIf(bv.Trim = StringTable.A, StringTable.A, StringTable.GetCachedString2909) & StringTable.LookupString17172 & BalanceTools.Choice83
            End If
            If TypeCheck10.Checked Then
                bv += IIf(bv.Trim = StringTable.A, StringTable.A, StringTable.GetCachedString2909) & StringTable.LookupString17172 & BalanceTools.Choice84
            End If
            If TypeCheck11.Checked Then
                bv += IIf(bv.Trim = StringTable.A, StringTable.A, StringTable.GetCachedString2909) & StringTable.LookupString17172 & BalanceTools.Choice85
            End If
            If TypeCheck12.Checked Then
                bv += IIf(bv.Trim = StringTable.A, StringTable.A, StringTable.GetCachedString2909) & StringTable.LookupString17172 & BalanceTools.Choice87
            End If

            Dim bw As Boolean = DetailCheck.Checked
            Dim bx As String = StringTable.A

            Try
                If AllItemsCheck.Checked = False Then
                    If CallByName(bb, StringTable.aot, CallType.Get) > 1 Then
                        bx = StringTable.CachedStringAt18830
                        Dim cm As Integer = CallByName(bb, StringTable.aot, CallType.Get) - 1
                        For cn As Integer = 1 To cm
                            bx += IIf(cn = 1, StringTable.A, StringTable.GetString1076) & bb(cn)
                        Next
                        bx += StringTable.bT
                    End If
                End If

            Catch
            End Try

            If GroupFilterCheck.Checked Then
                If GroupHelpBox.HelpIDArr.Length > 1 Then
                    bx += IIf(bx.Trim = StringTable.A, StringTable.GetString1053, StringTable.GetString1052) + StringTable.CachedStringAt18898
                    Dim cq As Integer = GroupHelpBox.HelpIDArr.Length - 1
                    For cr As Integer = 1 To cq
                        bx += IIf(cr = 1, StringTable.A, StringTable.GetString1076) + GroupHelpBox.HelpIDArr(cr).ToString
                    Next
                    bx += StringTable.bT
                End If
            End If
            If AllItemsCheck.Checked = False Then
                bx += IIf(bx.Trim <> StringTable.A, StringTable.GetString1052, StringTable.GetString1053) & StringTable.CachedStringAt18831 & IIf(StatusCheck.Checked, 1, 0)
            End If

            Me._dbCommand = New OleDbCommand(StringTable.CachedStringAt18886 & bx & StringTable.LazyString2124, DataHelpers.DataConnection.agpu)
            Me._auxiliaryReader = _dbCommand.ExecuteReader
            Try
            While _auxiliaryReader.Read = True ' 读取查询出的所有记录数据
                bi = False
                ReportHelpers.FillArrayRange(bh, 0, 0)
                bq = StringTable.A
                br = StringTable.A
                bj = New ArrayList
                If bv.Trim <> StringTable.A Then
                    DataHelpers.Db.agpx = New OleDbCommand(StringTable.CachedStringAt18934 & _auxiliaryReader(StringTable.GetStringSlot2343) & StringTable.GetCachedString2911 & bv & StringTable.CachedStringAt18935, DataHelpers.Db.agpu)
                Else
                    DataHelpers.Db.agpx = New OleDbCommand(StringTable.CachedStringAt18934 & _auxiliaryReader(StringTable.GetStringSlot2343) & StringTable.CachedStringAt18936, DataHelpers.Db.agpu)
                End If
                DataHelpers.Db.agpz = DataHelpers.Db.agpx.ExecuteReader
                DataHelpers.Db.agpz.Read()
                If DataHelpers.Db.agpz.HasRows = True Then

                    Dim cv As Integer = DataHelpers.A(DataHelpers.DataConnection.agpu, StringTable.GetString8695 & DataHelpers.Db.agpz(StringTable.GetStringSlot2440), False)
                    Dim cw As Integer = DataHelpers.A(DataHelpers.DataConnection.agpu, StringTable.GetString8696 & DataHelpers.Db.agpz(StringTable.GetStringSlot2440), False)
                    If Not bi Then
                        bn = New Object(1) {}
                        bn(0) = DataHelpers.Db.agpz(StringTable.LookupString18744).ToString.Trim
                        If DataHelpers.Db.agpz(StringTable.LookupString18747) <> StringTable.A Then
                            bn(1) = StringTable.aPC & DataHelpers.a(CStr(DataHelpers.Db.agpz(StringTable.LookupString18747))) & StringTable.GetStringSlot2359
                        Else
                            bn(1) = StringTable.A
                        End If
                        Try
                            If ImportModule.RecordValues(ImportModule.ar) = StringTable.GetString1018 Then
                                If DataHelpers.Db.agpz(StringTable.CachedText6226) > 0 Then
                                    bn(0) += StringTable.PK & DataHelpers.A(DataHelpers.DataConnection.agpu, StringTable.CachedStringAt18839 & DataHelpers.Db.agpz(StringTable.CachedText6226), True) & StringTable.bT
                                End If
                            End If

                        Catch
                        End Try
                        bm.Add(bn)
                        bp(0) = bm
                        bj.Add(New Object() {StringTable.LookupString18766, bp.Clone})
                        bm = New ArrayList
                        bi = True
                    End If
                    Dim cx As Double() = New Double(4) {}
                    Do
                        Try
                            If MatchesCriteria(bq, bd, bc, br, bs) Then
                                If cx(1) <> 0 Or cx(3) <> 0 Then
                                    ReDim bl(bl.Length - 1)
                                    bl(0) = StringTable.LookupString17176
                                    bl(1) = If(Val(bd(1)) > 0, ToolModule.SetDateInShowFormat(bd(1)), ToolModule.SetDateInShowFormat(bq))
                                    bl(2) = DataHelpers.A(br, 26, " "c)
                                    bl(3) = DataHelpers.A(bs, 15, " "c)
                                    bl(4) = StringTable.A
                                    bl(5) = ReportHelpers.FormatNumberValue(cx(1), StringTable.bbi & DataHelpers.a(StringTable.CachedText1466, cv))
                                    bl(6) = ReportHelpers.FormatNumberValue(cx(3), StringTable.bbi & DataHelpers.a(StringTable.CachedText1466, cv))
                                    bl(7) = If(cx(1) - cx(3) <> 0, ReportHelpers.FormatNumberValue((cx(2) - cx(4)) / (cx(1) - cx(3)), StringTable.CachedStringAt18937).Trim, StringTable.A)
                                    bl(8) = ReportHelpers.FormatNumberValue(cx(2), StringTable.CachedText1523)
                                    bl(9) = ReportHelpers.FormatNumberValue(cx(4), StringTable.CachedText1523)
                                    bk.Add(bl)
                                    bh(1) += cx(1)
                                    bh(2) += cx(3)
                                    bh(3) += cx(2)
                                    bh(4) += cx(4)
                                    cx = New Double(4) {}
                                End If
                                ReDim bl(bl.Length - 1)
                                bl(0) = IIf(DataHelpers.Db.agpz(StringTable.[as]) = BalanceTools.Choice09, IIf(DataHelpers.Db.agpz(StringTable.ResourceString14254) = BalanceTools.Choice87, StringTable.LookupString17176, IIf(DataHelpers.Db.agpz(StringTable.ResourceString14254) = BalanceTools.Choice88, StringTable.CachedStringAt18908, IIf(DataHelpers.Db.agpz(StringTable.ResourceString14254) = BalanceTools.Choice90, StringTable.CachedStringAt18909, IIf(DataHelpers.Db.agpz(StringTable.ResourceString14254) = BalanceTools.Choice82, StringTable.LookupString17178, IIf(DataHelpers.Db.agpz(StringTable.ResourceString14254) = BalanceTools.Choice84, StringTable.CachedStringAt18910, StringTable.LookupString17177))))), IIf(DataHelpers.Db.agpz(StringTable.ResourceString14254) = BalanceTools.Choice89, StringTable.ResourceString14269, IIf(DataHelpers.Db.agpz(StringTable.ResourceString14254) = BalanceTools.Choice91, StringTable.CachedStringAt18911, IIf(DataHelpers.Db.agpz(StringTable.ResourceString14254) = BalanceTools.Choice79, StringTable.CachedStringAt18912, IIf(DataHelpers.Db.agpz(StringTable.ResourceString14254) = BalanceTools.Choice83, StringTable.LookupString17179, IIf(DataHelpers.Db.agpz(StringTable.ResourceString14254) = BalanceTools.Choice85, StringTable.CachedStringAt18913, StringTable.ResourceString14264))))))
                                Dim de As Double = DataHelpers.Db.agpz(StringTable.CachedText6073)
                                Try
                                    If DataHelpers.Db.agpz(StringTable.ResourceString14254) = BalanceTools.Choice80 Or DataHelpers.Db.agpz(StringTable.ResourceString14254) = BalanceTools.Choice81 Then
                                        Dim dk As Integer = DataHelpers.A(DataHelpers.Db.agpu, StringTable.LookupString17184 & IIf(DataHelpers.Db.agpz(StringTable.ResourceString14254) = BalanceTools.Choice81, StringTable.CachedText1269, StringTable.CachedText1270) & StringTable.GetString1046 & DataHelpers.Db.agpz(StringTable.CachedText1273), True)
                                        Dim dl As Integer = DataHelpers.A(DataHelpers.Db.agpu, StringTable.LazyString1948 & dk, True)
                                        If dl = BalanceTools.Choice47 Then
                                            bl(0) = StringTable.aoY & IIf(DataHelpers.Db.agpz(StringTable.ResourceString14254) = BalanceTools.Choice81, StringTable.LookupString17185, StringTable.LookupString17186)
                                            de = DataHelpers.Db.agpz(StringTable.LookupString17187)
                                        End If
                                    End If

                                Catch
                                End Try
                                bl(1) = ToolModule.SetDateInShowFormat(bq)
                                bl(2) = DataHelpers.A(br, 26, " "c)
                                bl(3) = DataHelpers.A(bs, 15, " "c)
                                bl(4) = StringTable.A
                                If DataHelpers.Db.agpz(StringTable.[as]) = BalanceTools.Choice09 Then
                                    bl(5) = ReportHelpers.FormatNumberValue(DataHelpers.Db.agpz(StringTable.GetStringSlot2452), StringTable.bbi & DataHelpers.a(StringTable.CachedText1466, cv))
                                    bl(6) = StringTable.A
                                    bh(1) += DataHelpers.Db.agpz(StringTable.GetStringSlot2452)
                                Else
                                    bl(5) = StringTable.A
                                    bl(6) = ReportHelpers.FormatNumberValue(DataHelpers.Db.agpz(StringTable.GetStringSlot2452), StringTable.bbi & DataHelpers.a(StringTable.CachedText1466, cv))
                                    bh(2) += DataHelpers.Db.agpz(StringTable.GetStringSlot2452)
                                End If
                                bl(7) = ReportHelpers.FormatNumberValue(de, StringTable.bba & DataHelpers.a(StringTable.CachedText1466, IIf(cw > 0, cw, 2)))
                                If DataHelpers.Db.agpz(StringTable.[as]) = BalanceTools.Choice10 Then
                                    bl(8) = StringTable.A
                                    bl(9) = ReportHelpers.FormatNumberValue(DataHelpers.Db.agpz(StringTable.GetStringSlot2452) * de, StringTable.CachedText1523)
                                    bh(4) += DataHelpers.Db.agpz(StringTable.GetStringSlot2452) * de
                                Else

                                    bl(8) = ReportHelpers.FormatNumberValue(DataHelpers.Db.agpz(StringTable.GetStringSlot2452) * de, StringTable.CachedText1523)
                                    bl(9) = StringTable.A
                                    bh(3) += DataHelpers.Db.agpz(StringTable.GetStringSlot2452) * de
                                End If
                                bk.Add(bl)
                            Else
                                If bq < bd(1) Then
                                    If DataHelpers.Db.agpz(StringTable.GetCachedString3005) = BalanceTools.Choice09 Then
                                        cx(1) += DataHelpers.Db.agpz(StringTable.GetStringSlot2452)
                                        cx(2) += DataHelpers.Db.agpz(StringTable.GetStringSlot2452) * DataHelpers.Db.agpz(StringTable.CachedStringAt18939)
                                    Else
                                        cx(3) += DataHelpers.Db.agpz(StringTable.GetStringSlot2452)
                                        cx(4) += DataHelpers.Db.agpz(StringTable.GetStringSlot2452) * DataHelpers.Db.agpz(StringTable.CachedStringAt18939)
                                    End If
                                End If
                            End If
                        Catch
                            MsgBox(Err.Description, MsgBoxStyle.Critical)
                        End Try
                    Loop Until DataHelpers.Db.agpz.Read = False
                    If bi Then
                        If cx(1) <> 0 Or cx(3) <> 0 Then
                            ReDim bl(bl.Length - 1)
                            bl(0) = StringTable.LookupString17176
                            bl(1) = If(Val(bd(1)) > 0, ToolModule.SetDateInShowFormat(bd(1)), ToolModule.SetDateInShowFormat(bq))
                            bl(2) = DataHelpers.A(br, 26, " "c)
                            bl(3) = DataHelpers.A(bs, 15, " "c)
                            bl(4) = StringTable.A
                            bl(5) = ReportHelpers.FormatNumberValue(cx(1), StringTable.bbi & DataHelpers.a(StringTable.CachedText1466, cv))
                            bl(6) = ReportHelpers.FormatNumberValue(cx(3), StringTable.bbi & DataHelpers.a(StringTable.CachedText1466, cv))
                            bl(7) = If(cx(1) - cx(3) <> 0, ReportHelpers.FormatNumberValue((cx(2) - cx(4)) / (cx(1) - cx(3)), StringTable.CachedStringAt18937).Trim, StringTable.A)
                            bl(8) = ReportHelpers.FormatNumberValue(cx(2), StringTable.CachedText1523)
                            bl(9) = ReportHelpers.FormatNumberValue(cx(4), StringTable.CachedText1523)
                            bk.Add(bl)

                            bh(1) += cx(1)
                            bh(2) += cx(3)
                            bh(3) += cx(2)
                            bh(4) += cx(4)
                            cx = New Double(4) {}
                        End If
                        ReDim bl(bl.Length - 1)
                        bl(0) = StringTable.A
                        bl(1) = StringTable.A

                        bl(2) = StringTable.CachedStringAt18938 & DataHelpers.A(DataHelpers.a(ReportHelpers.FormatNumberValue(bh(1) - bh(2), StringTable.CachedStringAt18892)), 12, " "c) & StringTable.GetCachedString7953
                        bl(3) = StringTable.A

                        bl(4) = StringTable.A
                        bl(5) = ReportHelpers.FormatNumberValue(bh(1), StringTable.CachedStringAt18892)
                        bl(6) = ReportHelpers.FormatNumberValue(bh(2), StringTable.CachedStringAt18892)
                        bl(7) = StringTable.A
                        bl(8) = ReportHelpers.FormatNumberValue(bh(3), StringTable.CachedText1523)
                        bl(9) = ReportHelpers.FormatNumberValue(bh(4), StringTable.CachedText1523)
                        bk.Add(bl)
                    End If
                    bo(0) = bk
                    bj.Add(New Object() {StringTable.LookupString17190, bo.Clone})
                    bk = New ArrayList
                    bu += IIf(bu.Trim = StringTable.A, StringTable.A, StringTable.Pl) & ReportHelpers.RenderTableList(bj, bt(1))
                End If
                DataHelpers.A(DataHelpers.Db.agpx, DataHelpers.Db.agpz, Nothing)
            End While
            Finally
                If DataHelpers.Db.agpz IsNot Nothing AndAlso Not DataHelpers.Db.agpz.IsClosed Then DataHelpers.Db.agpz.Close()
                DataHelpers.A(_dbCommand, _auxiliaryReader, Nothing)
            End Try

            ReportHelpers.OutputBuffer = bt(2) & bu & bt(3)
            Return bg
        End Function
    End Class
End Namespace
