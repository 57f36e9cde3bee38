Imports System.Data.OleDb
Imports myGTOOL
Imports App.Forms
Imports Localization

Namespace App
Partial Public Class RecordEntryForm
  Inherits System.Windows.Forms.Form

  Private Sub ShowGridView(ByVal sender As Object, ByVal e As System.EventArgs)
    Try
      If AllowDelete And CleanupEnabled Then
        Try
          Dim BIG_FUD_ID As Integer = 0
          Dim FUD_REP As Integer = 0
          Dim FUD_PATH_YEAR As Integer = 0
          Dim yConn As OleDbConnection
          Dim FilePath As String = StringTable.GetDefaultText()
          Dim AddPath As Boolean = False
          BIG_FUD_ID = CInt(MDBTool.GetValue(DataHelpers.Db.connectionString, StringTable.GetString3802() & CustomerName & StringTable.GetText3677() & _recordId, False))
          FUD_REP = CInt(MDBTool.GetValue(DataHelpers.Db.connectionString, StringTable.GetString3803() & CustomerName & StringTable.GetText3677() & _recordId, False))
          FUD_PATH_YEAR = CInt(MDBTool.GetValue(DataHelpers.Db.connectionString, StringTable.GetString3804() & CustomerName & StringTable.GetText3677() & _recordId, False))
          If BIG_FUD_ID > 0 And FUD_REP > 0 Then
            If FUD_REP <> DataHelpers.RunCounter Then
              If FUD_REP = 2017 Or FUD_PATH_YEAR < 4 And FUD_REP = 2018 Then
                FilePath = ReportExporter.ArchivePath & StringTable.GetText3685() & TextFormatter.PadLeft(CStr(DataHelpers.SourceCode), 5, "0"c) & StringTable.GetText3686()
              Else
                FilePath = ReportExporter.ArchivePath & StringTable.GetText3685() & TextFormatter.PadLeft(CStr(DataHelpers.SourceCode), 5, "0"c) & StringTable.CachedText1435() & Mid(CStr(FUD_REP), 3, 2) & StringTable.GetText3686()
              End If

              If My.Computer.FileSystem.FileExists(FilePath) Then
                yConn = New OleDbConnection(StringTable.GetString1037() & FilePath)
                yConn.Open()
                AddPath = True
              Else
                yConn = Nothing
              End If
            Else
              yConn = DataHelpers.Db.connectionString
            End If


            If yConn IsNot Nothing Then
              Try
                MDBTool.DBQuery(yConn, StringTable.CachedText1268() & CustomerName & StringTable.GetText3689() & BIG_FUD_ID, True)
                MDBTool.DBQuery(yConn, StringTable.CachedText1268() & CustomerName & StringTable.GetText3690() & BIG_FUD_ID, False)
              Finally
                Try
                  If AddPath Then
                    yConn.Close()
                    yConn.Dispose()
                  End If
                Catch
                End Try
              End Try
            End If
          End If

          MDBTool.DBQuery(DataHelpers.Db.connectionString, StringTable.GetText3687() & BatchCode & StringTable.GetText3688() & _recordId, True)
          MDBTool.DBQuery(DataHelpers.Db.connectionString, StringTable.GetText3687() & CustomerName & StringTable.GetText3677() & _recordId, True)
        Catch ex As Exception
          MsgBox(Err.Description, vbCritical, Err.Source)
        End Try
      End If
      If AllowDelete Then
        Me.Close()
        Exit Sub
      End If
      If CloseCode <> 0 Then
        Me.Close()
        Exit Sub
      End If
      If LastForm().Visible And Not F0A12().Visible Then
        LastForm().Visible = False
        F0A().Visible = True
        F0A().BringToFront()
        If _filterEnabled Then
          RefreshGridData()
          Call MDBTool.FillGridData(DataHelpers.Db.connectionString, BaseQuery & StringTable.GetString3805(), GridData)
        End If
        If _accessLevel = 1 And RET_TYPE().SelectedIndex = 2 Then
          GroupB2().Visible = True
        Else
          GroupB2().Visible = False
        End If
        If G0().RowCount = 0 And Not AllowDelete Then
          GetFirstGrid(sender, e)
        End If
        F0A().Focus()
        G0().Focus()
        Try
          If G0().RowCount > 0 And G0().RowCount > _lastIndex Then
            G0().Item(_lastRow, _lastIndex).Selected = True
          End If
        Catch
        End Try
      End If
    Catch
    End Try


  End Sub

  Public Function ResolveTableName(ByVal tableName As String, Optional ByVal useAlias As Boolean = True) As String
    Dim result As String = StringTable.GetDefaultText()
    Dim key As String = tableName.Trim().ToUpper()
    Select Case key
      Case StringTable.GetString3806(), StringTable.GetString3807()
        If useAlias Then
          result = StringTable.CachedString553()
        Else
          result = StringTable.GetString3807()
        End If
      Case StringTable.GetString3808(), StringTable.CachedText1437()
        If useAlias Then
          result = StringTable.CachedString552()
        Else
          result = StringTable.CachedText1437()
        End If
      Case StringTable.GetString3809(), StringTable.GetString3810()
        If useAlias Then
          result = StringTable.GetCachedString2709()
        Else
          result = StringTable.GetString3810()
        End If
      Case StringTable.DecodedText3105(), StringTable.GetString3811()
        If useAlias Then
          result = StringTable.GetString3812()
        Else
          result = StringTable.GetString3811()
        End If
    End Select
    Return result
  End Function
End Class
End Namespace
