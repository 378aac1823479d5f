''' <summary>
''' Fetches export datasets by running a stored procedure with three parameters: the item key, the
''' current customer ID and the current price list ID. Publication overloads pass SBKey to the
''' MediaType3 procedures, and title overloads pass SBKeyTitle to the MediaType2 procedures. The Asp
''' variants differ only in the procedure name. The customer and price list values are read from
''' shared members at call time, so each result follows whichever customer and price list are
''' current when the method runs. Every overload hands its paired arrays to
''' clsDataAccess.GetDatasetFromStoredProc_FourTables.
''' </summary>
Public Class clsDatasetHelper
    ''' <summary>
    ''' Class constructor.
    ''' </summary>
    Public Sub New()

    End Sub

    Public Data As DataSet

    Public Function GetDatasetForExcel(ByVal objItem As clsPublication) As DataSet

        Dim spName As String = "ExportExcelMediaType3"
        ' Upper bound 2 gives three slots. Names and values are paired by index, so a parameter
        ' added to one array must go at the same index in the other.
        Dim arrParameterValue As Object() = New Object(2) {}
        Dim arrParameterName As String() = New String(2) {}
        arrParameterName(0) = "@Sbkey"
        arrParameterValue(0) = objItem.SBKey
        arrParameterName(1) = "@CustomerID"
        arrParameterValue(1) = clsCustomersFunctions.gcCurrentCustomerID
        arrParameterName(2) = "@PriceList"
        arrParameterValue(2) = clsCustomerPriceLists.gcCurrentItemPriceListID
        Return clsDataAccess.GetDatasetFromStoredProc_FourTables(spName, arrParameterValue, arrParameterName)

    End Function

    ''' <summary>
    ''' Same three parameters as the publication overload, but keyed by the title's SBKeyTitle.
    ''' </summary>
    Public Function GetDatasetForExcel(ByVal objItem As clsTitle) As DataSet
        Dim spName As String = "ExportExcelMediaType2"
        Dim arrParameterValue As Object() = New Object(2) {}
        Dim arrParameterName As String() = New String(2) {}
        arrParameterName(0) = "@Sbkey"
        arrParameterValue(0) = objItem.SBKeyTitle
        arrParameterName(1) = "@CustomerID"
        arrParameterValue(1) = clsCustomersFunctions.gcCurrentCustomerID
        arrParameterName(2) = "@PriceList"
        arrParameterValue(2) = clsCustomerPriceLists.gcCurrentItemPriceListID
        Return clsDataAccess.GetDatasetFromStoredProc_FourTables(spName, arrParameterValue, arrParameterName)

    End Function



    ''' <summary>
    ''' Identical parameters to GetDatasetForExcel for publications; only the stored procedure name
    ''' differs.
    ''' </summary>
    Public Function GetDatasetForExcelAsp(ByVal objItem As clsPublication) As DataSet

        Dim spName As String = "_trk_ExportExcelMediaType3Asp"
        Dim arrParameterValue As Object() = New Object(2) {}
        Dim arrParameterName As String() = New String(2) {}
        arrParameterName(0) = "@Sbkey"
        arrParameterValue(0) = objItem.SBKey
        arrParameterName(1) = "@CustomerID"
        arrParameterValue(1) = clsCustomersFunctions.gcCurrentCustomerID
        arrParameterName(2) = "@PriceList"
        arrParameterValue(2) = clsCustomerPriceLists.gcCurrentItemPriceListID
        Return clsDataAccess.GetDatasetFromStoredProc_FourTables(spName, arrParameterValue, arrParameterName)

    End Function

    Public Function GetDatasetForExcelAsp(ByVal objItem As clsTitle) As DataSet
        Dim spName As String = "_trk_ExportExcelMediaType2Asp"
        Dim arrParameterValue As Object() = New Object(2) {}
        Dim arrParameterName As String() = New String(2) {}
        arrParameterName(0) = "@Sbkey"
        arrParameterValue(0) = objItem.SBKeyTitle
        arrParameterName(1) = "@CustomerID"
        arrParameterValue(1) = clsCustomersFunctions.gcCurrentCustomerID
        arrParameterName(2) = "@PriceList"
        arrParameterValue(2) = clsCustomerPriceLists.gcCurrentItemPriceListID
        Return clsDataAccess.GetDatasetFromStoredProc_FourTables(spName, arrParameterValue, arrParameterName)

    End Function

End Class
