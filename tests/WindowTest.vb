Imports goTranslateIt

''' <summary>
''' Opens the main window on the test's thread with the settings at their defaults, and closes
''' every window when the test ends.
''' </summary>
Public MustInherit Class WindowTest
    Implements IDisposable

    Protected main As goti

    Public Sub New()
        Settings.SaveLanguage = False
        Settings.Languages = ""
        Settings.speechPath = ""
        Settings.TransparencyPercent = 0
        main = goTranslateIt.My.Forms.goti
        main.Show()
    End Sub

    Friend ReadOnly Property Settings() As goTranslateIt.BingTranslator.My.MySettings
        Get
            Return goTranslateIt.My.Settings
        End Get
    End Property

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each shown As Form In Application.OpenForms.Cast(Of Form).ToList()
            shown.Close()
        Next
    End Sub
End Class
