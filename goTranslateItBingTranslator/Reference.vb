
''' <summary>
''' Data contracts that the DataContractSerializer maps to and from the translation service's
''' messages. TranslateOptions is sent, and GetTranslationsResponse, TranslationMatch, Translation
''' and TranslateArrayResponse are read back; a GetTranslationsResponse nests its matches as an
''' array of TranslationMatch. Each class keeps its values in private fields behind properties whose
''' setters raise PropertyChanged only when the new value differs from the stored one. Each class
''' also keeps an ExtensionDataObject, so unknown elements read from a message are written out again
''' when the same object is serialized back. With no Order set on any member, the serializer writes
''' members alphabetically, which is also the order they are declared in.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="TranslateOptions", [Namespace]:="http://schemas.datacontract.org/2004/07/Microsoft.MT.Web.Service.V2"),  _
 System.SerializableAttribute()>  _
Public Class TranslateOptions
    Inherits Object
    Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Filled by the data contract serializer with any elements that match no member, so a later
    ''' serialize of the same object writes them back. NonSerialized keeps this holder out of the
    ''' [Serializable] formatter path, where it would be lost rather than carried along.
    ''' </summary>
    <System.NonSerializedAttribute()>  _
    Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
    
    ''' <summary>
    ''' OptionalField only matters to the [Serializable] formatter path: a stream without this field
    ''' still loads and leaves it Nothing. The data contract serializer uses the DataMember settings
    ''' on the properties instead.
    ''' </summary>
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private CategoryField As String
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private ContentTypeField As String
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private ReservedFlagsField As String
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private StateField As String
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private UriField As String
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private UserField As String
    
    ''' <summary>
    ''' Hidden from property grids by Browsable(False). Its setter has no change check and raises no
    ''' event, unlike every other property in these classes.
    ''' </summary>
    <Global.System.ComponentModel.BrowsableAttribute(false)>  _
    Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
        Get
            Return Me.extensionDataField
        End Get
        Set
            Me.extensionDataField = value
        End Set
    End Property
    
    ''' <summary>
    ''' With EmitDefaultValue False, a Category of Nothing is left out of the message entirely, and
    ''' an absent element reads back as Nothing.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false)>  _
    Public Property Category() As String
        Get
            Return Me.CategoryField
        End Get
        Set
            ' The test is reference identity, not string equality: Nothing to Nothing or the same
            ' instance raises nothing, but a different string instance with equal text still
            ' counts as a change and fires the event.
            If (Object.ReferenceEquals(Me.CategoryField, value) <> true) Then
                Me.CategoryField = value
                Me.RaisePropertyChanged("Category")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Same pattern as Category: omitted when Nothing, and no event unless a different instance is
    ''' assigned.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false)>  _
    Public Property ContentType() As String
        Get
            Return Me.ContentTypeField
        End Get
        Set
            If (Object.ReferenceEquals(Me.ContentTypeField, value) <> true) Then
                Me.ContentTypeField = value
                Me.RaisePropertyChanged("ContentType")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false)>  _
    Public Property ReservedFlags() As String
        Get
            Return Me.ReservedFlagsField
        End Get
        Set
            If (Object.ReferenceEquals(Me.ReservedFlagsField, value) <> true) Then
                Me.ReservedFlagsField = value
                Me.RaisePropertyChanged("ReservedFlags")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' State here and the State members on the response classes are separate plain strings; nothing
    ''' in these classes copies one into another.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false)>  _
    Public Property State() As String
        Get
            Return Me.StateField
        End Get
        Set
            If (Object.ReferenceEquals(Me.StateField, value) <> true) Then
                Me.StateField = value
                Me.RaisePropertyChanged("State")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false)>  _
    Public Property Uri() As String
        Get
            Return Me.UriField
        End Get
        Set
            If (Object.ReferenceEquals(Me.UriField, value) <> true) Then
                Me.UriField = value
                Me.RaisePropertyChanged("Uri")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false)>  _
    Public Property User() As String
        Get
            Return Me.UserField
        End Get
        Set
            If (Object.ReferenceEquals(Me.UserField, value) <> true) Then
                Me.UserField = value
                Me.RaisePropertyChanged("User")
            End If
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' Funnel for every change notification in this class. RaiseEvent does nothing when no handler
    ''' is attached; otherwise handlers run synchronously, before the setter returns, on the thread
    ''' that set the property.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' Every member is optional, so a message carrying none of them still deserializes, and each field
''' stays Nothing.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="GetTranslationsResponse", [Namespace]:="http://schemas.datacontract.org/2004/07/Microsoft.MT.Web.Service.V2"),  _
 System.SerializableAttribute()>  _
Public Class GetTranslationsResponse
    Inherits Object
    Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
    
    <System.NonSerializedAttribute()>  _
    Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private FromField As String
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private StateField As String
    
    ''' <summary>
    ''' The array is stored as given, not copied. When the element is absent the field is Nothing,
    ''' not an empty array, so callers need a Nothing check before looping.
    ''' </summary>
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private TranslationsField() As goTranslateIt.BingTranslator.TranslationMatch
    
    ''' <summary>
    ''' Works like ExtensionData on TranslateOptions: it holds unmatched elements for a round trip
    ''' and raises no event.
    ''' </summary>
    <Global.System.ComponentModel.BrowsableAttribute(false)>  _
    Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
        Get
            Return Me.extensionDataField
        End Get
        Set
            Me.extensionDataField = value
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false)>  _
    Public Property From() As String
        Get
            Return Me.FromField
        End Get
        Set
            If (Object.ReferenceEquals(Me.FromField, value) <> true) Then
                Me.FromField = value
                Me.RaisePropertyChanged("From")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false)>  _
    Public Property State() As String
        Get
            Return Me.StateField
        End Get
        Set
            If (Object.ReferenceEquals(Me.StateField, value) <> true) Then
                Me.StateField = value
                Me.RaisePropertyChanged("State")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false)>  _
    Public Property Translations() As goTranslateIt.BingTranslator.TranslationMatch()
        Get
            Return Me.TranslationsField
        End Get
        Set
            ' Only a different array instance raises the event. Changing items inside the current
            ' array, or assigning the same array again after editing it, changes what this
            ' property returns with no notification.
            If (Object.ReferenceEquals(Me.TranslationsField, value) <> true) Then
                Me.TranslationsField = value
                Me.RaisePropertyChanged("Translations")
            End If
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' Called only by this class's own setters after the field is updated, so a handler that reads
    ''' the property sees the new value.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' Unlike the other classes, four members here are IsRequired: Count, MatchDegree, Rating and
''' TranslatedText. Reading a message that lacks any of them fails with a SerializationException
''' instead of leaving a default.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="TranslationMatch", [Namespace]:="http://schemas.datacontract.org/2004/07/Microsoft.MT.Web.Service.V2"),  _
 System.SerializableAttribute()>  _
Public Class TranslationMatch
    Inherits Object
    Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
    
    <System.NonSerializedAttribute()>  _
    Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
    
    ''' <summary>
    ''' This field and the other three required-member fields carry no OptionalField mark, unlike
    ''' ErrorField and MatchedOriginalTextField.
    ''' </summary>
    Private CountField As Integer
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private ErrorField As String
    
    Private MatchDegreeField As Integer
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private MatchedOriginalTextField As String
    
    Private RatingField As Integer
    
    Private TranslatedTextField As String
    
    <Global.System.ComponentModel.BrowsableAttribute(false)>  _
    Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
        Get
            Return Me.extensionDataField
        End Get
        Set
            Me.extensionDataField = value
        End Set
    End Property
    
    ''' <summary>
    ''' IsRequired with the default EmitDefaultValue means the element is always written. A Count of
    ''' 0 goes out as an element holding 0 rather than being dropped.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
    Public Property Count() As Integer
        Get
            Return Me.CountField
        End Get
        Set
            ' Integers are compared by value through Equals. Setting 5 when the field already
            ' holds 5 raises no event; setting 6 raises one.
            If (Me.CountField.Equals(value) <> true) Then
                Me.CountField = value
                Me.RaisePropertyChanged("Count")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Brackets are needed because Error is a Visual Basic keyword. The event name passed on is
    ''' plain "Error", matching the member name the serializer uses.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false)>  _
    Public Property [Error]() As String
        Get
            Return Me.ErrorField
        End Get
        Set
            If (Object.ReferenceEquals(Me.ErrorField, value) <> true) Then
                Me.ErrorField = value
                Me.RaisePropertyChanged("Error")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Required like Count, so it is written even when 0 and must be present when a message is
    ''' read.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
    Public Property MatchDegree() As Integer
        Get
            Return Me.MatchDegreeField
        End Get
        Set
            If (Me.MatchDegreeField.Equals(value) <> true) Then
                Me.MatchDegreeField = value
                Me.RaisePropertyChanged("MatchDegree")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false)>  _
    Public Property MatchedOriginalText() As String
        Get
            Return Me.MatchedOriginalTextField
        End Get
        Set
            If (Object.ReferenceEquals(Me.MatchedOriginalTextField, value) <> true) Then
                Me.MatchedOriginalTextField = value
                Me.RaisePropertyChanged("MatchedOriginalText")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Rating here is required, while Translation.Rating below is optional and dropped at 0, so the
    ''' two classes treat a zero rating differently on the wire.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
    Public Property Rating() As Integer
        Get
            Return Me.RatingField
        End Get
        Set
            If (Me.RatingField.Equals(value) <> true) Then
                Me.RatingField = value
                Me.RaisePropertyChanged("Rating")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' A required string: the element must appear when reading, and it is written even when the
    ''' value is Nothing, in the serializer's nil form, because EmitDefaultValue is left at its
    ''' default.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
    Public Property TranslatedText() As String
        Get
            Return Me.TranslatedTextField
        End Get
        Set
            If (Object.ReferenceEquals(Me.TranslatedTextField, value) <> true) Then
                Me.TranslatedTextField = value
                Me.RaisePropertyChanged("TranslatedText")
            End If
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' Same event helper as the other classes. Each class declares its own, because none of them
    ''' shares a base class other than Object.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' OriginalText and TranslatedText are required; Rating and Sequence are optional integers that the
''' serializer drops when they are 0.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="Translation", [Namespace]:="http://schemas.datacontract.org/2004/07/Microsoft.MT.Web.Service.V2"),  _
 System.SerializableAttribute()>  _
Public Class Translation
    Inherits Object
    Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
    
    <System.NonSerializedAttribute()>  _
    Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
    
    Private OriginalTextField As String
    
    ''' <summary>
    ''' An OptionalField on an Integer means an older [Serializable] stream without this field loads
    ''' it as 0.
    ''' </summary>
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private RatingField As Integer
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private SequenceField As Integer
    
    Private TranslatedTextField As String
    
    <Global.System.ComponentModel.BrowsableAttribute(false)>  _
    Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
        Get
            Return Me.extensionDataField
        End Get
        Set
            Me.extensionDataField = value
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
    Public Property OriginalText() As String
        Get
            Return Me.OriginalTextField
        End Get
        Set
            If (Object.ReferenceEquals(Me.OriginalTextField, value) <> true) Then
                Me.OriginalTextField = value
                Me.RaisePropertyChanged("OriginalText")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' EmitDefaultValue False on an Integer drops the element when the value is 0. On reading, a
    ''' missing element leaves 0, so a sent 0 and an absent value look the same. For example, Rating
    ''' 0 with Sequence 3 writes a Sequence element but no Rating element.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false)>  _
    Public Property Rating() As Integer
        Get
            Return Me.RatingField
        End Get
        Set
            If (Me.RatingField.Equals(value) <> true) Then
                Me.RatingField = value
                Me.RaisePropertyChanged("Rating")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Same zero-dropping rule as Rating. A Sequence of 0 is never transmitted, so a receiver can't
    ''' tell 0 from unset.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false)>  _
    Public Property Sequence() As Integer
        Get
            Return Me.SequenceField
        End Get
        Set
            If (Me.SequenceField.Equals(value) <> true) Then
                Me.SequenceField = value
                Me.RaisePropertyChanged("Sequence")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Required, as in TranslationMatch: a missing TranslatedText element makes deserialization
    ''' fail.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
    Public Property TranslatedText() As String
        Get
            Return Me.TranslatedTextField
        End Get
        Set
            If (Object.ReferenceEquals(Me.TranslatedTextField, value) <> true) Then
                Me.TranslatedTextField = value
                Me.RaisePropertyChanged("TranslatedText")
            End If
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' Raises the event only for changes made through this object's own setters; values filled in
    ''' during deserialization don't pass through any code shown here.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' Every member is optional and dropped when Nothing. The two Integer arrays sit beside the From,
''' State, Error and TranslatedText strings with no check that their lengths relate to those
''' strings.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="TranslateArrayResponse", [Namespace]:="http://schemas.datacontract.org/2004/07/Microsoft.MT.Web.Service.V2"),  _
 System.SerializableAttribute()>  _
Public Class TranslateArrayResponse
    Inherits Object
    Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
    
    <System.NonSerializedAttribute()>  _
    Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private ErrorField As String
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private FromField As String
    
    ''' <summary>
    ''' Held by reference like the other array members, and Nothing when the element was absent
    ''' rather than an empty array.
    ''' </summary>
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private OriginalTextSentenceLengthsField() As Integer
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private StateField As String
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private TranslatedTextField As String
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private TranslatedTextSentenceLengthsField() As Integer
    
    <Global.System.ComponentModel.BrowsableAttribute(false)>  _
    Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
        Get
            Return Me.extensionDataField
        End Get
        Set
            Me.extensionDataField = value
        End Set
    End Property
    
    ''' <summary>
    ''' A separate Error string from the one on TranslationMatch. It is omitted when Nothing, so its
    ''' absence reads back as Nothing.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false)>  _
    Public Property [Error]() As String
        Get
            Return Me.ErrorField
        End Get
        Set
            If (Object.ReferenceEquals(Me.ErrorField, value) <> true) Then
                Me.ErrorField = value
                Me.RaisePropertyChanged("Error")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false)>  _
    Public Property From() As String
        Get
            Return Me.FromField
        End Get
        Set
            If (Object.ReferenceEquals(Me.FromField, value) <> true) Then
                Me.FromField = value
                Me.RaisePropertyChanged("From")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false)>  _
    Public Property OriginalTextSentenceLengths() As Integer()
        Get
            Return Me.OriginalTextSentenceLengthsField
        End Get
        Set
            ' The change test compares array identity only. Editing elements of the stored array
            ' in place raises no event, and neither does assigning that same array back.
            If (Object.ReferenceEquals(Me.OriginalTextSentenceLengthsField, value) <> true) Then
                Me.OriginalTextSentenceLengthsField = value
                Me.RaisePropertyChanged("OriginalTextSentenceLengths")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false)>  _
    Public Property State() As String
        Get
            Return Me.StateField
        End Get
        Set
            If (Object.ReferenceEquals(Me.StateField, value) <> true) Then
                Me.StateField = value
                Me.RaisePropertyChanged("State")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' TranslatedText is optional here, unlike in Translation and TranslationMatch, so a response
    ''' without it deserializes with Nothing rather than failing.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false)>  _
    Public Property TranslatedText() As String
        Get
            Return Me.TranslatedTextField
        End Get
        Set
            If (Object.ReferenceEquals(Me.TranslatedTextField, value) <> true) Then
                Me.TranslatedTextField = value
                Me.RaisePropertyChanged("TranslatedText")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Same reference semantics as OriginalTextSentenceLengths: the caller's array is kept, not
    ''' copied.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false)>  _
    Public Property TranslatedTextSentenceLengths() As Integer()
        Get
            Return Me.TranslatedTextSentenceLengthsField
        End Get
        Set
            If (Object.ReferenceEquals(Me.TranslatedTextSentenceLengthsField, value) <> true) Then
                Me.TranslatedTextSentenceLengthsField = value
                Me.RaisePropertyChanged("TranslatedTextSentenceLengths")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Subscribers receive the property's name as a string, for example
    ''' "TranslatedTextSentenceLengths", so handlers that switch on names must match these literal
    ''' strings exactly.
    ''' </summary>
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        ' The event is raised after the field is assigned, so handlers always read the updated
        ' value from the sender.
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

Namespace My
    
    Partial Friend Class MyApplication
    End Class
End Namespace
