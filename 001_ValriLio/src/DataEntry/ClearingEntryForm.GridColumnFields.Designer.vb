Namespace DataEntry
    Partial Class ClearingEntryForm
        Inherits Form

        Friend WithEvents dgCAmount As DataGridViewTextBoxColumn
        Friend WithEvents dgCNetAmt As DataGridViewTextBoxColumn
        Friend WithEvents dgCDueAmt As DataGridViewTextBoxColumn
        Friend WithEvents dgCRemark As DataGridViewTextBoxColumn
        Friend WithEvents dgCCDAmt As DataGridViewTextBoxColumn
        Friend WithEvents dgCRGAmt As DataGridViewTextBoxColumn
        Friend WithEvents dgCRDAmt As DataGridViewTextBoxColumn
        Friend WithEvents dgCBCAmt As DataGridViewTextBoxColumn
        Friend WithEvents dgCCCAmt As DataGridViewTextBoxColumn
        Friend WithEvents dgCPendAmt As DataGridViewTextBoxColumn
        Friend WithEvents dgCAgCommRt As DataGridViewTextBoxColumn
        Friend WithEvents dgCAgComm As DataGridViewTextBoxColumn
        Friend WithEvents dgPAgDed As DataGridViewTextBoxColumn
        Friend WithEvents dgCRGLRNo As DataGridViewTextBoxColumn
        Friend WithEvents dgCRGLRDate As DataGridViewTextBoxColumn
        Friend WithEvents dgCRGTrName As DataGridViewTextBoxColumn
        Friend WithEvents dgCMode As DataGridViewTextBoxColumn
        Friend WithEvents dgBankNm As DataGridViewTextBoxColumn
        Friend WithEvents dgCHqNo As DataGridViewTextBoxColumn
        Friend WithEvents dgCHqDate As DataGridViewTextBoxColumn
        Friend WithEvents dgCInvFlg As DataGridViewTextBoxColumn
        Friend WithEvents dgPClrAmt As DataGridViewTextBoxColumn
        Friend WithEvents dgPPendAmt As DataGridViewTextBoxColumn
        Friend WithEvents dgCSrNo As DataGridViewTextBoxColumn
        Friend WithEvents dgStatus As DataGridViewTextBoxColumn
        Friend WithEvents dgCSupId As DataGridViewTextBoxColumn
        Friend WithEvents dgCCustId As DataGridViewTextBoxColumn
        Friend WithEvents dgBCLink As DataGridViewTextBoxColumn
        Friend WithEvents chkHalf As CheckBox
        Friend WithEvents chkHalf2Copy As CheckBox
        Friend WithEvents dgGFullyClr As DataGridViewCheckBoxColumn
        Friend WithEvents dgInvDate As DataGridViewTextBoxColumn
        Friend WithEvents dgInvNo As DataGridViewTextBoxColumn
        Friend WithEvents dgInvAmt As DataGridViewTextBoxColumn
        Friend WithEvents dgGoodsAmt As DataGridViewTextBoxColumn
        Friend WithEvents dgGCDAmt As DataGridViewTextBoxColumn
        Friend WithEvents dgGRGAmt As DataGridViewTextBoxColumn
        Friend WithEvents dgGRDAmt As DataGridViewTextBoxColumn
        Friend WithEvents dgGBCAmt As DataGridViewTextBoxColumn
        Friend WithEvents dgGComChrg As DataGridViewTextBoxColumn
        Friend WithEvents dgGCLRAmt As DataGridViewTextBoxColumn
        Friend WithEvents dgGOthCLRAmt As DataGridViewTextBoxColumn
        Friend WithEvents dgGNetAmt As DataGridViewTextBoxColumn
        Friend WithEvents dgGPendAmt As DataGridViewTextBoxColumn
        Friend WithEvents dgGComRt As DataGridViewTextBoxColumn
        Friend WithEvents dgGAgCom As DataGridViewTextBoxColumn
        Friend WithEvents dgInvId As DataGridViewTextBoxColumn
        Friend WithEvents dgRGLRDate As DataGridViewTextBoxColumn
        Friend WithEvents dgRGLRNo As DataGridViewTextBoxColumn
        Friend WithEvents dgRGTrName As DataGridViewTextBoxColumn
        Friend WithEvents dgGSrNo As DataGridViewTextBoxColumn
        Friend WithEvents dgHInvDate As DataGridViewTextBoxColumn
        Friend WithEvents dgHInvNo As DataGridViewTextBoxColumn
        Friend WithEvents dgHBType As DataGridViewTextBoxColumn
        Friend WithEvents dgHInvAmt As DataGridViewTextBoxColumn
    End Class
End Namespace
