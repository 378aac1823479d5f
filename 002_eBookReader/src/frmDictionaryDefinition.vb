''' <summary>
''' Keeps the dictionary entry that callers hand over through a write-only property, alongside a
''' private link-text field.
''' </summary>
Public Class frmDictionaryDefinition

#Region "Variables"
    Private m_CurrentEntry As ReaderItem
    Private p_LinkText As String

    Friend WriteOnly Property CurrentEntry() As ReaderItem
        Set(ByVal value As ReaderItem)
            m_CurrentEntry = value

        End Set
    End Property
#End Region

End Class
