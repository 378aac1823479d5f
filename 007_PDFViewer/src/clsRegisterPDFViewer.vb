''' <summary>
''' Holds registration-related state in private fields, of which only PDFScriptFile can be set from
''' outside, through the write-only RegistrationCode property.
''' </summary>
Public Class clsRegisterPDFViewer
    Private bAmendPrintFile As Boolean
    Private bAmendPrintTitle As Boolean
    Private bCentreVerticallyAfterReposition As Boolean
    Private bCenterPage As Boolean
    Private PDFScriptFile As String
    Private StartUpMode As String
    Private strPrintFileName As String
    Private strCurrentDocumentFolder As String
    Private strCurrentDocumentFilename As String
    ''' <summary>
    ''' The code is stored in PDFScriptFile and cannot be read back.
    ''' </summary>
    Friend WriteOnly Property RegistrationCode() As String
        Set(ByVal Value As String)
            PDFScriptFile = Value
        End Set
    End Property
End Class
