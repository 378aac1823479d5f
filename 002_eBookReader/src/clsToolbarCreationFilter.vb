Imports Infragistics.Win
Imports System.Windows.Forms

Partial Public Class clsToolbarCreationFilter
    Implements IUIElementDrawFilter

#Region "Private data members"
    ''' <summary>
    ''' Data object to store mapped values.
    ''' </summary>
    ''' <remarks></remarks>
    Private m_objLabelMap As Dictionary(Of Integer, Label)
#End Region

#Region "Public class properties"
    ''' <summary>
    ''' Property to get and set LabelMap.
    ''' </summary>
    ''' <value>Map object.</value>
    ''' <returns>Map object.</returns>
    ''' <remarks></remarks>
    Public Property LabelMap() As Dictionary(Of Integer, Label)
        Get
            ' Returns the stored dictionary itself, so a caller's changes act directly on this
            ' filter's map.
            Return Me.m_objLabelMap
        End Get
        Set(ByVal Value As Dictionary(Of Integer, Label))
            ' Replaces the whole map instead of merging into it; labels are looked up by their
            ' Integer key.
            Me.m_objLabelMap = Value
        End Set
    End Property

#End Region

#Region "Public methods"
    ''' <summary>
    ''' Class constructor.
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New()

    End Sub
#End Region

End Class
