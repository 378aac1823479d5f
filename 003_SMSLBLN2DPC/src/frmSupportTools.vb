''' <summary>
''' Keeps a tool name, a configuration DataSet and a cancel flag that starts True.
''' </summary>
Public Class frmSupportTools

    Private strText As String
    Private dsConfig As DataSet

    Private strConvertedPassword As String
    Private _blnCancel As Boolean = True

    Friend Property ToolName As String

End Class
