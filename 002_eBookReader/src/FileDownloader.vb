Imports System.Net
Imports System.IO
Imports System.Threading

''' <summary>
''' Tracks a single download's size, progress, speed and time remaining, and raises events as it
''' proceeds.
''' </summary>
Public Class FileDownloader

    ''' <summary>
    ''' The size of the download being processed. This should be increased or decreased
    ''' based on the speed that the connection is best suited to.
    ''' </summary>
    Private Const mintBufferSize As Integer = 1024

    ''' <summary>
    ''' Determines whether or not the download should be cancelled. Set this
    ''' to true on another thread to cancel the download.
    ''' </summary>
    Private mblnCancel As Boolean

    ''' <summary>
    ''' Holds the path of whether the file is being downloaded to.
    ''' </summary>
    Private mstrDownloadingTo As String

    ''' <summary>
    ''' Holds the name of the file being downloaded.
    ''' </summary>
    Private mstrFilename As String

    ''' <summary>
    ''' Holds the product code of the file being downloaded.
    ''' </summary>
    Private mstrProductCode As String

    ''' <summary>
    ''' Holds the status of the download.
    ''' </summary>
    Private mstrStatus As String

    ''' <summary>
    ''' Inidicates the current file size.
    ''' </summary>
    Private mlngFileSize As Long

    ''' <summary>
    ''' Holds the percentage of progress of the download so far (as a whole number).
    ''' </summary>
    Private mintProgress As Integer

    ''' <summary>
    ''' Holds the time remaining for the download to complete.
    ''' </summary>
    Private mtimeRemaining As TimeSpan

    ''' <summary>
    ''' Holds the current size of the file being processed.
    ''' </summary>
    Private mlngCurrentSize As Long

    ''' <summary>
    ''' Holds the passed book title.
    ''' </summary>
    Private mstrBookTitle As String

    ''' <summary>
    ''' A collection of the estimates of download speeds.
    ''' </summary>
    Private mlstCheckpoints As List(Of clsDownloadCheckpoint)

    ''' <summary>
    ''' A container for lastTime (used in resuming operations.)
    ''' </summary>
    Private mstartDate As Date = Date.Now

    ''' <summary>
    ''' Event raised when progress is being made as a percentage of completion.
    ''' </summary>
    Public Event ProgressChanged As DownloadProgressHandler

    ''' <summary>
    ''' Event raised when the download is completed.
    ''' </summary>
    Public Event DownloadComplete As EventHandler

    ''' <summary>
    ''' Event raised when a download is cancelled because of an error or the user
    ''' clicked on the CancelDownload method.
    ''' </summary>
    Public Event DownloadCancelled As EventHandler

    Private mProxy As IWebProxy

#Region "Properties"

    ''' <summary>
    ''' Returns the destination path of the download.
    ''' </summary>
    Public ReadOnly Property DownloadingTo() As String
        Get
            Return mstrDownloadingTo
        End Get
    End Property

    ''' <summary>
    ''' Returns the file name (with extension) of the file being downloaded.
    ''' </summary>
    Public ReadOnly Property Filename() As String
        Get
            Return mstrFilename
        End Get
    End Property

    ''' <summary>
    ''' Returns the product code of the file being downloaded.
    ''' </summary>
    Public ReadOnly Property ProductCode() As String
        Get
            Return mstrProductCode
        End Get
    End Property

    ''' <summary>
    ''' Gets or sets the status of the download.
    ''' </summary>
    Public Property Status() As String
        Get
            Return mstrStatus
        End Get
        Set(ByVal value As String)
            mstrStatus = value
        End Set
    End Property

    ''' <summary>
    ''' Gets the time remaining for the download to complete.
    ''' </summary>
    Public ReadOnly Property TimeRemaining() As TimeSpan
        Get
            Return mtimeRemaining
        End Get
    End Property

   
    ''' <summary>
    ''' Gets or sets the passed booktitle 
    ''' </summary>
    Public Property BookTitle() As String
        Get
            Return mstrBookTitle
        End Get
        Set(ByVal value As String)
            mstrBookTitle = value
        End Set
    End Property

    ''' <summary>
    ''' Gets the speed that the file is being downloaded with as a whole number in kilobytes/second.
    ''' </summary>
    Public ReadOnly Property Speed() As Integer
        Get
            ' This is the average since mstartDate, not the current rate. For example, 2,048,000
            ' bytes after 10 seconds gives 2048000 / 1024 / 10 = 200 KB/s, counted from when
            ' the downloader was made.
            Dim dblSeconds As Double = Date.Now.Subtract(mstartDate).TotalSeconds
            ' This avoids dividing by zero when no time has passed. It also avoids a negative
            ' speed when mstartDate is later than now.
            If dblSeconds <= 0 Then
                Return 0
            End If
            ' CInt rounds to the nearest whole number, with halves going to the even one. It
            ' throws OverflowException if the result exceeds the Integer range.
            Return CInt(mlngCurrentSize / 1024 / dblSeconds)
        End Get
    End Property


    ''' <summary>
    ''' Gets the estimated (percentage) progress of the download as a whole number.
    ''' </summary>
    Public ReadOnly Property Progress() As Integer
        Get
            ' Returned as stored, and nothing in this class keeps it between 0 and 100.
            Return mintProgress
        End Get

    End Property

    ''' <summary>
    ''' Gets or sets the current size of the file being downloaded.
    ''' </summary>
    Public Property CurrentSize() As Long
        Get
            Return mlngCurrentSize
        End Get
        Set(ByVal value As Long)
            ' Not checked against TotalSize, so the current size may exceed the total.
            mlngCurrentSize = value
        End Set
    End Property

    ''' <summary>
    ''' Gets or sets the total size of the file being downloaded.
    ''' </summary>
    Public Property TotalSize() As Long
        Get
            Return mlngFileSize
        End Get
        Set(ByVal value As Long)
            ' A zero total is accepted, and any percentage computed from it would divide by zero.
            mlngFileSize = value
        End Set
    End Property

#End Region

End Class
