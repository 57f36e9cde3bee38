Imports myGTOOL.Tools
Imports Newtonsoft.Json
Imports System.Management
Partial Public Class ActivationForm
    Inherits System.Windows.Forms.Form

End Class
