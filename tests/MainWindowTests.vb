Imports System.IO

Public Class MainWindowTests
    Inherits WindowTest

    <Fact>
    Public Sub StartOpensTheMainWindowWithBothLanguageListsFilled()
        ' Closes the window that WindowTest opened, so that My.Application.Run builds and shows
        ' its own main form.
        main.Close()
        Dim started As goTranslateIt.goti = Nothing
        ' Run blocks until its main form closes. This tick fires inside Run's message loop and
        ' stops the timer so it fires once. It keeps the started window for the asserts and closes
        ' it, which ends Run.
        Dim poll As New Timer With {.Interval = 200}
        AddHandler poll.Tick, Sub()
                                  poll.Stop()
                                  started = CType(goTranslateIt.My.Application.OpenForms(0), goTranslateIt.goti)
                                  started.Close()
                              End Sub
        poll.Start()
        goTranslateIt.My.Application.Run(New String() {})
        ' With no remembered pair, both lists hold every language the service reports and open on
        ' English to French.
        Assert.Equal(4, started.LanguageFrom.Items.Count)
        Assert.Equal(4, started.LanguageTo.Items.Count)
        Assert.Equal("English", started.LanguageFrom.Text)
        Assert.Equal("French", started.LanguageTo.Text)
    End Sub

    <Fact>
    Public Sub StartTakesTheRememberedLanguagePair()
        main.Close()
        ' The pair is stored as display names joined by "&", and it is read only when SaveLanguage
        ' is on.
        Settings.SaveLanguage = True
        Settings.Languages = "German&Spanish"
        ' The previous instance is disposed, so My.Forms builds a new window, and that window
        ' reads the settings as it loads.
        main = goTranslateIt.My.Forms.goti
        main.Show()
        Assert.Equal("de", main.LanguageFrom.SelectedValue)
        Assert.Equal("es", main.LanguageTo.SelectedValue)
    End Sub

    <Fact>
    Public Sub SwapExchangesLanguagesAndClearsTheResult()
        main.rtbResult.Text = "bonjour"
        main.btnSwapLanguages.PerformClick()
        ' Starting from English to French, the swap gives fr to en and empties the result box.
        Assert.Equal("fr", main.LanguageFrom.SelectedValue)
        Assert.Equal("en", main.LanguageTo.SelectedValue)
        Assert.Equal("", main.rtbResult.Text)
    End Sub

    <Fact>
    Public Sub SwapWithoutSourceLanguageAsksForOne()
        ' Index -1 leaves the source picker with no selection. The swap must then refuse and leave
        ' the target picker as it was.
        main.LanguageFrom.SelectedIndex = -1
        Assert.Equal({"Please choose a source language before attempting to swap translation languages"}, Messages(Sub() main.btnSwapLanguages.PerformClick()))
        Assert.Equal("fr", main.LanguageTo.SelectedValue)
    End Sub

    <Fact>
    Public Sub LoadReadsTextAndRtfFiles()
        ' Appending an extension to the temp name makes a new, uncreated file. The loader chooses
        ' RTF or plain text by that extension.
        Dim textFile = Path.GetTempFileName() & ".txt"
        File.WriteAllText(textFile, "hello from a file")
        ChoosingFiles(textFile, Sub() main.LoadFile.PerformClick())
        Assert.Equal("hello from a file", main.rtbFrom.Text)

        Dim rtfFile = Path.GetTempFileName() & ".rtf"
        ' The bold group is formatting only, so the loaded text reads "hello rich text".
        File.WriteAllText(rtfFile, "{\rtf1\ansi hello {\b rich} text}")
        ChoosingFiles(rtfFile, Sub() main.LoadFile.PerformClick())
        Assert.Equal("hello rich text", main.rtbFrom.Text)
    End Sub

    <Fact>
    Public Sub SaveWritesTheResultAsTextOrRtf()
        main.rtbResult.Text = "bonjour monde"
        Dim textFile = Path.GetTempFileName() & ".txt"
        ChoosingFiles(textFile, Sub() main.SaveFile.PerformClick())
        Assert.Equal("bonjour monde", File.ReadAllText(textFile))

        Dim rtfFile = Path.GetTempFileName() & ".rtf"
        ChoosingFiles(rtfFile, Sub() main.SaveFile.PerformClick())
        ' An .rtf name makes the save write RTF markup, so the file opens with the RTF header and
        ' still contains the plain words.
        Assert.StartsWith("{\rtf", File.ReadAllText(rtfFile))
        Assert.Contains("bonjour monde", File.ReadAllText(rtfFile))
    End Sub

    <Fact>
    Public Sub UpperBoxMenuUndoesRedoesAndPastes()
        Clipboard.SetText("pasted text")
        main.PasteFromClipboard.PerformClick()
        Assert.Equal("pasted text", main.rtbFrom.Text)
        ' Moving the caret to the end makes " more" an append. Undo then removes only that edit,
        ' and Redo brings it back.
        main.rtbFrom.SelectionStart = main.rtbFrom.TextLength
        main.rtbFrom.SelectedText = " more"
        main.UndoChanges.PerformClick()
        Assert.Equal("pasted text", main.rtbFrom.Text)
        main.RedoChanges.PerformClick()
        Assert.Equal("pasted text more", main.rtbFrom.Text)
    End Sub

    <Fact>
    Public Sub LowerBoxMenuCopiesTheResult()
        main.rtbResult.Text = "bonjour"
        main.CopyToClipboard.PerformClick()
        Assert.Equal("bonjour", Clipboard.GetText())
    End Sub

    <Fact>
    Public Sub ExitSavesTheLanguagePairWhenRemembering()
        ' With SaveLanguage on, exiting stores the pair by display name, so de and es are saved as
        ' "German&Spanish".
        Settings.SaveLanguage = True
        main.LanguageFrom.SelectedValue = "de"
        main.LanguageTo.SelectedValue = "es"
        main.ExitApp.PerformClick()
        Assert.True(main.IsDisposed)
        Assert.Equal("German&Spanish", Settings.Languages)
    End Sub
End Class
