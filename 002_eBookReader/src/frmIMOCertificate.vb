' Uses platform invoke to expose two user32 functions, alongside fields for a reader item, three
' images, two integers, text and two flags; DefWindowProc passes a window message to default
' handling.
Imports System.Runtime.InteropServices

Public Class frmIMOCertificate

    Private _isReady As Boolean
    Private _item As ReaderItem

    Private _firstImage As Image
    Private _secondImage As Image
    Private _thirdImage As Image

    Private _firstValue As Integer
    Private _secondValue As Integer

    Private _textValue As String
    Private _textValues() As String
    Private _isDone As Boolean

    <DllImport("user32.dll", EntryPoint:="DefWindowProc")>
    Public Shared Function DefWindowProc(hWnd As IntPtr, uMsg As UInteger, wParam As IntPtr, lParam As IntPtr) As IntPtr
    End Function

    ''' <summary>
    ''' Auto lets the runtime choose the character-set variant when binding this export.
    ''' </summary>
    Private Declare Auto Function CloseGestureInfoHandle Lib "user32.dll" (ByVal hGestureInfo As IntPtr) As Boolean
End Class
