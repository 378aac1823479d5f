Public Class frmDictionary

    Private totpgs As Single
    Private p_Searchtext As String
    Private m_CurrentEntry As ReaderItem
    Private m_Bookmark_DS As DataSet
    Private p_Next As String
    Private p_Previous As String
    Private p_Result As String
    Private p_Search As String
    Private m_SkipSearch As Boolean

    ''' <summary>
    ''' Write-only; the flag is kept in m_SkipSearch and cannot be read back here.
    ''' </summary>
    Friend WriteOnly Property SkipSearch() As Boolean
        Set(ByVal value As Boolean)
            m_SkipSearch = value
        End Set
    End Property

    ''' <summary>
    ''' Kept in m_CurrentEntry; there is no getter.
    ''' </summary>
    Friend WriteOnly Property CurrentEntry() As ReaderItem
        Set(ByVal value As ReaderItem)
            m_CurrentEntry = value

        End Set
    End Property
End Class
