Namespace My

    Partial Friend Class MyApplication

        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.eBook_Reader.frmMain
        End Sub
    End Class
End Namespace
