' Receives a data set, a caption and an application state from its caller through write-only
' setters that only copy each value into a private field. It also declares native Windows entry
' points for zeroing memory, default window message handling and closing gesture information
' handles.
Imports Infragistics.Win.UltraWinGrid
Imports System.Runtime.InteropServices

Friend Class LibraryCatalogForm

    Private m_BookDocument As ApplicationState
    Private m_FilterText As String
    Private m_RecordSet As DataSet
    Private m_IsLoaded As Boolean
    Private m_Caption As String

    <DllImport("kernel32.dll", EntryPoint:="RtlZeroMemory")> _
    Public Shared Sub ZeroMemory(ByVal addr As IntPtr, ByVal size As IntPtr)
    End Sub

    <DllImport("user32.dll", EntryPoint:="DefWindowProc")> _
    Public Shared Function DefWindowProc(ByVal hWnd As IntPtr, ByVal uMsg As UInteger, ByVal wParam As IntPtr, ByVal lParam As IntPtr) As IntPtr
    End Function

    ''' <summary>
    ''' SetLastError makes the Win32 error code available through Marshal.GetLastWin32Error when the
    ''' call returns False.
    ''' </summary>
    <DllImport("user32.dll", EntryPoint:="CloseGestureInfoHandle", CharSet:=CharSet.Auto, SetLastError:=True)> _
    Private Shared Function CloseGestureInfoHandle(ByVal hGestureInfo As IntPtr) As Boolean
    End Function

    ''' <summary>
    ''' Callers cannot read the value back through this property.
    ''' </summary>
    Friend WriteOnly Property RecordSet() As DataSet
        Set(value As DataSet)
            m_RecordSet = value
        End Set
    End Property

    Friend WriteOnly Property Caption() As String
        Set(value As String)
            m_Caption = value
        End Set
    End Property

    Friend WriteOnly Property BookDocument() As ApplicationState
        Set(value As ApplicationState)
            m_BookDocument = value
        End Set
    End Property

End Class
