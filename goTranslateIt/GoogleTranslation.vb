' Translates the text in goti's source box into its result box through the Google translate
' client, and fills both language combo boxes from the library's list of translatable languages.
' The language table is built once and cached in a module field. Each combo gets its own copy of
' it, and earlier selections are restored by display name after rebinding.
Imports Google.API
Imports Google.API.Translate

Module GoogleTranslation

    ''' <summary>
    ''' Stays Nothing until the first LoadGoogleLanguages call, then is reused on later calls.
    ''' </summary>
    Private GoogleLanguages As DataTable = Nothing


    Public Sub GoogleTranslate()
        Try
            Dim client As New TranslateClient("")

            goti.rtbResult.Text = client.Translate(goti.rtbFrom.Text, _
                                                   CStr(goti.LanguageFrom.SelectedValue), _
                                                   CStr(goti.LanguageTo.SelectedValue), _
                                                   CStr(TranslateFormat.Text))

        Catch ex As Exception
            ' The error is logged and reported but not rethrown, so rtbResult keeps its previous
            ' text.
            My.Application.Log.WriteException(ex, Diagnostics.TraceEventType.Critical, ex.ToString)
            Dim logfilePath As String = My.Application.Log.DefaultFileLogWriter.FullLogFileName
            MessageBox.Show("Please send me log file located here: " & logfilePath, "Application Crashed", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

    End Sub


    Public Sub LoadGoogleLanguages()
        ' Saved before rebinding because setting DataSource resets the current selection.
        Dim bkLanguageFrom As String = goti.LanguageFrom.Text
        Dim bkLanguageTo As String = goti.LanguageTo.Text

        If GoogleLanguages Is Nothing Then ' first append so we create table
            GoogleLanguages = New DataTable
            GoogleLanguages.Columns.Add("LanguageName")
            GoogleLanguages.Columns.Add("LanguageValue")

            For Each language As Google.API.Translate.Language In Google.API.Translate.Language.TranslatableCollection
                GoogleLanguages.Rows.Add(language.Name, language.Value)
            Next

        End If

        With goti.LanguageFrom
            ' Separate copies keep the combos from sharing one binding position, so picking in one
            ' doesn't move the other.
            .DataSource = GoogleLanguages.Copy()
            .DisplayMember = "LanguageName"
            .ValueMember = "LanguageValue"
        End With

        With goti.LanguageTo
            .DataSource = GoogleLanguages.Copy()
            .DisplayMember = "LanguageName"
            .ValueMember = "LanguageValue"
        End With


        ' Matches the saved text against the LanguageName column to reselect the earlier language.
        goti.SelectValueInCombo(goti.LanguageFrom, goti.LanguageFrom.DisplayMember, bkLanguageFrom)
        goti.SelectValueInCombo(goti.LanguageTo, goti.LanguageTo.DisplayMember, bkLanguageTo)

    End Sub


End Module
