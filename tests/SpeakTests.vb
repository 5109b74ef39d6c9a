Imports System.IO

Public Class SpeakTests
    Inherits WindowTest

    ' The sound-card stand-in of .ci/run and the README writes what is played here.
    Private Const Played As String = "/tmp/played.wav"

    <Fact>
    Public Sub SpeakWritesAndPlaysTheTranslation()
        ' A fresh folder for each run, so an old speech.wav cannot satisfy the asserts.
        Dim speechFolder = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "speech-" & Guid.NewGuid().ToString("N"))).FullName
        ' Removed first, so the wait below sees only the sound played by this test.
        File.Delete(Played)
        goTranslateIt.My.Forms.configuration.Show()
        goTranslateIt.My.Forms.configuration.speechPathBox.Text = speechFolder
        goTranslateIt.My.Forms.configuration.btnOK.PerformClick()
        main.rtbFrom.Text = "good evening"
        ' Speech works on the translated text in the lower box, so translating comes first.
        main.btnTranslate.PerformClick()

        Assert.Empty(Messages(Sub() main.btnSpeak.PerformClick()))

        Assert.True(New FileInfo(Path.Combine(speechFolder, "speech.wav")).Length > 1000)
        Dim waited = Stopwatch.StartNew()
        ' Playback may finish after the click returns, so this polls for up to 10 seconds for a
        ' file larger than 1000 bytes.
        While Not (File.Exists(Played) AndAlso New FileInfo(Played).Length > 1000) AndAlso waited.ElapsedMilliseconds < 10000
            Threading.Thread.Sleep(200)
        End While
        Assert.True(New FileInfo(Played).Length > 1000)

        ' Options open again, showing the folder.
        goTranslateIt.My.Forms.configuration.Show()
        ' Speaking again writes over speech.wav in the same folder, with no message box.
        Assert.Empty(Messages(Sub() main.btnSpeak.PerformClick()))
        Assert.True(File.Exists(Path.Combine(speechFolder, "speech.wav")))
    End Sub

    <Fact>
    Public Sub SpeakWithEmptyTextSaysSo()
        Assert.Equal({"Text field is empty!"}, Messages(Sub() main.btnSpeak.PerformClick()))
    End Sub

    <Fact>
    Public Sub SpeakRefusesOver2000Characters()
        ' The limit is checked on the lower box: 2001 characters is one over it.
        main.rtbFrom.Text = "hello"
        main.rtbResult.Text = New String("a"c, 2001)
        Assert.Equal({"Bing translator speech is limited to 2000 characters!"}, Messages(Sub() main.btnSpeak.PerformClick()))
    End Sub
End Class
