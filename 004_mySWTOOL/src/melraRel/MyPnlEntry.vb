' Builds a data-entry panel at design time: a label and an input box for each column of one table
' in an Access database read through the Jet OLE DB provider. Setting the source file, the table
' name or a non-empty field list calls SetDataControl, and DataFromGrid copies those settings from
' a sibling grid-list panel on the same parent. SetDataControl acts only in design mode while
' DesignChngOn is True, and it clears that flag when done, so each rebuild needs the flag set
' again first.
Imports System.Drawing
Imports System.ComponentModel
Imports System.Data.OleDb
Imports System.Data

Namespace melraRel
Public Class MyPnlEntry
    Inherits Panel

    ''' <summary>
    ''' Holds the source type as a plain Integer; the DbSourceType property reads and writes it as a
    ''' DbSrcTy value.
    ''' </summary>
    Public DbSrcType As Integer = 2
    Public DbSourcePath As String = "E:\SmartAcc\SmartAcc\bin\Debug\DATA\MASTERS.MDB"
    Public DbSrcFl As String = ""
    Private DbTblName As String = ""
    ''' <summary>
    ''' Column names to show; Nothing means every column of the table, and blank entries are
    ''' skipped.
    ''' </summary>
    Public DbFieldLst() As String
    Private DbFromGrd As Boolean = False
    Public DsgnChngOn As Boolean = False
    Public Property DesignChngOn() As Boolean
        Get
            Return DsgnChngOn
        End Get
        Set(ByVal Value As Boolean)
            DsgnChngOn = Value
        End Set
    End Property
    Public Property DbSourceType() As DbSrcTy
        Get
            Return DbSrcType
        End Get
        Set(ByVal value As DbSrcTy)
            DbSrcType = value
        End Set
    End Property
    Public Property DbSourceFile() As String
        Get
            Return DbSourcePath
        End Get
        Set(ByVal Value As String)
            DbSourcePath = Value
            SetDataControl()
        End Set
    End Property
    Public Property DbTableName() As String
        Get
            Return DbTblName
        End Get
        Set(ByVal value As String)
            DbTblName = value
            SetDataControl()
        End Set
    End Property
    Public Property DbFieldNames() As String()
        Get
            Return DbFieldLst
        End Get
        Set(ByVal Value() As String)
            DbFieldLst = Value
            ' A Nothing list sets the field to "all columns" without rebuilding; the next source
            ' or table change rebuilds with every column.
            If Not IsNothing(DbFieldLst) Then SetDataControl()
        End Set
    End Property
    Public Property DataFromGrid() As Boolean
        Get
            Return DbFromGrd
        End Get
        Set(ByVal Value As Boolean)
            DbFromGrd = Value
            ' Turning the option off copies nothing back and leaves the current settings in place.
            If DbFromGrd = True Then
                Dim cnt As Integer
                Dim WorkOnMe As Boolean = False
                ' Me.Parent is read outside the Try, so a panel with no parent throws here.
                For cnt = 0 To Me.Parent.Controls.Count - 1
                    Try
                        ' The type is matched by its full name with case ignored, and the members
                        ' below are then reached late-bound through CObj, so any failure on one
                        ' control is swallowed and the search moves on.
                        If UCase(Me.Parent.Controls.Item(cnt).GetType.ToString) = UCase("myTOOL.melraRel.MyPnlDGrdLst") Then
                            With CObj(Me.Parent.Controls.Item(cnt))
                                If .DbSourcePath.ToString.Trim <> "" And .DbTableName.ToString.Trim <> "" Then
                                    WorkOnMe = True
                                    ' Field names go first and the table name goes last. The field
                                    ' list is written to the field directly, so only the table name
                                    ' setter rebuilds, with every copied setting in place.
                                    ' DbSourcePath is written to the field directly and triggers
                                    ' no rebuild of its own.
                                    Me.DbFieldLst = .DbFieldNames
                                    Me.DbSourceType = .DbSourceType
                                    Me.DbSourcePath = .DbSourcePath
                                    Me.DbTableName = .DbTableName
                                    ' Size is copied after DbTableName has already rebuilt, so
                                    ' that layout uses this panel's own height, not the copied
                                    ' one.
                                    Me.Size = .Size
                                    Exit For
                                End If
                            End With
                        End If
                    Catch
                    End Try
                Next
            End If
        End Set
    End Property
    ''' <summary>
    ''' Rebuilds the child controls from the table's schema; it does nothing unless path and table
    ''' are non-blank, the panel is in design mode and DesignChngOn is True.
    ''' </summary>
    Sub SetDataControl()
        Dim cnt As Integer
        If DbSourcePath.Trim = "" Or DbTableName.Trim = "" Then Exit Sub
        If Me.DesignMode = True And DesignChngOn Then
            ' The old children are copied out before Clear so each one can also be removed from
            ' the designer container; otherwise they would stay registered as components.
            Dim OldCntls(Me.Controls.Count - 1) As Control
            Me.Controls.CopyTo(OldCntls, 0)
            Me.Controls.Clear()
            Try
                If Not IsNothing(Me.Container) Then
                    For Each OldCntl As Control In OldCntls
                        Me.Container.Remove(OldCntl)
                    Next
                End If
            Catch : End Try
            If My.Computer.FileSystem.FileExists(DbSourcePath) = True Then
                Try
                    Using cnnList As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & DbSourcePath & ";Jet OLEDB:Database Password=" & MstrPswd & ";")
                    cnnList.Open()
                    Dim cmdList As New OleDbCommand
                    Dim dtaList As OleDbDataReader = Nothing
                    Dim DbCcCols As String = ""
                    ' With a field list, each name is checked against one fetched row: GetOrdinal
                    ' throws for an unknown column, which drops that name and raises the warning.
                    ' For {"Code", "", "Nmae", "Rate"} with no column Nmae, the result is
                    ' "Code,Rate" and one warning is shown.
                    If Not IsNothing(DbFieldLst) Then
                        Try
                            cmdList = New OleDbCommand("Select Top 1 * from " & DbTableName, cnnList)
                            dtaList = cmdList.ExecuteReader
                            dtaList.Read()
                            Dim flg As Boolean = True
                            For cnt = 0 To DbFieldLst.Length - 1
                                If DbFieldLst(cnt).Trim <> "" Then
                                    Try
                                        dtaList.GetOrdinal(DbFieldLst(cnt).Trim)
                                        DbCcCols += IIf(DbCcCols.Trim <> "", ",", "") & DbFieldLst(cnt).Trim
                                    Catch Exp As Exception
                                        flg = False
                                    End Try
                                End If
                            Next
                            dtaList.Close()
                            If flg = False Then
                                MsgBox("Check Column Name in list !", vbCritical, "VALRILIO")
                            End If
                        Catch Exp As Exception
                            If Not IsNothing(dtaList) AndAlso Not dtaList.IsClosed Then dtaList.Close()
                            MsgBox(Exp.Message, vbCritical, "VALRILIO")
                        End Try
                    Else
                        DbCcCols = "*"
                    End If
                    ' If no listed name matched, the panel falls back to every column instead of
                    ' building an invalid SELECT.
                    If DbCcCols.Trim = "" Then
                        DbCcCols = "*"
                    End If
                    Try
                        cmdList = New OleDbCommand("Select Top 1 " & DbCcCols & " from " & DbTableName, cnnList)
                        cmdList.ExecuteNonQuery()
                        Dim dbsItemsList As New BindingSource
                        Dim dtaAdp As New OleDbDataAdapter
                        Dim dtsList As New DataSet
                        dtaAdp.SelectCommand = cmdList
                        ' Only the schema matters here: the filled table's columns decide which
                        ' controls are made, in SELECT order.
                        dtaAdp.Fill(dtsList, "anx")
                        dbsItemsList.DataSource = dtsList
                        dbsItemsList.DataMember = "anx"
                        Dim ccol As Integer
                        Dim colname As String = ""
                        ' Each label sits 4 pixels below its box, so the text lines up with the
                        ' box text; boxes start 60 pixels right of their labels.
                        Dim lblLct As New Point(10, 14)
                        Dim txtLct As New Point(70, 10)
                        For ccol = 0 To dtsList.Tables(0).Columns.Count - 1
                            Try
                                colname = dtsList.Tables(0).Columns.Item(ccol).ColumnName
                                Dim AddLbl As New Label
                                Dim AddCntl As Object = New mySWTOOL.melraRel.myTextbox1.MyTextbox
                                AddCntl.Name = "Txt" & colname
                                ' The match is on exact type names, so only Int32 and Double
                                ' columns get the numbers-only flag; other numeric types such as
                                ' Decimal get a plain text box.
                                Select Case dtsList.Tables(0).Columns.Item(ccol).DataType.ToString
                                    Case GetType(Integer).ToString, GetType(Double).ToString
                                        AddCntl.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Numbers
                                    Case GetType(DateTime).ToString
                                        ' A DateTime column swaps the text box for a date control
                                        ' that may be left blank, and its name prefix changes from
                                        ' Txt to Dt.
                                        AddCntl = New mySWTOOL.melraRel.Mydate1.MyDate
                                        AddCntl.AllowBlank = True
                                        AddCntl.Name = "Dt" & colname
                                End Select
                                AddLbl.AutoSize = True
                                AddLbl.Location = lblLct
                                AddLbl.Text = colname
                                AddLbl.Name = "Lbl" & colname
                                AddLbl.Parent = Me
                                ' Adding to the container registers the label with the designer
                                ' under its name, so a duplicate column name would fail here and
                                ' be reported by the Catch below.
                                Me.Container.Add(AddLbl, AddLbl.Name)
                                AddCntl.Location = txtLct
                                ' Once the next box would pass the bottom edge, a new column
                                ' starts right of the current box.
                                If lblLct.Y + (AddLbl.Height + 8) - 4 > Me.Height - AddCntl.Height Then
                                    ' With a 100-pixel-wide box at x=70, the next label starts at
                                    ' x=174 and its box at x=234, both back at the top.
                                    lblLct = New Point(AddCntl.Right + 4, 14)
                                    txtLct = New Point(lblLct.X + 60, 10)
                                Else
                                    ' With a label height of 13, the step is 21, so the second
                                    ' label goes to y=35 and its box to y=31.
                                    lblLct.Y = lblLct.Y + (AddLbl.Height + 8)
                                    txtLct.Y = lblLct.Y - 4
                                End If
                                AddCntl.Parent = Me
                                Me.Container.Add(AddCntl, AddCntl.Name)
                            Catch Exp As Exception
                                ' A failure on one column is shown and the loop goes on to the
                                ' next column, so the panel may end up with only some of its
                                ' controls.
                                MsgBox(Err.Description, vbCritical, "999")
                            End Try
                        Next
                    Catch Ex As Exception
                        MsgBox(Ex.Message, vbCritical, "VALRILIO")
                    End Try
                    End Using
                Catch Exce As Exception
                    MsgBox(Exce.Message, vbCritical, "VALRILIO")
                End Try
            End If
            ' Runs even when the file is missing or any step failed, so a retry needs DesignChngOn
            ' set again.
            DesignChngOn = False
        End If
    End Sub
End Class
End Namespace
