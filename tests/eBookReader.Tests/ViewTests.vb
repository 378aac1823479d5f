Imports System.Reflection
Imports eBook_Reader
Imports Infragistics.Win.UltraWinToolbars

''' <summary>The reader's views as it uses them: placed on a shown form, clicked, ticked, resized and dragged over.</summary>
Public Class ViewTests
    Implements IDisposable

    ''' <summary>
    ''' A fresh form per test instance; xUnit calls Dispose after each test, so no view outlives its
    ''' test.
    ''' </summary>
    Private ReadOnly host As New Form()
    ''' <summary>
    ''' Records events as "EventName:SenderName" strings in the order they were raised, so a test
    ''' can check both the order and the sender of each event.
    ''' </summary>
    Private ReadOnly raised As New List(Of String)

    Public Sub Dispose() Implements IDisposable.Dispose
        host.Dispose()
        ' Mono takes the closed windows off the display as it next handles messages.
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Showing the host runs the view's Load and layout handlers, which several tests depend on;
    ''' the same view is returned so a test can create and show it in one expression.
    ''' </summary>
    Private Function Shown(Of T As Control)(ByVal view As T) As T
        host.Controls.Add(view)
        host.Show()
        Return view
    End Function

    ''' <summary>Raises a protected On... event method, as the window's own message handling does.</summary>
    Private Shared Sub Raise(ByVal target As Object, ByVal method As String, ByVal e As EventArgs)
        ' The method is looked up by name and by the runtime type of e among non-public instance
        ' methods; if nothing matches, GetMethod returns Nothing and Invoke fails with a
        ' NullReferenceException.
        target.GetType().GetMethod(method, BindingFlags.Instance Or BindingFlags.NonPublic, Nothing, New Type() {e.GetType()}, Nothing).Invoke(target, New Object() {e})
    End Sub

    <Fact>
    Public Sub WaitFormTicksTheBarRoundToProgressValue()
        Using wait As New frmWait()
            wait.ProgressValue = 3
            wait.Show()
            Dim seen As New List(Of Integer)
            Dim waited As Stopwatch = Stopwatch.StartNew()
            ' Runs until four distinct bar values have been seen, or gives up after ten seconds so
            ' a stalled timer fails the assertion instead of hanging the test.
            While seen.Count < 4 AndAlso waited.Elapsed.TotalSeconds < 10
                Application.DoEvents()
                ' A value is recorded only when it differs from the last one recorded, and the
                ' first is compared with 0, so the bar's starting 0 is never recorded; with
                ' ProgressValue 3 the bar counts 1, 2, 3 and then wraps to 1.
                If wait.ProgressIndicator.Value <> If(seen.Count = 0, 0, seen(seen.Count - 1)) Then seen.Add(wait.ProgressIndicator.Value)
                ' Gives the form's timer time to tick between message pumps.
                Threading.Thread.Sleep(5)
            End While

            Assert.Equal(New Integer() {1, 2, 3, 1}, seen)
            Assert.Equal(3, wait.ProgressIndicator.Maximum)
            Assert.Equal("Loading previous eBooks...", wait.StatusLabel.Text)
        End Using
    End Sub

    <Fact>
    Public Sub AnyAssignmentToAllowCancelStopsTheWaitFormsTimer()
        ' Both values are tried because the setter stops the timer whatever value it is given.
        For Each allow As Boolean In New Boolean() {True, False}
            Using wait As New frmWait()
                ' The timer is already running straight after construction, before the form is
                ' ever shown.
                Assert.True(wait.PollTimer.Enabled)
                wait.AllowCancel = allow
                Assert.False(wait.PollTimer.Enabled)
            End Using
        Next
    End Sub

    <Fact>
    Public Sub ClicksOnTheMaximisedPanelAskToMaximiseIt()
        Dim panel = Shown(New PanelMaximised())
        Dim senders As New List(Of Object)
        AddHandler panel.MaximiseRequested, Sub(s, e) senders.Add(s)
        panel.MinimiseButton.PerformClick()
        ' Together with the minimise button these make five clicks, and each one must report the
        ' panel itself as sender.
        For Each clicked As Control In New Control() {panel, panel.OverlayPanel, panel.GridPanel, panel.LeftPanel}
            Raise(clicked, "OnClick", EventArgs.Empty)
        Next

        Assert.Equal(New Object() {panel, panel, panel, panel, panel}, senders)
    End Sub

    <Fact>
    Public Sub ShareAsksToMaximiseThenToClose()
        Dim panel = Shown(New PanelMaximised())
        AddHandler panel.MaximiseRequested, Sub(s, e) raised.Add("MaximiseRequested:" & CType(s, Control).Name)
        AddHandler panel.CloseRequested, Sub(s, e) raised.Add("CloseRequested:" & CType(s, Control).Name)
        panel.ShareButton.PerformClick()

        ' Share first asks to maximise with the button as sender, then asks to close with the
        ' panel as sender.
        Assert.Equal(New String() {"MaximiseRequested:ShareButton", "CloseRequested:PanelMaximised"}, raised)
    End Sub

    <Fact>
    Public Sub LoadingTheMaximisedPanelClearsItsText()
        ' The text is set before the panel is shown, so only Load can have cleared it.
        Dim panel As New PanelMaximised()
        panel.BodyText.Text = "left over"
        Shown(panel)

        Assert.Equal("", panel.BodyText.Text)
    End Sub

    <Fact>
    Public Sub ResizingTheMaximisedPanelPlacesItsHeaderButtonsAndColoursTheTitle()
        Dim panel = Shown(New PanelMaximised())
        Dim minimise As Control = panel.MinimiseButton
        ' The header spans the panel; the buttons' own widths are read, as Mono's font metrics scale the designed 30.
        panel.AllowRestore = True
        panel.Width = 500
        ' At width 500, a 30-pixel minimise button sits at (470, 0) and a 30-pixel restore button
        ' just left of it at (440, 0).
        Assert.Equal(New Point(500 - minimise.Width, 0), minimise.Location)
        Assert.Equal(New Point(minimise.Left - panel.RestoreButton.Width, 0), panel.RestoreButton.Location)
        ' With restore allowed, the title is transparent and uses the menu label colour as its
        ' text colour.
        Assert.Equal(Color.Transparent, panel.TitleLabel.BackColor)
        Assert.Equal(eMenuLabelBackGroundColour, panel.TitleLabel.ForeColor)

        panel.AllowRestore = False
        panel.Width = 300
        Assert.Equal(New Point(300 - minimise.Width, 0), minimise.Location)
        Assert.Equal(New Point(minimise.Left - panel.RestoreButton.Width, 0), panel.RestoreButton.Location)
        ' With restore off, the title takes the toolbar background colour instead.
        Assert.Equal(eMenuToolbarBackGroundColour, panel.TitleLabel.BackColor)
    End Sub

    <Fact>
    Public Sub EveryMainToolTakesTheLineToolsWidthOnLoadAndAfterASizeChange()
        Dim panel As New PanelNormal()
        Dim line As ToolBase = panel.ToolbarsManager.Tools("lbLine")
        Dim tools As ToolsCollection = panel.ToolbarsManager.Toolbars("tlbMain").Tools
        Assert.NotEmpty(tools)

        ' The width is set before the panel is shown, so the first assertion shows it was copied
        ' on load.
        line.SharedProps.Width = 30
        Shown(panel)
        Assert.All(tools, Sub(tool) Assert.Equal({30, 30}, {tool.SharedProps.Width, CType(tool, ButtonToolBase).Appearance.Height}))

        line.SharedProps.Width = 40
        ' Changing the height raises the size change, which must copy the new 40 to each main
        ' tool's width and to its appearance height.
        panel.Height += 10
        Assert.All(tools, Sub(tool) Assert.Equal({40, 40}, {tool.SharedProps.Width, CType(tool, ButtonToolBase).Appearance.Height}))
    End Sub

    <Fact>
    Public Sub ThumbnailClicksAndToolDropDownsAreHandedOnAsToolDropdownOpening()
        Dim panel = Shown(New PanelNormal())
        Dim opened As New List(Of BeforeToolDropdownEventArgs)
        ' Both sources arrive with Nothing as sender and with a Tool of Nothing, even though the
        ' dropdown came from the first main tool.
        AddHandler panel.ToolDropdownOpening, Sub(s, e)
                                                  Assert.Null(s)
                                                  opened.Add(e)
                                              End Sub
        Raise(panel.Thumbnail, "OnClick", EventArgs.Empty)
        Raise(panel.ToolbarsManager, "OnBeforeToolDropdown", New BeforeToolDropdownEventArgs(panel.ToolbarsManager.Toolbars("tlbMain").Tools(0)))

        Assert.Equal(2, opened.Count)
        Assert.All(opened, Sub(e) Assert.Null(e.Tool))
    End Sub

    <Fact>
    Public Sub StatusLabelReportsClicksAndTakesThePanelColourOnHoverAndLeave()
        Dim panel = Shown(New PanelNormal())
        AddHandler panel.ItemClicked, Sub(s, e) raised.Add("ItemClicked:" & CType(s, Control).Name)
        Raise(panel.StatusLabel, "OnClick", EventArgs.Empty)
        Assert.Equal(New String() {"ItemClicked:StatusLabel"}, raised)

        ' ForeColor is reset to black before each event, so hover and leave are each shown to set
        ' the panel colour independently.
        For Each method As String In New String() {"OnMouseHover", "OnMouseLeave"}
            panel.StatusLabel.ForeColor = Color.Black
            Raise(panel.StatusLabel, method, EventArgs.Empty)
            Assert.Equal(gcolourCurrentPanel, panel.StatusLabel.ForeColor)
        Next
    End Sub

    <Fact>
    Public Sub AFileDraggedOverThePanelIsCopiedOtherDataKeepsItsEffect()
        Dim panel = Shown(New PanelNormal())
        Assert.True(panel.AllowDrop)
        ' The arguments are data, key state, x, y, allowed effects and starting effect; the path
        ' is only carried in the data and never opened.
        Dim file As New DragEventArgs(New DataObject(DataFormats.FileDrop, New String() {"/tmp/book.pdf"}), 0, 0, 0, DragDropEffects.All, DragDropEffects.None)
        Raise(panel, "OnDragEnter", file)
        Assert.Equal(DragDropEffects.Copy, file.Effect)

        ' Text data leaves the starting Move effect untouched, while file data was switched to
        ' Copy.
        Dim text As New DragEventArgs(New DataObject(DataFormats.Text, "a title"), 0, 0, 0, DragDropEffects.All, DragDropEffects.Move)
        Raise(panel, "OnDragEnter", text)
        Assert.Equal(DragDropEffects.Move, text.Effect)
    End Sub

    <Fact>
    Public Sub ShowToolbarShowsOrHidesTheToolbarAndLeavesTheDocumentUnloaded()
        Using viewer As New frmViewer()
            ' A fresh panel is assigned and added to the form so that its visibility can be
            ' observed.
            viewer.ToolbarPanel = New Panel()
            viewer.Controls.Add(viewer.ToolbarPanel)
            ' A control reports Visible as True only while its parent form is shown, so the form
            ' must be shown first.
            viewer.Show()
            viewer.ShowToolbar = False
            Assert.False(viewer.ToolbarPanel.Visible)
            viewer.ShowToolbar = True
            Assert.True(viewer.ToolbarPanel.Visible)
            Assert.False(viewer.IsDocumentLoaded)
        End Using
    End Sub

    <Fact>
    Public Sub OpenButtonEndsTheApplication()
        ' The panel's form runs its own message loop on a thread of its own, so that the wait form the
        ' click makes (its timer running, never shown) goes with that thread's messages.
        Dim ended As Boolean
        Dim program As New Threading.Thread(Sub()
                                                Using form As New Form()
                                                    Dim panel As New PanelNormal()
                                                    form.Controls.Add(panel)
                                                    AddHandler form.Shown, Sub(s, e) panel.OpenButton.PerformClick()
                                                    Application.Run(form)
                                                    ' Set only once Application.Run returns, that is,
                                                    ' once the click has ended the thread's message
                                                    ' loop.
                                                    ended = True
                                                End Using
                                            End Sub)
        ' A background thread cannot keep the test process alive if the loop never ends.
        program.IsBackground = True
        program.Start()

        ' Waits up to ten seconds; both a timeout and an unfinished Run fail with the given
        ' message.
        Assert.True(program.Join(10000) AndAlso ended, "the application's message loop kept running")
    End Sub

    <Fact>
    Public Sub CheckButtonPropertiesReadAndWriteItsInnerControls()
        Dim check = Shown(New eBook_Reader.ctlCustomCheckButton())
        check.IsChecked = True
        ' IsChecked writes through to the inner check editor, and each click on the editor flips
        ' the value that IsChecked reads back.
        Assert.True(check.CheckEditor.Checked)
        Raise(check.CheckEditor, "OnClick", EventArgs.Empty)
        Assert.False(check.IsChecked)
        Raise(check.CheckEditor, "OnClick", EventArgs.Empty)
        Assert.True(check.IsChecked)

        ' TextColour writes to the button's ForeColor and reads the button's appearance ForeColor,
        ' so it reflects changes made directly to the button.
        check.TextColour = Color.Red
        Assert.Equal(Color.Red, check.ButtonControl.ForeColor)
        check.ButtonControl.Appearance.ForeColor = Color.Blue
        Assert.Equal(Color.Blue, check.TextColour)

        ' ButtonStyle forwards to the inner button in both directions.
        check.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Flat
        Assert.Equal(Infragistics.Win.UIElementButtonStyle.Flat, check.ButtonControl.ButtonStyle)
        check.ButtonControl.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Borderless
        Assert.Equal(Infragistics.Win.UIElementButtonStyle.Borderless, check.ButtonStyle)
    End Sub
End Class
