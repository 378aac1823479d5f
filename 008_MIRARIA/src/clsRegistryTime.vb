' Looks up the creation time of a fixed file under the shared application data folder and returns
' it through ActivateDT as the activation date. On NT-family Windows the folder comes from the
' .NET special-folder API, and on Win32Windows from SHGetFolderPath in shell32. The function
' returns True only when the file exists; a missing file, another platform, a failed shell call or
' any exception gives False and leaves ActivateDT unchanged.
Imports System.Runtime.InteropServices
Imports System.Text

Public Class clsRegistryTime
    <DllImport("shell32.dll", EntryPoint:="SHGetFolderPath")>
    Private Shared Function SHGetFolderPath(hwndOwner As IntPtr, nFolder As Integer, hToken As IntPtr, dwFlags As Integer, pszPath As StringBuilder) As Integer
    End Function

    Friend Shared Function TryLoadSavedTime(ByRef ActivateDT As Date) As Boolean
        'get the date and time that any registration was activated
        Dim strPath As String = Nothing

        Try
            Dim os As System.OperatingSystem = System.Environment.OSVersion
            If os.Platform = PlatformID.Win32NT Then
                'look in the ProgramData folder for the All Users profile
                strPath = Trim(IO.Path.GetFullPath(Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData)))
                If IO.File.Exists(System.IO.Path.Combine(strPath, "sms-marketing\sms_lbl_lic.dll")) Then
                    ' GetCreationTime reports local time, not UTC.
                    ActivateDT = IO.File.GetCreationTime(System.IO.Path.Combine(strPath, "sms-marketing\sms_lbl_lic.dll"))
                    TryLoadSavedTime = True
                Else    'file doesn't exist
                    TryLoadSavedTime = False
                End If
            ElseIf os.Platform = PlatformID.Win32Windows Then
                'get the application data special folder
                Dim sbAppData As New System.Text.StringBuilder(260)
                Dim CSIDL_COMMON_APPDATA As Integer = &H23

                ' A nonzero HRESULT means the buffer was not filled, so the path is not used.
                If SHGetFolderPath(IntPtr.Zero, _
                    CSIDL_COMMON_APPDATA, _
                    IntPtr.Zero, _
                    0, _
                    sbAppData) <> 0 Then
                    TryLoadSavedTime = False
                ElseIf IO.File.Exists(System.IO.Path.Combine(sbAppData.ToString, "sms-marketing\sms_lbl_lic.dll")) Then
                    ActivateDT = IO.File.GetCreationTime(System.IO.Path.Combine(sbAppData.ToString, "sms-marketing\sms_lbl_lic.dll"))
                    TryLoadSavedTime = True
                Else
                    TryLoadSavedTime = False
                End If
            Else
                TryLoadSavedTime = False
            End If
        Catch ex As Exception
            ' Errors such as denied folder access end up here, reported as no saved time.
            TryLoadSavedTime = False
        End Try
    End Function

End Class
