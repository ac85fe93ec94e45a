Namespace Cylaza.Mediware.CAS.Domain
    ''' <summary>
    ''' The decision on one medicine request: status Y approved, P pending or N rejected, with its
    ''' cancel flag and the sub brand (item code) to store.
    ''' </summary>
    Public Class MedApprove
        Public Property NRN_SLNO As Integer
        Public Property SubBrand As String
        Public Property SrcStatus As String
        Public Property Srccancel As String
    End Class
End Namespace
