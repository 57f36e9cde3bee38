' Prepares the GCPDet form on load by setting its captions, lookup textboxes and grids from the
' global setup array GSetupArr, and only then shows the form and fills its list. The form is
' hidden first, positioned, and labelled. NewEntFlag then picks which lookups to configure: the
' entry-side group, goods, finished-goods and batch lookups, or the production-side lookups and
' detail grids. Both branches then bind Pnlgrid to the GCPDET table, prepare DGrdLst, call
' GGroupEntry and, when enabled, set up lot details before MyBase.Show and FillGrid run.
#Region "Imports"
Imports System.Data.SqlClient
Imports mySWTOOL
Imports mySWTOOL.melraRel
Imports ValriLio
Imports myGTOOL
Imports System.Data.OleDb
Imports Microsoft.Office.Interop
#End Region

Namespace ValriLio
Partial Public Class GCPDet
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' One Try wraps the whole body, so a failure in any step skips every later step, including
    ''' MyBase.Show and FillGrid.
    ''' </summary>
    Private Sub GCPDet_Load(sender As Object, e As EventArgs) Handles Me.Load

        Try
            ' The form stays hidden while its controls are reconfigured and is shown again by
            ' MyBase.Show near the end.
            Me.Hide()     '07.09.2020
            SetFrmLocation(Me, -1, -1, -1, True) '07.09.2020
            ' If a setup entry is empty, Label4 or Label1 keeps its designer text, and the title
            ' built below uses that text instead.
            If GSetupArr(GPRODSTR) <> "" Then Label4.Text = GSetupArr(GPRODSTR) '".........02.01.2020
            If GSetupArr(GCONSSTR) <> "" Then Label1.Text = GSetupArr(GCONSSTR) '".........02.01.2020
            ' The quantity caption is copied even when it is empty, so an empty setup value leaves
            ' these labels and headers blank.
            Label12.Text = GSetupArr(GTIQUANTITY)   '".........04.01.2020
            LblQTY.Text = GSetupArr(GTIQUANTITY)    '".........04.01.2020
            DgQTY.HeaderText = GSetupArr(GTIQUANTITY)    '".........04.01.2020
            DgPQTY.HeaderText = GSetupArr(GTIQUANTITY)    '".........04.01.2020
            DgTQTY.HeaderText = GSetupArr(GTIQUANTITY)   '".........04.01.2020
            ' Example: with captions "A" and "B" the title reads "A/B", and the same text goes to
            ' the MDI parent's strip item.
            LblTitle.Text = Label4.Text & "/" & Label1.Text     '".........02.04.2019
            MDISAcc.tStripNeMo.Text = LblTitle.Text     '".........02.04.2019
            ' NewEntFlag chooses which set of controls is configured; controls used only by the
            ' other mode keep their designer settings.
            If NewEntFlag = True Then
                TxtGroup.DbSourcePath = COMPPATH
                ' The group lookup appears only when the flag is exactly "Y"; any other value
                ' hides both the label and the box.
                If GSetupArr(GGROUPREQ) = "Y" Then
                    LblGroup.Visible = True
                    TxtGroup.Visible = True
                Else
                    LblGroup.Visible = False
                    TxtGroup.Visible = False
                End If
                TxtNGoods.DbSourcePath = COMPPATH
                ' The name, width and header arrays are parallel, so one index describes one
                ' column and all three must keep the same length and order. TYPE and UTYPE get
                ' width 1, so they are still loaded but take almost no space.
                TxtNGoods.DbFieldNames() = New String() {"NAME", "GCODE", "GSTRT", "CESSRT", "GTYPESTR", "DETAIL", "TYPE", "UTYPE", "SRNO"}
                TxtNGoods.DbFieldWidth() = New Integer() {200 * DGCELLWIDTHRATIO, 60 * DGCELLWIDTHRATIO, 50 * DGCELLWIDTHRATIO, 50 * DGCELLWIDTHRATIO, 50 * DGCELLWIDTHRATIO, 100 * DGCELLWIDTHRATIO, 1, 1, 15 * DGCELLWIDTHRATIO}
                TxtNGoods.DbGridHeadText() = New String() {"GOODS", "CODE", "GST %", "CESS %", "TYPE", "DETAIL", "TYPE", "UTYPE", "SRNO"}

                ' The finished-goods lookup reads from YEARPATH, not COMPPATH, and its GOODS and
                ' SRNO columns are collapsed to width 1.
                TxtNFMGoods.DbSourcePath = YEARPATH
                TxtNFMGoods.DbFieldNames() = New String() {"GNAME", "QTY", "GOODS", "SRNO"}
                TxtNFMGoods.DbFieldWidth() = New Integer() {350 * DGCELLWIDTHRATIO, 50 * DGCELLWIDTHRATIO, 1, 1}
                TxtNFMGoods.DbGridHeadText() = New String() {"GOODS", "QUANTITY", "GSRNO", "SRNO"}
                '-------------------------------------------------------------
                FormSkin.DGridSkin(DgNGrid, -1)
                If GSetupArr(GPRODSTR) <> "" Then RdProd.Text = GSetupArr(GPRODSTR) '".........18.11.2019
                If GSetupArr(GCONSSTR) <> "" Then RdCons.Text = GSetupArr(GCONSSTR) '".........18.11.2019
                lblPord1.Text = GSetupArr(GPRODSTR)
                lblCons1.Text = GSetupArr(GCONSSTR)
                Label29.Text = GSetupArr(GTIQUANTITY)
                DgNQTY.HeaderText = GSetupArr(GTIQUANTITY)
                DgTValue.Visible = True
                PnlNGdEntry.Enabled = True
                PnlNGdEntry.Visible = False
                ' Each box is visible only when its flag equals "Y". The date option below can
                ' still hide TxtCh3 afterwards.
                LblCh2.Visible = IIf(GSetupArr(GTEXTTILLBL1) = "Y", True, False)    '".......11.01.2018
                LblCh3.Visible = IIf(GSetupArr(GTEXTTILLBL2) = "Y", True, False)    '".......11.01.2018
                TxtCh2.Visible = IIf(GSetupArr(GTEXTTILLBL1) = "Y", True, False)    '".......11.01.2018
                TxtCh3.Visible = IIf(GSetupArr(GTEXTTILLBL2) = "Y", True, False)    '".......11.01.2018
                LblCh2.Text = GSetupArr(GTILEBEL1) '".......11.01.2018
                LblCh3.Text = GSetupArr(GTILEBEL2) '".......11.01.2018
                DtDateCol.Visible = False
                ' When the numeric flag is set, the first free-text box becomes a decimal-entry
                ' box, with the number of decimal places taken from the setup array.
                If GSetupArr(GLBL1NUM) = "Y" Then
                    TxtCh2.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Deci
                    TxtCh2.DecimalsPlaces = GSetupArr(GLBL1DEC)
                End If
                ' For the second field the numeric flag takes priority. Only when it is not "Y"
                ' does the date flag swap TxtCh3 for the DtDateCol column.
                If GSetupArr(GLBL2NUM) = "Y" Then
                    TxtCh3.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Deci
                    TxtCh3.DecimalsPlaces = GSetupArr(GLBL2DEC)
                ElseIf GSetupArr(GLBL2DATE) = "Y" Then
                    DtDateCol.Visible = True
                    TxtCh3.Visible = False
                End If
                ' In batch mode the first text box is replaced by a batch lookup that lists only
                ' rows with BQTY > 0, and its headers reuse the two configured field labels.
                If GSetupArr(GMEDBATCH) = "Y" Then      ' 09.12.2020
                    TxtCh2.Visible = False
                    TxtMedBatch.Visible = True
                    TxtMedBatch.DbSourcePath = YEARPATH
                    TxtMedBatch.DbCondition = " BQTY > 0"
                    TxtMedBatch.DbFieldNames() = New String() {"BALNO", "BQTY", "DESNO", "GOODS", "SRNO"}
                    TxtMedBatch.DbFieldWidth() = New Integer() {70 * DGCELLWIDTHRATIO, 100 * DGCELLWIDTHRATIO, 75 * DGCELLWIDTHRATIO, 1, 1}
                    TxtMedBatch.DbGridHeadText() = New String() {GSetupArr(GTILEBEL1), "Balance", GSetupArr(GTILEBEL2), "Goodsid", "SrNo"}
                End If
            Else
                ' For an existing entry, the finished-goods lookup and two goods lookups get the
                ' same column layouts as their new-entry counterparts, and then both detail grids
                ' are skinned.
                TxtPFMGoodsNm.DbSourcePath = YEARPATH
                TxtPFMGoodsNm.DbFieldNames() = New String() {"GNAME", "QTY", "GOODS", "SRNO"}
                TxtPFMGoodsNm.DbFieldWidth() = New Integer() {350 * DGCELLWIDTHRATIO, 50 * DGCELLWIDTHRATIO, 1, 1}
                TxtPFMGoodsNm.DbGridHeadText() = New String() {"GOODS", "QUANTITY", "GSRNO", "SRNO"}

                TxtPGoodsNm.DbSourcePath = COMPPATH
                TxtPGoodsNm.DbFieldNames() = New String() {"NAME", "GCODE", "GSTRT", "CESSRT", "GTYPESTR", "DETAIL", "TYPE", "UTYPE", "SRNO"}
                TxtPGoodsNm.DbFieldWidth() = New Integer() {200 * DGCELLWIDTHRATIO, 60 * DGCELLWIDTHRATIO, 50 * DGCELLWIDTHRATIO, 50 * DGCELLWIDTHRATIO, 50 * DGCELLWIDTHRATIO, 100 * DGCELLWIDTHRATIO, 1, 1, 15 * DGCELLWIDTHRATIO}
                TxtPGoodsNm.DbGridHeadText() = New String() {"GOODS", "CODE", "GST %", "CESS %", "TYPE", "DETAIL", "TYPE", "UTYPE", "SRNO"}

                TxtGoodsNm.DbSourcePath = COMPPATH
                TxtGoodsNm.DbFieldNames() = New String() {"NAME", "GCODE", "GSTRT", "CESSRT", "GTYPESTR", "DETAIL", "TYPE", "UTYPE", "SRNO"}
                TxtGoodsNm.DbFieldWidth() = New Integer() {200 * DGCELLWIDTHRATIO, 60 * DGCELLWIDTHRATIO, 50 * DGCELLWIDTHRATIO, 50 * DGCELLWIDTHRATIO, 50 * DGCELLWIDTHRATIO, 100 * DGCELLWIDTHRATIO, 1, 1, 15 * DGCELLWIDTHRATIO}
                TxtGoodsNm.DbGridHeadText() = New String() {"GOODS", "CODE", "GST %", "CESS %", "TYPE", "DETAIL", "TYPE", "UTYPE", "SRNO"}

                FormSkin.DGridSkin(DgProdGrid, -1)
                FormSkin.DGridSkin(DgConsDet, -1)
            End If
            ' These steps run in both modes. The grid is bound to the GCPDET table in ACCYEAR.Mdb
            ' under YEARPATH and opened with MstrPswd.
            Pnlgrid.DbTableName = "GCPDET"
            Pnlgrid.DbSourcePath = YEARPATH & "\ACCYEAR.Mdb" '".....20.06.2018
            Pnlgrid.DBPasswd = MstrPswd
            Dim StrQryFld = SetQryFld4Grid(DGrdLst) '".....20.06.2018 '".....25.07.2018
            FormSkin.DGridSkin(DGrdLst, -1)
            GGroupEntry()
            ' Lot details are set up only when this flag is "Y"; otherwise BtnLotDet and the lot
            ' controls keep their designer state.
            If GSetupArr(GQTYLOTDET) = "Y" Then
                FormSkin.DGridSkin(DgLotDet, -1)    '".....14.05.2021
                BtnLotDet.Visible = True        '".....14.05.2021
                TxtLPurcDet.DbSourcePath = YEARPATH
                ' The lot lookup lists only rows where SGSRNO and PLINK are both zero.
                TxtLPurcDet.DbCondition = "SGSRNO=0 AND PLINK=0"  '".....14.05.2021
                lblLotPrompt.Text = GSetupArr(GLOTDESC)  '".....14.05.2021
                DgLDesc.HeaderText = GSetupArr(GLOTDESC) '".....14.05.2021
                LblLQty.Text = GSetupArr(GTIQUANTITY)                          '".....14.05.2021
                DgLQty.HeaderText = GSetupArr(GTIQUANTITY)                     '".....14.05.2021
                ' Each optional lot field (three texts, one number, one date) has its label, input
                ' and grid column hidden when its setup caption is empty. A non-empty caption
                ' leaves visibility as designed.
                If GSetupArr(GLTEXT1) = "" Then LblLText1.Visible = False      '".....14.05.2021
                If GSetupArr(GLTEXT1) = "" Then TxtLText1.Visible = False      '".....14.05.2021
                If GSetupArr(GLTEXT1) = "" Then DgLText1.Visible = False       '".....14.05.2021
                If GSetupArr(GLTEXT2) = "" Then LblLText2.Visible = False      '".....14.05.2021
                If GSetupArr(GLTEXT2) = "" Then TxtLText2.Visible = False      '".....14.05.2021
                If GSetupArr(GLTEXT2) = "" Then DgLText2.Visible = False       '".....14.05.2021
                If GSetupArr(GLTEXT3) = "" Then LblLText3.Visible = False      '".....14.05.2021
                If GSetupArr(GLTEXT3) = "" Then TxtLText3.Visible = False      '".....14.05.2021
                If GSetupArr(GLTEXT3) = "" Then DgLText3.Visible = False       '".....14.05.2021
                If GSetupArr(GLNUMB1) = "" Then LblLNum1.Visible = False       '".....14.05.2021
                If GSetupArr(GLNUMB1) = "" Then TxtLNum1.Visible = False       '".....14.05.2021
                If GSetupArr(GLNUMB1) = "" Then DgLNum1.Visible = False        '".....14.05.2021
                If GSetupArr(GLDATE) = "" Then LblLDate.Visible = False        '".....14.05.2021
                If GSetupArr(GLDATE) = "" Then DtLDate.Visible = False         '".....14.05.2021
                If GSetupArr(GLDATE) = "" Then DgLDate.Visible = False         '".....14.05.2021

                ' Captions are assigned even to hidden fields, so an empty caption simply gives a
                ' hidden column an empty header.
                LblLDate.Text = GSetupArr(GLDATE)                              '".....14.05.2021
                DgLDate.HeaderText = GSetupArr(GLDATE)                         '".....14.05.2021
                LblLText1.Text = GSetupArr(GLTEXT1)                            '".....14.05.2021
                LblLText2.Text = GSetupArr(GLTEXT2)                            '".....14.05.2021
                LblLText3.Text = GSetupArr(GLTEXT3)                            '".....14.05.2021
                LblLNum1.Text = GSetupArr(GLNUMB1)                             '".....14.05.2021
                dgLText1.HeaderText = GSetupArr(GLTEXT1)                       '".....14.05.2021
                DgLText2.HeaderText = GSetupArr(GLTEXT2)                       '".....14.05.2021
                DgLText3.HeaderText = GSetupArr(GLTEXT3)                       '".....14.05.2021
                DgLNum1.HeaderText = GSetupArr(GLNUMB1)                        '".....14.05.2021

                ' An optional field with no caption gets width 1, which collapses its column;
                ' otherwise it gets its normal width. The last three widths belong to SGSRNO,
                ' GSRNO and SRNO, matching DbFieldNames by index. Example: if GLTEXT2 is empty,
                ' index 3 (column T2) gets width 1.
                TxtLPurcDet.DbFieldWidth() = New Integer() {70 * DGCELLWIDTHRATIO, 40 * DGCELLWIDTHRATIO _
                         , IIf(GSetupArr(GLTEXT1) = "", 1, 40 * DGCELLWIDTHRATIO) _   '".....06.01.2020   
                         , IIf(GSetupArr(GLTEXT2) = "", 1, 50 * DGCELLWIDTHRATIO) _   '".....06.01.2020   
                         , IIf(GSetupArr(GLTEXT3) = "", 1, 50 * DGCELLWIDTHRATIO) _   '".....06.01.2020   
                         , IIf(GSetupArr(GLNUMB1) = "", 1, 50 * DGCELLWIDTHRATIO) _   '".....06.01.2020   
                         , IIf(GSetupArr(GLDATE) = "", 1, 70 * DGCELLWIDTHRATIO) _   '".....06.01.2020  
                         , 1, 1, 1}     '".....06.01.2020

                ' The headers follow the same ten-column order. The last three are written as the
                ' Integer 1, which is implicitly converted into this String array.
                TxtLPurcDet.DbGridHeadText() = New String() {GSetupArr(GLOTDESC), GSetupArr(GTIQUANTITY) _
                                         , GSetupArr(GLTEXT1), GSetupArr(GLTEXT2), GSetupArr(GLTEXT3) _
                                         , GSetupArr(GLNUMB1), GSetupArr(GLDATE), 1, 1, 1}  '".....06.01.2020

                TxtLPurcDet.DbFieldNames() = New String() {"QDESC", "QVAL", "T1", "T2", "T3", "N1", "LDATE", "SGSRNO", "GSRNO", "SRNO"}

            End If

            '.............
            MyBase.Show()
            ' FillGrid runs after Show, so the form is already visible while the list grid is
            ' being filled.
            FillGrid()
        Catch ex As Exception
            ' The message text comes from the VB Err object, which is set when the exception is
            ' caught. Nothing is rethrown, so loading ends with any remaining setup skipped.
            MsgBox(Err.Description, MsgBoxStyle.Information)
        End Try

    End Sub

End Class
End Namespace
