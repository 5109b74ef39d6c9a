''' <summary>
''' The translation service's contract and its client, with the operations that the program
''' calls. The endpoint is read from the program's app.config under the contract's
''' ConfigurationName.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ServiceModel.ServiceContractAttribute([Namespace]:="http://api.microsofttranslator.com/V2", ConfigurationName:="BingTranslator.LanguageService")>  _
Public Interface LanguageService
    
    ''' <summary>
    ''' Returns the language codes. LoadBingLanguages pairs each code with the name at the same
    ''' index of GetLanguageNames, so the two arrays must match in order and length, or that loop
    ''' reads past the end of the names.
    ''' </summary>
    <System.ServiceModel.OperationContractAttribute()>  _
    Function GetLanguagesForTranslate(ByVal appId As String) As String()
    
    <System.ServiceModel.OperationContractAttribute()>  _
    Function GetLanguageNames(ByVal appId As String, ByVal locale As String, ByVal languageCodes() As String) As String()
    
    ''' <summary>
    ''' The program passes the pickers' selected values as from and to, "text/plain" as contentType
    ''' and "general" as category. A failure reaches BingTranslate's Catch, which logs it and shows
    ''' a message.
    ''' </summary>
    <System.ServiceModel.OperationContractAttribute()>  _
    Function Translate(ByVal appId As String, ByVal text As String, ByVal from As String, ByVal [to] As String, ByVal contentType As String, ByVal category As String) As String
    
    <System.ServiceModel.OperationContractAttribute()>  _
    Function GetLanguagesForSpeak(ByVal appId As String) As String()
    
    <System.ServiceModel.OperationContractAttribute()>  _
    Function Speak(ByVal appId As String, ByVal text As String, ByVal language As String, ByVal format As String) As String
End Interface

<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")>  _
Partial Public Class LanguageServiceClient
    Inherits System.ServiceModel.ClientBase(Of goTranslateIt.BingTranslator.LanguageService)
    Implements goTranslateIt.BingTranslator.LanguageService
    
    ''' <summary>
    ''' The base class's parameterless constructor takes the endpoint from the config entry named by
    ''' the contract's ConfigurationName, so a missing entry fails here when the client is built.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Under Mono, a call made on a thread that holds Windows Forms' synchronization context
    ''' can wait forever for its own reply, so each call is made without it.
    ''' </summary>
    Private Function WithoutContext(Of T)(ByVal [call] As System.Func(Of T)) As T
        ' Saved so that Finally can put it back even when the call throws.
        Dim context = System.Threading.SynchronizationContext.Current
        System.Threading.SynchronizationContext.SetSynchronizationContext(Nothing)
        Try
            ' The call runs at once on this same thread, so the caller still gets its result
            ' synchronously.
            Return [call]()
        Finally
            ' Restoring the context keeps later Windows Forms event handlers on this thread
            ' working as before. LoadBingLanguages has no Catch, so its errors still propagate
            ' after this runs.
            System.Threading.SynchronizationContext.SetSynchronizationContext(context)
        End Try
    End Function
    
    Public Function GetLanguagesForTranslate(ByVal appId As String) As String() Implements goTranslateIt.BingTranslator.LanguageService.GetLanguagesForTranslate
        ' Every operation below wraps its Channel call the same way, so none is made while the
        ' context is set.
        Return WithoutContext(Function() Me.Channel.GetLanguagesForTranslate(appId))
    End Function
    
    Public Function GetLanguageNames(ByVal appId As String, ByVal locale As String, ByVal languageCodes() As String) As String() Implements goTranslateIt.BingTranslator.LanguageService.GetLanguageNames
        Return WithoutContext(Function() Me.Channel.GetLanguageNames(appId, locale, languageCodes))
    End Function
    
    Public Function Translate(ByVal appId As String, ByVal text As String, ByVal from As String, ByVal [to] As String, ByVal contentType As String, ByVal category As String) As String Implements goTranslateIt.BingTranslator.LanguageService.Translate
        Return WithoutContext(Function() Me.Channel.Translate(appId, text, from, [to], contentType, category))
    End Function
    
    Public Function GetLanguagesForSpeak(ByVal appId As String) As String() Implements goTranslateIt.BingTranslator.LanguageService.GetLanguagesForSpeak
        Return WithoutContext(Function() Me.Channel.GetLanguagesForSpeak(appId))
    End Function
    
    Public Function Speak(ByVal appId As String, ByVal text As String, ByVal language As String, ByVal format As String) As String Implements goTranslateIt.BingTranslator.LanguageService.Speak
        Return WithoutContext(Function() Me.Channel.Speak(appId, text, language, format))
    End Function
End Class
