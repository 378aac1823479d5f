''' <summary>
''' A button with an image and a check box. Text, image, colours and enabled state are kept only in
''' fields here, while TextColour, ButtonStyle and IsChecked read and write the inner controls
''' directly.
''' </summary>
Public Class ctlCustomCheckButton
    Private mstrButtonText As String
    Private mimImage As Image
    Private mblnEnabled As Boolean
    Private mcolPressedButtonColour As Color
    Private mcolButtonColour As Color


    ''' <summary>
    ''' Event raised when the button has been pressed
    ''' </summary>
    Public Event ButtonClicked(ByVal sender As Object, ByVal e As System.EventArgs)

    ''' <summary>
    ''' Event raised when the checkbox has been cleared
    ''' </summary>
    Public Event CheckBoxCleared(ByVal sender As Object, ByVal e As System.EventArgs)

    ''' <summary>
    ''' Event raised when the checkbox has been ticked
    ''' </summary>
    Public Event CheckBoxChecked(ByVal sender As Object, ByVal e As System.EventArgs)

    ''' <summary>
    ''' Event raised when the mouse is hovered over the button
    ''' </summary>
    Public Event MouseHover(ByVal sender As Object, ByVal e As System.EventArgs)

    ''' <summary>
    ''' Event raised when the mouse is no longer hovers over the button
    ''' </summary>
    Public Event MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs)

    ''' <summary>
    ''' Sets and gets the App Title or Feature Name shows on the button
    ''' </summary>
    Public Property ButtonText() As String
        Get
            ' This returns the stored text, and the setter does not copy it onto ButtonControl.
            Return mstrButtonText
        End Get
        Set(ByVal value As String)
            mstrButtonText = value
        End Set
    End Property

    ''' <summary>
    '''Sets and gets the Image
    ''' </summary>
    Public Property Image() As Image
        Get
            Return mimImage
        End Get
        Set(ByVal value As Image)
            mimImage = value
        End Set
    End Property

    ''' <summary>
    ''' Sets and gets the colour of the button when pressed
    ''' </summary>
    Public Property PressedButtonColour() As Color
        Get
            Return mcolPressedButtonColour
        End Get
        Set(ByVal value As Color)
            mcolPressedButtonColour = value
        End Set
    End Property
    ''' <summary>
    ''' Sets and gets the button Colour
    ''' </summary>
    Public Property ButtonColour() As Color
        Get
            Return mcolButtonColour
        End Get
        Set(ByVal value As Color)
            mcolButtonColour = value
        End Set
    End Property
    ''' <summary>
    ''' Sets and gets text Colour
    ''' </summary>
    Public Property TextColour() As Color
        Get
            ' Reads straight from ButtonControl, so the value includes designer settings and not
            ' just values set through this property.
            Return ButtonControl.Appearance.ForeColor
        End Get
        Set(ByVal value As Color)
            ButtonControl.Appearance.ForeColor = value
        End Set
    End Property

    ''' <summary>
    ''' Sets and gets the theme of the button
    ''' </summary>

    Public Property ButtonStyle() As Infragistics.Win.UIElementButtonStyle
        Get
            Return ButtonControl.ButtonStyle
        End Get
        Set(ByVal value As Infragistics.Win.UIElementButtonStyle)
            ButtonControl.ButtonStyle = value
        End Set
    End Property

    ''' <summary>
    ''' Gets or sets if the button is enabled
    ''' </summary>
    Public Property IsEnabled() As Boolean
        Get
            Return mblnEnabled
        End Get
        Set(ByVal value As Boolean)
            ' This setter does not change Enabled on ButtonControl or CheckEditor.
            mblnEnabled = value
        End Set
    End Property

    ''' <summary>
    ''' Gets or sets if the checkbox is checked
    ''' </summary>
    Public Property IsChecked() As Boolean
        Get
            ' Not cached: the value always comes from CheckEditor, so a user click shows up here
            ' at once.
            Return Me.CheckEditor.Checked
        End Get
        Set(ByVal value As Boolean)
            Me.CheckEditor.Checked = value
        End Set
    End Property

End Class
