' Holds the settings of an annotation preview: flags for loading, editing, unsaved changes and
' closing, a selected key and a last refresh time. Callers set the show-all flag and can both set
' and read back the document.
Imports Infragistics.Win.UltraWinGrid
Imports System.Security.Cryptography
Imports Infragistics.Win.UltraWinToolbars

Public Class frmPreviewAnnotations
    Private m_ShowAll As Boolean
    Private m_Document As ReaderItem
    Private m_IsLoading As Boolean
    Private m_SelectedKey As String
    Private m_IsDirty As Boolean
    Private m_IsEditing As Boolean
    Private m_LastRefresh As Date
    Private m_IsClosing As Boolean

    Friend WriteOnly Property ShowAll() As Boolean
        Set(value As Boolean)
            m_ShowAll = value
        End Set
    End Property

    Friend Property Document() As ReaderItem
        Get
            Return m_Document
        End Get
        Set(value As ReaderItem)
            m_Document = value
        End Set
    End Property

End Class
