' Keeps preview-update state for a partial form class: the current ReaderItem sits behind a
' read-write property, and a refreshing flag is set through a write-only one.
Imports System.Data.OleDb
Imports Infragistics.Win.UltraWinGrid
Partial Public Class frmPreviewInternetUpdates
    Dim internetUpdates As ReaderItem
    Dim forceUpdate As Boolean
    Dim xmlVersion As String
    Dim All_Done As Boolean
    Dim LastCheckedForUpdates As Boolean
    Dim StartTime As Date
    Dim refreshing As Boolean
    ''' <summary>
    ''' Write-only: the value is stored in refreshing and nothing else changes.
    ''' </summary>
    Friend WriteOnly Property IsRefreshing() As Boolean
        Set(ByVal value As Boolean)
            refreshing = value
        End Set
    End Property
    ''' <summary>
    ''' Reads and writes internetUpdates directly without validation, so a Nothing value is stored
    ''' and returned as given.
    ''' </summary>
    Friend Property CurrentUpdate() As ReaderItem
        Get
            Return internetUpdates
        End Get
        Set(ByVal value As ReaderItem)
            internetUpdates = value
        End Set
    End Property


End Class
