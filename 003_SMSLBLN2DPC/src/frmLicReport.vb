''' <summary>
''' Holds instance state only: private fields for this class's own use, plus Friend fields and
''' auto-implemented properties that any code in the same assembly can set and read.
''' </summary>
Public Class frmLicReport
    Dim strMachName As String
    Dim strUserName As String
    Dim lngReportID As Integer
    Dim strExeFileName As String
    Dim strWzName As String
    Dim strAlrt28 As String
    Dim strInActvDays As String
    Dim strLickey As String
    Dim strRgDt As String
    Dim strLicType As String
    Dim dtStrtDate As Date
    Dim dtEndDate As Date
    Dim iDaysDiff As Integer
    Dim lngActvDt As Integer
    Dim lngExpyDt As Integer
    Dim bCntn As Boolean
    Dim bCanExit As Boolean
    Dim blnShowAllRcrds As Boolean
    Dim blnSlctAll As Boolean
    Dim cNetProtctn As clsNetworkProtection
    ''' <summary>
    ''' A non-generic SortedList keeps its entries ordered by key and rejects duplicate keys; it
    ''' stays Nothing until something assigns it.
    ''' </summary>
    Friend _sortedLookup As Collections.SortedList
    Dim rpt As DataSet

    ''' <summary>
    ''' Until set, these auto-properties hold their type's default: Nothing for strings, 0 for
    ''' integers, False for booleans, and Date.MinValue for FromDate.
    ''' </summary>
    Friend Property CustomerFilter As String
    Friend Property ProductFilter As String
    Friend Property LicenseKey As String
    Friend Property PageSize As Integer
    Friend Property SortField As String
    Friend Property SortOrder As String
    Friend Property StatusFilter As String
    Friend Property ReportNote As String
    Friend Property FromDate As Date
    Friend Property RecordCount As Integer
    Friend Property IsLoaded As Boolean
End Class
