Namespace Cylaza.Mediware.CAS.Domain
    ''' <summary>
    ''' The purchase and purchase-return accounts (with their CGST, SGST, IGST and cess parts) marked for one
    ''' tax of a store and head office. An account left unset is stored as no account.
    ''' </summary>
    Public Class FLTaxMarking
        Public Property TX_CODE As String
        Public Property TXC_DESC As String
        Public Property mh_code As String
        Public Property st_code As String
        Public Property NACC_CODEPURCHASE As Integer?
        Public Property NACC_CODEPURCHASECGST As Integer?
        Public Property NACC_CODEPURCHASESGST As Integer?
        Public Property NACC_CODEPURCHASEIGST As Integer?
        Public Property NACC_CODEPURCHASECESS As Integer?
        Public Property NACC_CODEPURCHASERET As Integer?
        Public Property NACC_CODEPURCHASERETCGST As Integer?
        Public Property NACC_CODEPURCHASERETSGST As Integer?
        Public Property NACC_CODEPURCHASERETIGST As Integer?
        Public Property NACC_CODEPURCHASERETCESS As Integer?
    End Class
End Namespace
