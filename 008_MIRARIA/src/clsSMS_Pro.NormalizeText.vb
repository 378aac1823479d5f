Partial Public Class clsSMS_Pro

    Private Sub NormalizeText(ByRef tServer As String)
        Try

            'Get the position of the separator on the string
            Dim tPos As Integer = TextSearch.Find(tServer, "#")
            Dim tAddress As String

            If tPos > -1 Then
                'Pad the part after the separator to its full width
                tAddress = StringPadder.Tail(tServer, tPos + ConstantDecoder.GetIntValue(2))
                If TextMeasure.Measure(tAddress) < ConstantDecoder.GetIntValue(5) Then
                    tServer = TextAppender.Join(StringSlicer.Slice(tServer, ConstantDecoder.GetIntValue(0), tPos + ConstantDecoder.GetIntValue(2)), TextPadder.Pad(tAddress, ConstantDecoder.GetIntValue(5), ChrW(ConstantDecoder.GetIntValue(8))))
                End If
            End If


        Catch ex As Exception

        End Try
    End Sub

End Class
