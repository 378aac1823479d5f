Public Class frmEmailOptions

#Region "Variables"
    Private lpi_ModuleCode As Long
    Private lpi_ModuleLevel As Integer
    Private lpi_ModuleSub As Long
    Private lpc_ModuleDescription As String
    Private lpb_IsQuiz As Boolean
    Private lpa_Profiles() As String

    ''' <summary>
    ''' Write-only; stored in lpi_ModuleCode, which no property returns.
    ''' </summary>
    Friend WriteOnly Property AttachmentSize() As Long
        Set(value As Long)
            lpi_ModuleCode = value
        End Set
    End Property

    Friend Property RecipientAddress() As String
        Get
            Return lpc_ModuleDescription

        End Get
        Set(value As String)
            lpc_ModuleDescription = value

        End Set

    End Property

    ''' <summary>
    ''' Returns lpi_ModuleLevel, 0 until assigned.
    ''' </summary>
    Friend ReadOnly Property AttachmentCount() As Integer
        Get
            Return lpi_ModuleLevel

        End Get
    End Property

    Friend ReadOnly Property TotalSize() As Long
        Get
            Return lpi_ModuleSub

        End Get
    End Property

    ''' <summary>
    ''' Stores and returns the caller's array itself, so element changes on either side are shared;
    ''' Nothing until set.
    ''' </summary>
    Friend Property Attachments() As String()
        Get
            Return lpa_Profiles

        End Get
        Set(value As String())
            lpa_Profiles = value

        End Set

    End Property
#End Region

End Class
