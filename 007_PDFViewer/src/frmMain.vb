' Declares the main viewer window as a Windows Form that keeps its viewing state (current file,
' page, zoom, rotation, and flags for loading, closing, searching, dragging, printing and full
' screen) in private fields. Other code supplies a clsLogic instance and a reset flag through
' write-only properties. It can also read or set the active flag and read the page count.
Imports PDFViewer.clsLogic
Imports Infragistics.Win.UltraWinTree
Imports Infragistics.Win.UltraWinListView
Imports Infragistics.Win.Misc
Imports System.Runtime.InteropServices
Imports Infragistics.Win.UltraWinEditors

Public Class frmMain
    Inherits System.Windows.Forms.Form

    Dim m_CurrentFile As String

#Region " Local Variable "
#Region " Form util "

    Dim m_ResetOnLoad As Boolean
    Dim m_IsViewerActive As Boolean
    Dim m_Logic As clsLogic

    Dim m_TotalPages As Integer

#End Region
#Region " Variable util "
    Dim m_IsLoading As Boolean
    Dim m_IsClosing As Boolean

    Dim m_Zoom As Double
    Dim m_PreviousZoom As Double
    Dim m_CurrentPage As Integer
    Dim m_Rotation As Integer
    Private m_IsSearching As Boolean = False
    Private m_SearchIndex As Integer
    Private m_IsDragging As Boolean = False
    Private m_IsPrinting As Boolean = False
    Private m_IsFullScreen As Boolean = False


#End Region
#End Region

#Region " Native Methods "

    ''' <summary>
    ''' SetLastError:=True lets Marshal.GetLastWin32Error report why a failed call failed.
    ''' </summary>
    <DllImport("user32", EntryPoint:="GetForegroundWindow", CharSet:=CharSet.Auto, SetLastError:=True)>
    Private Shared Function GetForegroundWindow() As IntPtr
    End Function

    ''' <summary>
    ''' RtlZeroMemory writes size zero bytes starting at addr. IntPtr gives size the pointer width
    ''' that the native SIZE_T parameter needs on both 32- and 64-bit processes.
    ''' </summary>
    <DllImport("kernel32.dll", EntryPoint:="RtlZeroMemory")>
    Public Shared Sub ZeroMemory(ByVal addr As IntPtr, ByVal size As IntPtr)
    End Sub

    ''' <summary>
    ''' DefWindowProc gives a window message the system's default handling.
    ''' </summary>
    <DllImport("user32", EntryPoint:="DefWindowProc")>
    Public Shared Function DefWindowProc(ByVal hWnd As IntPtr, ByVal uMsg As UInteger, ByVal wParam As IntPtr, ByVal lParam As IntPtr) As IntPtr
    End Function

    ''' <summary>
    ''' CloseGestureInfoHandle returns True once the gesture information handle has been released.
    ''' </summary>
    <DllImport("user32", EntryPoint:="CloseGestureInfoHandle", CharSet:=CharSet.Auto, SetLastError:=True)>
    Private Shared Function CloseGestureInfoHandle(ByVal hGestureInfo As IntPtr) As Boolean
    End Function

#End Region

#Region " Public Property "

    ''' <summary>
    ''' Has only a setter, so callers can assign the instance but never read it back from the form.
    ''' </summary>
    Friend WriteOnly Property Logic() As clsLogic
        Set(ByVal Value As clsLogic)
            Me.m_Logic = Value
        End Set
    End Property

    Friend Property IsViewerActive() As Boolean
        Get
            Return Me.m_IsViewerActive
        End Get
        Set(ByVal Value As Boolean)
            Me.m_IsViewerActive = Value
        End Set
    End Property

    Friend WriteOnly Property ResetOnLoad() As Boolean
        Set(ByVal Value As Boolean)
            Me.m_ResetOnLoad = Value
        End Set
    End Property

    Friend ReadOnly Property TotalPages() As Integer
        Get
            Return Me.m_TotalPages
        End Get
    End Property

#End Region


End Class
