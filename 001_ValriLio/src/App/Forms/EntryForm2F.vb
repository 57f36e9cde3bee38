' Loads student records from an OLE DB source into RecordsGrid and passes the current row's values
' on to BalanceTools. LoadData runs one query, clears the grid and gives each reader record to
' FillRow. FillRow copies fields into cells, formats dates and computes derived values; called
' with no reader, it runs its own query for a single new or current row. UpdateButtons sets the
' toolbar from the row count and FocusStep and restores a saved cell selection. SyncRecordValues
' and LoadDetail read the filled current row, depend on Typeint, _currentId and PeriodId, and
' write amounts, a status or balance updates through BalanceTools.
Imports System.ComponentModel
Imports Microsoft.VisualBasic.CompilerServices
Imports Localization

Namespace App.Forms
Partial Public Class EntryForm2
    Inherits System.Windows.Forms.Form

#Region "定义变量"
    '参数变量
    Public Typeint As Integer                           '用来给暂存的小表赋值的

#End Region
    ''' <summary>
    ''' Fills one grid row from a data reader. With a reader passed in, it uses that reader's
    ''' current record and the given row index. With none, it picks the row itself, queries that
    ''' row's id, then closes its own reader and refreshes the buttons. Each group of cells has its
    ''' own Try, so a failing field stops only the rest of its group and the grid keeps whatever was
    ''' already written.
    ''' </summary>
    Private Sub FillRow(Optional ByVal they_select As Integer = 0,
                        Optional ByVal sqlCom As OleDb.OleDbDataReader = Nothing)
        ' Stays Nothing when a reader is passed in; the cleanup at the end relies on this to tell
        ' the two paths apart.
        Dim mdFind As OleDb.OleDbCommand = Nothing

        Dim Idintvalue As Integer = _currentId

        Try
            If IsNothing(sqlCom) Then
                ' When _firstFlag is False, a new row is appended and seeded with _currentId in
                ' the serial column, so the query below can read the id back from the grid.
                ' Otherwise the row under the current cell is refreshed in place, and a missing
                ' current cell throws before anything is filled.
                If _firstFlag = False Then

                    RecordsGrid.Rows.Add(1)
                    they_select = RecordsGrid.RowCount - 1
                    RecordsGrid(GetSrNoColumn.Name, they_select).Value = Idintvalue
                Else
                    they_select = RecordsGrid.CurrentCell.RowIndex
                End If
                ' IndexOf must be greater than 0: a marker found at position 15 takes the first
                ' fragment, while a marker at position 0 or absent (-1) takes the second. Either
                ' way the serial cell goes through CInt, so "42" is appended as 42 and a
                ' non-numeric value throws before any query runs.
                If _baseSql.ToUpper.IndexOf(StringTable.MainTableMarker()) > 0 Then
                    '即主表和副表 防止查到副表中的多条信息
                    mdFind = New OleDb.OleDbCommand(_baseSql & StringTable.GetString1079() & CStr(CInt(RecordsGrid(GetSrNoColumn.Name, they_select).Value)), DataHelpers.Db.connectionString)
                Else
                    mdFind = New OleDb.OleDbCommand(_baseSql & StringTable.LazyString2126() & CStr(CInt(RecordsGrid(GetSrNoColumn.Name, they_select).Value)), DataHelpers.Db.connectionString)
                End If
                ' The result of Read is not checked; HasRows below decides whether any cells are
                ' filled.
                sqlCom = mdFind.ExecuteReader
                sqlCom.Read()
            End If
            ' With no matching record nothing is written, so a newly appended row keeps only its
            ' serial number.
            If sqlCom.HasRows Then

                '先填默认信息
                Try
                    ' First group: an exception here abandons the remaining cells of this group
                    ' only; the second group further down still runs.
                    RecordsGrid.Rows(they_select).Cells(coStuName.Name).Value = sqlCom.Item(StringTable.LazyString2231()) '姓名


                    ' Overwrites the serial cell with the id from the record, replacing the
                    ' _currentId seeded for a new row.
                    RecordsGrid.Rows(they_select).Cells(GetSrNoColumn.Name).Value = sqlCom.Item(StringTable.IdFieldName()) '学号
                    RecordsGrid.Rows(they_select).Cells(GetPartyColumn.Name).Value = sqlCom.Item(StringTable.CachedString784()) '就业模式
                    RecordsGrid.Rows(they_select).Cells(GetColumn56.Name).Value = sqlCom.Item(StringTable.StringAt6489()) '校区
                    RecordsGrid.Rows(they_select).Cells(GetAgentColumn.Name).Value = sqlCom.Item(StringTable.GetString837()) '咨询师
                    RecordsGrid.Rows(they_select).Cells(coStuLXS.Name).Value = sqlCom.Item(StringTable.StringAt6500()) '老师
                    RecordsGrid.Rows(they_select).Cells(GetColumn41.Name).Value = sqlCom.Item(StringTable.StringAt7247()) '老师
                    RecordsGrid.Rows(they_select).Cells(coStuInrTM.Name).Value = Me.GetReportDate.SetDateInShowFormat(sqlCom.Item(StringTable.StringAt6539()), True) '入学时间

                    RecordsGrid.Rows(they_select).Cells(coStuRealview.Name).Value = sqlCom.Item(StringTable.DecodedText3409())  '实收金额
                    RecordsGrid.Rows(they_select).Cells(coStuShoufei.Name).Value = sqlCom.Item(StringTable.StringAt6503())  '首期付款
                    RecordsGrid.Rows(they_select).Cells(coStuTExtra.Name).Value = sqlCom.Item(StringTable.StringAt6510())  '额外收费
                    ' Outstanding amount is the amount due minus paid, first instalment and extra
                    ' charges. For example, 10000 - (3000 + 2000 + 500) = 4500. A null in any of
                    ' these fields makes the arithmetic throw. The inner empty Catch then leaves
                    ' only this cell unset.
                    Try
                        RecordsGrid.Rows(they_select).Cells(coStuOwe.Name).Value = sqlCom.Item(StringTable.CachedString732()) - (sqlCom.Item(StringTable.DecodedText3409()) + sqlCom.Item(StringTable.StringAt6503()) + sqlCom.Item(StringTable.StringAt6510()))  '欠费金额
                    Catch ex As Exception
                    End Try

                    RecordsGrid.Rows(they_select).Cells(GetColumn51.Name).Value = sqlCom.Item(StringTable.ResolveString29052())  '编班考试分数

                    RecordsGrid.Rows(they_select).Cells(GetColumn52.Name).Value = sqlCom.Item(StringTable.ResolveString29055())  '模块一编班考试分数
                    RecordsGrid.Rows(they_select).Cells(coStuStartDate.Name).Value = sqlCom.Item(StringTable.CachedString723())    '开班日期
                    ' The display date is written before the day cell because GetDayStr reads that
                    ' display cell back from the grid, not the raw field.
                    RecordsGrid.Rows(they_select).Cells(coStuSDShow.Name).Value = Me.GetClassDate.SetDateInShowFormat(sqlCom.Item(StringTable.CachedString723()), True)   '开班日期显示
                    RecordsGrid.Rows(they_select).Cells(coStuSDDay.Name).Value = Me.GetClassDate.GetDayStr(RecordsGrid.Rows(they_select).Cells(coStuSDShow.Name).Value)   '开班日期显示
                    RecordsGrid.Rows(they_select).Cells(coStuRoom.Name).Value = sqlCom.Item(StringTable.GetStringSlot2395())  '教室 
                    RecordsGrid.Rows(they_select).Cells(coStuEndReal.Name).Value = sqlCom.Item(StringTable.StringAt6484())  '实际毕业时间
                    RecordsGrid.Rows(they_select).Cells(coStuTeacher.Name).Value = sqlCom.Item(StringTable.TeacherFieldName())  '班主任
                    RecordsGrid.Rows(they_select).Cells(coStuLxs1.Name).Value = sqlCom.Item(StringTable.StringAt6454())  '模块一老师
                    RecordsGrid.Rows(they_select).Cells(coStuGradeEnd.Name).Value = sqlCom.Item(StringTable.CachedText6028())  '毕业考试成绩
                    RecordsGrid.Rows(they_select).Cells(coStuTypeSub.Name).Value = sqlCom.Item(StringTable.StringAt6469())  '专业课程方向
                    RecordsGrid.Rows(they_select).Cells(coStuModTime.Name).Value = DataEntry.ImportModule.CountDaysBetween(sqlCom.Item(StringTable.ServiceStartFieldName()), sqlCom.Item(StringTable.StringAt7231()), True)  '就业服务期
                    ' The field compared here is the one shown in GetColumn41. When it equals
                    ' EmptyValue, the remaining period is forced to 0. Otherwise it is counted
                    ' from the same end date used above up to DataHelpers.ServiceDateText.
                    If sqlCom.Item(StringTable.StringAt7247()) = EmptyValue Then
                        RecordsGrid.Rows(they_select).Cells(coStuModTimeRemain.Name).Value = 0
                    Else
                        RecordsGrid.Rows(they_select).Cells(coStuModTimeRemain.Name).Value = DataEntry.ImportModule.CountDaysBetween(sqlCom.Item(StringTable.StringAt7231()), DataHelpers.ServiceDateText, True)  '剩余服务期
                    End If
                    RecordsGrid.Rows(they_select).Cells(coStuEndTime.Name).Value = Me.GetServiceDate.SetDateInShowFormat(sqlCom.Item(StringTable.StringAt7231()), True) '就业服务结束日期
                    RecordsGrid.Rows(they_select).Cells(GetColumn36.Name).Value = Me.GetStartDate.SetDateInShowFormat(sqlCom.Item(StringTable.StringAt7232()), True) '毕业日期 毕业考试成绩填充 
                    RecordsGrid.Rows(they_select).Cells(GetColumn37.Name).Value = sqlCom.Item(StringTable.StringAt7233())  '就业状态
                    RecordsGrid.Rows(they_select).Cells(coStuJYComp1.Name).Value = sqlCom.Item(StringTable.CachedString29090()) '就业公司
                    RecordsGrid.Rows(they_select).Cells(coStuJYZW1.Name).Value = sqlCom.Item(StringTable.CachedString29091()) '就业职位                    
                    RecordsGrid.Rows(they_select).Cells(coStuJYZZ.Name).Value = sqlCom.Item(StringTable.CachedString29092())  '就业constance
                    RecordsGrid.Rows(they_select).Cells(coStuJYStartDate1.Name).Value = Me.GetEndDate.SetDateInShowFormat(sqlCom.Item(StringTable.StringAt7234()), True)  '到岗日期
                    RecordsGrid.Rows(they_select).Cells(coStuJY2.Name).Value = sqlCom.Item(StringTable.StringAt7235())  '第二次就业状态
                    RecordsGrid.Rows(they_select).Cells(GetColumn03.Name).Value = sqlCom.Item(StringTable.CachedString29093())  '第二次就业公司
                    RecordsGrid.Rows(they_select).Cells(GetColumn10.Name).Value = sqlCom.Item(StringTable.CachedString29094())
                    RecordsGrid.Rows(they_select).Cells(GetColumn11.Name).Value = sqlCom.Item(StringTable.CachedString29095()) '升职加薪情况
                Catch ex1 As Exception
                End Try

                ' Second group, independent of the first: a failure in the first group does not
                ' stop it.
                Try
                    RecordsGrid.Rows(they_select).Cells(GetColumn22.Name).Value = sqlCom.Item(StringTable.CachedString14839()) '招生老师
                    RecordsGrid.Rows(they_select).Cells(GetColumn23.Name).Value = sqlCom.Item(StringTable.CachedString14841()) '咨询老师
                    RecordsGrid.Rows(they_select).Cells(GetColumn14.Name).Value = sqlCom.Item(StringTable.CachedString14846()) '使用学员手机充值
                    RecordsGrid.Rows(they_select).Cells(GetColumn15.Name).Value = sqlCom.Item(StringTable.CachedString14848()) '上课教学流程之入学教育时间 
                    RecordsGrid.Rows(they_select).Cells(GetColumn20.Name).Value = sqlCom.Item(StringTable.CachedString14850()) '上课教学流程之班主任入学教育时间
                    RecordsGrid.Rows(they_select).Cells(GetColumn21.Name).Value = sqlCom.Item(StringTable.CachedString14852()) '上课教学流程之第一次点名日期
                    RecordsGrid.Rows(they_select).Cells(GetColumn16.Name).Value = sqlCom.Item(StringTable.CachedString14854()) 'XX课程是否有上课   第一次点名经手人是谁
                    RecordsGrid.Rows(they_select).Cells(GetColumn17.Name).Value = sqlCom.Item(StringTable.CachedString14856()) '上课考勤是手动还是自动的
                    RecordsGrid.Rows(they_select).Cells(GetColumn08.Name).Value = sqlCom.Item(StringTable.CachedString29096()) '第一次就业的讲师
                    RecordsGrid.Rows(they_select).Cells(GetColumn09.Name).Value = sqlCom.Item(StringTable.CachedString29097()) '第二次就业的讲师
                    RecordsGrid.Rows(they_select).Cells(GetColumn24.Name).Value = sqlCom.Item(StringTable.DropoutFieldName()) '使用弃学清理学籍无封面 
                    RecordsGrid.Rows(they_select).Cells(GetColumn25.Name).Value = sqlCom.Item(StringTable.LookupString16920()) ' 招办匹配性讲师
                    RecordsGrid.Rows(they_select).Cells(GetColumn26.Name).Value = sqlCom.Item(StringTable.GetString4837()) '模块变更时间 
                    RecordsGrid.Rows(they_select).Cells(GetColumn27.Name).Value = sqlCom.Item(StringTable.GetString4838()) '招办匹配性讲师时间
                    RecordsGrid.Rows(they_select).Cells(GetColumn28.Name).Value = sqlCom.Item(StringTable.CachedString29098()) '就业签约提前日期
                    RecordsGrid.Rows(they_select).Cells(coStuZY.Name).Value = sqlCom.Item(StringTable.GetStringSlot2512()) '专员
                    ' This field also supplies the minuend of the outstanding amount and
                    ' coStuOwe2. SyncRecordValues later sends coStuOwe2 to BalanceTools.
                    RecordsGrid.Rows(they_select).Cells(GetColumn02.Name).Value = sqlCom.Item(StringTable.CachedString732()) '应收
                    RecordsGrid.Rows(they_select).Cells(GetColumn39.Name).Value = sqlCom.Item(StringTable.CachedString29099()) '上机提前时间
                    RecordsGrid.Rows(they_select).Cells(GetColumn40.Name).Value = sqlCom.Item(StringTable.ResolveString29039()) '弃学和休学连表模块取消日期
                    RecordsGrid.Rows(they_select).Cells(GetColumn29.Name).Value = sqlCom.Item(StringTable.GetString13002()) '第一次点名日是否补班
                    RecordsGrid.Rows(they_select).Cells(GetColumn30.Name).Value = sqlCom.Item(StringTable.CachedString29100()) '点至报到校区是异地的时间
                    RecordsGrid.Rows(they_select).Cells(GetColumn31.Name).Value = sqlCom.Item(StringTable.GetCachedText12739()) '学员调模块时长
                    RecordsGrid.Rows(they_select).Cells(GetColumn32.Name).Value = sqlCom.Item(StringTable.CachedString29101()) '一阶段剩余时长         
                    RecordsGrid.Rows(they_select).Cells(GetColumn34.Name).Value = sqlCom.Item(StringTable.CachedString29102()) '第三个就业讲师
                    RecordsGrid.Rows(they_select).Cells(GetColumn55.Name).Value = sqlCom.Item(StringTable.GetString8590()) '第二试学习模块
                    RecordsGrid.Rows(they_select).Cells(GetColumn04.Name).Value = sqlCom.Item(StringTable.CachedText6108()) '报名表备注
                    RecordsGrid.Rows(they_select).Cells(GetColumn05.Name).Value = sqlCom.Item(StringTable.CachedString29103()) '就业讲师3
                    RecordsGrid.Rows(they_select).Cells(GetColumn38.Name).Value = sqlCom.Item(StringTable.CachedString29104()) '就业3公司
                    RecordsGrid.Rows(they_select).Cells(GetColumn06.Name).Value = sqlCom.Item(StringTable.CachedString29105()) '3就业的职位
                    RecordsGrid.Rows(they_select).Cells(GetColumn33.Name).Value = sqlCom.Item(StringTable.CachedString29106()) '就业3 签约情况
                    RecordsGrid.Rows(they_select).Cells(coStuOwe2.Name).Value = sqlCom.Item(StringTable.CachedString732()) '需收费用输入

                    RecordsGrid.Rows(they_select).Cells(GetColumn50.Name).Value = sqlCom.Item(StringTable.ResolveString29058()) '转阶段剩余日期
                    Try
                        ' Only a value equal to 1 shows YesText; anything else shows GetString869.
                        ' A null makes the comparison throw, and the inner Catch leaves the cell
                        ' unset. LoadDetail later passes this cell's text through a late-bound
                        ' Strings call.
                        RecordsGrid.Rows(they_select).Cells(coStuDisOpen.Name).Value = IIf(sqlCom.Item(StringTable.LookupString15170()) = 1, StringTable.YesText(), StringTable.GetString869())
                    Catch ex As Exception
                    End Try
                    RecordsGrid.Rows(they_select).Cells(GetColumn43.Name).Value = sqlCom.Item(StringTable.CachedString29107()) '就业占比
                    RecordsGrid.Rows(they_select).Cells(GetColumn42.Name).Value = sqlCom.Item(StringTable.StringAt6487()) '同意报到
                    RecordsGrid.Rows(they_select).Cells(GetColumn53.Name).Value = sqlCom.Item(StringTable.CachedString29108()) '2点至报到
                    RecordsGrid.Rows(they_select).Cells(GetColumn44.Name).Value = sqlCom.Item(StringTable.CachedString29109()) '2天就业要求
                    ' coStuCheckInCount is written again further down from another field, so the
                    ' later value is the one that stays.
                    RecordsGrid.Rows(they_select).Cells(coStuCheckInCount.Name).Value = sqlCom.Item(StringTable.GetString14519()) '报到人数
                    RecordsGrid.Rows(they_select).Cells(GetColumn48.Name).Value = sqlCom.Item(StringTable.CachedString29110()) '平均就业时长
                    RecordsGrid.Rows(they_select).Cells(GetColumn47.Name).Value = sqlCom.Item(StringTable.CachedString29111()) '就业时长
                    RecordsGrid.Rows(they_select).Cells(GetColumn46.Name).Value = Me.GetDueDate.SetDateInShowFormat(sqlCom.Item(StringTable.CachedString29112()), True)  '首次就业日期
                    Try
                        RecordsGrid.Rows(they_select).Cells(GetColumn45.Name).Value = IIf(sqlCom.Item(StringTable.CachedString29113()) = 1, StringTable.YesText(), StringTable.GetString869())
                        '0表示排除的，1表示不排除的
                    Catch ex As Exception
                    End Try
                    RecordsGrid.Rows(they_select).Cells(GetLinkColumn.Name).Value = sqlCom.Item(StringTable.CachedString791()) '薪资
                    RecordsGrid.Rows(they_select).Cells(coStuDualTeacher.Name).Value = sqlCom.Item(StringTable.CachedString767()) '是否双推讲师
                    RecordsGrid.Rows(they_select).Cells(coStuCheckInCount.Name).Value = sqlCom.Item(StringTable.GetString14518())  '0表示被拒的，1表示未报到重新开班

                    RecordsGrid.Rows(they_select).Cells(GetColumn07.Name).Value = sqlCom.Item(StringTable.GetStringSlot2501()) '是否面试不行
                    RecordsGrid.Rows(they_select).Cells(GetColumn12.Name).Value = sqlCom.Item(StringTable.GetStringSlot2478()) '是否作为招生底数
                    RecordsGrid.Rows(they_select).Cells(GetInvcTypeColumn.Name).Value = sqlCom.Item(StringTable.GetStringSlot2366()) '是否作为晋升标注
                    RecordsGrid.Rows(they_select).Cells(coStuColor.Name).Value = sqlCom.Item(StringTable.GetStringSlot2370()) '磨合标注

                    RecordsGrid.Rows(they_select).Cells(GetColumn13.Name).Value = sqlCom.Item(StringTable.StringAt6480()) '部门迁移信息
                    Try
                        ' If either field fails, both cells fall back to 0, which sends the verify
                        ' test below to its uncoloured branch.
                        RecordsGrid.Rows(they_select).Cells(GetRndTypeColumn.Name).Value = sqlCom.Item(StringTable.CachedText1406()) '投诉地址
                        RecordsGrid.Rows(they_select).Cells(GetBillVerifyColumn.Name).Value = sqlCom.Item(StringTable.GetString798()) '是否已解决
                    Catch ex As Exception
                        RecordsGrid.Rows(they_select).Cells(GetRndTypeColumn.Name).Value = 0
                        RecordsGrid.Rows(they_select).Cells(GetBillVerifyColumn.Name).Value = 0
                    End Try
                    '判断如果是未解决就给地址颜色设置不同，显示亮色
                    If Val(RecordsGrid.Rows(they_select).Cells(GetBillVerifyColumn.Name).Value) = 1 Then
                        ' Only a verify value of exactly 1 colours the cell. Any other value
                        ' resets the back colour.
                        RecordsGrid.Rows(they_select).Cells(coStuColor.Name).Style.BackColor = Color.Coral
                    Else
                        RecordsGrid.Rows(they_select).Cells(coStuColor.Name).Style.BackColor = Color.Empty
                    End If
                    Try
                        ' A failure here leaves both cells unset and does not stop the rest of the
                        ' group.
                        RecordsGrid.Rows(they_select).Cells(GetESrNoColumn.Name).Value = sqlCom.Item(StringTable.CachedText1351())
                        RecordsGrid.Rows(they_select).Cells(GetVSrNoColumn.Name).Value = sqlCom.Item(StringTable.CachedText1352())
                    Catch ex As Exception

                    End Try

                    '根据主小表的判断 增加迁入日期和调动日期


                    If Typeint = BalanceTools.Choice35 Then
                        ' Runs only when Typeint equals BalanceTools.Choice35. Val gives 0 for
                        ' non-numeric text. A value of 1 colours the cell light blue, 2 gives
                        ' misty rose, and any other value keeps the existing back colour.
                        RecordsGrid.Rows(they_select).Cells(CmColMainTransType.Name).Value = Val(sqlCom.Item(StringTable.StringAt6497()).ToString)
                        If Val(sqlCom.Item(StringTable.StringAt6497()).ToString) = 1 Then
                            RecordsGrid.Rows(they_select).Cells(CmColMainTransType.Name).Style.BackColor = Color.LightBlue
                        ElseIf Val(sqlCom.Item(StringTable.StringAt6497()).ToString) = 2 Then
                            RecordsGrid.Rows(they_select).Cells(CmColMainTransType.Name).Style.BackColor = Color.MistyRose
                        End If
                    End If
                    ' These two cells come last, so a failure in either leaves the earlier cells
                    ' of this group intact.
                    RecordsGrid.Rows(they_select).Cells(GetColumn18.Name).Value = sqlCom.Item(StringTable.CachedString14860())
                    '迁入迁出日期增加总天数
                    RecordsGrid.Rows(they_select).Cells(GetColumn19.Name).Value = sqlCom.Item(StringTable.CachedString14862())
                Catch
                End Try

            End If
        Catch ee As Exception
        End Try
        ' mdFind is set only when this method ran its own query, so a reader passed in by LoadData
        ' is not closed here. LoadData closes it and calls UpdateButtons once after its loop.
        If Not IsNothing(mdFind) Then
            DataHelpers.CloseReader(mdFind, sqlCom, Nothing)

            UpdateButtons()
        End If
    End Sub
#Region "透视表显示学生信息列表"
    ''' <summary>
    ''' Reloads the whole grid from a single reader, filling one row per record, and then sorts by
    ''' start date.
    ''' </summary>
    Public Sub LoadData()

        Try
            Dim cm As OleDb.OleDbCommand = Nothing
            Dim Bds As New BindingSource
            Dim sd As OleDb.OleDbDataReader
            Dim count As Integer = 0
            ' DataHelpers.baseCommandText takes priority over _baseSql unless it equals
            ' StringTable.EmptyCommandText().
            If DataHelpers.baseCommandText = StringTable.EmptyCommandText() Then
                cm = New OleDb.OleDbCommand(_baseSql, DataHelpers.Db.connectionString)
            Else
                cm = New OleDb.OleDbCommand(DataHelpers.baseCommandText, DataHelpers.Db.connectionString)
            End If

            sd = cm.ExecuteReader
            ' The grid is cleared only after the reader opens, so a failing query leaves the old
            ' rows in place and shows the error.
            RecordsGrid.Rows.Clear()
            Do While sd.Read()
                ' Appending before FillRow keeps count equal to the index of the row just added.
                ' FillRow gets the reader already on the current record and skips its own query.
                RecordsGrid.Rows.Add(1)
                FillRow(count, sd)
                count += 1
            Loop

            sd.Close()
            cm.Dispose()
            UpdateButtons()
            ' Sorting waits until every row is filled, because FillRow addresses rows by position
            ' and a sort would move them. It sorts on the raw start-date column, not its display
            ' copy.
            RecordsGrid.Sort(Me.coStuStartDate, System.ComponentModel.ListSortDirection.Ascending)
        Catch ex As Exception
            ' Any failure, the query included, is shown with the error's description and source;
            ' rows already added stay in the grid.
            MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)
        End Try

    End Sub


    ''' <summary>
    ''' Sets the toolbar from the grid state. With no rows, the row-dependent buttons are disabled
    ''' and the method returns early; EditButton and ViewButton keep their previous state in that
    ''' case.
    ''' </summary>
    Private Sub UpdateButtons()
        If RecordsGrid.Rows.Count <= 0 Then
            DeleteButton.Enabled = False
            RefreshButton.Enabled = False
            Me.SaveButton.Enabled = False
            CType(GetExportButton, Control).Enabled = False
            ActionButton35.Enabled = False
            ActionButton36.Enabled = False
            Exit Sub
        End If

        ' Each of these is enabled only while FocusStep is 0. For example, with rows present and
        ' FocusStep = 2, Edit, Delete, Refresh, View and both action buttons are disabled while
        ' Save and Export stay enabled.
        EditButton.Enabled = (FocusStep = 0)
        DeleteButton.Enabled = (FocusStep = 0)
        RefreshButton.Enabled = (FocusStep = 0)
        ActionButton35.Enabled = (FocusStep = 0)
        ViewButton.Enabled = (FocusStep = 0)
        ActionButton36.Enabled = (FocusStep = 0)

        Me.SaveButton.Enabled = True
        CType(GetExportButton, Control).Enabled = True
        ' Restores the selection at column _lastRowCount, row _firstCounter, but only if that row
        ' still exists and the column is visible; a row index of RowCount or more is skipped.
        If _firstCounter < RecordsGrid.RowCount And RecordsGrid.Columns(_lastRowCount).Visible = True Then
            RecordsGrid.Item(_lastRowCount, _firstCounter).Selected = True
        End If

    End Sub

#End Region

    ''' <summary>
    ''' Sends the current row's amount to BalanceTools as two lines, then records a status for
    ''' _currentId. It depends on FillRow having filled GetColumn56, GetPartyColumn and coStuOwe2
    ''' for the current row.
    ''' </summary>
    Private Sub SyncRecordValues()

        Try
            If _currentId > 0 Then
                '修改学员信息时 不一定是修改 


                Dim mod_up As Integer = CInt(Me.RecordsGrid.CurrentRow.Cells(GetColumn56.Name).Value)
                ' Both values go through CInt, so an empty or non-numeric cell throws. In that
                ' case the error box appears before anything is written.
                Dim mod_down As Integer = CInt(Me.RecordsGrid.CurrentRow.Cells(GetPartyColumn.Name).Value)

                ' Typeint decides which value gets Choice13 and which gets BackupPrefix. For
                ' example, with mod_up = 3, mod_down = 5 and an amount of 1200, Choice33 writes 3
                ' with Choice13 and 5 with BackupPrefix, both for 1200. Any other Typeint writes 5
                ' with Choice13 and 3 with BackupPrefix.
                If Typeint = BalanceTools.Choice33 Then
                    BalanceTools.WriteAmountLine(mod_up, CInt(BalanceTools.Choice13), CInt(BalanceTools.Choice12), CDbl(RecordsGrid.CurrentRow.Cells(coStuOwe2.Name).Value))
                    '总表的总数加两次 一次下份一次下半分
                    BalanceTools.WriteAmountLine(mod_down, CInt(BalanceTools.BackupPrefix), CInt(BalanceTools.Choice12), CDbl(RecordsGrid.CurrentRow.Cells(coStuOwe2.Name).Value))
                Else
                    BalanceTools.WriteAmountLine(mod_down, CInt(BalanceTools.Choice13), CInt(BalanceTools.Choice12), CDbl(RecordsGrid.CurrentRow.Cells(coStuOwe2.Name).Value))
                    BalanceTools.WriteAmountLine(mod_up, CInt(BalanceTools.BackupPrefix), CInt(BalanceTools.Choice12), CDbl(RecordsGrid.CurrentRow.Cells(coStuOwe2.Name).Value))
                End If

                ' The status is written after both amount lines: Choice66 for Choice33, otherwise
                ' Choice67. If a later call fails, the calls already made are not undone here.
                BalanceTools.WriteStatus(CInt(IIf(Typeint = BalanceTools.Choice33, BalanceTools.Choice66, BalanceTools.Choice67)), _currentId)
            End If
        Catch ex As Exception
            ' Errors from reading the row or from BalanceTools all end here, under the
            ' StringAt7261 title.
            MsgBox(Err.Description, MsgBoxStyle.Critical, StringTable.StringAt7261())
        End Try

    End Sub

    ''' <summary>
    ''' Passes the current row's coStuDisOpen cell through a late-bound Strings member. When the
    ''' result matches StringTable.DecodedText3196, it runs a lookup query and gives every returned
    ''' record to BalanceTools.UpdateBalance. With the default cht of -1, the query uses PeriodId
    ''' and _currentId. Any other cht is appended alone, so cht = 7 adds StringAt7280 followed by 7.
    ''' </summary>
    Private Sub LoadDetail(Optional ByVal cht As Integer = -1)
        '横表右击查询教室信息

        Try
            ' With no current row, nothing happens.
            If Not IsNothing(RecordsGrid.CurrentRow) Then

                Dim get_teacher As Object

                Dim teacherCell As DataGridViewCell = Me.RecordsGrid.CurrentRow.Cells(coStuDisOpen.Name)
                ' The argument array and copyBack flag let the late-bound call take the cell value
                ' by reference. If the call copies a value back, it is written into the cell.
                Dim lateArgs As Object() = New Object() {teacherCell.Value}
                Dim copyBack As Boolean() = New Boolean() {True}
                get_teacher = NewLateBinding.LateGet(Nothing, GetType(Strings), StringTable.GetStringSlot2617(), lateArgs, Nothing, Nothing, copyBack)
                If copyBack(0) Then
                    teacherCell.Value = lateArgs(0)
                End If

                '获得此学员的班级信息
                If get_teacher = StringTable.DecodedText3196() Then
                    ' The command and reader are kept on the shared DataHelpers.Db fields,
                    ' replacing whatever they held before. IIf builds both strings, but only the
                    ' chosen one is used.
                    DataHelpers.Db.command = New OleDb.OleDbCommand(StringTable.CachedString15137() & IIf(cht = -1, StringTable.StringAt7279() & CStr(PeriodId) & StringTable.StringAt7263() & CStr(_currentId), StringTable.StringAt7280() & CStr(cht)), DataHelpers.Db.connectionString)
                    DataHelpers.Db.reader = DataHelpers.Db.command.ExecuteReader()
                    Try
                    ' Each record supplies three fields, converted with CInt, CDbl and CInt. A
                    ' null or non-numeric value throws; the Finally still closes the reader, and
                    ' the error box reports the failure.
                    Do While DataHelpers.Db.reader.Read
                        BalanceTools.UpdateBalance(CInt(DataHelpers.Db.reader.Item(StringTable.GetStringSlot2440())), CDbl(DataHelpers.Db.reader.Item(StringTable.GetStringSlot2452())), CInt(BalanceTools.Choice12), CInt(DataHelpers.Db.reader.Item(StringTable.RoomFieldName())), Nothing)
                    Loop
                    Finally
                    DataHelpers.CloseReader(DataHelpers.Db.command, DataHelpers.Db.reader, Nothing)
                    End Try
                End If
            End If
        Catch ex As Exception
            ' Errors from the late-bound call, the query or BalanceTools are shown under the
            ' StringAt7305 title.
            MsgBox(Err.Description, MsgBoxStyle.Critical, StringTable.StringAt7305())
        End Try

    End Sub
End Class
End Namespace
