' Stand-in for the translation SOAP service (not the real service): it hosts the
' LanguageService contract of goTranslateItBingTranslator on this machine. Its languages and a
' small word list come from words.txt; Translate replaces word by word and keeps unknown words;
' Speak writes a wav with espeak-ng and answers its file:// address.
Imports System.IO
Imports System.ServiceModel
Imports System.Text.RegularExpressions
Imports goTranslateIt.BingTranslator

Public Class StandInTranslator
    Implements LanguageService

    ' words(0) holds the language codes, words(1) their names, the other rows one word each.
    Private Shared ReadOnly words As String()() = File.ReadAllLines(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "words.txt")) _
        .Select(Function(line) line.Split(ControlChars.Tab)).ToArray()

    Public Function GetLanguagesForTranslate(appId As String) As String() Implements LanguageService.GetLanguagesForTranslate
        Return words(0)
    End Function

    Public Function GetLanguageNames(appId As String, locale As String, languageCodes() As String) As String() Implements LanguageService.GetLanguageNames
        Return languageCodes.Select(Function(code) words(1)(Array.IndexOf(words(0), code))).ToArray()
    End Function

    Public Function Translate(appId As String, text As String, from As String, [to] As String, contentType As String, category As String) As String Implements LanguageService.Translate
        Dim fromColumn = Array.IndexOf(words(0), from)
        Dim toColumn = Array.IndexOf(words(0), [to])
        If fromColumn < 0 OrElse toColumn < 0 Then Throw New FaultException("Unknown language: " & from & " or " & [to])
        Return Regex.Replace(text, "\w+", Function(m)
                                               Dim row = words.Skip(2).FirstOrDefault(Function(r) String.Equals(r(fromColumn), m.Value, StringComparison.OrdinalIgnoreCase))
                                               If row Is Nothing Then Return m.Value
                                               Dim word = row(toColumn)
                                               If Char.IsUpper(m.Value(0)) Then word = Char.ToUpper(word(0)) & word.Substring(1)
                                               Return word
                                           End Function)
    End Function

    Public Function GetLanguagesForSpeak(appId As String) As String() Implements LanguageService.GetLanguagesForSpeak
        ' The languages of words.txt that espeak-ng has a voice for ("en" for "en-us" too).
        Dim voices = RunEspeak("--voices", "").Split(ControlChars.Lf).Skip(1) _
            .Select(Function(line) line.Split(New Char() {" "c}, StringSplitOptions.RemoveEmptyEntries)) _
            .Where(Function(columns) columns.Length > 1).Select(Function(columns) columns(1)).ToArray()
        Return words(0).Where(Function(code) voices.Any(Function(v) v = code OrElse v.StartsWith(code & "-"))).ToArray()
    End Function

    Public Function Speak(appId As String, text As String, language As String, format As String) As String Implements LanguageService.Speak
        Dim wavPath = Path.Combine(Path.GetTempPath(), "speak-" & Guid.NewGuid().ToString("N") & ".wav")
        RunEspeak("-v " & language & " -w """ & wavPath & """ --stdin", text)
        Return New Uri(wavPath).AbsoluteUri
    End Function

    Private Shared Function RunEspeak(arguments As String, input As String) As String
        Dim start As New ProcessStartInfo("espeak-ng", arguments) With {
            .UseShellExecute = False, .RedirectStandardInput = True, .RedirectStandardOutput = True}
        Using espeak = Process.Start(start)
            espeak.StandardInput.Write(input)
            espeak.StandardInput.Close()
            Dim output = espeak.StandardOutput.ReadToEnd()
            espeak.WaitForExit()
            If espeak.ExitCode <> 0 Then Throw New FaultException("espeak-ng failed: " & arguments)
            Return output
        End Using
    End Function

    ' Usage: mono TranslatorService.exe [address], by default the one in the program's app.config.
    Public Shared Sub Main(args() As String)
        Dim address = If(args.Length > 0, args(0), "http://localhost:8733/V2/Soap.svc")
        Using host As New ServiceHost(GetType(StandInTranslator), New Uri(address))
            host.AddServiceEndpoint(GetType(LanguageService), New BasicHttpBinding(), "")
            host.Open()
            Console.WriteLine("Stand-in translation service at " & address)
            Threading.Thread.Sleep(Threading.Timeout.Infinite)
        End Using
    End Sub
End Class
