Namespace Reports
Partial Class OptionsForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents ContentPanel As Panel
    Friend WithEvents ConfirmButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents CancelButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents TitleLabel As Label
    Friend WithEvents SubtitleLabel As Label
    Friend WithEvents StatusLabel As Label
    Friend WithEvents DescriptionLabel As Label
    Friend WithEvents HintLabel As Label
    Friend WithEvents WarningLabel As Label
    Friend WithEvents FooterLabel As Label
    Friend WithEvents IncludeHeaderBox As CheckBox
    Friend WithEvents IncludeFooterBox As CheckBox
    Friend WithEvents IncludeDateBox As CheckBox
    Friend WithEvents IncludeTimeBox As CheckBox
    Friend WithEvents IncludePageNumberBox As CheckBox
    Friend WithEvents IncludeTotalsBox As CheckBox
    Friend WithEvents IncludeNotesBox As CheckBox
    Friend WithEvents IncludeSignatureBox As CheckBox
    Friend WithEvents IncludeLogoBox As CheckBox
    Friend WithEvents IncludeBorderBox As CheckBox
    Friend WithEvents IncludeGridBox As CheckBox
    Friend WithEvents IncludeSummaryBox As CheckBox
    Friend WithEvents IncludeAppendixBox As CheckBox
    Friend WithEvents IncludeIndexBox As CheckBox
    Friend WithEvents IncludeChartBox As CheckBox
    Friend WithEvents IncludeCoverBox As CheckBox
    Friend WithEvents IncludeAuthorBox As CheckBox
    Friend WithEvents IncludeVersionBox As CheckBox
    Friend WithEvents IncludeApprovalBox As CheckBox
    Friend WithEvents IncludeReferenceBox As CheckBox
    Friend WithEvents IncludeCommentBox As CheckBox
    Friend WithEvents IncludeAttachmentBox As CheckBox
    Friend WithEvents IncludeLinksBox As CheckBox
    Friend WithEvents IncludeFiltersBox As CheckBox
    Friend WithEvents IncludeHistoryBox As CheckBox
    Friend WithEvents IncludeArchiveBox As CheckBox
    Friend WithEvents IncludeDraftBox As CheckBox
    Friend WithEvents IncludeWatermarkBox As CheckBox
    Friend WithEvents IncludeSortBox As CheckBox
    Friend WithEvents IncludeGroupBox As CheckBox
    Friend WithEvents IncludeExportBox As CheckBox
    Friend WithEvents IncludePrintBox As CheckBox
End Class
End Namespace
