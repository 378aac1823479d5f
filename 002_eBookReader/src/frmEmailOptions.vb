''' <summary>
''' Holds e-mail settings for one send: the recipient address and the attachment path array can be
''' read and written, while the attachment size is write-only. The attachment count and total size
''' are read-only and are never assigned by these members. Attachments gets and sets the array
''' reference itself, so changes a caller makes to the returned array's elements show up here too.
''' </summary>
Public Class frmEmailOptions

#Region "Variables"
    Private lpi_AttachmentSize As Long
    Private lpi_AttachmentCount As Integer
    Private lpi_TotalSize As Long
    Private lpc_RecipientAddress As String
    Private lpb_IsQuiz As Boolean
    Private lpa_Attachments() As String

    ''' <summary>
    ''' Write-only; stored in lpi_AttachmentSize, which no property returns.
    ''' </summary>
    Friend WriteOnly Property AttachmentSize() As Long
        Set(value As Long)
            lpi_AttachmentSize = value
        End Set
    End Property

    Friend Property RecipientAddress() As String
        Get
            Return lpc_RecipientAddress

        End Get
        Set(value As String)
            lpc_RecipientAddress = value

        End Set

    End Property

    ''' <summary>
    ''' Returns lpi_AttachmentCount, 0 until assigned.
    ''' </summary>
    Friend ReadOnly Property AttachmentCount() As Integer
        Get
            Return lpi_AttachmentCount

        End Get
    End Property

    Friend ReadOnly Property TotalSize() As Long
        Get
            Return lpi_TotalSize

        End Get
    End Property

    Friend Property Attachments() As String()
        Get
            Return lpa_Attachments

        End Get
        Set(value As String())
            lpa_Attachments = value

        End Set

    End Property
#End Region

End Class
