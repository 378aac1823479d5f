Public Class ctlCustomCheckButton

    'make the underlying buttons events public via the user control
    Event ButtonClicked(ByVal sender As Object, ByVal e As System.EventArgs)
    Event CheckBoxCleared(ByVal sender As Object, ByVal e As System.EventArgs)
    Event CheckBoxChecked(ByVal sender As Object, ByVal e As System.EventArgs)

    Event MouseHover(ByVal sender As Object, ByVal e As System.EventArgs)
    Event MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs)

    Dim m_strButtonText As String = ""
    Dim m_imgButtonIcon As Image = Nothing
    Dim m_boolAutoCheck As Boolean
    Dim m_ButtonColour As Color
    Dim m_PressedButtonColour As Color

    'this article was useful for checkboxes: http://www.dreamincode.net/forums/topic/107013-creating-a-custom-checklistbox/
    'created my own instance of an actual VB checkbox and used the cmdButton_Click to trigger toggling it

    Public Property AutoCheck() As Boolean
        Get
            Return m_boolAutoCheck
        End Get
        Set(ByVal value As Boolean)
            m_boolAutoCheck = value
            ' Mirrored onto the inner checkbox so it toggles on its own click only when true.
            chkEditor.AutoCheck = m_boolAutoCheck
        End Set
    End Property

    Public Property ButtonText() As String
        Get
            Return m_strButtonText
        End Get
        Set(ByVal Value As String)
            m_strButtonText = Value
            ' An empty value is stored but leaves the current caption in place.
            If m_strButtonText <> "" Then
                cmdButton.Text = m_strButtonText
            End If

        End Set
    End Property


    Public Property Image() As Image
        Get
            Return m_imgButtonIcon
        End Get
        Set(ByVal value As Image)
            m_imgButtonIcon = value
            ' Nothing is stored but leaves the current picture in place.
            If m_imgButtonIcon IsNot Nothing Then
                PictureBox1.Image = m_imgButtonIcon
            End If
        End Set
    End Property

    'this is the check colour for when the checkbox is checked
    Public Property PressedButtonColour() As Color
        Get
            Return m_PressedButtonColour
        End Get
        Set(ByVal value As Color)
            m_PressedButtonColour = value
        End Set
    End Property


    Public Property ButtonColour() As Color
        Get
            Return m_ButtonColour
        End Get
        Set(ByVal value As Color)
            m_ButtonColour = value
        End Set
    End Property

    'this is the colour if the text itself
    Public Property TextColour() As Color
        Get
            Return cmdButton.Appearance.ForeColor

        End Get
        Set(ByVal value As Color)
            cmdButton.Appearance.ForeColor = value
        End Set
    End Property


    'exposed here as it needs to be passed in the form setup if the buttons themselves have
    'appearance background images assigned as these tend to screw up the form background behind the
    'button as the button is transparent

    Public Property ButtonStyle() As Infragistics.Win.UIElementButtonStyle
        Get
            Return cmdButton.ButtonStyle
        End Get
        Set(ByVal value As Infragistics.Win.UIElementButtonStyle)
            Me.cmdButton.ButtonStyle = value
        End Set
    End Property


    'makes the button disabled or enabled
    Public Property IsEnabled() As Boolean
        Get
            Return cmdButton.Enabled
        End Get
        Set(ByVal value As Boolean)
            cmdButton.Enabled = value
        End Set
    End Property

    'makes the symbol invisible or visible
    Public Property IsChecked() As Boolean
        Get
            Return chkEditor.Checked

        End Get
        Set(ByVal value As Boolean)
            chkEditor.Checked = value
            ' The tick is shown only while checked.
            chkEditor.Visible = value

            ' Pressed colour is used only when checking and the two colours differ; otherwise the
            ' normal colour is applied. Colour changes made through ButtonColour or
            ' PressedButtonColour show only at the next IsChecked set. The else branch also
            ' reloads the icon from Image, so if Image was never set the picture is cleared.
            If value = True AndAlso m_PressedButtonColour <> m_ButtonColour Then
                cmdButton.Appearance.BackColor = m_PressedButtonColour
                PictureBox1.BackColor = m_PressedButtonColour

            Else
                PictureBox1.Image = m_imgButtonIcon
                PictureBox1.BackColor = m_ButtonColour
             
                cmdButton.Appearance.BackColor = m_ButtonColour


            End If

        End Set
    End Property

    'propagates the click event from the button to the container form
    Private Sub cmdButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdButton.Click

        RaiseEvent ButtonClicked(sender, e)


    End Sub

    ''' <summary>
    ''' The icon sits over the button, so its clicks are raised as ButtonClicked too, with the
    ''' PictureBox as sender.
    ''' </summary>
    Private Sub PictureBox1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PictureBox1.Click
        RaiseEvent ButtonClicked(sender, e)
    End Sub

    Private Sub chkEditor_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkEditor.Click
        ' With AutoCheck off, the inner box does not toggle itself on click. A click on a checked
        ' box unchecks it and raises CheckBoxCleared. A click on an unchecked box raises nothing.
        ' Visibility and colours are not reset here; only IsChecked does that.
        If m_boolAutoCheck = False Then
            'if the checkbox is auto check == false then we don't want the checkbox to be checked because the checkbox 
            ' gets checked when the parent button is clicked - we just want to raise its uncheck event so we catch the uncheck 
            ' and then set it to be back unchecked - the checkbox itself is acting as a toggle/trigger only

            If chkEditor.CheckState = CheckState.Checked Then

                'might be cleaner if we kept track of the toggle state in the form and just change the toggle status when we get the event
                'and change the button selectivity that way ... but ok, we'll do this for now ... 
                chkEditor.CheckState = CheckState.Unchecked
                RaiseEvent CheckBoxCleared(sender, e)
            End If
        Else
            ' With AutoCheck on, the box has already toggled before Click fires, so CheckState is
            ' the new state.
            If chkEditor.CheckState = CheckState.Checked Then
                RaiseEvent CheckBoxChecked(sender, e)
            Else
                RaiseEvent CheckBoxCleared(sender, e)
            End If

        End If
    End Sub

    ''' <summary>
    ''' The stored text starts empty, so this clears the caption set in the designer.
    ''' </summary>
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        cmdButton.Text = m_strButtonText

    End Sub

    Private Sub cmdButton_MouseHover(ByVal sender As Object, ByVal e As EventArgs) Handles cmdButton.MouseHover

        RaiseEvent MouseHover(sender, e)
    End Sub

    Private Sub chkEditor_MouseHover(ByVal sender As Object, ByVal e As EventArgs) Handles chkEditor.MouseHover
        RaiseEvent MouseHover(sender, e)
    End Sub

    Private Sub cmdButton_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles cmdButton.MouseLeave

        RaiseEvent MouseLeave(sender, e)

    End Sub

    Private Sub chkEditor_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkEditor.MouseLeave
        RaiseEvent MouseLeave(sender, e)
    End Sub


    Private Function GetDisabledImage(ByVal objImage As Image) As Image
        Dim retImage As Image
        Dim objBrush As Brush
        Dim Graphic As Graphics

        Try

            ' Alpha 128 of 255 gives roughly half-opaque dark grey over the whole image.
            objBrush = New SolidBrush(Color.FromArgb(128, 46, 46, 46))
            retImage = objImage.Clone

            Graphic = Graphics.FromImage(retImage)
            Graphic.FillEllipse(objBrush, 0, 0, retImage.Width, retImage.Height)

            Graphic = Nothing

        Catch
        End Try
        ' Errors are swallowed; if Clone fails, Nothing is returned.
        Return retImage
    End Function

    ''' <summary>
    ''' Keeps the box 3 px from the left and bottom. For example, a height of 50 and a box of 13
    ''' give y = 34.
    ''' </summary>
    Private Sub ctlCustomCheckButton_Layout(ByVal sender As Object, ByVal e As System.Windows.Forms.LayoutEventArgs) Handles Me.Layout
        'reset the checkbox position to the bottom left - it gets mucked up in the IDE
        chkEditor.Location = New Point(3, Me.Height - chkEditor.Height - 3)

    End Sub
End Class
