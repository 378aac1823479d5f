Imports System.Runtime.InteropServices

''' <summary>
''' Wraps the MAPI Interface
''' </summary>
Friend Class MapiMailSender
    'Define what mail program to use
    Private ReadOnly DLLList() As String

    '''<summary>Used to build collection of recipients</summary>
    Private Recipients As List(Of eBook_Reader.SendFileTo.MapiRecipDesc)
    '''<summary>Used to build collection of attachments</summary>
    Private Files As List(Of String)

    Private nFileCount As Integer

    Private Const MAX_MAIDLL As Integer = 1
    ''' <summary>
    ''' MAPISendMail flag that opens the mail client's compose window, letting the user edit or
    ''' cancel before anything is sent.
    ''' </summary>
    Private Const MAPI_DIALOG As Integer = 8
    Private Const MAX_ATTACHMENTS As Integer = 20

    '''<summary>
    '''Sends email message using MAPI
    '''</summary>
    <DllImport("MAPI32.DLL", EntryPoint:="MAPISendMail")> _
    Private Shared Function MAPISendMail(ByVal lhSession As IntPtr, ByVal ulUIParam As IntPtr, ByVal lpMessage As eBook_Reader.SendFileTo.MapiMessage, ByVal flFlags As Integer, ByVal ulReserved As Integer) As Integer
    End Function

    ''' <summary>
    ''' Values equal MAPISendMail's return codes 0 to 3, so a returned code maps onto this enum.
    ''' </summary>
    Public Enum SendResult As Integer
        Success = 0
        UserAbort = 1
        Failure = 2
        LoginFailure = 3
    End Enum
End Class
