''' <summary>
''' Holds the settings for splitting a file into chunks and merging chunks back: source file name,
''' chunk size, output path, and whether to delete files after each operation. It also exposes an
''' error message through getError. It declares events that report the end of a split or a merge,
''' each carrying an error message, and progress as a Double. Every read-write property stores its
''' value straight into a field without checks, so a zero or negative ChunkSize, or a null path, is
''' kept as given.
''' </summary>
Public Class SplitMerge
    Private _fileName As String
    Private _chunkSize As Int32
    Private _outputPath As String
    Private _ErrorMessage As String
    Private _DeleteAfterSplit As Boolean
    Private _DeleteAfterMerge As Boolean

    ' dòng sự kiện để trả về lỗi nếu có
    Public Event FileSplitCompleted(ByVal ErrorMessage As String)
    Public Event FileMergeCompleted(ByVal ErrorMessage As String)

    Public Event UpdateProgress(ByVal Progress As Double)

    Public Property FileName() As String
        Get
            Return _fileName
        End Get
        Set(ByVal value As String)
            _fileName = value
        End Set
    End Property

    Public ReadOnly Property getError() As String
        Get
            Return _ErrorMessage
        End Get
    End Property

    Public Property ChunkSize() As Int32
        Get
            Return _chunkSize
        End Get
        Set(ByVal value As Int32)
            _chunkSize = value
        End Set
    End Property

    Public Property OutputPath() As String
        Get
            Return _outputPath
        End Get
        Set(ByVal value As String)
            _outputPath = value
        End Set
    End Property

    Property DeleteFileAfterSplit() As Boolean
        Get
            Return _DeleteAfterSplit
        End Get
        Set(ByVal Value As Boolean)
            _DeleteAfterSplit = Value
        End Set
    End Property

    Property DeleteFilesAfterMerge() As Boolean
        Get
            Return _DeleteAfterMerge
        End Get
        Set(ByVal Value As Boolean)
            _DeleteAfterMerge = Value
        End Set
    End Property

End Class
