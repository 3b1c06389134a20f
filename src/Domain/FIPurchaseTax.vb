Namespace Cylaza.Mediware.CAS.Domain
    ''' <summary>
    ''' The purchase and purchase-return accounts marked for one item category of a store and head office.
    ''' An account left unset is stored as no account.
    ''' </summary>
    Public Class FIPurchaseTax
        Public Property st_name As String
        Public Property mc_code As String
        Public Property st_acc As Integer?
        Public Property stn_retac As Integer?
        Public Property mh_code As String
        Public Property st_code As String
    End Class
End Namespace
