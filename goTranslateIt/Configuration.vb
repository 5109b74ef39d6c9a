''' <summary>
''' Acts as a settings dialog for the goti form. On load it fills its controls from saved settings,
''' and changing the transparency value sets goti's opacity straight away. On OK it stores the
''' transparency and the optional language pair, resets goti's language combos and selects the saved
''' pair, then saves and closes. The speech folder is copied into settings on each text change but
''' is written to disk only by the Save on OK.
''' </summary>
Public Class configuration

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click

        My.Settings.TransparencyPercent = NumericTransparency.Value

        If cbLanguagePair.CheckState = CheckState.Checked Then
            My.Settings.SaveLanguage = True
            ' The pair is stored as "from&to", so "English&French" splits on "&" into "English"
            ' and "French".
            My.Settings.Languages = goti.LanguageFrom.Text & "&" & goti.LanguageTo.Text
        Else
            My.Settings.SaveLanguage = False
            My.Settings.Languages = ""
        End If

        ' Reset to defaults first, so an empty Languages leaves index 0 and 1 selected.
        goti.LanguageFrom.SelectedIndex = 0
        goti.LanguageTo.SelectedIndex = 1

        If My.Settings.Languages.Length > 0 Then
            Dim splitPair() As String = Split(My.Settings.Languages, "&")
            goti.SelectValueInCombo(goti.LanguageFrom, goti.LanguageFrom.DisplayMember, splitPair(0))
            goti.SelectValueInCombo(goti.LanguageTo, goti.LanguageTo.DisplayMember, splitPair(1))
        End If
        My.Settings.Save()

        Me.Close()

    End Sub

    Private Sub NumericTransparency_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericTransparency.ValueChanged
        ' A value of 25 gives opacity 1 - 0.25 = 0.75.
        goti.Opacity = 1 - (NumericTransparency.Value / 100)
    End Sub

    Private Sub cbTranslator_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        BingTranslation.LoadBingLanguages()
    End Sub

    Private Sub configuration_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        NumericTransparency.Value = My.Settings.TransparencyPercent
        cbLanguagePair.Checked = My.Settings.SaveLanguage
        speechPathBox.Text = My.Settings.speechPath

    End Sub

    Private Sub btnSpeechPath_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSpeechPath.Click

        If browsePath.ShowDialog() = Windows.Forms.DialogResult.OK Then
            speechPathBox.Text = browsePath.SelectedPath
        End If

    End Sub

    Private Sub speechPathBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles speechPathBox.TextChanged
        My.Settings.speechPath = speechPathBox.Text
    End Sub

    Private Sub clearPath_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles clearPath.LinkClicked
        ' Setting empty text raises TextChanged, which also empties the stored path.
        speechPathBox.Text = ""
    End Sub
End Class
