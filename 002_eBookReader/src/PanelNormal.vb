' Forwards user actions on a toolbar panel to its host as events rather than handling them. A
' status label click becomes ItemClicked with the label as sender. A thumbnail click and the
' toolbar manager's BeforeToolDropdown both raise ToolDropdownOpening with a Nothing sender and
' fresh, empty arguments. FixToolbar sizes every tool on the tlbMain toolbar from the lbLine tool,
' and it runs at load and on each resize. Dragged files are accepted as a copy.
Imports System.Windows.Forms
Imports L_Resources
Imports L_Functions
''' <summary>
''' Collapsed panel with toolbar and buttons. Thumbnail clicks and toolbar drop-downs are passed
''' outward through ToolDropdownOpening.
''' </summary>
Public Class PanelNormal

    Friend Delegate Sub RenameRequestedHandler(ByVal newValue As String, ByVal sPrevTag As String)
    Friend Delegate Sub ItemClickedHandler(ByVal sender As Object, ByVal e As EventArgs)
    Friend Delegate Sub ToolDropdownHandler(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.BeforeToolDropdownEventArgs)

    Friend Event RenameRequested As RenameRequestedHandler
    Friend Event ItemClicked As ItemClickedHandler
    Friend Event ToolDropdownOpening As ToolDropdownHandler


    Private mblnIsMaxed As Boolean = False
    Private mblnAllowEditing As Boolean = False
    Private mbMenuClicked As Boolean = False


    Private Sub StatusLabel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles StatusLabel.Click

        RaiseEvent ItemClicked(StatusLabel, e)

    End Sub
    ''' <summary>
    ''' Application.Exit asks every message loop to end and closes the application's open forms once
    ''' this handler returns.
    ''' </summary>
    Private Sub OpenButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenButton.Click
        Dim startwait As New frmWait
        Application.Exit()
    End Sub

    Private Sub PrintButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintButton.Click

    End Sub

    ''' <summary>
    ''' Listeners get a Nothing sender and arguments built around a Nothing tool, so they must not
    ''' dereference either one.
    ''' </summary>
    Private Sub Thumbnail_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Thumbnail.Click
        RaiseEvent ToolDropdownOpening(Nothing, New Infragistics.Win.UltraWinToolbars.BeforeToolDropdownEventArgs(Nothing))

    End Sub


    ''' <summary>
    ''' Both branches, and the leave handler as well, apply gcolourCurrentPanel through ChangeFont.
    ''' The label therefore looks the same whether or not mbMenuClicked is set.
    ''' </summary>
    Private Sub StatusLabel_MouseHover(ByVal sender As Object, ByVal e As EventArgs) Handles StatusLabel.MouseHover
        If Not mbMenuClicked Then
            ChangeFont(StatusLabel, gcolourCurrentPanel)
        Else
            ChangeFont(StatusLabel, gcolourCurrentPanel)
        End If
    End Sub

    Private Sub StatusLabel_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles StatusLabel.MouseLeave
        ChangeFont(StatusLabel, gcolourCurrentPanel)
    End Sub

    ''' <summary>
    ''' This handler has no Handles clause and uses the Infragistics UIElementEventArgs signature.
    ''' It runs only when attached to an element event elsewhere.
    ''' </summary>
    Private Sub Thumbnail_MouseHover(ByVal sender As Object, ByVal e As Infragistics.Win.UIElementEventArgs)
        Thumbnail.Enabled = True
        Me.Cursor = Cursors.Hand
    End Sub

    Private Sub Thumbnail_MouseLeave(ByVal sender As Object, ByVal e As Infragistics.Win.UIElementEventArgs)
        Thumbnail.Enabled = True
    End Sub


    Private Sub OpenButton_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenButton.MouseHover
        OpenButton.Cursor = Cursors.Hand
    End Sub

    Private Sub PrintButton_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintButton.MouseHover
        PrintButton.Cursor = Cursors.Hand
    End Sub

    Private Sub SaveButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveButton.Click

    End Sub

    Private Sub SaveButton_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveButton.MouseHover
        SaveButton.Cursor = Cursors.Hand
    End Sub

    Private Sub ToolbarsManager_BeforeToolDropdown(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinToolbars.BeforeToolDropdownEventArgs) Handles ToolbarsManager.BeforeToolDropdown
        ' The incoming arguments are discarded and replaced with empty ones, so listeners get the
        ' same values as from a thumbnail click.
        RaiseEvent ToolDropdownOpening(Nothing, New Infragistics.Win.UltraWinToolbars.BeforeToolDropdownEventArgs(Nothing))
    End Sub

    Friend WriteOnly Property AllowEditing() As Boolean
        Set(ByVal value As Boolean)
            mblnAllowEditing = value
        End Set
    End Property

    Private Sub PanelNormal_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Sizes the tools before the panel is first displayed; the resize handler repeats this on
        ' each later size change.
        FixToolbar()

        Me.BackColor = eMenuToolbarBackGroundColour
    End Sub

    ''' <summary>
    ''' Both locals are read from the lbLine tool's SharedProps.Width. With lbLine 80 wide, every
    ''' tool on tlbMain gets width 80 and appearance height 80.
    ''' </summary>
    Private Sub FixToolbar()
        Dim width As Integer = ToolbarsManager.Toolbars("tlbMain").ToolbarsManager.Tools("lbLine").SharedProps.Width
        Dim height As Integer = ToolbarsManager.Toolbars("tlbMain").ToolbarsManager.Tools("lbLine").SharedProps.Width

        ' For Each casts each tool to ButtonToolBase, so a tool of any other type on tlbMain
        ' throws InvalidCastException here.
        For Each li As Infragistics.Win.UltraWinToolbars.ButtonToolBase In ToolbarsManager.Toolbars("tlbMain").Tools
            li.SharedProps.Width = width
            li.Appearance.Height = height
        Next
    End Sub


    ''' <summary>
    ''' Only file-drop data gets the Copy effect; anything else keeps the default None effect and
    ''' shows the no-drop cursor. This event only fires when AllowDrop is True.
    ''' </summary>
    Private Sub PanelNormal_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles MyBase.DragEnter
        If (e.Data.GetDataPresent(DataFormats.FileDrop)) Then
            e.Effect = DragDropEffects.Copy
        End If
    End Sub


    ''' <summary>
    ''' Repeats the tool sizing on every size change, so it is not limited to load.
    ''' </summary>
    Private Sub PanelNormal_ResizeMove(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.SizeChanged
        FixToolbar()

    End Sub

End Class
