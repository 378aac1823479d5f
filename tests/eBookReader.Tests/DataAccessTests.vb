''' <summary>
''' The Excel export data through clsDatasetHelper, on the MariaDB database that .ci/run loads from
''' 002_eBookReader/src/Database (schema.sql and seed.sql).
''' </summary>
Public Class DataAccessTests

    ''' <summary>
    ''' Fixed keys that match the seeded customer and price-list rows: c1 and c2 are the two
    ''' customers, a1 and a2 the two price lists.
    ''' </summary>
    Private Shared ReadOnly Northern As New Guid("00000000-0000-0000-0000-0000000000c1")
    Private Shared ReadOnly Southern As New Guid("00000000-0000-0000-0000-0000000000c2")
    Private Shared ReadOnly ListOne As New Guid("00000000-0000-0000-0000-0000000000a1")
    Private Shared ReadOnly ListTwo As New Guid("00000000-0000-0000-0000-0000000000a2")

    Private ReadOnly helper As New eBook_Reader.clsDatasetHelper()
    ''' <summary>
    ''' Key 101 is the seeded publication and 201 the seeded title, which decide which export
    ''' procedure each overload calls.
    ''' </summary>
    Private ReadOnly publication As New eBook_Reader.clsPublication With {.SBKey = 101}
    Private ReadOnly title As New eBook_Reader.clsTitle With {.SBKeyTitle = 201}

    ''' <summary>
    ''' Sets the shared current customer and price list that every export reads, so tests that
    ''' change them affect each other.
    ''' </summary>
    Private Shared Sub MakeCurrent(ByVal customer As Guid, ByVal priceList As Guid)
        eBook_Reader.clsCustomersFunctions.gcCurrentCustomerID = customer
        eBook_Reader.clsCustomerPriceLists.gcCurrentItemPriceListID = priceList
    End Sub

    ''' <summary>Runs an export and returns the stored procedures it called beside its data.</summary>
    Private Shared Function Export(ByVal run As Func(Of DataSet), ByRef procedures As List(Of String)) As DataSet
        ' Collects the stored-procedure name tag from each MySqlConnector activity that stops
        ' during run. AllData sampling makes sure tags are recorded, and disposing the listener
        ' stops collection before the names are handed back.
        Dim called As New List(Of String)
        Using listener As New ActivityListener()
            listener.ShouldListenTo = Function(source) source.Name = "MySqlConnector"
            listener.Sample = Function(ByRef options As ActivityCreationOptions(Of ActivityContext)) ActivitySamplingResult.AllData
            listener.ActivityStopped = Sub(activity) called.AddRange(From tag In activity.TagObjects Where tag.Key = "db.stored_procedure.name" Select CStr(tag.Value))
            ActivitySource.AddActivityListener(listener)
            Export = run()
        End Using
        procedures = called
    End Function

    ''' <summary>The four tables as rows of "column=value" text, table by table.</summary>
    Private Shared Function Rows(ByVal data As DataSet) As String()
        ' Tables are separated by " | " within each string, and columns become name=value pairs
        ' joined by commas. InvariantCulture keeps decimals such as 30.00 the same on any machine.
        Return (From table As DataTable In data.Tables
                Select String.Join(" | ", From row As DataRow In table.Rows
                                          Select String.Join(",", From column As DataColumn In table.Columns
                                                                  Select column.ColumnName & "=" & Convert.ToString(row(column), Globalization.CultureInfo.InvariantCulture)))).ToArray()
    End Function

    <Fact>
    Public Sub EachExportRunsItsOwnProcedureForTheCurrentCustomerAndPriceList()
        MakeCurrent(Southern, ListTwo)
        Dim exports As New Dictionary(Of String, Func(Of DataSet)) From {
            {"ExportExcelMediaType3", Function() helper.GetDatasetForExcel(publication)},
            {"ExportExcelMediaType2", Function() helper.GetDatasetForExcel(title)},
            {"_trk_ExportExcelMediaType3Asp", Function() helper.GetDatasetForExcelAsp(publication)},
            {"_trk_ExportExcelMediaType2Asp", Function() helper.GetDatasetForExcelAsp(title)}}
        ' Southern's 10 percent discount on list two gives 27.00 from 30.00 and 13.50 from 15.00.
        Dim expected As New Dictionary(Of Integer, String()) From {
            {101, {"SBKey=101,Title=Building Regulations Handbook",
                   "SBKey=101,PriceListID=" & ListTwo.ToString() & ",Price=30.00",
                   "CustomerID=" & Southern.ToString() & ",CustomerName=Southern College,DiscountPercent=10.00",
                   "SBKey=101,CustomerID=" & Southern.ToString() & ",PriceListID=" & ListTwo.ToString() & ",CustomerPrice=27.00"}},
            {201, {"SBKey=201,Title=Fire Safety Guide",
                   "SBKey=201,PriceListID=" & ListTwo.ToString() & ",Price=15.00",
                   "CustomerID=" & Southern.ToString() & ",CustomerName=Southern College,DiscountPercent=10.00",
                   "SBKey=201,CustomerID=" & Southern.ToString() & ",PriceListID=" & ListTwo.ToString() & ",CustomerPrice=13.50"}}}

        For Each procedure In exports
            Dim called As List(Of String) = Nothing
            Dim data As DataSet = Export(procedure.Value, called)
            ' Each export must call exactly one procedure, the one it is keyed by.
            Assert.Equal(procedure.Key, Assert.Single(called))
            ' Exports named MediaType3 use the publication key 101; the others use the title key
            ' 201.
            Assert.Equal(expected(If(procedure.Key.Contains("MediaType3"), 101, 201)), Rows(data))
        Next
    End Sub

    <Fact>
    Public Sub OtherCurrentValuesChangeTheRowsAndAnUnknownKeyGivesEmptyTables()
        MakeCurrent(Northern, ListOne)
        Dim data As DataSet = helper.GetDatasetForExcel(publication)
        ' The fourth table is the customer price, which is 40.00 for Northern on list one.
        Assert.Equal("SBKey=101,CustomerID=" & Northern.ToString() & ",PriceListID=" & ListOne.ToString() & ",CustomerPrice=40.00", Rows(data)(3))

        ' An unknown key still gives all four tables, each with no rows.
        data = helper.GetDatasetForExcel(New eBook_Reader.clsTitle With {.SBKeyTitle = 999})
        Assert.Equal(4, data.Tables.Count)
        Assert.All(data.Tables.Cast(Of DataTable)(), Sub(table) Assert.Empty(table.Rows))
    End Sub
End Class
