Imports System.Net
Imports System.Net.Sockets

Friend Class NtpClient
    '***************************************************************************************
    'PURPOSE:   Get the current date/time from a SNTP server
    '
    'NOTES:     NTP is Network Time Protocol.
    '           SNTP is Simple Network Time Protocol.
    '***************************************************************************************
    Private tmrTimeout As Timers.Timer
    Private strTimeServer() As String
    Private intAttempt As Integer
    Private blnHavetime As Boolean
    Private sckUDPClient As UdpClient
    Private dtTimeServerDate As Date
    Private bytData() As Byte
    Private Const SNTP_LENGTH As Byte = 40
    Friend _host As String
    Friend _port As Integer

    Friend Sub New()
        'instantiate this class-level variable
        tmrTimeout = New Timers.Timer()

        'hard-coded time servers...this can be replaced or new ones added anytime
        strTimeServer = New String() { _
        "128.138.141.172" _
        , "129.6.15.28" _
        , "64.202.112.171" _
        , "192.43.244.18" _
        , "206.246.1.44" _
        , "18.145.0.30" _
        , "130.149.17.8" _
        }

        intAttempt = 0

        'set flag to false to get the current time from a time server
        blnHavetime = False

        'instantiate the UDP client
        sckUDPClient = New UdpClient() 'instantiate network client used to get NTP time
        _port = 123
        _host = ""
        dtTimeServerDate = Date.MinValue
        ReDim bytData(47)
        AddHandler tmrTimeout.Elapsed, AddressOf tmrTimeout_Elapsed
    End Sub

    Friend Sub New(TimeServerIP As String)
        'instantiate this class-level variable
        tmrTimeout = New Timers.Timer()

        'hard-coded time servers...this can be replaced or new ones added anytime
        strTimeServer = New String() { _
        "128.138.141.172" _
        , "129.6.15.28" _
        , "64.202.112.171" _
        , "192.43.244.18" _
        , "206.246.1.44" _
        , "18.145.0.30" _
        , "130.149.17.8" _
        }

        intAttempt = 0

        'set flag to false to get the current time from a time server
        blnHavetime = False

        'instantiate the UDP client
        sckUDPClient = New UdpClient() 'instantiate network client used to get NTP time
        _port = 123

        'use the passed-in variable
        _host = TimeServerIP
        dtTimeServerDate = Date.MinValue
        ReDim bytData(47)
        AddHandler tmrTimeout.Elapsed, AddressOf tmrTimeout_Elapsed
    End Sub

    Friend Sub New(TimeServerIP As String, TimeServerPort As Integer)
        'instantiate this class-level variable
        tmrTimeout = New Timers.Timer()

        'hard-coded time servers...this can be replaced or new ones added anytime
        strTimeServer = New String() { _
        "128.138.141.172" _
        , "129.6.15.28" _
        , "64.202.112.171" _
        , "192.43.244.18" _
        , "206.246.1.44" _
        , "18.145.0.30" _
        , "130.149.17.8" _
        }

        intAttempt = 0

        'set flag to false to get the current time from a time server
        blnHavetime = False

        'instantiate the UDP client
        sckUDPClient = New UdpClient() 'instantiate network client used to get NTP time

        'use the passed-in variables
        _host = TimeServerIP
        _port = TimeServerPort
        dtTimeServerDate = Date.MinValue
        ReDim bytData(47)
        AddHandler tmrTimeout.Elapsed, AddressOf tmrTimeout_Elapsed
    End Sub


#Region "Sockets Code"

    Friend Function Query(ByRef ReturnDT As Date) As Boolean
        Dim ipendpoint As System.Net.IPEndPoint = Nothing
        Dim intIntegerPart As Long
        Dim intFractionPart As Long
        Dim lngMilliseconds As Long
        Dim hostent As System.Net.IPHostEntry
        Dim intPosition As Integer

        Query = False     'initialize

        Try
            hostent = Dns.GetHostEntry(_host)

            ' get the server's IP
            ipendpoint = New System.Net.IPEndPoint(hostent.AddressList(0), _port)
            sckUDPClient.Connect(ipendpoint)

            '//////////////////////////////
            'byte data.
            ' Leap Indicator: (0) (2 bits) warns of an impending leap second to be inserted/deleted in the last minute of the current day
            ' Version Number: (4) (3 bits) Version number of the protocol
            ' Mode: (3) (3 bits) Client (3) will pass this value to the server. Server (4) will put this in its reply.
            bytData(0) = 35
            For intPosition = 1 To 47
                bytData(intPosition) = 0
            Next

            ' send data to the server
            sckUDPClient.Send(bytData, bytData.Length)
            ' receive data from the server
            bytData = sckUDPClient.Receive(ipendpoint)

            ' the transmit timestamp holds the number of seconds since (1/1/1900) in bytes 40-43
            ' and the fractional value of those seconds in bytes 44-47, in big endian order
            intIntegerPart = 0
            intFractionPart = 0

            For intPosition = 0 To 3
                intIntegerPart = &H100 * intIntegerPart + bytData(40 + intPosition)
            Next

            For intPosition = 4 To 7
                intFractionPart = &H100 * intFractionPart + bytData(40 + intPosition)
            Next

            lngMilliseconds = intIntegerPart * 1000 + CLng(intFractionPart * 1000 / (&H100000000 - 1.0))

            ' a standard epoch is based on 1/1/1900
            ReturnDT = New DateTime(1900, 1, 1)

            'return from server
            ReturnDT = ReturnDT.AddMilliseconds(lngMilliseconds)   'UTC
            ReturnDT = ReturnDT.ToLocalTime()
            Query = True
        Catch ex As Exception
            Query = False
        End Try
    End Function

    Private Sub tmrTimeout_Elapsed(sender As Object, e As Timers.ElapsedEventArgs)
        tmrTimeout.Interval = 5000

        blnHavetime = False
        intAttempt += 1
        If intAttempt > UBound(strTimeServer) Then
            Exit Sub
        End If

        'try the next time server
        _host = strTimeServer(intAttempt)
        blnHavetime = Query(dtTimeServerDate)
    End Sub

    Friend Function [Stop](ByRef ReturnDT As Date) As Boolean
        intAttempt = -1
        tmrTimeout.Interval = 1
        tmrTimeout.Start()

        'wait until a time server answers or all of them were tried
        Do
            System.Windows.Forms.Application.DoEvents()
        Loop Until blnHavetime Or intAttempt > UBound(strTimeServer)

        tmrTimeout.Stop()

        If sckUDPClient IsNot Nothing Then
            Try
                sckUDPClient.Close()
            Catch ex As Exception
            End Try
        End If

        ReturnDT = dtTimeServerDate
        Return blnHavetime
    End Function
#End Region

End Class 'clsTimeCheck
