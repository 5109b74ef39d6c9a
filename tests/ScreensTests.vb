Imports System.IO
Imports System.Reflection

Public Class ScreensTests
    Inherits WindowTest

    <Fact>
    Public Sub OptionsSetTransparencyAndRememberThePair()
        main.Options.PerformClick()
        ' My.Forms hands back the options window that the menu item has just opened.
        Dim options = goTranslateIt.My.Forms.configuration
        ' The change applies at once, before OK: 30 percent transparency gives an opacity of 1 -
        ' 30/100 = 0.7, checked to two decimals.
        options.NumericTransparency.Value = 30
        Assert.Equal(0.7, main.Opacity, 2)
        options.cbLanguagePair.Checked = True
        ' The target is changed while options are open, so OK must save the current pair,
        ' English&German, and keep the main window's choice.
        main.LanguageTo.SelectedValue = "de"
        options.btnOK.PerformClick()
        Assert.True(options.IsDisposed)
        Assert.Equal(30, Settings.TransparencyPercent)
        Assert.True(Settings.SaveLanguage)
        Assert.Equal("English&German", Settings.Languages)
        Assert.Equal("de", main.LanguageTo.SelectedValue)
    End Sub

    <Fact>
    Public Sub OptionsClearTheSpeechPath()
        main.Options.PerformClick()
        Dim options = goTranslateIt.My.Forms.configuration
        ' The folder setting follows the box as it is typed, with no OK.
        options.speechPathBox.Text = Path.GetTempPath()
        Assert.Equal(Path.GetTempPath(), Settings.speechPath)
        ' LinkLabel has no PerformClick, so its protected OnLinkClicked is invoked for the first
        ' link.
        GetType(LinkLabel).GetMethod("OnLinkClicked", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(options.clearPath, {New LinkLabelLinkClickedEventArgs(options.clearPath.Links(0))})
        Assert.Equal("", Settings.speechPath)
    End Sub

    <Fact>
    Public Sub AboutShowsNameAndVersionAndCloses()
        main.AboutApp.PerformClick()
        Dim about = goTranslateIt.My.Forms.About
        Assert.True(about.Visible)
        Assert.Equal("goTranslateIt", about.lblName.Text)
        ' The version line is "Version " plus the assembly version.
        Assert.Equal("Version 3.5.0.0", about.lblVersion.Text)
        about.btnClose.PerformClick()
        Assert.True(about.IsDisposed)
    End Sub

    <Fact>
    Public Sub InsertSymbolPutsTheChosenSymbolAtTheCaret()
        main.rtbFrom.Text = "ab"
        main.rtbFrom.SelectionStart = 1
        main.InsertSymbolToolStripMenuItem.PerformClick()
        Dim symbols = goTranslateIt.My.Forms.Symbols
        symbols.SymbolList.SelectedItem = "€"
        ' A ListBox has no PerformClick, so OnClick is invoked by reflection. The symbol goes in
        ' at the caret, at index 1, between "a" and "b".
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(symbols.SymbolList, {EventArgs.Empty})
        Assert.Equal("a€b", main.rtbFrom.Text)
    End Sub

    <Fact>
    Public Sub MultipleLoadsTheChosenFilesText()
        Dim first = Path.GetTempFileName() & ".txt"
        Dim second = Path.GetTempFileName() & ".txt"
        File.WriteAllText(first, "hello")
        File.WriteAllText(second, "good night")
        main.LoadMultipleFiles.PerformClick()
        ' The file dialog takes several quoted names separated by a space. The files' texts are
        ' joined with a line break.
        ChoosingFiles("""" & first & """ """ & second & """", Sub() goTranslateIt.My.Forms.multiple.btnChooseFiles.PerformClick())
        Assert.Equal("hello" & vbNewLine & "good night", main.rtbFrom.Text)
    End Sub
End Class
