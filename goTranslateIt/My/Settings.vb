Namespace My

    ''' <summary>
    ''' My.Settings of the program is the settings class of goTranslateIt.BingTranslator, saved on
    ''' exit when My.Application.SaveMySettingsOnExit is on.
    ''' </summary>
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module MySettingsProperty

        Private addedHandler As Boolean

        Friend ReadOnly Property Settings() As Global.goTranslateIt.BingTranslator.My.MySettings
            Get
                If Not addedHandler Then
                    AddHandler My.Application.Shutdown, AddressOf AutoSaveSettings
                    addedHandler = True
                End If
                Return Global.goTranslateIt.BingTranslator.My.MySettings.Default
            End Get
        End Property

        Private Sub AutoSaveSettings(ByVal sender As Object, ByVal e As EventArgs)
            If My.Application.SaveMySettingsOnExit Then
                Settings.Save()
            End If
        End Sub
    End Module
End Namespace
