Namespace App
Partial Public Class MainForm3
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each field is declared WithEvents, so any Handles clause naming it follows the field.
    ''' Assigning a different control moves those handlers to the new instance, and assigning
    ''' Nothing detaches them. Friend access means code anywhere in the assembly can reach these
    ''' controls, so renaming or removing one can break callers in other files.
    ''' </summary>
    Friend WithEvents checkImportButton As System.Windows.Forms.Button
    Friend WithEvents t26QBButton As System.Windows.Forms.Button
    Friend WithEvents t26QBTextBox As System.Windows.Forms.TextBox
    Friend WithEvents labelSixtyFive As System.Windows.Forms.Label
    Friend WithEvents negativeTdsPanel As System.Windows.Forms.Panel
    Friend WithEvents selectNegativeButton As System.Windows.Forms.Button
    Friend WithEvents negativeTdsLabel As System.Windows.Forms.Label
    Friend WithEvents labelSeventy As System.Windows.Forms.Label
    Friend WithEvents negativeExtractButton As System.Windows.Forms.Button
    Friend WithEvents negativeRemoveButton As System.Windows.Forms.Button
    Friend WithEvents labelSeventyOne As System.Windows.Forms.Label
    ''' <summary>
    ''' Both negativeTdsGridView and singleTdsGridView are WithEvents too, so replacing either grid
    ''' instance rewires its cell and selection handlers along with it.
    ''' </summary>
    Friend WithEvents negativeTdsGridView As System.Windows.Forms.DataGridView
    Friend WithEvents showNegativeListButton As System.Windows.Forms.Button
    Friend WithEvents selectAllCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents negativeSelectCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents clubbedTdsRecordButton As System.Windows.Forms.Button
    Friend WithEvents singleRecordPanel As System.Windows.Forms.Panel
    Friend WithEvents singleSelectAllCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents moveSingleRecordButton As System.Windows.Forms.Button
    Friend WithEvents singleTdsTotalLabel As System.Windows.Forms.Label
    Friend WithEvents labelSeventyTwo As System.Windows.Forms.Label
    Friend WithEvents buttonFive As System.Windows.Forms.Button
    Friend WithEvents removeSingleRecordButton As System.Windows.Forms.Button
    Friend WithEvents labelSeventyThree As System.Windows.Forms.Label
    Friend WithEvents singleTdsGridView As System.Windows.Forms.DataGridView
    Friend WithEvents isClubbedFlagButton As System.Windows.Forms.Button
    Friend WithEvents singleRecordViewButton As System.Windows.Forms.Button
    Friend WithEvents totalPayLabel As System.Windows.Forms.Label
    Friend WithEvents labelSeventyFive As System.Windows.Forms.Label
    Friend WithEvents labelEightyTwo As System.Windows.Forms.Label
    Friend WithEvents multiHoiPanel As System.Windows.Forms.Panel
    ''' <summary>
    ''' progressBarOne and progressBarTwo are separate fields, so a Handles clause or assignment
    ''' tied to one does not affect the other.
    ''' </summary>
    Friend WithEvents progressBarOne As System.Windows.Forms.ProgressBar
    Friend WithEvents hoiCountLabel As System.Windows.Forms.Label
    Friend WithEvents multiBackHoiButton As System.Windows.Forms.Button
    Friend WithEvents labelEightyThree As System.Windows.Forms.Label
    Friend WithEvents multiHoiComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents multiSaveHoiButton As System.Windows.Forms.Button
    Friend WithEvents labelEightySix As System.Windows.Forms.Label
    Friend WithEvents countTcsLabel As System.Windows.Forms.Label
    Friend WithEvents countTds16ALabel As System.Windows.Forms.Label
    Friend WithEvents countTdsLabel As System.Windows.Forms.Label
    Friend WithEvents countSTaxLabel As System.Windows.Forms.Label
    Friend WithEvents countAdvTaxLabel As System.Windows.Forms.Label
    Friend WithEvents mcgCsvButton As System.Windows.Forms.Button
    Friend WithEvents csvOneButton As System.Windows.Forms.Button
    Friend WithEvents progressBarTwo As System.Windows.Forms.ProgressBar
    Friend WithEvents collect26AsDirButton As System.Windows.Forms.Button
    Friend WithEvents openFolderButton As System.Windows.Forms.Button
    Friend WithEvents downloadAs26PdfButton As System.Windows.Forms.Button
    Friend WithEvents exitTwoButton As System.Windows.Forms.Button
    Friend WithEvents tAdvTxF5Button As System.Windows.Forms.Button
End Class
End Namespace
