Public Class clsCustomersFunctions
    ''' <summary>
    ''' The customer the reader works for; Guid.Empty until one is chosen.
    ''' </summary>
    Public Shared gcCurrentCustomerID As Guid
End Class
