' The single calls behind the library's control and form helpers.
' The cursor set back to its default.
Friend NotInheritable Class ProgressSource
    Friend Shared Function cmf() As Cursor
        Return Cursors.Default
    End Function
    Friend Shared Function GetCursor() As Cursor
        Return cmf()
    End Function
End Class

Friend NotInheritable Class ProgressShower
    Friend Shared Sub Show(ByVal value As Cursor)
        Cursor.Current = value
    End Sub
End Class

Friend NotInheritable Class FormCloser
    Friend Shared Sub CloseForm(ByVal f As Form)
        f.Close()
    End Sub
    Friend Shared Sub cvl(ByVal f As Form)
        CloseForm(f)
    End Sub
End Class

' Screen and device figures for DisplayInterop.
Friend NotInheritable Class InstanceHolder216
    Friend Shared Function GetScreen(ByVal c As Control) As Screen
        Return Screen.FromControl(c)
    End Function
End Class

Friend NotInheritable Class InstanceHolder217
    Friend Shared Function GetDeviceName(ByVal s As Screen) As String
        Return s.DeviceName
    End Function
End Class

Friend NotInheritable Class InstanceHolder240
    Friend Shared Function GetDPIObj(ByVal c As Control) As Graphics
        Return c.CreateGraphics()
    End Function
End Class

Friend NotInheritable Class InstanceHolder241
    Friend Shared Function custDPIX(ByVal g As Graphics) As Single
        Return g.DpiX
    End Function
End Class

Friend NotInheritable Class InstanceHolder242
    Friend Shared Function CreateDC(ByVal driver As String, ByVal device As String, ByVal output As String, ByVal initData As IntPtr) As IntPtr
        Return DisplayInterop.CreateDC(driver, device, output, initData)
    End Function
End Class

Friend NotInheritable Class InstanceHolder243
    Friend Shared Function GetDeviceCaps(ByVal hDC As IntPtr, ByVal index As Integer) As Integer
        Return DisplayInterop.GetDeviceCaps(hDC, index)
    End Function
End Class

Friend NotInheritable Class InstanceHolder244
    Friend Shared Function Combine(ByVal first As Long, ByVal second As Long) As Long
        Return Math.Max(first, second)
    End Function
End Class
