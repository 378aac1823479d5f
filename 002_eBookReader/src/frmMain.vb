' Keeps the main reader form's state flags, its splash thread and form references, and binds Win32
' functions from user32 and kernel32 for system metrics, default window-message handling, zeroing
' memory and releasing gesture-info handles.
Option Explicit On
Imports System.Runtime.InteropServices
Imports System.Threading

Partial Public Class frmMain

    Private mbResizing As Boolean
    Private mbExitApp As Boolean
    Private mcControlState As ReaderItem
    Private mbInitialize As Boolean
    Private mbViewingNotes As Boolean
    Private mlRow As Integer
    Private mbWarningMessage As Boolean
    Private mbMainNavigate As Boolean
    Private mbBookLoaded As Boolean
    Private mbContentsLoaded As Boolean
    Private mlScreenWidth As Integer
    Private mbDisplayMessage As Boolean
    Private mnResizeMode As Integer
    Private mbClosing As Boolean
    Private mtSplash As Thread
    Private mfSplash As frmSplashScreen

    Private Declare Auto Function GetSystemMetrics Lib "user32.dll" _
        (ByVal nIndex As Integer) As Integer

    ''' <summary>
    ''' The kernel32 export RtlZeroMemory is exposed as ZeroMemory; size is IntPtr so its width
    ''' matches the native pointer-sized length in both 32- and 64-bit processes.
    ''' </summary>
    <DllImport("kernel32.dll", EntryPoint:="RtlZeroMemory")>
    Public Shared Sub ZeroMemory(ByVal addr As IntPtr, ByVal size As IntPtr)
    End Sub

    ''' <summary>
    ''' The empty body is required by DllImport, because the runtime sends each call to the native
    ''' function.
    ''' </summary>
    <DllImport("user32.dll", EntryPoint:="DefWindowProc")>
    Public Shared Function DefWindowProc(ByVal hWnd As IntPtr, ByVal uMsg As UInteger, ByVal wParam As IntPtr, ByVal lParam As IntPtr) As IntPtr
    End Function

    Private Declare Auto Function CloseGestureInfoHandle Lib "user32.dll" (ByVal lParamAddress As IntPtr) As Boolean

End Class 'END CLASS DEFINITION frmMain
