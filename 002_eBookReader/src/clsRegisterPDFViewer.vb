''' <summary>
''' Holds flags and strings for a PDF viewer setup as private fields; the only member callers can
''' reach is the write-only PdfViewerPath, which stores the path as given.
''' </summary>
Public Class clsRegisterPDFViewer

    Private mblnRegisteredMessageBox As Boolean
    Private mblnInitialize As Boolean
    Private mblnSysError As Boolean
    Private mblnInvalidRegMsgBox As Boolean

    Private mstrPDFPassword As String
    Private mstrPrinterFileName As String
    Private mstrPDFTextPassword As String

    Private mstrPrinterName As String
    Private mstrPdfViewerPath As String


    Friend WriteOnly Property PdfViewerPath() As String
        Set(ByVal Value As String)
            mstrPdfViewerPath = Value
        End Set
    End Property



End Class
