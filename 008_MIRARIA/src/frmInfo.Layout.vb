Partial Public Class frmInfo
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Set by ApplyLayout; every scaled size, position and font size is multiplied by it.
    ''' </summary>
    Private ScaleFactor As Single
    ''' <summary>
    ''' The last file name that ucSaveFile returned; SaveEntry rebuilds only when a new name differs
    ''' from it.
    ''' </summary>
    Private PreviousText As String

    ''' <summary>
    ''' Rescales the whole form, but only when ScaleFactor reaches the table threshold; below it
    ''' nothing changes. Font sizes are the table size divided by the current control scale and
    ''' multiplied by ScaleFactor. For example, a size of 10 with a ratio of 1.25 and a factor of
    ''' 1.5 gives 12. Any exception is swallowed, so a failure partway leaves the layout partly
    ''' applied.
    ''' </summary>
    Friend Sub ApplyLayout()
        Dim myF As System.Drawing.Font = Nothing
        Dim nowRatio As Single
        Try
            nowRatio = GetControlScale(Me)
            ' The table integer becomes the Boolean argument: any non-zero value means True.
            ScaleFactor = MeasureControlFactor(Me, DataTables.GetIntValue(0) <> 0)

            ' CInt rounds each scaled value half to even, so 101 times 1.25, which is 126.25,
            ' becomes 126, and 2.5 becomes 2.
            If ScaleFactor >= DataTables.GetFloatValue(6) Then
                Me.Size = New Size(CInt(DataTables.GetFloatValue(15) * ScaleFactor), CInt(DataTables.GetFloatValue(16) * ScaleFactor))

                ' One Font object is shared by all eight captions, so replacing it on one label
                ' does not change the others.
                myF = New Font(lblCaption1.Font.Name, CSng(DataTables.GetDoubleValue(7) / nowRatio * ScaleFactor), CType(DataTables.GetIntValue(2), FontStyle), CType(DataTables.GetIntValue(4), GraphicsUnit))
                lblCaption1.Font = myF
                lblCaption2.Font = myF
                lblCaption3.Font = myF
                lblCaption4.Font = myF
                lblCaption5.Font = myF
                lblCaption6.Font = myF
                lblCaption7.Font = myF
                lblCaption8.Font = myF

                myF = New Font(lblHeading.Font.Name, CSng(DataTables.GetDoubleValue(8) / nowRatio * ScaleFactor), CType(DataTables.GetIntValue(2), FontStyle), CType(DataTables.GetIntValue(4), GraphicsUnit))
                lblHeading.Font = myF

                ' Same name and size as the caption font, but with another style, for the three
                ' text boxes.
                myF = New Font(lblCaption1.Font.Name, CSng(DataTables.GetDoubleValue(7) / nowRatio * ScaleFactor), CType(DataTables.GetIntValue(0), FontStyle), CType(DataTables.GetIntValue(4), GraphicsUnit))
                txtValue1.Font = myF
                txtValue2.Font = myF
                txtValue3.Font = myF

                ' The value labels take the heading's size with the text boxes' style.
                myF = New Font(lblValue1.Font.Name, CSng(DataTables.GetDoubleValue(8) / nowRatio * ScaleFactor), CType(DataTables.GetIntValue(0), FontStyle), CType(DataTables.GetIntValue(4), GraphicsUnit))
                lblValue1.Font = myF
                lblValue2.Font = myF
                lblValue3.Font = myF

                ' Each control gets its size before its location, both from table pairs multiplied
                ' by ScaleFactor.
                lblCaption2.Size = New Size(CInt(DataTables.GetFloatValue(17) * ScaleFactor), CInt(DataTables.GetFloatValue(18) * ScaleFactor))
                txtValue1.Size = New Size(CInt(DataTables.GetFloatValue(19) * ScaleFactor), CInt(DataTables.GetFloatValue(20) * ScaleFactor))
                lblCaption8.Size = New Size(CInt(DataTables.GetFloatValue(21) * ScaleFactor), CInt(DataTables.GetFloatValue(22) * ScaleFactor))
                lblCaption2.Location = New Point(CInt(DataTables.GetFloatValue(23) * ScaleFactor), CInt(DataTables.GetFloatValue(2) * ScaleFactor))
                txtValue1.Location = New Point(CInt(DataTables.GetFloatValue(24) * ScaleFactor), CInt(DataTables.GetFloatValue(2) * ScaleFactor))
                lblCaption8.Location = New Point(CInt(DataTables.GetFloatValue(25) * ScaleFactor), CInt(DataTables.GetFloatValue(26) * ScaleFactor))
                lblCaption3.Size = New Size(CInt(DataTables.GetFloatValue(27) * ScaleFactor), CInt(DataTables.GetFloatValue(28) * ScaleFactor))
                txtValue2.Size = New Size(CInt(DataTables.GetFloatValue(29) * ScaleFactor), CInt(DataTables.GetFloatValue(20) * ScaleFactor))
                lblCaption3.Location = New Point(CInt(DataTables.GetFloatValue(23) * ScaleFactor), CInt(DataTables.GetFloatValue(23) * ScaleFactor))
                txtValue2.Location = New Point(CInt(DataTables.GetFloatValue(24) * ScaleFactor), CInt(DataTables.GetFloatValue(30) * ScaleFactor))
                lblHeading.Size = New Size(CInt(DataTables.GetFloatValue(31) * ScaleFactor), CInt(DataTables.GetFloatValue(3) * ScaleFactor))
                lblHeading.Location = New Point(CInt(DataTables.GetFloatValue(32) * ScaleFactor), CInt(DataTables.GetFloatValue(22) * ScaleFactor))
                lblValue2.Size = New Size(CInt(DataTables.GetFloatValue(33) * ScaleFactor), CInt(DataTables.GetFloatValue(34) * ScaleFactor))
                lblValue2.Location = New Point(CInt(DataTables.GetFloatValue(35) * ScaleFactor), CInt(DataTables.GetFloatValue(23) * ScaleFactor))
                lblCaption1.Size = New Size(CInt(DataTables.GetFloatValue(36) * ScaleFactor), CInt(DataTables.GetFloatValue(37) * ScaleFactor))
                lblCaption1.Location = New Point(CInt(DataTables.GetFloatValue(24) * ScaleFactor), CInt(DataTables.GetFloatValue(38) * ScaleFactor))
                lblValue3.Size = New Size(CInt(DataTables.GetFloatValue(39) * ScaleFactor), CInt(DataTables.GetFloatValue(40) * ScaleFactor))
                lblValue3.Location = New Point(CInt(DataTables.GetFloatValue(7) * ScaleFactor), CInt(DataTables.GetFloatValue(41) * ScaleFactor))
                ' The panel is scaled like the other controls; its child controls are set one by
                ' one, not through the panel.
                pnlInfo.Size = New Size(CInt(DataTables.GetFloatValue(42) * ScaleFactor), CInt(DataTables.GetFloatValue(43) * ScaleFactor))
                pnlInfo.Location = New Point(CInt(DataTables.GetFloatValue(44) * ScaleFactor), CInt(DataTables.GetFloatValue(45) * ScaleFactor))
                txtValue3.Size = New Size(CInt(DataTables.GetFloatValue(46) * ScaleFactor), CInt(DataTables.GetFloatValue(47) * ScaleFactor))
                txtValue3.Location = New Point(CInt(DataTables.GetFloatValue(48) * ScaleFactor), CInt(DataTables.GetFloatValue(49) * ScaleFactor))
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Function ucSaveFile(ByVal text As String) As String
        Throw MissingCode.Fail("ucSaveFile")
    End Function

    Private Sub ReBuildSMSFiles(ByVal owner As Form)
        Throw MissingCode.Fail("ReBuildSMSFiles")
    End Sub

    Private Sub OnUnusedEvent(sender As Object, e As EventArgs)
    End Sub

    ''' <summary>
    ''' Turns the entry text into a file name and rebuilds only when that name has changed.
    ''' PreviousText starts as Nothing, and = treats Nothing as "", so a first empty name is skipped
    ''' as unchanged. PreviousText is stored before the rebuild, so if ReBuildSMSFiles throws, the
    ''' same name will not trigger another try. Errors appear in a message box owned by this form.
    ''' </summary>
    Private Sub SaveEntry(sender As Object, e As EventArgs)
        Try
            Dim myNewFile As String = ucSaveFile(txtEntry.Text)
            If myNewFile = PreviousText Then Exit Sub
            PreviousText = myNewFile
            ReBuildSMSFiles(Me)
        Catch ex As Exception
            MessageBox.Show(Me, ex.Message, "ERROR", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Closes the form, like the other close and cancel handlers.
    ''' </summary>
    Private Sub HandleCloseClick2(sender As Object, e As EventArgs)
        Me.Close()
    End Sub
End Class
