' Main translation form: it fills the source box from the clipboard or a file, hands translation
' to BingTranslation.BingTranslate, and copies the result to the clipboard or saves it to a file.
' The two language combo boxes are filled by BingTranslation.LoadBingLanguages when the form
' loads. Their display names are saved to settings as one "From&To" string when the form closes,
' and restored from it on the next load. Any change of language clears the result box so it never
' shows text for the wrong pair. Speech is produced inside checkSpeechLanguages, which downloads a
' WAV file into the configured speech path and plays it.
Imports System.IO
Imports System.Xml

Public Class goti

    Private Sub PasteFromClipboard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PasteFromClipboard.Click
        rtbFrom.Text = My.Computer.Clipboard.GetText
    End Sub

    Private Sub CopyToClipboard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyToClipboard.Click
        ' Clipboard.SetText throws on an empty string, so an empty result is never copied.
        If rtbResult.Text.Length > 0 Then
            My.Computer.Clipboard.SetText(rtbResult.Text)
        End If
    End Sub

    Private Sub UndoChanges_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UndoChanges.Click
        rtbFrom.Undo()
    End Sub

    Private Sub RedoChanges_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RedoChanges.Click
        rtbFrom.Redo()
    End Sub

    Private Sub InsertSymbolToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InsertSymbolToolStripMenuItem.Click
        Symbols.Show()
    End Sub

    Private Sub LoadFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LoadFile.Click
        LoadTextFromFile()
    End Sub

    Public Sub LoadTextFromFile()
        Dim TextFileDialog As New OpenFileDialog

        TextFileDialog.Filter = "txt files (*.txt)|*.txt|rtf files (*.rtf)|*.rtf|xml files (*.xml)|*.xml"
        TextFileDialog.RestoreDirectory = True

        If TextFileDialog.ShowDialog() = DialogResult.OK Then
            ' The match on ".rtf" is case-sensitive, so "notes.RTF" is loaded as plain text; .txt
            ' and .xml files are always loaded as plain text, which keeps any XML declaration
            ' visible for the translate step.
            If TextFileDialog.FileName.EndsWith(".rtf") Then
                rtbFrom.LoadFile(TextFileDialog.FileName, RichTextBoxStreamType.RichText)
            Else
                rtbFrom.LoadFile(TextFileDialog.FileName, RichTextBoxStreamType.PlainText)

            End If
        End If

    End Sub

    Private Sub LoadMultipleFiles_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LoadMultipleFiles.Click
        multiple.Show()
    End Sub

    Private Sub ExitApp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitApp.Click
        Me.Close()
    End Sub

    Private Sub AboutApp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutApp.Click
        About.Show()
    End Sub

    Private Sub Options_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Options.Click
        configuration.Show()
    End Sub

    Private Sub SaveFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveFile.Click
        SaveResultToFile()
    End Sub

    Public Sub SaveResultToFile()
        Dim SaveFileDialog As New SaveFileDialog()

        SaveFileDialog.Filter = "txt files (*.txt)|*.txt|rtf files (*.rtf)|*.rtf"

        If SaveFileDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' Only a name ending in lowercase ".rtf" is written as rich text; every other name
            ' gets plain text.
            If SaveFileDialog.FileName.EndsWith(".rtf") Then
                rtbResult.SaveFile(SaveFileDialog.FileName, RichTextBoxStreamType.RichText)
            Else
                rtbResult.SaveFile(SaveFileDialog.FileName, RichTextBoxStreamType.PlainText)

            End If
        End If
    End Sub

    Private Sub goti_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If My.Settings.SaveLanguage Then
            ' Both combo display texts are joined with "&", for example "English&French", and the
            ' load handler splits them on the same character.
            My.Settings.Languages = LanguageFrom.Text & "&" & LanguageTo.Text
            My.Settings.Save()

        End If
    End Sub

    Private Sub goti_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        BingTranslation.LoadBingLanguages()

        ' Default selections are set first; a saved pair that is found in the lists then overrides
        ' them.
        LanguageFrom.SelectedIndex = 0
        LanguageTo.SelectedIndex = 1

        ' "English&French" splits into {"English", "French"}; the first element must be non-empty
        ' before either name is looked up.
        Dim lastlanguages() As String = Split(My.Settings.Languages, "&")

        If lastlanguages.Length > 0 AndAlso lastlanguages(0).Length > 0 AndAlso lastlanguages(1).Length > 0 Then
            SelectValueInCombo(LanguageFrom, LanguageFrom.DisplayMember, lastlanguages(0))
            SelectValueInCombo(LanguageTo, LanguageTo.DisplayMember, lastlanguages(1))
        End If
    End Sub

    ''' <summary>
    ''' Items are cast to DataRowView, so the combo must be data-bound. The ColumnName field of each
    ''' row is compared with SelectString, and the first match is selected. When nothing matches,
    ''' the selection is cleared, and the translate and swap handlers then ask the user to pick a
    ''' language.
    ''' </summary>
    Public Sub SelectValueInCombo(ByRef Combo As ComboBox, ByVal ColumnName As String, ByVal SelectString As String)
        Dim dr As DataRowView
        For i As Integer = 0 To Combo.Items.Count - 1
            dr = Combo.Items(i)
            With dr
                If .Item(ColumnName) = SelectString Then
                    Combo.SelectedIndex = i
                    Exit Sub
                End If
            End With
        Next
        Combo.SelectedItem = Nothing
    End Sub

    Private Sub btnSwapLanguages_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSwapLanguages.Click
        If LanguageFrom.SelectedValue Is Nothing Then
            MessageBox.Show("Please choose a source language before attempting to swap translation languages")
            LanguageFrom.Focus()
        ElseIf LanguageTo.SelectedValue Is Nothing Then
            MessageBox.Show("Please choose a destination language before attempting to swap translation languages")
            LanguageTo.Focus()
        Else
            ' The values are swapped through SelectedValue, so each assignment raises
            ' SelectedIndexChanged and clears the result box.
            Dim tmp = LanguageFrom.SelectedValue
            LanguageFrom.SelectedValue = LanguageTo.SelectedValue
            LanguageTo.SelectedValue = tmp
        End If
    End Sub

    Private Sub Languages_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LanguageFrom.SelectedIndexChanged, LanguageTo.SelectedIndexChanged
        rtbResult.Clear()
    End Sub

    Private Sub btnSpeak_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSpeak.Click
        ' Speech reads the translated result, not the source text, so a translation must exist
        ' first.
        If rtbResult.Text.Trim.Length = 0 Then
            MessageBox.Show("Text field is empty!", "Nothing to Translate", _
                            MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            rtbFrom.Focus()
        ElseIf rtbResult.Text.Length > 2000 Then
            MsgBox("Bing translator speech is limited to 2000 characters!", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly)
        ElseIf checkSpeechLanguages() = False Then
            MsgBox("Language is not supported by Bing translator!", MsgBoxStyle.Information + MsgBoxStyle.OkOnly)
        End If
    End Sub


    ''' <summary>
    ''' Returns True only after a matching language is found and the audio is played. Every other
    ''' path ends without a Return, so Visual Basic returns the Boolean default of False.
    ''' </summary>
    Public Function checkSpeechLanguages() As Boolean
        ' Speech runs only when the options box is empty or still holds the saved speechPath.
        ' Otherwise the old speech.wav in the saved path is deleted instead.
        If configuration.speechPathBox.Text = "" OrElse configuration.speechPathBox.Text = My.Settings.speechPath Then
            Dim speechLanguages() As String = BingTranslation.BingClient.GetLanguagesForSpeak("YOUR_BING_APP_ID")
            For Each langspeech In speechLanguages
                ' The match uses Contains on the selected language value, so the first speech code
                ' that appears anywhere in that string is accepted.
                If LanguageTo.SelectedValue.ToString.Contains(langspeech) Then
                    Dim Url = BingTranslation.BingClient.Speak("YOUR_BING_APP_ID",
                        rtbResult.Text,
                        CStr(LanguageTo.SelectedValue),
                        "audio/wav")
                    ' DownloadFile is called with no credentials, no progress UI, a 10000 ms
                    ' connection timeout and overwrite enabled, so each request replaces the
                    ' previous speech.wav.
                    My.Computer.Network.DownloadFile(Url, My.Settings.speechPath & "\speech.wav", "", "", False, 10000, True)
                    My.Computer.Audio.Play(My.Settings.speechPath & "\speech.wav")
                    Return True
                End If
            Next
        Else
            My.Computer.FileSystem.DeleteFile(My.Settings.speechPath & "\speech.wav")
        End If
    End Function


    Private Sub btnTranslate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTranslate.Click

        If rtbFrom.Text.Trim.Length = 0 Then
            MessageBox.Show("Please enter text before attempting to translate.", "Nothing to Translate", _
                            MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            rtbFrom.Focus()
        ElseIf LanguageFrom.SelectedValue Is Nothing Then
            MessageBox.Show("Please select what language you are translating from.", "Source Language")
            LanguageFrom.Focus()
        ElseIf LanguageTo.SelectedValue Is Nothing Then
            MessageBox.Show("Please select what language you are translating to.", "Destination Language")
            LanguageTo.Focus()

        ElseIf My.Computer.Network.Ping("www.google.com") = False Then
            MessageBox.Show("Please verify that your internet connection is working properly.", "Network Error", _
                            MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Else
            ' Source text containing "xml version" is treated as an XML document. Only its
            ' InnerText is sent for translation, and it replaces the markup in rtbFrom. Text that
            ' does not load as XML is translated as it stands.
            If rtbFrom.Text.Contains("xml version") Then
                Dim xmlDoc As New XmlDocument()
                ' With no resolver, loading does not fetch external DTDs or entities referenced by
                ' the pasted text.
                xmlDoc.XmlResolver = Nothing
                Try
                    xmlDoc.Load(New StringReader(rtbFrom.Text))
                    rtbFrom.Text = xmlDoc.InnerText
                Catch ex As XmlException
                End Try
            End If

            ' The wait cursor covers the blocking BingTranslate call, and the default cursor comes
            ' back once it returns.
            Cursor.Current = Cursors.WaitCursor
            BingTranslation.BingTranslate()
            Cursor.Current = Cursors.Default

        End If


    End Sub


End Class
