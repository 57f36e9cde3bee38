Imports System.ComponentModel
Namespace App
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class LookupForm
  Inherits System.Windows.Forms.Form

  'Form overrides dispose to clean up the component list.
  <System.Diagnostics.DebuggerNonUserCode()>
  Protected Overrides Sub Dispose(ByVal disposing As Boolean)
    Try
      If disposing AndAlso components IsNot Nothing Then
        components.Dispose()
      End If
    Finally
      MyBase.Dispose(disposing)
    End Try
  End Sub

  'Required by the Windows Form Designer
  Private components As IContainer

  'NOTE: The following procedure is required by the Windows Form Designer
  'It can be modified using the Windows Form Designer.  
  'Do not modify it using the code editor.
  <System.Diagnostics.DebuggerStepThrough()>
  Private Sub InitializeComponent()
    Me.MyHelpBox1 = New mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox()
    Me.SuspendLayout()
    '
    'MyHelpBox1
    '
    Me.MyHelpBox1.ActiveBackColor = System.Drawing.Color.LightYellow
    Me.MyHelpBox1.ActiveFont = New System.Drawing.Font(Localization.StringTable.GetString3(), 9!)
    Me.MyHelpBox1.ActiveForeColor = System.Drawing.Color.Black
    Me.MyHelpBox1.AllowHelp = False
    Me.MyHelpBox1.AllowsNegative = False
    Me.MyHelpBox1.AllowsSpaces = True
    Me.MyHelpBox1.AllowType = False
    Me.MyHelpBox1.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.vbNone
    Me.MyHelpBox1.BlankRowAdd = False
    Me.MyHelpBox1.CharCase = False
    Me.MyHelpBox1.ChkAll = Nothing
    Me.MyHelpBox1.conStr = Nothing
    Me.MyHelpBox1.DbCondition = Localization.StringTable.GetString1()
    Me.MyHelpBox1.DbFieldNames = Nothing
    Me.MyHelpBox1.DbFieldWidth = Nothing
    Me.MyHelpBox1.DbGridHeadText = Nothing
    Me.MyHelpBox1.DbHelpSize = New System.Drawing.Size(0, 0)
    Me.MyHelpBox1.DbSourceFile = Localization.StringTable.GetString1()
    Me.MyHelpBox1.DbSourceType = mySWTOOL.melraRel.DbSrcTy.Mdb1
    Me.MyHelpBox1.DbTableName = Localization.StringTable.GetString1()
    Me.MyHelpBox1.DecimalsPlaces = CType(0, Short)
    Me.MyHelpBox1.EnableHelpButton = False
    Me.MyHelpBox1.Font = New System.Drawing.Font(Localization.StringTable.GetString2(), 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.MyHelpBox1.GrdHlp = Nothing
    Me.MyHelpBox1.GridAllowSorted = True
    Me.MyHelpBox1.HasParentCntrl = True
    Me.MyHelpBox1.HelpFieldName = Localization.StringTable.GetString1()
    Me.MyHelpBox1.HelpImage = Nothing
    Me.MyHelpBox1.HelpKeyField = Localization.StringTable.GetString1()
    Me.MyHelpBox1.InActiveBackColor = System.Drawing.Color.White
    Me.MyHelpBox1.InActiveFont = New System.Drawing.Font(Localization.StringTable.GetString3(), 9!)
    Me.MyHelpBox1.InActiveForeColor = System.Drawing.Color.Black
    Me.MyHelpBox1.Location = New System.Drawing.Point(66, 68)
    Me.MyHelpBox1.MaxValue = 999999999999999.0R
    Me.MyHelpBox1.MinValue = 0R
    Me.MyHelpBox1.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Flgs
    Me.MyHelpBox1.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Phn
    Me.MyHelpBox1.Name = Localization.StringTable.GetCachedString3044()
    Me.MyHelpBox1.OpenHelpUp = False
    Me.MyHelpBox1.PinCode = False
    Me.MyHelpBox1.Size = New System.Drawing.Size(171, 21)
    Me.MyHelpBox1.TabIndex = 0
    Me.MyHelpBox1.TableName = Localization.StringTable.GetString1()
    Me.MyHelpBox1.TxtSearch = Nothing
    '
    'LookupForm
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.ClientSize = New System.Drawing.Size(284, 261)
    Me.Controls.Add(Me.MyHelpBox1)
    Me.Name = Localization.StringTable.GetCachedString3045()
    Me.Text = Localization.StringTable.GetCachedString3045()
    Me.ResumeLayout(False)
    Me.PerformLayout()

  End Sub
  Friend WithEvents MyHelpBox1 As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox

End Class
End Namespace
