Public Class clsCustomerPriceLists
    ''' <summary>
    ''' The price list of the current customer's items; Guid.Empty until one is chosen.
    ''' </summary>
    Public Shared gcCurrentItemPriceListID As Guid
End Class
