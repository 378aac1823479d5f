Imports System.Runtime.InteropServices

Namespace SendFileTo

    ''' <summary>
    ''' A mail message as MAPISendMail reads it; being a class, it is passed as a pointer.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential, CharSet:=CharSet.Ansi)> _
    Public Class MapiMessage
        Public reserved As Integer
        Public subject As String
        Public noteText As String
        Public messageType As String
        Public dateReceived As String
        Public conversationID As String
        Public flags As Integer
        Public originator As IntPtr
        Public recipCount As Integer
        Public recips As IntPtr
        Public fileCount As Integer
        Public files As IntPtr
    End Class

    ''' <summary>
    ''' One recipient; recipClass is 1 for To, 2 for Cc and 3 for Bcc.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential, CharSet:=CharSet.Ansi)> _
    Public Class MapiRecipDesc
        Public reserved As Integer
        Public recipClass As Integer
        Public name As String
        Public address As String
        Public eIDSize As Integer
        Public entryID As IntPtr
    End Class
End Namespace
