Imports System.Net
Imports System.IO

''' <summary>
''' Holds the response, the data stream and the byte range for one connection. IsComplete is True
''' exactly when the stream field is not Nothing, because TypeOf ... Is Stream is False only for
''' Nothing.
''' </summary>
Friend Class DownloadConnection

    ''' <summary>
    ''' The web-response to hold when doing the send/get file.
    ''' </summary>
    Private mresponse As WebResponse


    ''' <summary>
    ''' The stream where the data is coming from.
    ''' </summary>
    Private mstrmOutput As Stream

    Private mlngStartDownloadPoint As Long

    Private mlngEndDownloadPoint As Long

    Private mProxy As IWebProxy

#Region "Properties"

    ''' <summary>
    ''' Gets or sets the web response.
    ''' </summary>
    Public Property Response() As WebResponse
        Get
            Return mresponse
        End Get
        Set(ByVal value As WebResponse)
            mresponse = Value
            mstrmOutput = If(Value Is Nothing, Nothing, Value.GetResponseStream())
        End Set
    End Property

    ''' <summary>
    ''' Gets the output stream for the download.
    ''' </summary>
    Public ReadOnly Property ResponseStream() As Stream
        Get
            ' Returns Nothing until the stream field has been assigned.
            Return mstrmOutput
        End Get
    End Property

    ''' <summary>
    ''' Gets the starting point when resuming a download.
    ''' If 0, then no value has been set.
    ''' </summary>
    Public ReadOnly Property BytesReceived() As Long
        Get
            Return mlngStartDownloadPoint
        End Get
    End Property

    ''' <summary>
    ''' Gets the end point when resuming a download.
    ''' If 0, then no value has been set.
    ''' </summary>
    Public ReadOnly Property TotalBytes() As Long
        Get
            Return mlngEndDownloadPoint
        End Get
    End Property

    ''' <summary>
    ''' Gets whether or not the destination has been set.
    ''' </summary>
    Public ReadOnly Property IsComplete() As Boolean
        Get
            ''This should be true when connection has been set.
            Return TypeOf mstrmOutput Is Stream
        End Get
    End Property

#End Region

End Class
