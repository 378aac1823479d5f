Imports System.Runtime.InteropServices

Friend Module DisplayInterop

    ' the windows constants 
    '-----------------------
    Private Const PHYSICALOFFSETX As Int32 = 112
    Private Const PHYSICALOFFSETY As Int32 = 113
    Private Const HORZRES As Int32 = 8
    Private Const VERTRES As Int32 = 10
    Private Const HORZSIZE As Int32 = 4
    Private Const VERTSIZE As Int32 = 6

    <DllImport("gdi32.dll", EntryPoint:="GetDeviceCaps")>
    Public Function GetDeviceCaps(ByVal hDC As IntPtr, ByVal nIndex As Int32) As Int32
    End Function

    <DllImport("gdi32.dll", EntryPoint:="CreateDC", CharSet:=CharSet.Ansi, SetLastError:=True)>
    Public Function CreateDC(<MarshalAs(UnmanagedType.LPStr)> ByVal lpDriverName As String, _
        <MarshalAs(UnmanagedType.LPStr)> ByVal lpDeviceName As String, _
        <MarshalAs(UnmanagedType.LPStr)> ByVal lpOutput As String, ByVal lpInitData As IntPtr) As IntPtr
    End Function

    <DllImport("gdi32.dll", EntryPoint:="DeleteDC")>
    Public Function DeleteDC(ByVal hDC As IntPtr) As Boolean
    End Function

    <DllImport("user32.dll", EntryPoint:="GetDC")>
    Public Function GetDC(ByVal hWnd As IntPtr) As IntPtr
    End Function

    <DllImport("user32.dll", EntryPoint:="GetWindowDC")>
    Public Function GetWindowDC(ByVal hWnd As IntPtr) As IntPtr
    End Function

    Friend Function GetControlScale(ByVal c As Windows.Forms.Control) As Single
        Dim d As Single
        Try
            d = c.CreateGraphics().DpiX

        Catch ex As Exception
            d = DataTables.GetFloatValue(31)
        End Try

        Return d

    End Function

    Friend Function MeasureControlFactor(ByVal c As Windows.Forms.Control, Optional ByVal HorR As Boolean = False) As Single
        Dim f As Single
        Dim ratio As Long
        Try

            Dim dev As String = Trim(Screen.FromControl(c).DeviceName)
            Dim h As IntPtr = CreateDC(dev, dev, Nothing, IntPtr.Zero)
            Dim DReshorzres As Long = GetDeviceCaps(h, DataTables.GetIntValue(19))
            Dim DResvertres As Long = GetDeviceCaps(h, DataTables.GetIntValue(28))
            DeleteDC(h)

            ratio = Math.Max(DReshorzres, DResvertres)

            If ratio / DataTables.GetDoubleValue(9) > DataTables.GetDoubleValue(10) Then
                f = CSng(ratio / DataTables.GetDoubleValue(9))
            Else
                f = DataTables.GetFloatValue(6)
            End If

        Catch ex As Exception
            f = DataTables.GetFloatValue(6)
        End Try

        Return f
    End Function

End Module
