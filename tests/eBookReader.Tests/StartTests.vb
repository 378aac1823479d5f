Imports System.IO

''' <summary>The reader as a person starts it: README's start command, then its window closed as a window manager would.</summary>
Public Class StartTests

    Private Declare Function XOpenDisplay Lib "libX11.so.6" (ByVal name As IntPtr) As IntPtr
    Private Declare Function XDefaultRootWindow Lib "libX11.so.6" (ByVal display As IntPtr) As IntPtr
    Private Declare Function XInternAtom Lib "libX11.so.6" (ByVal display As IntPtr, ByVal name As String, ByVal onlyIfExists As Boolean) As IntPtr
    Private Declare Function XSendEvent Lib "libX11.so.6" (ByVal display As IntPtr, ByVal window As IntPtr, ByVal propagate As Boolean, ByVal mask As IntPtr, ByVal xevent As IntPtr()) As Integer
    Private Declare Function XCloseDisplay Lib "libX11.so.6" (ByVal display As IntPtr) As Integer

    Private Shared ReadOnly RepoRoot As String = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../../../.."))

    ''' <summary>The program's top-level windows on show (xdotool lists the root window too).</summary>
    Private Shared Function ShownWindows(ByVal root As IntPtr) As List(Of IntPtr)
        Dim search As New ProcessStartInfo("xdotool", "search --onlyvisible --maxdepth 1 --name .*")
        search.UseShellExecute = False
        search.RedirectStandardOutput = True
        Dim found As New List(Of IntPtr)
        Using xdotool As Process = Process.Start(search)
            For Each line As String In xdotool.StandardOutput.ReadToEnd().Split(New Char() {ControlChars.Lf}, StringSplitOptions.RemoveEmptyEntries)
                If New IntPtr(Long.Parse(line)) <> root Then found.Add(New IntPtr(Long.Parse(line)))
            Next
            xdotool.WaitForExit()
        End Using
        Return found
    End Function

    ''' <summary>Asks the window to close with the WM_DELETE_WINDOW message a window manager's close button sends.</summary>
    Private Shared Sub AskToClose(ByVal display As IntPtr, ByVal window As IntPtr)
        ' An XClientMessageEvent in the 24 longs of an XEvent: type, serial, send_event, display,
        ' window, message_type, format, then the data.
        Dim message(23) As IntPtr
        message(0) = New IntPtr(33)
        message(4) = window
        message(5) = XInternAtom(display, "WM_PROTOCOLS", False)
        message(6) = New IntPtr(32)
        message(7) = XInternAtom(display, "WM_DELETE_WINDOW", False)
        Assert.NotEqual(0, XSendEvent(display, window, False, IntPtr.Zero, message))
    End Sub

    <Fact>
    Public Sub StartOpensFrmMainAndClosingItEndsTheProgram()
        Dim display As IntPtr = XOpenDisplay(IntPtr.Zero)
        Assert.NotEqual(IntPtr.Zero, display)
        Dim start As New ProcessStartInfo("bash", """" & Path.Combine(RepoRoot, "002_eBookReader", "start") & """")
        start.UseShellExecute = False
        start.RedirectStandardError = True
        Using reader As Process = Process.Start(start)
            Try
                Dim windows As List(Of IntPtr) = ShownWindows(XDefaultRootWindow(display))
                Dim waited As Stopwatch = Stopwatch.StartNew()
                While windows.Count = 0 AndAlso Not reader.HasExited AndAlso waited.Elapsed.TotalSeconds < 60
                    Threading.Thread.Sleep(250)
                    windows = ShownWindows(XDefaultRootWindow(display))
                End While
                Assert.False(reader.HasExited, "the program ended before showing a window: " & If(reader.HasExited, reader.StandardError.ReadToEnd(), ""))
                ' frmMain is the one window it shows, and the main form: closing it ends the program.
                Assert.Single(windows)
                AskToClose(display, windows(0))
                XCloseDisplay(display)
                Assert.True(reader.WaitForExit(30000), "the program kept running after its main window was closed")
                Assert.Equal(0, reader.ExitCode)
            Finally
                If Not reader.HasExited Then reader.Kill()
            End Try
        End Using
    End Sub
End Class
