Imports Infragistics.Win
Imports Infragistics.Win.UltraWinEditors
Imports System.Windows.Forms

Partial Public Class LabelTrackBarDrawFilter
    Implements Infragistics.Win.IUIElementDrawFilter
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
            ' Returns the stored dictionary itself, so when a caller adds or removes labels, the
            ' trackbar draw filter sees the change.
            Return Me.m_objLabelMap
        End Get
        Set(ByVal Value As Dictionary(Of Integer, Label))
            ' Assigning replaces the whole map; entries from the previous map are not carried
            ' over.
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
