' Tooltip item for Infragistics controls that keeps its tooltip text in a private string.
Imports Infragistics.Win
Imports Infragistics.Win.Misc

Partial Public Class UIElementToolTipItem
    Implements IToolTipItem
#Region "Private data members"
    Private m_strHtmlToolTipText As String
#End Region
End Class
