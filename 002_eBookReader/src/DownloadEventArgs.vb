Imports System.ComponentModel


''' <summary>
''' Progress data passed with download events. Only PercentDone validates its input.
''' </summary>
Public Class DownloadEventArgs
    Inherits EventArgs

    ''' <summary>
    ''' Holds the total file size
    ''' </summary>
    Private mlngFileSize As Long

    ''' <summary>
    ''' Holds the current size of the file.
    ''' </summary>
    Private mlngCurrentSize As Long

    ''' <summary>
    ''' Holds the value of percentage of progress (from 0 to 100).
    ''' </summary>
    Private mintPercentDone As Integer

    ''' <summary>
    ''' Holds the current state of the download.
    ''' </summary>
    Private mstrDownloadState As String

#Region "Properties"

    ''' <summary>
    ''' The total size of the file being downloaded (including any already-downloaded file sizes if resuming a download).
    ''' </summary>
    Public Property TotalFileSize() As Long
        Get
            Return mlngFileSize
        End Get
        Set(ByVal Value As Long)
            ' Not checked against CurrentFileSize, and PercentDone is not derived from either
            ' size.
            mlngFileSize = Value
        End Set
    End Property

    ''' <summary>
    ''' Gets the current size that the file has been downloaded.
    ''' </summary>
    Public Property CurrentFileSize() As Long
        Get
            Return mlngCurrentSize
        End Get
        Set(ByVal Value As Long)
            mlngCurrentSize = Value
        End Set
    End Property

    ''' <summary>
    ''' Gets or sets the percentage done.
    ''' </summary>
    ''' <remarks>Value must be between 0 and 100.</remarks>
    Public Property PercentDone() As Integer
        Get
            Return mintPercentDone
        End Get
        Set(ByVal Value As Integer)
            ' Both bounds are inclusive, so 0 and 100 are accepted while -1 or 101 throw.
            If Value < 0 Or Value > 100 Then
                ' When this throws, the previous percentage is kept unchanged.
                Throw New ArgumentOutOfRangeException("PercentDone")
            End If
            mintPercentDone = Value
        End Set
    End Property

    ''' <summary>
    ''' Gets the state of the download (collecting information, downloading, complete, etc).
    ''' </summary>
    Public ReadOnly Property DownloadState() As String
        Get
            ' There is no setter, so the state stays Nothing unless a member of this class assigns
            ' it.
            Return mstrDownloadState
        End Get
    End Property

#End Region

End Class
