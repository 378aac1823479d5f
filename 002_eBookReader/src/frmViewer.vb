' Holds the state of an e-book viewer window: the loaded file, page position, zoom, search and UI
' flags. Properties expose part of that state to the rest of the assembly, mostly as plain
' pass-throughs to their backing fields with no checks. ShowToolbar writes straight to a panel
' instead of storing a value. The window asks Windows for composited painting, and an ole32 import
' allows creating COM streams over global memory.
Imports System.Runtime.InteropServices.ComTypes
Imports System.Runtime.CompilerServices
Imports System.Windows.Forms
Imports Infragistics.Win.UltraWinTree
Imports System.Management
Imports Campari.Software.Core
Imports Infragistics.Win.Misc

Public Class frmViewer
    Private m_UserState As Object

#Region "Declarations"
    ''' <summary>
    ''' The ole32 call returns an HRESULT as Integer, where 0 means success; with a zero hGlobal it
    ''' allocates its own memory, and fDeleteOnRelease frees that memory when the stream is
    ''' released.
    ''' </summary>
    Public Declare Function CreateStreamOnHGlobal Lib "ole32" (ByVal hGlobal As IntPtr, ByVal fDeleteOnRelease As Boolean, ByRef ppstm As IStream) As Integer
    ''' <summary>
    ''' Same COM IStream type that CreateStreamOnHGlobal hands back through ppstm.
    ''' </summary>
    Private m_Stream As System.Runtime.InteropServices.ComTypes.IStream
    Private m_StreamBuffer As Byte()
    Private m_ClipboardData As DataObject
    Private m_IsBusy As Boolean
    Private m_IsDocumentLoaded As Boolean
    Private m_RecentFiles() As String
    Private m_IsPrinting As Boolean
    Private m_CurrentPage As Integer
    Private m_IsSearching As Boolean
    Private m_SearchText As String
    Private m_FileName As String
    Private m_ViewState As ReaderItem
    Private m_IsFullScreen As Boolean
    Private m_CanNavigateNext As Boolean
    Private m_ZoomLevel As Double
    Private m_PreviousZoom As Double
    Private m_PageCount As Integer
    Private m_SelectedIndex As Integer
    Private m_ScrollX As Double
    Private m_ScrollY As Double
    Private m_IsDragging As Boolean
    Private m_IsResizing As Boolean
    Private m_RotationAngle As Integer
    Private m_ShowThumbnails As Boolean
    Private m_ShowOutline As Boolean
    Private m_IsModified As Boolean
    Private m_LastSearch As String
    Private m_PageWidth As Double
    Private m_PageHeight As Double
    Private m_IsClosing As Boolean
    Private m_IsInitialized As Boolean
    Private m_BookmarkIndex As Integer
    Private m_HasBookmarks As Boolean
#End Region

#Region "Properties"
    Private Property UserState As Object
        Get
            Return m_UserState
        End Get
        Set(ByVal value As Object)
            m_UserState = value
        End Set
    End Property

    ''' <summary>
    ''' There is no setter, so only code inside this class can change the flag, through
    ''' m_IsDocumentLoaded.
    ''' </summary>
    Friend ReadOnly Property IsDocumentLoaded As Boolean
        Get
            Return m_IsDocumentLoaded
        End Get
    End Property

    Friend Property FileName As String
        Get
            Return m_FileName
        End Get
        Set(ByVal value As String)
            m_FileName = value
        End Set
    End Property

    ''' <summary>
    ''' The setter stores any integer as given, with no clamping against m_PageCount or zero.
    ''' </summary>
    Friend Property CurrentPage As Integer
        Get
            Return m_CurrentPage
        End Get
        Set(ByVal value As Integer)
            m_CurrentPage = value
        End Set
    End Property

    ''' <summary>
    ''' Arrays are reference types, so the getter returns the stored array itself, and callers that
    ''' change its elements change m_RecentFiles too.
    ''' </summary>
    Friend Property RecentFiles As String()
        Get
            Return m_RecentFiles
        End Get
        Set(ByVal value As String())
            m_RecentFiles = value
        End Set
    End Property

    Friend Property SearchText As String
        Get
            Return m_SearchText
        End Get
        Set(ByVal value As String)
            m_SearchText = value
        End Set
    End Property

    ''' <summary>
    ''' Write-only: outside code can replace the ReaderItem but cannot read it back through this
    ''' property.
    ''' </summary>
    Friend WriteOnly Property ViewState As ReaderItem
        Set(ByVal value As ReaderItem)
            m_ViewState = value
        End Set
    End Property

    Friend Property IsFullScreen As Boolean
        Get
            Return m_IsFullScreen
        End Get
        Set(ByVal value As Boolean)
            m_IsFullScreen = value
        End Set
    End Property

    Friend ReadOnly Property CanNavigateNext As Boolean
        Get
            Return m_CanNavigateNext
        End Get
    End Property

    ''' <summary>
    ''' No field remembers this value, so the panel's own Visible state is the only record of it.
    ''' </summary>
    Friend WriteOnly Property ShowToolbar As Boolean
        Set(ByVal value As Boolean)
            ToolbarPanel.Visible = value
        End Set
    End Property

    Friend ReadOnly Property IsPrinting As Boolean
        Get
            Return m_IsPrinting
        End Get
    End Property

    Friend ReadOnly Property PageCount As Integer
        Get
            Return m_PageCount
        End Get
    End Property

    Protected Overrides ReadOnly Property CreateParams() As CreateParams
        Get
            Dim cp As CreateParams = MyBase.CreateParams
            ' ORing keeps every extended style the base class set and adds WS_EX_COMPOSITED, which
            ' double-buffers the window together with its child controls to cut flicker.
            cp.ExStyle = cp.ExStyle Or &H2000000
            Return cp
        End Get
    End Property

#End Region


End Class
