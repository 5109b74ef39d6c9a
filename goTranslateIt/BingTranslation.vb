' Fills the main window's two language combo boxes from the translation service and translates the
' upper box's text into the result box. BingTranslate sends the language codes that
' LoadBingLanguages binds as the combos' values.
Imports goTranslateIt.BingTranslator

Module BingTranslation

    ''' <summary>
    ''' The one client of the translation service, on the endpoint named in app.config.
    ''' </summary>
    Public BingClient As New LanguageServiceClient()

    ''' <summary>
    ''' The language table is fetched from the service on the first LoadBingLanguages call and
    ''' reused on later calls.
    ''' </summary>
    Private BingLanguages As DataTable = Nothing


    Public Sub BingTranslate()
        Try
            ' SelectedValue is the LanguageValue column, so the code is sent, not the shown name.
            goti.rtbResult.Text = BingClient.Translate("YOUR_BING_APP_ID", goti.rtbFrom.Text, _
                                                       CStr(goti.LanguageFrom.SelectedValue), _
                                                       CStr(goti.LanguageTo.SelectedValue), _
                                                       "text/plain", "general")

        Catch ex As Exception
            ' Every failure, service faults included, is logged and shown to the user instead of
            ' propagating.
            My.Application.Log.WriteException(ex, Diagnostics.TraceEventType.Critical, ex.ToString)
            Dim logfilePath As String = My.Application.Log.DefaultFileLogWriter.FullLogFileName
            MessageBox.Show("Please send me log file located here: " & logfilePath, "Application Crashed", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

    End Sub


    Public Sub LoadBingLanguages()
        ' The shown names are kept so the same languages can be chosen again after rebinding
        ' changes the selection.
        Dim bkLanguageFrom As String = goti.LanguageFrom.Text
        Dim bkLanguageTo As String = goti.LanguageTo.Text

        If BingLanguages Is Nothing Then ' first append so we create table
            BingLanguages = New DataTable
            BingLanguages.Columns.Add("LanguageName")
            BingLanguages.Columns.Add("LanguageValue")

            Dim languageCodes() As String = BingClient.GetLanguagesForTranslate("YOUR_BING_APP_ID")
            Dim languageNames() As String = BingClient.GetLanguageNames("YOUR_BING_APP_ID", "en", languageCodes)
            ' Names pair with codes by index, which relies on GetLanguageNames answering in the
            ' order of the codes given.
            For i As Integer = 0 To languageCodes.Length - 1
                BingLanguages.Rows.Add(languageNames(i), languageCodes(i))
            Next

        End If

        With goti.LanguageFrom
            ' Each combo gets its own copy, so the two don't share one binding position and change
            ' together.
            .DataSource = BingLanguages.Copy()
            .DisplayMember = "LanguageName"
            .ValueMember = "LanguageValue"
        End With

        With goti.LanguageTo
            .DataSource = BingLanguages.Copy()
            .DisplayMember = "LanguageName"
            .ValueMember = "LanguageValue"
        End With


        ' The kept names are looked up in the LanguageName column.
        goti.SelectValueInCombo(goti.LanguageFrom, goti.LanguageFrom.DisplayMember, bkLanguageFrom)
        goti.SelectValueInCombo(goti.LanguageTo, goti.LanguageTo.DisplayMember, bkLanguageTo)

    End Sub


End Module
