' A header-style panel that turns clicks into events for its host instead of acting on them
' itself. Clicks on the minimise button, the panel itself and its overlay, grid and left panels
' all raise MaximiseRequested. The share button raises MaximiseRequested and then CloseRequested.
' The maximised state lives in one flag: the host writes it through AllowRestore and the control
' reads it through IsMaximised. On every size change the header buttons are re-anchored to the top
' right, and the title colours are chosen from that flag.
Imports L_Resources
Imports L_Classes
Imports System.Windows.Forms

Public Class PanelMaximised

    Friend Delegate Sub MaximiseRequestedHandler(ByVal sender As Object, ByVal e As EventArgs)
    Friend Delegate Sub PathChangedHandler(ByVal FileName As String, ByVal FilePath As String)
    Friend Delegate Sub MouseActionHandler(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
    Friend Delegate Sub CloseRequestedHandler(ByVal sender As Object, ByVal e As System.EventArgs)

    Friend Event MaximiseRequested As MaximiseRequestedHandler
    Friend Event PathChanged As PathChangedHandler
    Friend Event MouseAction As MouseActionHandler
    Friend Event CloseRequested As CloseRequestedHandler

    Private sPrevSelectedTag As String
    Private mbIsMaximised As Boolean = False
    Private mbDrop_Enabled As Boolean = False
    Private mbPanelClicked As Boolean = False

    Friend ReadOnly Property IsMaximised() As Boolean
        Get
            Return mbIsMaximised
        End Get

    End Property

    ''' <summary>
    ''' Writes the same flag that IsMaximised returns, so the host decides the state. The layout
    ''' only reflects a new value on the next SizeChanged.
    ''' </summary>
    Friend WriteOnly Property AllowRestore() As Boolean
        Set(ByVal value As Boolean)
            mbIsMaximised = value
        End Set
    End Property

    Private miFormHandle As IntPtr
    Private Property myFormHandle() As IntPtr
        Get
            Return miFormHandle
        End Get

        Set(ByVal value As IntPtr)
            miFormHandle = value
        End Set
    End Property

#Region " Member Functions"
    ''' <summary>
    ''' One handler serves the minimise button, the control and three inner panels. It always passes
    ''' Me as sender, so listeners cannot tell which surface was clicked.
    ''' </summary>
    Private Sub MinimiseButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MinimiseButton.Click, MyBase.Click, OverlayPanel.Click, GridPanel.Click, LeftPanel.Click
        mbPanelClicked = True
        RaiseEvent MaximiseRequested(Me, e)


    End Sub
    Private Sub LogoImage_Click(ByVal sender As Object, ByVal e As EventArgs) Handles LogoImage.Click
        'top button
    End Sub


    Private Sub CoverImage_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CoverImage.Click

    End Sub

    ''' <summary>
    ''' Setting the image's own Cursor means the hand appears only while the pointer is over that
    ''' image, so no leave handler is needed to reset it.
    ''' </summary>
    Private Sub LogoImage_MouseHover(ByVal sender As Object, ByVal e As EventArgs) Handles LogoImage.MouseHover
        LogoImage.Cursor = Cursors.Hand
    End Sub
    Private Sub CoverImage_MouseHover(ByVal sender As Object, ByVal e As EventArgs) Handles CoverImage.MouseHover
        CoverImage.Cursor = Cursors.Hand
    End Sub

    ''' <summary>
    ''' ShareButton is the sender here, so listeners can tell this request apart from the generic
    ''' one. RaiseEvent runs every MaximiseRequested handler before CloseRequested is raised.
    ''' </summary>
    Private Sub ShareButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShareButton.Click
        mbPanelClicked = True
        RaiseEvent MaximiseRequested(ShareButton, e)

        RaiseEvent CloseRequested(Me, e)
    End Sub

    Private Sub OpenMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenMenuItem.Click

    End Sub

    Private Sub DeleteMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteMenuItem.Click

    End Sub

#End Region

    Private Function VerifyPanel_InRange(ByVal Producttype As ProductTypeEnum, ByVal oCompID As Guid, ByVal oCurrentBillingID As Guid) As Boolean
        Using ofrm As New frmPanelDisplay

        End Using
    End Function


    ''' <summary>
    ''' Without a Handles clause this runs only if it is attached with AddHandler. It reports
    ''' MinimiseButton as sender, so listeners treat it like a minimise click.
    ''' </summary>
    Private Sub btnNewServer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        mbPanelClicked = True
        RaiseEvent MaximiseRequested(MinimiseButton, e)

    End Sub
    Private Sub FileList_Click(ByVal sender As Object, ByVal e As EventArgs) Handles FileList.Click

    End Sub

    Private Sub FileList_MouseDoubleClick(ByVal sender As Object, ByVal e As MouseEventArgs) Handles FileList.MouseDoubleClick

    End Sub


    Private Sub ActiveControl()

    End Sub


    Private Sub TopButton_Click(ByVal sender As Object, ByVal e As EventArgs)

    End Sub

    Private Sub delete_Click(ByVal sender As System.Object, ByVal e As EventArgs)

    End Sub

    Private Sub FontButton_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles FontButton.Click


    End Sub

    Private Sub lvNumber_Click(ByVal sender As Object, ByVal e As EventArgs)

    End Sub

    Private Sub FileList_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles FileList.Resize
        Try
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Clears any text given to BodyText at design time before the panel is first shown.
    ''' </summary>
    Private Sub PanelMaximised_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        BodyText.Text = ""
    End Sub

    ''' <summary>
    ''' Both branches place the buttons the same way. They differ only in the title's back colour,
    ''' which is transparent when maximised and the toolbar colour otherwise.
    ''' </summary>
    Private Sub PanelMaximised_ResizeMove(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.SizeChanged
        Me.BackColor = eMenuToolbarBackGroundColour
        If Me.IsMaximised = True Then
            TitleLabel.Visible = True
            TitleLabel.ForeColor = eMenuLabelBackGroundColour
            TitleLabel.BackColor = Color.Transparent

            ' Minimise sits flush with the header's right edge and Restore sits just left of it: a
            ' 400-wide header with 30-wide buttons gives x = 370 and x = 340.
            MinimiseButton.Location = New Point(HeaderPanel.Width - MinimiseButton.Width, 0)
            RestoreButton.Location = New Point(MinimiseButton.Left - RestoreButton.Width, 0)
        Else
            TitleLabel.Visible = True
            TitleLabel.ForeColor = eMenuLabelBackGroundColour
            TitleLabel.BackColor = eMenuToolbarBackGroundColour

            MinimiseButton.Location = New Point(HeaderPanel.Width - MinimiseButton.Width, 0)
            RestoreButton.Location = New Point(MinimiseButton.Left - RestoreButton.Width, 0)
        End If

    End Sub


    Private Sub btnMaximise_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Re-applies the toolbar background whenever a child control is added, so the panel keeps that
    ''' colour after controls are added at run time.
    ''' </summary>
    Private Sub PanelMaximised_ControlAdded(ByVal sender As Object, ByVal e As System.Windows.Forms.ControlEventArgs) Handles Me.ControlAdded
        Me.BackColor = eMenuToolbarBackGroundColour

    End Sub
End Class
