''' <summary>
''' Callback signature for reporting download progress, with the details carried in a
''' DownloadEventArgs.
''' </summary>
Public Delegate Sub DownloadProgressHandler(ByVal sender As Object, ByVal e As DownloadEventArgs)
