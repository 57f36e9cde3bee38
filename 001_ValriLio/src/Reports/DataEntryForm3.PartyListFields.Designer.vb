Imports mySWTOOL.melraRel

Namespace Reports
Partial Class DataEntryForm3
    Inherits System.Windows.Forms.Form

    Friend WithEvents _partyListPanel As PanelGridList
    Friend WithEvents _captionLabel As Label
End Class
End Namespace
