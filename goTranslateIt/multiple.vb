Public Class multiple

    Private Sub btnChooseFiles_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnChooseFiles.Click
        If openFiles.ShowDialog() = DialogResult.OK Then
            ' Each file is read as goti.LoadTextFromFile reads one, and their texts follow one
            ' another in the upper box.
            Dim fileText As New RichTextBox
            Dim allText As New List(Of String)
            For Each fileName As String In openFiles.FileNames
                If fileName.EndsWith(".rtf") Then
                    fileText.LoadFile(fileName, RichTextBoxStreamType.RichText)
                Else
                    fileText.LoadFile(fileName, RichTextBoxStreamType.PlainText)
                End If
                allText.Add(fileText.Text)
            Next
            goti.rtbFrom.Text = String.Join(vbNewLine, allText)
            Me.Close()
        End If
    End Sub
End Class
