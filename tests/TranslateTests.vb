''' <summary>
''' Checks the Translate button against the service's word list. Words are replaced one by one with
''' their capitals kept. Blank text and a missing source language each raise exactly one message
''' box. An XML document in the upper box is replaced by the text of its elements before it is
''' translated.
''' </summary>
Public Class TranslateTests
    Inherits WindowTest

    <Fact>
    Public Sub TranslateShowsTheServicesTranslation()
        main.rtbFrom.Text = "Hello world. I have a small dog."
        main.btnTranslate.PerformClick()
        Assert.Equal("Bonjour monde. Je ai un petit chien.", main.rtbResult.Text)
    End Sub

    <Fact>
    Public Sub TranslateWithEmptyTextAsksForText()
        ' Text of only spaces counts as empty.
        main.rtbFrom.Text = "   "
        Assert.Equal({"Please enter text before attempting to translate."}, Messages(Sub() main.btnTranslate.PerformClick()))
        Assert.Equal("", main.rtbResult.Text)
    End Sub

    <Fact>
    Public Sub TranslateWithoutSourceLanguageAsksForOne()
        main.rtbFrom.Text = "hello"
        main.LanguageFrom.SelectedIndex = -1
        Assert.Equal({"Please select what language you are translating from."}, Messages(Sub() main.btnTranslate.PerformClick()))
    End Sub

    <Fact>
    Public Sub TranslateUnwrapsXml()
        ' The elements' texts are joined as they stand, "good" and " night", which gives "good
        ' night".
        main.rtbFrom.Text = "<?xml version=""1.0""?><note><to>good</to><body> night</body></note>"
        main.btnTranslate.PerformClick()
        Assert.Equal("good night", main.rtbFrom.Text)
        Assert.Equal("bon nuit", main.rtbResult.Text)

        ' Text that only mentions the phrase is not a document and is translated as it stands.
        main.rtbFrom.Text = "the xml version is good"
        Assert.Empty(Messages(Sub() main.btnTranslate.PerformClick()))
        Assert.Equal("le xml version est bon", main.rtbResult.Text)
    End Sub
End Class
