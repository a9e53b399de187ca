' Defines serializable request and result classes for a service whose contract namespace is set on
' each class. Each class keeps private backing fields behind data-member properties; the setters
' store a value and raise PropertyChanged only when the stored value changes. ExtensionData keeps
' XML elements the class does not declare, so they survive a read-then-write round trip. The
' classes share no state and need no call order: properties may be set in any order, and unset
' ones are sent with their type's default. PersonelKimlikNoGirisSonuc repeats every member of
' PersonelKimlikNoGirisTalep and adds ADI, ANAADI, BABADI, SOYADI and sonuc.
Namespace JkbsWebService
    
    ''' <summary>
    ''' The explicit Name and Namespace fix the XML element name and namespace on the wire, so
    ''' renaming the VB class leaves the contract unchanged, but any change to these strings breaks
    ''' matching with the service. Serializable also lets the runtime serializer handle the type,
    ''' and DebuggerStepThrough makes the debugger step over these accessors.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="MusteriYabanciGuncelleTalep", [Namespace]:="http://schemas.datacontract.org/2004/07/KBS_Tesis_Servis"),  _
     Serializable()>  _
    Public Class MusteriYabanciGuncelleTalep
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' NonSerialized keeps this out of runtime [Serializable] serialization only; the data
        ''' contract serializer fills and reads it through IExtensibleDataObject, holding elements a
        ''' newer contract sends that this class has no member for.
        ''' </summary>
        <System.NonSerialized()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' OptionalField lets runtime deserialization accept a stream that lacks this field; the
        ''' field then keeps its default (Nothing for strings) instead of failing.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private BELGENOField As String
        
        ''' <summary>
        ''' Date is a value type, so an unset GRSTRH holds Date.MinValue rather than nothing, and
        ''' that value is what gets serialized if the caller never assigns it.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private GRSTRHField As Date
        
        ''' <summary>
        ''' An unset Boolean holds False, which is sent as false; there is no way to tell "not set"
        ''' from "set to False".
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ILERITARIHLIField As Boolean
        
        ''' <summary>
        ''' An unset enum field holds the underlying value 0, whatever member of
        ''' snfEnumKonaklayanKullanimSekli that corresponds to.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private KULLANIMSEKLIField As snfEnumKonaklayanKullanimSekli
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ODANOField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private PLKNOField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TELNOField As String
        
        ''' <summary>
        ''' The serializer assigns and reads this directly; unlike the data members, the setter has
        ''' no change check and raises no PropertyChanged.
        ''' </summary>
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property
        
        ''' <summary>
        ''' With no Name on DataMemberAttribute the wire element is the property name exactly, so
        ''' renaming BELGENO renames the XML element. With no Order, members go out in ordinal name
        ''' order, which here matches the declaration order: BELGENO, GRSTRH, ILERITARIHLI,
        ''' KULLANIMSEKLI, ODANO, PLKNO, TELNO.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property BELGENO() As String
            Get
                Return Me.BELGENOField
            End Get
            Set
                ' ReferenceEquals compares instances, not text: assigning a different String
                ' object that holds the same characters as the current one still stores it and
                ' raises the event, while assigning the very same instance, or Nothing when the
                ' field is already Nothing, does neither.
                If (Object.ReferenceEquals(Me.BELGENOField, value) <> true) Then
                    Me.BELGENOField = value
                    Me.RaisePropertyChanged("BELGENO")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property GRSTRH() As Date
            Get
                Return Me.GRSTRHField
            End Get
            Set
                ' Date.Equals compares ticks only, so a value with the same ticks but a different
                ' Kind counts as equal; the stored Kind stays as before and no event is raised.
                If (Me.GRSTRHField.Equals(value) <> true) Then
                    Me.GRSTRHField = value
                    Me.RaisePropertyChanged("GRSTRH")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property ILERITARIHLI() As Boolean
            Get
                Return Me.ILERITARIHLIField
            End Get
            Set
                ' Value comparison: setting False on a fresh instance changes nothing and raises
                ' no event because the field already defaults to False.
                If (Me.ILERITARIHLIField.Equals(value) <> true) Then
                    Me.ILERITARIHLIField = value
                    Me.RaisePropertyChanged("ILERITARIHLI")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property KULLANIMSEKLI() As snfEnumKonaklayanKullanimSekli
            Get
                Return Me.KULLANIMSEKLIField
            End Get
            Set
                ' Enum Equals compares the boxed type and underlying value, so assigning the
                ' member already stored is skipped without an event.
                If (Me.KULLANIMSEKLIField.Equals(value) <> true) Then
                    Me.KULLANIMSEKLIField = value
                    Me.RaisePropertyChanged("KULLANIMSEKLI")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property ODANO() As String
            Get
                Return Me.ODANOField
            End Get
            Set
                ' Same instance comparison as BELGENO; an equal-text but distinct string is
                ' treated as a change.
                If (Object.ReferenceEquals(Me.ODANOField, value) <> true) Then
                    Me.ODANOField = value
                    Me.RaisePropertyChanged("ODANO")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property PLKNO() As String
            Get
                Return Me.PLKNOField
            End Get
            Set
                ' PLKNO follows the same reference test, so the event can fire even when the
                ' visible text did not change.
                If (Object.ReferenceEquals(Me.PLKNOField, value) <> true) Then
                    Me.PLKNOField = value
                    Me.RaisePropertyChanged("PLKNO")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property TELNO() As String
            Get
                Return Me.TELNOField
            End Get
            Set
                ' TELNO is stored exactly as given; no trimming or format check happens here.
                If (Object.ReferenceEquals(Me.TELNOField, value) <> true) Then
                    Me.TELNOField = value
                    Me.RaisePropertyChanged("TELNO")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Handlers run synchronously inside the property setter, on the setter's thread, after the
        ''' backing field already holds the new value.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' RaiseEvent does nothing when no handler is attached. The name passed must match the
        ''' property name exactly, or bound listeners will not map it to the property. Protected
        ''' lets a derived class raise the event for its own members.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Result type pairing an array of MusteriYabanciGirisSonuc entries with a sonuc value; the
    ''' wire names and namespace come from the attribute, not the VB class name.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="MusteriYabanciListe", [Namespace]:="http://schemas.datacontract.org/2004/07/KBS_Tesis_Servis"),  _
     Serializable()>  _
    Public Class MusteriYabanciListe
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' As in the other classes, this holds undeclared XML members for round trips and is
        ''' skipped by runtime serialization.
        ''' </summary>
        <System.NonSerialized()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' Nothing and an empty array are distinct states here: Nothing is written as a nil element
        ''' and an empty array as an element with no children, and a reader must handle both.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private mItemsField() As MusteriYabanciGirisSonuc
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private sonucField As Sonuc
        
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The wire name is "mItems" with its lowercase first letter; ordinal ordering puts it
        ''' before "sonuc".
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property mItems() As MusteriYabanciGirisSonuc()
            Get
                Return Me.mItemsField
            End Get
            Set
                ' Only assigning a different array reference raises the event; replacing elements
                ' inside the existing array changes what is sent but raises nothing.
                If (Object.ReferenceEquals(Me.mItemsField, value) <> true) Then
                    Me.mItemsField = value
                    Me.RaisePropertyChanged("mItems")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' A lowercase wire name; in ordinal order it sorts after any uppercase name, so it goes
        ''' out last.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property sonuc() As Sonuc
            Get
                Return Me.sonucField
            End Get
            Set
                ' Reference comparison again: assigning a new Sonuc object with the same contents
                ' still counts as a change.
                If (Object.ReferenceEquals(Me.sonucField, value) <> true) Then
                    Me.sonucField = value
                    Me.RaisePropertyChanged("sonuc")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Request type with fourteen data members; every one is optional for runtime deserialization
    ''' and is sent with its default if left unset.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="PersonelKimlikNoGirisTalep", [Namespace]:="http://schemas.datacontract.org/2004/07/KBS_Tesis_Servis"),  _
     Serializable()>  _
    Public Class PersonelKimlikNoGirisTalep
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerialized()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' A null string is written as a nil element rather than omitted, since EmitDefaultValue is
        ''' not turned off.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private BARINMAADRESField As String
        
        ''' <summary>
        ''' Nullable lets "no value" differ from zero: Nothing is sent as nil, while 0D is sent as a
        ''' number.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private BRUTMAASField As System.Nullable(Of Decimal)
        
        ''' <summary>
        ''' Both training dates are optional and independent; the class does not check that one
        ''' falls before the other.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private EGTBASTARField As System.Nullable(Of Date)
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private EGTBITTARField As System.Nullable(Of Date)
        
        ''' <summary>
        ''' A byte array is written as one base64 text element; large images make the message grow
        ''' by about a third over the raw byte count.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private FOTOField() As Byte
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private GOREVIField As String
        
        ''' <summary>
        ''' Unlike the nullable dates above, GRSTRH cannot be empty; an unassigned value is sent as
        ''' Date.MinValue.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private GRSTRHField As Date
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private IKAMETADRESField As String
        
        ''' <summary>
        ''' Long starts at 0, so an unset KIMLIKNO goes out as 0 rather than being left out.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private KIMLIKNOField As Long
        
        ''' <summary>
        ''' An unset enum field holds the underlying value 0 of snfEnumPrsTurleri.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private PERSONELTURField As snfEnumPrsTurleri
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private PLKNOField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private SGKNOField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TELEFONField As String
        
        ''' <summary>
        ''' As with PERSONELTUR, an unset ULKKOD holds the underlying value 0 of snfEnumUlkeler.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ULKKODField As snfEnumUlkeler
        
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The wire name is the property name exactly; this class's members go out in ordinal order
        ''' from BARINMAADRES to ULKKOD, which matches the declaration order.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property BARINMAADRES() As String
            Get
                Return Me.BARINMAADRESField
            End Get
            Set
                If (Object.ReferenceEquals(Me.BARINMAADRESField, value) <> true) Then
                    Me.BARINMAADRESField = value
                    Me.RaisePropertyChanged("BARINMAADRES")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property BRUTMAAS() As System.Nullable(Of Decimal)
            Get
                Return Me.BRUTMAASField
            End Get
            Set
                ' Nullable Equals treats two empty values as equal and compares the contents
                ' otherwise. For example, field Nothing and value Nothing: no event; field Nothing
                ' and value 0D: the presence differs, so the field is stored and the event fires;
                ' field 5D and value 5.0D: Decimal equality holds, so nothing happens.
                If (Me.BRUTMAASField.Equals(value) <> true) Then
                    Me.BRUTMAASField = value
                    Me.RaisePropertyChanged("BRUTMAAS")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property EGTBASTAR() As System.Nullable(Of Date)
            Get
                Return Me.EGTBASTARField
            End Get
            Set
                ' The same Nullable rules apply; when both sides hold a date, only ticks are
                ' compared, as with a plain Date.
                If (Me.EGTBASTARField.Equals(value) <> true) Then
                    Me.EGTBASTARField = value
                    Me.RaisePropertyChanged("EGTBASTAR")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property EGTBITTAR() As System.Nullable(Of Date)
            Get
                Return Me.EGTBITTARField
            End Get
            Set
                If (Me.EGTBITTARField.Equals(value) <> true) Then
                    Me.EGTBITTARField = value
                    Me.RaisePropertyChanged("EGTBITTAR")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property FOTO() As Byte()
            Get
                Return Me.FOTOField
            End Get
            Set
                ' Editing bytes inside the current array is invisible to this check; only
                ' assigning a new array raises FOTO's event.
                If (Object.ReferenceEquals(Me.FOTOField, value) <> true) Then
                    Me.FOTOField = value
                    Me.RaisePropertyChanged("FOTO")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property GOREVI() As String
            Get
                Return Me.GOREVIField
            End Get
            Set
                If (Object.ReferenceEquals(Me.GOREVIField, value) <> true) Then
                    Me.GOREVIField = value
                    Me.RaisePropertyChanged("GOREVI")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property GRSTRH() As Date
            Get
                Return Me.GRSTRHField
            End Get
            Set
                ' Value comparison on Date; see the tick-only note on GRSTRH in
                ' MusteriYabanciGuncelleTalep.
                If (Me.GRSTRHField.Equals(value) <> true) Then
                    Me.GRSTRHField = value
                    Me.RaisePropertyChanged("GRSTRH")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property IKAMETADRES() As String
            Get
                Return Me.IKAMETADRESField
            End Get
            Set
                If (Object.ReferenceEquals(Me.IKAMETADRESField, value) <> true) Then
                    Me.IKAMETADRESField = value
                    Me.RaisePropertyChanged("IKAMETADRES")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property KIMLIKNO() As Long
            Get
                Return Me.KIMLIKNOField
            End Get
            Set
                ' Setting 0 on a fresh instance is skipped because 0 is already the default; any
                ' other number is stored and raises the event.
                If (Me.KIMLIKNOField.Equals(value) <> true) Then
                    Me.KIMLIKNOField = value
                    Me.RaisePropertyChanged("KIMLIKNO")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property PERSONELTUR() As snfEnumPrsTurleri
            Get
                Return Me.PERSONELTURField
            End Get
            Set
                ' Assigning the enum member already stored raises nothing; an integer cast to the
                ' enum with no defined member is still stored as is.
                If (Me.PERSONELTURField.Equals(value) <> true) Then
                    Me.PERSONELTURField = value
                    Me.RaisePropertyChanged("PERSONELTUR")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property PLKNO() As String
            Get
                Return Me.PLKNOField
            End Get
            Set
                If (Object.ReferenceEquals(Me.PLKNOField, value) <> true) Then
                    Me.PLKNOField = value
                    Me.RaisePropertyChanged("PLKNO")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property SGKNO() As String
            Get
                Return Me.SGKNOField
            End Get
            Set
                ' SGKNO is stored as text with no format check; the reference test means a copied
                ' but equal string still raises the event.
                If (Object.ReferenceEquals(Me.SGKNOField, value) <> true) Then
                    Me.SGKNOField = value
                    Me.RaisePropertyChanged("SGKNO")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property TELEFON() As String
            Get
                Return Me.TELEFONField
            End Get
            Set
                If (Object.ReferenceEquals(Me.TELEFONField, value) <> true) Then
                    Me.TELEFONField = value
                    Me.RaisePropertyChanged("TELEFON")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property ULKKOD() As snfEnumUlkeler
            Get
                Return Me.ULKKODField
            End Get
            Set
                ' Same enum value comparison as PERSONELTUR.
                If (Me.ULKKODField.Equals(value) <> true) Then
                    Me.ULKKODField = value
                    Me.RaisePropertyChanged("ULKKOD")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' This class has its own copy of the method and event; the classes do not share handlers
        ''' or state.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Result type that carries all fourteen members of PersonelKimlikNoGirisTalep plus ADI,
    ''' ANAADI, BABADI, SOYADI and sonuc, nineteen in all. Code that copies a request into a result
    ''' must keep the shared members in step.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="PersonelKimlikNoGirisSonuc", [Namespace]:="http://schemas.datacontract.org/2004/07/KBS_Tesis_Servis"),  _
     Serializable()>  _
    Public Class PersonelKimlikNoGirisSonuc
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Keeps undeclared elements from the service's reply, so writing this object back out
        ''' reproduces them.
        ''' </summary>
        <System.NonSerialized()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' One of the four name strings found only on the result type; each is Nothing until set.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ADIField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ANAADIField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private BABADIField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private BARINMAADRESField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private BRUTMAASField As System.Nullable(Of Decimal)
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private EGTBASTARField As System.Nullable(Of Date)
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private EGTBITTARField As System.Nullable(Of Date)
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private FOTOField() As Byte
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private GOREVIField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private GRSTRHField As Date
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private IKAMETADRESField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private KIMLIKNOField As Long
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private PERSONELTURField As snfEnumPrsTurleri
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private PLKNOField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private SGKNOField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private SOYADIField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TELEFONField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ULKKODField As snfEnumUlkeler
        
        ''' <summary>
        ''' The sonuc member is a reference type and starts as Nothing; the class does not check
        ''' whether it was filled.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private sonucField As Sonuc
        
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Ordinal ordering gives the wire sequence ADI, ANAADI, BABADI, BARINMAADRES, BRUTMAAS,
        ''' EGTBASTAR, EGTBITTAR, FOTO, GOREVI, GRSTRH, IKAMETADRES, KIMLIKNO, PERSONELTUR, PLKNO,
        ''' SGKNO, SOYADI, TELEFON, ULKKOD and last sonuc, because lowercase letters sort after
        ''' uppercase.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property ADI() As String
            Get
                Return Me.ADIField
            End Get
            Set
                If (Object.ReferenceEquals(Me.ADIField, value) <> true) Then
                    Me.ADIField = value
                    Me.RaisePropertyChanged("ADI")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property ANAADI() As String
            Get
                Return Me.ANAADIField
            End Get
            Set
                If (Object.ReferenceEquals(Me.ANAADIField, value) <> true) Then
                    Me.ANAADIField = value
                    Me.RaisePropertyChanged("ANAADI")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property BABADI() As String
            Get
                Return Me.BABADIField
            End Get
            Set
                If (Object.ReferenceEquals(Me.BABADIField, value) <> true) Then
                    Me.BABADIField = value
                    Me.RaisePropertyChanged("BABADI")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property BARINMAADRES() As String
            Get
                Return Me.BARINMAADRESField
            End Get
            Set
                If (Object.ReferenceEquals(Me.BARINMAADRESField, value) <> true) Then
                    Me.BARINMAADRESField = value
                    Me.RaisePropertyChanged("BARINMAADRES")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property BRUTMAAS() As System.Nullable(Of Decimal)
            Get
                Return Me.BRUTMAASField
            End Get
            Set
                ' Nullable Decimal: Nothing and a stored zero count as different, so switching
                ' between them raises the event.
                If (Me.BRUTMAASField.Equals(value) <> true) Then
                    Me.BRUTMAASField = value
                    Me.RaisePropertyChanged("BRUTMAAS")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property EGTBASTAR() As System.Nullable(Of Date)
            Get
                Return Me.EGTBASTARField
            End Get
            Set
                ' Empty versus filled counts as a change; two filled values with the same ticks do
                ' not.
                If (Me.EGTBASTARField.Equals(value) <> true) Then
                    Me.EGTBASTARField = value
                    Me.RaisePropertyChanged("EGTBASTAR")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property EGTBITTAR() As System.Nullable(Of Date)
            Get
                Return Me.EGTBITTARField
            End Get
            Set
                If (Me.EGTBITTARField.Equals(value) <> true) Then
                    Me.EGTBITTARField = value
                    Me.RaisePropertyChanged("EGTBITTAR")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property FOTO() As Byte()
            Get
                Return Me.FOTOField
            End Get
            Set
                ' Only a new array reference counts as a change; bytes changed in place raise no
                ' event.
                If (Object.ReferenceEquals(Me.FOTOField, value) <> true) Then
                    Me.FOTOField = value
                    Me.RaisePropertyChanged("FOTO")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property GOREVI() As String
            Get
                Return Me.GOREVIField
            End Get
            Set
                If (Object.ReferenceEquals(Me.GOREVIField, value) <> true) Then
                    Me.GOREVIField = value
                    Me.RaisePropertyChanged("GOREVI")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property GRSTRH() As Date
            Get
                Return Me.GRSTRHField
            End Get
            Set
                If (Me.GRSTRHField.Equals(value) <> true) Then
                    Me.GRSTRHField = value
                    Me.RaisePropertyChanged("GRSTRH")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property IKAMETADRES() As String
            Get
                Return Me.IKAMETADRESField
            End Get
            Set
                If (Object.ReferenceEquals(Me.IKAMETADRESField, value) <> true) Then
                    Me.IKAMETADRESField = value
                    Me.RaisePropertyChanged("IKAMETADRES")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property KIMLIKNO() As Long
            Get
                Return Me.KIMLIKNOField
            End Get
            Set
                ' The numeric comparison means that reassigning the same number, even from a
                ' separate variable, is skipped.
                If (Me.KIMLIKNOField.Equals(value) <> true) Then
                    Me.KIMLIKNOField = value
                    Me.RaisePropertyChanged("KIMLIKNO")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property PERSONELTUR() As snfEnumPrsTurleri
            Get
                Return Me.PERSONELTURField
            End Get
            Set
                If (Me.PERSONELTURField.Equals(value) <> true) Then
                    Me.PERSONELTURField = value
                    Me.RaisePropertyChanged("PERSONELTUR")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property PLKNO() As String
            Get
                Return Me.PLKNOField
            End Get
            Set
                If (Object.ReferenceEquals(Me.PLKNOField, value) <> true) Then
                    Me.PLKNOField = value
                    Me.RaisePropertyChanged("PLKNO")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property SGKNO() As String
            Get
                Return Me.SGKNOField
            End Get
            Set
                If (Object.ReferenceEquals(Me.SGKNOField, value) <> true) Then
                    Me.SGKNOField = value
                    Me.RaisePropertyChanged("SGKNO")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property SOYADI() As String
            Get
                Return Me.SOYADIField
            End Get
            Set
                ' SOYADI follows the same instance comparison as ADI; it appears only on this
                ' result type.
                If (Object.ReferenceEquals(Me.SOYADIField, value) <> true) Then
                    Me.SOYADIField = value
                    Me.RaisePropertyChanged("SOYADI")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property TELEFON() As String
            Get
                Return Me.TELEFONField
            End Get
            Set
                If (Object.ReferenceEquals(Me.TELEFONField, value) <> true) Then
                    Me.TELEFONField = value
                    Me.RaisePropertyChanged("TELEFON")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property ULKKOD() As snfEnumUlkeler
            Get
                Return Me.ULKKODField
            End Get
            Set
                If (Me.ULKKODField.Equals(value) <> true) Then
                    Me.ULKKODField = value
                    Me.RaisePropertyChanged("ULKKOD")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' The property keeps its lowercase name as the wire name, so renaming or recasing it
        ''' changes the XML the serializer expects.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property sonuc() As Sonuc
            Get
                Return Me.sonucField
            End Get
            Set
                If (Object.ReferenceEquals(Me.sonucField, value) <> true) Then
                    Me.sonucField = value
                    Me.RaisePropertyChanged("sonuc")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Raised once per changed property; setting several members fires one event each, in the
        ''' order the caller assigns them.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
End Namespace
