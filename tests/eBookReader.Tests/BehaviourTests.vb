Imports System.IO
Imports System.Net
Imports eBook_Reader
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid

''' <summary>The reader's own classes, each used as the program uses it.</summary>
Public Class BehaviourTests

    ''' <summary>A group-by row as a grid hands it to a group-by comparer: the value its rows share.</summary>
    Public Class GroupByRow
        ''' <summary>
        ''' Carries only the value the group-by comparer orders rows by.
        ''' </summary>
        Public Property Value As Object
    End Class

    Private Shared Function SizedText() As TextInfo
        ' Starts at 8 pt in a generic sans-serif font, so a filter's change to 14 pt shows up as a
        ' size change while the family stays the same.
        Return New TextInfo With {.Font = New Font(FontFamily.GenericSansSerif, 8)}
    End Function

    Private Shared Function Texts(ByVal nodes As TreeNodeCollection) As String()
        ' Node captions in display order, used to check the sort.
        Return nodes.Cast(Of TreeNode)().Select(Function(node) node.Text).ToArray()
    End Function

    <Fact>
    Public Sub MainFormScalesFromItsPanelsAndGrid()
        Using form As New MainForm()
            ' The comments' examples: 400 high at 20 with padding 10 under a top panel of 50 leaves
            ' 320, at 10 pt that is 32; 900 of columns over 400 visible gives 3.
            form.ContentPanel.Bounds = New Rectangle(0, 20, 600, 400)
            form.ContentPanel.Padding = New Padding(0, 0, 0, 10)
            form.TopPanel.Height = 50
            form.BookGrid.DisplayLayout.Override.RowAreaAppearance.FontData.SizeInPoints = 10
            form.BookGrid.Size = New Size(400, 300)
            ' Three columns of 300 make the 900 of column width.
            For Each name As String In {"Title", "Author", "Edition"}
                form.BookGrid.Columns.Add(name, name)
                form.BookGrid.Columns(name).Width = 300
            Next
            Assert.Equal(32.0F, form.ScaleX)
            Assert.Equal(3.0F, form.ScaleY)
        End Using
    End Sub

    <Fact>
    Public Sub BrowseFoldersReturnsThePathTyped()
        Using browse As New frmBrowseFolders()
            ' Typing the path is enough to set _sReturnPath; no button is pressed.
            browse.PathTextBox.Text = "/books/new"
            Assert.Equal("/books/new", browse._sReturnPath)
        End Using
    End Sub

    <Fact>
    Public Sub TreeNodeComparerSortsATreeInItsDirection()
        Dim comparer As New TreeNodeComparer()
        Using tree As New Infragistics.Win.UltraWinTree.UltraTree()
            For Each text As String In {"beta", "Alpha", "gamma"}
                tree.Nodes.Add(text)
            Next
            ' Assigning the sorter sorts the nodes at once. After the direction changes, Sort must
            ' be called again before the order changes.
            tree.TreeViewNodeSorter = comparer
            Assert.Equal({"Alpha", "beta", "gamma"}, Texts(tree.Nodes))
            comparer.CurrentSortOrder = TreeNodeComparer.SortDirection.Descending
            tree.Sort()
            Assert.Equal({"gamma", "beta", "Alpha"}, Texts(tree.Nodes))
        End Using
    End Sub

    <Fact>
    Public Sub GroupByValueComparerOrdersGroupsByTheirValues()
        ' The years are boxed as Object in Value, as a grid supplies them.
        Dim rows() As GroupByRow = {New GroupByRow With {.Value = 2007}, New GroupByRow With {.Value = 1998}, New GroupByRow With {.Value = 2003}}
        Array.Sort(rows, New GroupByValueComparer())
        Assert.Equal({1998, 2003, 2007}, rows.Select(Function(row) CInt(row.Value)).ToArray())
    End Sub

    <Fact>
    Public Sub ComboCreationFilterSizesComboTextAndTheRowAroundAnEditor()
        Dim filter As New clsUltraComboCreationFilter(14)
        ' The filter is built with 14, the size every sized element below is expected to take.
        Dim combo As New ComboBoxUIElement With {.SizingInfo = SizedText()}
        Dim row As New RowUIElement With {.SizingInfo = SizedText()}
        ' The editor's own SizingInfo is a BorderInfo, so only the text-sized row two levels up
        ' takes the new font.
        Dim editor As New EditorWithComboUIElement With {.SizingInfo = New BorderInfo(), .ContainingElement = New UIElement With {.ContainingElement = row}}
        ' False leaves the grid to build the default children; the filter only changes sizing.
        Assert.False(filter.BeforeCreateChildElements(combo))
        Assert.False(filter.BeforeCreateChildElements(editor))
        For Each sized As TextInfo In {combo.SizingInfo, row.SizingInfo}
            Assert.Equal(14.0F, sized.Font.SizeInPoints)
            Assert.Equal(FontFamily.GenericSansSerif.Name, sized.Font.Name)
        Next
    End Sub

    <Fact>
    Public Sub ComboCreationFilterSizesTheCellOrColumnAroundAnEditor()
        Dim filter As New clsUltraComboCreationFilter(14)
        Dim cell As New CellUIElement With {.SizingInfo = SizedText()}
        ' A cell two levels above the editor gets the 14 pt font directly.
        filter.BeforeCreateChildElements(New EditorWithComboUIElement With {.SizingInfo = New BorderInfo(), .ContainingElement = New UIElement With {.ContainingElement = cell}})
        Assert.Equal(14.0F, DirectCast(cell.SizingInfo, TextInfo).Font.SizeInPoints)
        ' A column header three or four elements up: the column's cells take the size.
        For depth As Integer = 3 To 4
            Dim header As New ColumnHeaderUIElement With {.SizingInfo = SizedText(), .Column = New UltraGridColumn()}
            Dim around As UIElement = header
            For level As Integer = 1 To depth - 1
                around = New UIElement With {.ContainingElement = around}
            Next
            filter.BeforeCreateChildElements(New EditorWithComboUIElement With {.SizingInfo = New BorderInfo(), .ContainingElement = around})
            Assert.Equal(14.0F, header.Column.CellAppearance.FontData.SizeInPoints)
        Next
    End Sub

    <Fact>
    Public Sub LabelCreationFilterTurnsTheLabelText()
        Dim orientation As New TextOrientationInfo()
        Dim text As New Infragistics.Win.UltraWinLabel.TextUIElement()
        Assert.False(New clsUltraLabelCreationFilter(orientation).BeforeCreateChildElements(text))
        ' The element holds the same orientation object the filter was given, not a copy.
        Assert.Same(orientation, text.TextOrientation)
    End Sub

    <Fact>
    Public Sub DownloaderSpeedIsTheAverageKilobytesPerSecondSinceItsStart()
        ' The clock starts before the downloader, so its elapsed time is at least the
        ' downloader's. The speed, in kilobytes per second, is then at least 1000 over that time,
        ' and at most 2000, because at least 0.5 s has passed. For example, 0.6 s gives a lower
        ' bound of 1666.
        Dim clock As Stopwatch = Stopwatch.StartNew()
        Dim downloader As New FileDownloader()
        Threading.Thread.Sleep(500)
        downloader.CurrentSize = 1000 * 1024
        Dim speed As Integer = downloader.Speed
        Assert.InRange(speed, CInt(Math.Floor(1000 / clock.Elapsed.TotalSeconds)), 2000)
    End Sub

    <Fact>
    Public Sub PercentDoneKeepsZeroToHundredAndRefusesTheRest()
        Dim progress As New DownloadEventArgs()
        progress.PercentDone = 100
        ' An out-of-range value throws and leaves the previous 100 in place.
        Assert.Throws(Of ArgumentOutOfRangeException)(Sub() progress.PercentDone = 101)
        Assert.Equal(100, progress.PercentDone)
    End Sub

    <Fact>
    Public Sub ConnectionIsCompleteOnceItsResponseIsSet()
        Dim file As String = Path.GetTempFileName()
        Dim connection As New DownloadConnection()
        Assert.False(connection.IsComplete)
        ' A file URI yields a response for the temporary file. IsComplete follows whether Response
        ' is set, so clearing it makes the connection incomplete again.
        Using response As WebResponse = WebRequest.Create(New Uri(file)).GetResponse()
            connection.Response = response
            Assert.True(connection.IsComplete)
        End Using
        connection.Response = Nothing
        Assert.Null(connection.Response)
        Assert.False(connection.IsComplete)
        IO.File.Delete(file)
    End Sub

    <Fact>
    Public Sub PrintOffsetIsListedForKnownCodesAndMinusOneElse()
        ' 172 has a listed offset; 168 does not and gets -1.
        Assert.Equal(-56, clsPrintDialog.ComputeOffset(172))
        Assert.Equal(-1, clsPrintDialog.ComputeOffset(168))
    End Sub

    <Fact>
    Public Sub ProgressBarIndicatorMovesItsBar()
        Using bar As New ProgressBar()
            Dim indicator As Gma.CodeCloud.Controls.TextAnalyses.Extractors.IProgressIndicator = New ProgressBarIndicator(bar)
            ' Maximum goes first because a ProgressBar rejects a Value above its Maximum; the
            ' default Maximum of 100 would allow 25 anyway.
            indicator.Maximum = 40
            indicator.Value = 25
            Assert.Equal({40, 25}, {bar.Maximum, bar.Value})
        End Using
    End Sub
End Class
