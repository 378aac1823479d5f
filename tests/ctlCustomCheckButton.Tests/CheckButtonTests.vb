Imports System.Reflection

''' <summary>The check button as a form uses it: placed on a shown form, clicked, hovered and laid out.</summary>
Public Class CheckButtonTests
    Implements IDisposable

    ''' <summary>
    ''' The button sits on a real form that is shown in the constructor, so its child controls
    ''' behave as they do inside the program.
    ''' </summary>
    Private ReadOnly host As New Form()
    Private ReadOnly button As New Global.ctlCustomCheckButton.ctlCustomCheckButton()
    ''' <summary>
    ''' Records events in the order they fire. Click, hover and leave also record the Name of the
    ''' inner control that sent them, which shows that the control passes on its children's events.
    ''' </summary>
    Private ReadOnly raised As New List(Of String)

    Public Sub New()
        host.Controls.Add(button)
        AddHandler button.ButtonClicked, Sub(s, e) raised.Add("ButtonClicked:" & CType(s, Control).Name)
        AddHandler button.CheckBoxChecked, Sub(s, e) raised.Add("CheckBoxChecked")
        AddHandler button.CheckBoxCleared, Sub(s, e) raised.Add("CheckBoxCleared")
        AddHandler button.MouseHover, Sub(s, e) raised.Add("MouseHover:" & CType(s, Control).Name)
        AddHandler button.MouseLeave, Sub(s, e) raised.Add("MouseLeave:" & CType(s, Control).Name)
        host.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Disposing the form disposes the button it contains as well.
        host.Dispose()
    End Sub

    Private ReadOnly Property Part(ByVal name As String) As Control
        Get
            ' Looks up a child of the check button by its Name; a missing name gives Nothing.
            Return button.Controls(name)
        End Get
    End Property

    Private ReadOnly Property Box As CheckBox
        Get
            Return CType(Part("chkEditor"), CheckBox)
        End Get
    End Property

    ''' <summary>Raises a protected On... event method, as the window's own message handling does.</summary>
    Private Shared Sub Raise(ByVal target As Control, ByVal method As String)
        ' Gets the protected method from Control itself. Invoke still dispatches to the most
        ' derived override, such as CheckBox's own OnClick.
        GetType(Control).GetMethod(method, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(target, New Object() {EventArgs.Empty})
    End Sub

    <Fact>
    Public Sub ClickOnButtonOrPictureRaisesButtonClicked()
        CType(Part("cmdButton"), Button).PerformClick()
        ' PictureBox has no PerformClick, so its click goes through the protected OnClick.
        Raise(Part("PictureBox1"), "OnClick")

        Assert.Equal(New String() {"ButtonClicked:cmdButton", "ButtonClicked:PictureBox1"}, raised)
    End Sub

    <Fact>
    Public Sub WithoutAutoCheckAClickClearsATickedBoxOnly()
        ' AutoCheck is left at its default here: a click on a ticked box clears it and reports
        ' once. A second click on the cleared box changes nothing and raises nothing.
        button.IsChecked = True
        Raise(Box, "OnClick")
        Assert.False(Box.Checked)
        Assert.Equal(New String() {"CheckBoxCleared"}, raised)

        Raise(Box, "OnClick")
        Assert.False(Box.Checked)
        Assert.Equal(New String() {"CheckBoxCleared"}, raised)
    End Sub

    <Fact>
    Public Sub WithAutoCheckAClickReportsTheNewState()
        ' With AutoCheck on, each click toggles the box and reports the new state, so two clicks
        ' give Cleared and then Checked.
        button.AutoCheck = True
        button.IsChecked = True
        Raise(Box, "OnClick")
        Raise(Box, "OnClick")

        Assert.Equal(New String() {"CheckBoxCleared", "CheckBoxChecked"}, raised)
    End Sub

    <Fact>
    Public Sub IsCheckedShowsTheTickAndItsColour()
        button.ButtonColour = Color.White
        button.PressedButtonColour = Color.Orange
        Dim picture = CType(Part("PictureBox1"), PictureBox)

        ' Checking shows the tick and paints both the picture and the button in the pressed
        ' colour; unchecking hides the tick and restores the normal colour.
        button.IsChecked = True
        Assert.True(Box.Visible)
        Assert.Equal(Color.Orange, picture.BackColor)
        Assert.Equal(Color.Orange, Part("cmdButton").BackColor)

        button.IsChecked = False
        Assert.False(Box.Visible)
        Assert.Equal(Color.White, picture.BackColor)
        Assert.Equal(Color.White, Part("cmdButton").BackColor)

        ' With no normal colour set, unchecking gives the button its default colour back,
        ' and leaves a colour set on the button itself.
        Using plain As New Global.ctlCustomCheckButton.ctlCustomCheckButton()
            ' This instance is never placed on a form. A ForeColor set directly on cmdButton must
            ' survive a check and uncheck when TextColour is Empty.
            plain.PressedButtonColour = Color.MediumOrchid
            plain.TextColour = Color.Empty
            plain.Controls("cmdButton").ForeColor = Color.Red
            plain.IsChecked = True
            Assert.Equal(Color.MediumOrchid, plain.Controls("cmdButton").BackColor)
            plain.IsChecked = False
            ' A newly created Button supplies the default back colour to compare with.
            Assert.Equal(New Button().BackColor, plain.Controls("cmdButton").BackColor)
            Assert.Equal(Color.Red, plain.Controls("cmdButton").ForeColor)
        End Using
    End Sub

    <Fact>
    Public Sub IsCheckedUsesTheNormalColourWhenBothColoursAreTheSame()
        ' When both colours are equal, the box is still ticked and the button keeps the normal
        ' colour.
        button.ButtonColour = Color.White
        button.PressedButtonColour = Color.White
        button.IsChecked = True

        Assert.True(Box.Checked)
        Assert.Equal(Color.White, Part("cmdButton").BackColor)
    End Sub

    <Fact>
    Public Sub HoverAndLeaveAreRelayed()
        Raise(Part("cmdButton"), "OnMouseHover")
        Raise(Box, "OnMouseLeave")

        Assert.Equal(New String() {"MouseHover:cmdButton", "MouseLeave:chkEditor"}, raised)
    End Sub

    <Fact>
    Public Sub LayoutKeepsTheBoxAtTheBottomLeft()
        button.Size = New Size(120, 80)
        button.PerformLayout()

        ' Three pixels in from the left and up from the bottom. With a height of 80 the box's top
        ' is 77 minus its own height.
        Assert.Equal(New Point(3, 80 - Box.Height - 3), Box.Location)
    End Sub
End Class
