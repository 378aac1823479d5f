' Holds the state of a PDF thumbnail view: page counts, current and selected page, zoom, scroll
' and busy flags, plus a COM stream and a byte buffer. Callers hand in the document, file name and
' selected page through write-only setters, toggle thumbnail visibility through a read/write
' property, and read the page total back. The setters only store values. Native declarations cover
' in-memory COM streams, memory zeroing, default window message processing and gesture handle
' cleanup.
Imports System.Security.AccessControl
Imports System.Runtime.InteropServices

Public Class frmPDFThumbnails
    ''' <summary>
    ''' Returns an HRESULT. With fDeleteOnRelease True, the global memory block is freed when the
    ''' returned stream is released, and passing IntPtr.Zero for hGlobal makes the call allocate a
    ''' new block.
    ''' </summary>
    Public Declare Function CreateStreamOnHGlobal Lib "ole32" _
      (ByVal hGlobal As IntPtr, ByVal fDeleteOnRelease As Boolean, _
      ByRef ppstm As Runtime.InteropServices.ComTypes.IStream) As Integer

    ''' <summary>
    ''' Fills size bytes starting at addr with zeros; size is an IntPtr so it matches the native
    ''' pointer-sized length.
    ''' </summary>
    <DllImport("kernel32.dll", EntryPoint:="RtlZeroMemory")> _
    Public Shared Sub ZeroMemory(ByVal addr As IntPtr, ByVal size As IntPtr)
    End Sub

    <DllImport("user32.dll", EntryPoint:="DefWindowProc")> _
    Public Shared Function DefWindowProc(ByVal hWnd As IntPtr, ByVal uMsg As UInteger, ByVal wParam As IntPtr, ByVal lParam As IntPtr) As IntPtr
    End Function

    <DllImport("user32.dll", EntryPoint:="CloseGestureInfoHandle", CharSet:=CharSet.Auto, SetLastError:=True)> _
    Private Shared Function CloseGestureInfoHandle(ByVal hGestureInfo As IntPtr) As Boolean
    End Function

    Private m_ScrollPosition As Single
    Private m_PageOffset As Single
    Private m_TempFile As String

    Private m_Stream As Runtime.InteropServices.ComTypes.IStream
    Private m_Buffer() As Byte

    Private m_Document As ReaderItem
    Private m_IsLoading As Boolean
    Private m_FileName As String
    Private m_TotalPages As Integer
    Private m_CurrentPage As Integer
    Private m_ThumbnailCount As Integer
    Private m_IsScrolling As Boolean
    Private m_IsResizing As Boolean
    Private m_ThumbnailsVisible As Boolean
    Private m_IsSearching As Boolean
    Private m_IsClosing As Boolean

    Private m_ZoomFactor As Double
    Private m_SelectedPage As Integer

    Friend Property ThumbnailsVisible() As Boolean
        Get
            Return m_ThumbnailsVisible
        End Get
        Set(value As Boolean)
            m_ThumbnailsVisible = value
        End Set
    End Property

    Friend WriteOnly Property SelectedPage() As Integer
        Set(value As Integer)
            m_SelectedPage = value
        End Set
    End Property

    Friend WriteOnly Property Document() As ReaderItem
        Set(value As ReaderItem)
            m_Document = value
        End Set
    End Property

    Friend WriteOnly Property FileName() As String
        Set(value As String)
            m_FileName = value
        End Set
    End Property

    Friend ReadOnly Property TotalPages() As Integer
        Get
            Return m_TotalPages
        End Get
    End Property

End Class
