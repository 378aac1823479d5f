' The single calls behind the forms' and the licence class's own steps.
Friend NotInheritable Class InstanceHolder178
    ''' <summary>
    ''' Trims the caller's own variable through ByRef, so the caller keeps the trimmed name. It
    ''' returns True only if something is left after trimming. For example, "  bob " becomes "bob"
    ''' and gives True, and "   " becomes "" and gives False. Trim turns Nothing into "", so a
    ''' missing name also gives False. Trim strips spaces only, so a name made of tabs still counts
    ''' as present. The form and message arguments are not read.
    ''' </summary>
    Friend Shared Function eln(ByVal f As Form, ByRef loginName As String, ByRef message As String) As Boolean
        loginName = Trim(loginName)
        Return loginName <> ""
    End Function
End Class

' The registry keys of a licence: which hives may be read and written, and moving a key between them.
Friend NotInheritable Class SmsGateway
    ''' <summary>
    ''' The answer is whatever ResetLocalMachineKey returns for this key and access flag, passed
    ''' back unchanged.
    ''' </summary>
    Friend Shared Function Check(ByVal p As clsSMS_Pro, ByVal key As String, ByVal writeAccess As Boolean) As Boolean
        Return p.ResetLocalMachineKey(key, writeAccess)
    End Function
End Class

Friend NotInheritable Class CommandSender
    ''' <summary>
    ''' Forwards the key to EnsureCurrentUserKey and gives back no result.
    ''' </summary>
    Friend Shared Sub Send(ByVal p As clsSMS_Pro, ByVal key As String)
        p.EnsureCurrentUserKey(key)
    End Sub
End Class

Friend NotInheritable Class NotificationSender
    ''' <summary>
    ''' Forwards the key to EnsureLocalMachineKey and gives back no result.
    ''' </summary>
    Friend Shared Sub Notify(ByVal p As clsSMS_Pro, ByVal key As String)
        p.EnsureLocalMachineKey(key)
    End Sub
End Class

Friend NotInheritable Class SmsSender
    Friend Shared Function Check(ByVal p As clsSMS_Pro, ByVal key As String, ByVal writeAccess As Boolean) As Boolean
        Throw MissingCode.Fail("SmsSender.Check")
    End Function
End Class

Friend NotInheritable Class ErrorReporter2
    Friend Shared Function Verify(ByVal p As clsSMS_Pro, ByVal key As String, ByRef message As String) As Boolean
        Throw MissingCode.Fail("ErrorReporter2.Verify")
    End Function
End Class

Friend NotInheritable Class ResponsePrompter
    Friend Shared Function Prompt(ByVal p As clsSMS_Pro, ByVal key As String, ByRef message As String) As Long
        Throw MissingCode.Fail("ResponsePrompter.Prompt")
    End Function
End Class

Friend NotInheritable Class ReplySender
    Friend Shared Function Send(ByVal p As clsSMS_Pro, ByVal key As String, ByRef message As String) As Long
        Throw MissingCode.Fail("ReplySender.Send")
    End Function
End Class

Friend NotInheritable Class SessionReset
    Friend Shared Sub Reset(ByVal p As clsSMS_Pro)
        Throw MissingCode.Fail("SessionReset.Reset")
    End Sub
End Class

Friend NotInheritable Class InstanceHolder194
    Friend Shared Function CheckFileNames(ByVal f As Form, ByVal key As String, ByVal value As String, ByVal group As String, ByRef message As String) As Boolean
        Throw MissingCode.Fail("InstanceHolder194.CheckFileNames")
    End Function
End Class

Friend NotInheritable Class InstanceHolder078
    Friend Shared Function ValidateForm(ByVal f As Form, ByVal key As String, ByVal value As String, ByVal group As String, ByRef message As String) As Boolean
        Throw MissingCode.Fail("InstanceHolder078.ValidateForm")
    End Function
End Class

Friend NotInheritable Class InstanceHolder079
    Friend Shared Function LoadRecord(ByVal p As clsSMS_Pro, ByVal index As Integer, ByVal value As String, ByRef message As String) As Boolean
        Throw MissingCode.Fail("InstanceHolder079.LoadRecord")
    End Function
    ''' <summary>
    ''' Passes every argument on to LoadRecord unchanged; message is ByRef, so whatever LoadRecord
    ''' writes there reaches this caller.
    ''' </summary>
    Friend Shared Function CheckAccess(ByVal p As clsSMS_Pro, ByVal index As Integer, ByVal value As String, ByRef message As String) As Boolean
        Return LoadRecord(p, index, value, message)
    End Function
End Class

Friend NotInheritable Class InstanceHolder080
    Friend Shared Function LoadAll(ByVal p As clsSMS_Pro, ByVal value As String, ByRef message As String) As Boolean
        Throw MissingCode.Fail("InstanceHolder080.LoadAll")
    End Function
    ''' <summary>
    ''' Passes every argument on to LoadAll unchanged, and LoadAll's message reaches the caller
    ''' through ByRef.
    ''' </summary>
    Friend Shared Function CheckDefaultAccess(ByVal p As clsSMS_Pro, ByVal value As String, ByRef message As String) As Boolean
        Return LoadAll(p, value, message)
    End Function
End Class

Friend NotInheritable Class InstanceHolder187
    Friend Shared Function emf(ByVal f As Form, ByVal key As String, ByVal loginName As String, ByVal toNumber As String, ByVal password As String, ByVal isTest As Boolean) As String
        Throw MissingCode.Fail("InstanceHolder187.emf")
    End Function
End Class

Friend NotInheritable Class LabelPrinter
    Friend Shared Function emj(ByVal f As Form, ByVal fileName As String, ByVal index As Integer, ByVal p As clsSMS_Pro, ByRef result As String) As Boolean
        Throw MissingCode.Fail("LabelPrinter.emj")
    End Function
End Class
