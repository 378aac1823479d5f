Imports Infragistics.Win.UltraWinToolbars
Public Class frmAnnotationEditor

    Private mclsAnnotationsDetail As clsAnnotation
    Private mstrSelectedText As String
    ''' <summary>
    ''' Determines the current resize direction of the 
    ''' form based on the position of the mouse pointer 
    ''' and button.
    ''' </summary>
    ''' 
    ''' <remarks>6/14/2006</remarks>
    Public Enum ResizeDirection
        ''' <summary>
        ''' None means the pointer is away from every edge. Move drags the whole form instead of
        ''' resizing it.
        ''' </summary>
        None
        Left
        TopLeft
        Top
        TopRight
        Right
        BottomRight
        Bottom
        BottomLeft
        Move
    End Enum
    ''' <summary>
    ''' Stored without side effects, so setting it does not move or resize the form.
    ''' </summary>
    Public Property resizeDir() As ResizeDirection

        Get
            Return mResizeAction
        End Get
        Set(ByVal value As ResizeDirection)
            mResizeAction = Value
        End Set
    End Property
    Private mResizeAction As ResizeDirection

    ''' <summary>
    ''' The thickness of the edge of the form used to 
    ''' determine when it can be resized.
    ''' </summary>
    ''' 
    ''' <remarks>6/14/2006</remarks>
    Private Const mMovementSensitivity As Int32 = 6
    ''' <summary>
    ''' The location of the form when before it started
    ''' being resized.
    ''' </summary>
    ''' 
    ''' <remarks>6/14/2006</remarks>
    Private mLocation As Point
    ''' <summary>
    ''' Determines whether the form is currently being moved.
    ''' </summary>
    ''' 
    ''' <remarks>6/14/2006</remarks>
    Private mMoving As Boolean
    ''' <summary>
    ''' Determines whether the form is currently being resized.
    ''' </summary>
    ''' 
    ''' <remarks>6/14/2006</remarks>
    Private mResizing As Boolean = False

    ''' <summary>
    ''' True only while the form is being moved or resized. Edits to the annotation text do not
    ''' affect it.
    ''' </summary>
    Friend ReadOnly Property HasChanges() As Boolean
        Get
            Return mResizing Or mMoving
        End Get
    End Property
    Friend WriteOnly Property Annotation() As clsAnnotation
        Set(ByVal value As clsAnnotation)
            mclsAnnotationsDetail = value
        End Set
    End Property
    Friend WriteOnly Property AnnotationText() As String
        Set(ByVal value As String)
            mstrSelectedText = value
        End Set
    End Property

End Class
