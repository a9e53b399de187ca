' Defines four message classes that carry data to and from a web service under one data-contract
' namespace. MusteriKimlikNoListe pairs an array of MusteriKimlikNoGirisSonuc items with a Sonuc
' value. MusteriYabanciGirisTalep carries personal and stay fields for an entry request, and
' MusteriYabanciGirisSonuc repeats most of those fields and adds a Sonuc. MusteriYabanciCikisTalep
' carries a document number, an exit type and an optional exit date. Each class keeps its values
' in private backing fields that DataContractSerializer reaches through DataMember properties,
' matched by property name, and stores unrecognised incoming members in ExtensionData. Each setter
' raises PropertyChanged only when the new value differs from the stored one.
Option Strict On
Option Explicit On

Imports System.Runtime.Serialization

Namespace JkbsWebService
    
    ''' <summary>
    ''' Holds a list result: an array of MusteriKimlikNoGirisSonuc entries and one Sonuc value.
    ''' DataContractSerializer matches elements by the Name and Namespace given here, so both must
    ''' agree with what the service sends or received members will not bind.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="MusteriKimlikNoListe", [Namespace]:="http://schemas.datacontract.org/2004/07/KBS_Tesis_Servis"),  _
     System.SerializableAttribute()>  _
    Public Class MusteriKimlikNoListe
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Captures elements in received XML that have no matching property here, so they can be
        ''' written back out when the object is serialized again. NonSerialized keeps this field out
        ''' of the field-based serialization that SerializableAttribute enables; the data-contract
        ''' path reaches it through the ExtensionData property instead.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' OptionalField lets field-based deserialization accept a stream that lacks this field.
        ''' The field stays Nothing in that case, and also when the service omits the element, so
        ''' check it before iterating.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private mItemsField() As MusteriKimlikNoGirisSonuc
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private sonucField As Sonuc
        
        ''' <summary>
        ''' Browsable(false) hides this plumbing property from designer property grids; it is not
        ''' meant for display or editing.
        ''' </summary>
        <Global.System.ComponentModel.BrowsableAttribute(false)>  _
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                ' The deserializer fills this value when reading and reads it back when writing.
                ' Replacing it from code discards any unknown members captured earlier.
                Me.extensionDataField = value
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property mItems() As MusteriKimlikNoGirisSonuc()
            Get
                Return Me.mItemsField
            End Get
            Set
                ' Change detection is by identity. Assigning the same array instance again raises
                ' nothing, while a new array with identical contents counts as a change. Editing
                ' elements inside the current array raises no event at all.
                If (Object.ReferenceEquals(Me.mItemsField, value) <> true) Then
                    Me.mItemsField = value
                    Me.RaisePropertyChanged("mItems")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property sonuc() As Sonuc
            Get
                Return Me.sonucField
            End Get
            Set
                If (Object.ReferenceEquals(Me.sonucField, value) <> true) Then
                    Me.sonucField = value
                    ' The string passed here has to match the property name exactly, because
                    ' listeners use it to decide which value to re-read.
                    Me.RaisePropertyChanged("sonuc")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Handlers are attached by whoever binds to or watches this object; every property setter
        ''' in the class reports through this one event.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' RaiseEvent does nothing when no handler is attached. Attached handlers run
            ' synchronously on the setter's thread before the setter returns. The method is
            ' Protected, so derived classes can report their own changes the same way.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Carries the fields of an entry request: names, document and plate numbers, room and phone,
    ''' birth and entry dates, and enum-typed gender, marital status, usage and country. Every field
    ''' is optional on the wire.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="MusteriYabanciGirisTalep", [Namespace]:="http://schemas.datacontract.org/2004/07/KBS_Tesis_Servis"),  _
     System.SerializableAttribute()>  _
    Public Class MusteriYabanciGirisTalep
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' String fields start as Nothing. With EmitDefaultValue left at its default, an unset
        ''' string is still written, as a nil element rather than being left out.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ADIField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ANAADIField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private BABADIField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private BELGENOField As String
        
        ''' <summary>
        ''' Enum fields start at the enum's zero value. That value is sent unless the caller assigns
        ''' another one, so an unset CINSIYET is indistinguishable on the wire from a deliberate
        ''' zero.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CINSIYETField As snfEnumCinsiyet
        
        ''' <summary>
        ''' Date is a value type, so an unassigned birth date is Date.MinValue, not empty, and is
        ''' serialized as such.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private DOGUMTARIHIField As Date
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private GRSTRHField As Date
        
        ''' <summary>
        ''' Defaults to False when not assigned and is always sent, since a Boolean has no empty
        ''' state.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ILERITARIHLIField As Boolean
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private KULLANIMSEKLIField As snfEnumKonaklayanKullanimSekli
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private MEDENIHALField As snfEnumMedeniHal
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ODANOField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private PLKNOField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private SOYADIField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TELNOField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ULKKODField As snfEnumUlkeler
        
        ''' <summary>
        ''' Identical in purpose to the list class's ExtensionData: it preserves members this
        ''' contract does not define.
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
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property ADI() As String
            Get
                Return Me.ADIField
            End Get
            Set
                ' Strings are compared by identity, not text. A stored "AB" replaced by a run-time
                ' "A" & "B" is a different instance, so the event fires even though the text is
                ' unchanged. Nothing replaced by Nothing raises nothing.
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
        Public Property BELGENO() As String
            Get
                Return Me.BELGENOField
            End Get
            Set
                If (Object.ReferenceEquals(Me.BELGENOField, value) <> true) Then
                    Me.BELGENOField = value
                    Me.RaisePropertyChanged("BELGENO")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property CINSIYET() As snfEnumCinsiyet
            Get
                Return Me.CINSIYETField
            End Get
            Set
                ' Enum values are compared by value through Equals. Assigning the same member
                ' twice raises the event only the first time.
                If (Me.CINSIYETField.Equals(value) <> true) Then
                    Me.CINSIYETField = value
                    Me.RaisePropertyChanged("CINSIYET")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property DOGUMTARIHI() As Date
            Get
                Return Me.DOGUMTARIHIField
            End Get
            Set
                ' Date.Equals compares ticks only, so two values that differ only in Kind count as
                ' equal and raise no event.
                If (Me.DOGUMTARIHIField.Equals(value) <> true) Then
                    Me.DOGUMTARIHIField = value
                    Me.RaisePropertyChanged("DOGUMTARIHI")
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
        Public Property ILERITARIHLI() As Boolean
            Get
                Return Me.ILERITARIHLIField
            End Get
            Set
                ' Setting False over False raises nothing, and setting True over False raises one
                ' notification.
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
                If (Me.KULLANIMSEKLIField.Equals(value) <> true) Then
                    Me.KULLANIMSEKLIField = value
                    Me.RaisePropertyChanged("KULLANIMSEKLI")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property MEDENIHAL() As snfEnumMedeniHal
            Get
                Return Me.MEDENIHALField
            End Get
            Set
                ' Value-typed comparison, like CINSIYET: only a different enum value counts as a
                ' change.
                If (Me.MEDENIHALField.Equals(value) <> true) Then
                    Me.MEDENIHALField = value
                    Me.RaisePropertyChanged("MEDENIHAL")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property ODANO() As String
            Get
                Return Me.ODANOField
            End Get
            Set
                ' Room number is kept as a string, so leading zeros or letters pass through
                ' untouched; change detection follows the same identity rule as the other string
                ' setters.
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
                If (Object.ReferenceEquals(Me.PLKNOField, value) <> true) Then
                    Me.PLKNOField = value
                    Me.RaisePropertyChanged("PLKNO")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property SOYADI() As String
            Get
                Return Me.SOYADIField
            End Get
            Set
                If (Object.ReferenceEquals(Me.SOYADIField, value) <> true) Then
                    Me.SOYADIField = value
                    Me.RaisePropertyChanged("SOYADI")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property TELNO() As String
            Get
                Return Me.TELNOField
            End Get
            Set
                If (Object.ReferenceEquals(Me.TELNOField, value) <> true) Then
                    Me.TELNOField = value
                    Me.RaisePropertyChanged("TELNO")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property ULKKOD() As snfEnumUlkeler
            Get
                Return Me.ULKKODField
            End Get
            Set
                ' Country is an enum, not a free-text code, so only members of snfEnumUlkeler can
                ' be assigned without conversion.
                If (Me.ULKKODField.Equals(value) <> true) Then
                    Me.ULKKODField = value
                    Me.RaisePropertyChanged("ULKKOD")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Declared separately in each class because the classes share no base type; a handler on
        ''' one instance hears nothing from another.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Mirrors MusteriYabanciGirisTalep's members except ILERITARIHLI, and adds sonuc. The two
    ''' classes share no base type, so copying between them has to be done property by property.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="MusteriYabanciGirisSonuc", [Namespace]:="http://schemas.datacontract.org/2004/07/KBS_Tesis_Servis"),  _
     System.SerializableAttribute()>  _
    Public Class MusteriYabanciGirisSonuc
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Keeps unknown elements from the response so a re-serialized copy still carries them.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ADIField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ANAADIField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private BABADIField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private BELGENOField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CINSIYETField As snfEnumCinsiyet
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private DOGUMTARIHIField As Date
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private GRSTRHField As Date
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private KULLANIMSEKLIField As snfEnumKonaklayanKullanimSekli
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private MEDENIHALField As snfEnumMedeniHal
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ODANOField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private PLKNOField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private SOYADIField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TELNOField As String
        
        ''' <summary>
        ''' Starts at the enum's zero value if the response omits the element, so a missing country
        ''' and a zero-valued one look the same after deserialization.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ULKKODField As snfEnumUlkeler
        
        ''' <summary>
        ''' Filled only if the response includes the element; otherwise it stays Nothing, so check
        ''' it before reading its members.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private sonucField As Sonuc
        
        ''' <summary>
        ''' Hidden from property grids; serialization infrastructure reads and writes it, not
        ''' application code.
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
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property ADI() As String
            Get
                Return Me.ADIField
            End Get
            Set
                ' Same identity test as the request class: the event fires on a new string
                ' instance even with unchanged text.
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
        Public Property BELGENO() As String
            Get
                Return Me.BELGENOField
            End Get
            Set
                If (Object.ReferenceEquals(Me.BELGENOField, value) <> true) Then
                    Me.BELGENOField = value
                    Me.RaisePropertyChanged("BELGENO")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property CINSIYET() As snfEnumCinsiyet
            Get
                Return Me.CINSIYETField
            End Get
            Set
                If (Me.CINSIYETField.Equals(value) <> true) Then
                    Me.CINSIYETField = value
                    Me.RaisePropertyChanged("CINSIYET")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property DOGUMTARIHI() As Date
            Get
                Return Me.DOGUMTARIHIField
            End Get
            Set
                ' Only the ticks are compared, so a birth date re-read with a different Kind but
                ' the same instant raises nothing.
                If (Me.DOGUMTARIHIField.Equals(value) <> true) Then
                    Me.DOGUMTARIHIField = value
                    Me.RaisePropertyChanged("DOGUMTARIHI")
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
        Public Property KULLANIMSEKLI() As snfEnumKonaklayanKullanimSekli
            Get
                Return Me.KULLANIMSEKLIField
            End Get
            Set
                If (Me.KULLANIMSEKLIField.Equals(value) <> true) Then
                    Me.KULLANIMSEKLIField = value
                    Me.RaisePropertyChanged("KULLANIMSEKLI")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property MEDENIHAL() As snfEnumMedeniHal
            Get
                Return Me.MEDENIHALField
            End Get
            Set
                If (Me.MEDENIHALField.Equals(value) <> true) Then
                    Me.MEDENIHALField = value
                    Me.RaisePropertyChanged("MEDENIHAL")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property ODANO() As String
            Get
                Return Me.ODANOField
            End Get
            Set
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
                If (Object.ReferenceEquals(Me.PLKNOField, value) <> true) Then
                    Me.PLKNOField = value
                    Me.RaisePropertyChanged("PLKNO")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property SOYADI() As String
            Get
                Return Me.SOYADIField
            End Get
            Set
                If (Object.ReferenceEquals(Me.SOYADIField, value) <> true) Then
                    Me.SOYADIField = value
                    Me.RaisePropertyChanged("SOYADI")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property TELNO() As String
            Get
                Return Me.TELNOField
            End Get
            Set
                If (Object.ReferenceEquals(Me.TELNOField, value) <> true) Then
                    Me.TELNOField = value
                    Me.RaisePropertyChanged("TELNO")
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
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property sonuc() As Sonuc
            Get
                Return Me.sonucField
            End Get
            Set
                ' Identity comparison: re-assigning the same object raises nothing, and any other
                ' instance, even an equal one, raises the event.
                If (Object.ReferenceEquals(Me.sonucField, value) <> true) Then
                    Me.sonucField = value
                    Me.RaisePropertyChanged("sonuc")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Handlers are called in attachment order, and an exception thrown by a handler
            ' propagates out of the property setter that caused it.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Carries an exit request: the document number that identifies the stay, an exit type from
    ''' snfEnumKonaklayanCikisTurleri, and an optional exit date.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="MusteriYabanciCikisTalep", [Namespace]:="http://schemas.datacontract.org/2004/07/KBS_Tesis_Servis"),  _
     System.SerializableAttribute()>  _
    Public Class MusteriYabanciCikisTalep
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Holds exit-request elements this class does not model, so they survive a round trip.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private BELGENOField As String
        
        ''' <summary>
        ''' Starts at the enum's zero value; that value is sent unless CKSTIP is assigned.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CKSTIPField As snfEnumKonaklayanCikisTurleri
        
        ''' <summary>
        ''' Nullable so the exit date can be genuinely absent. An unset value is Nothing and goes
        ''' out as a nil element, unlike the non-nullable dates in the entry classes, which default
        ''' to Date.MinValue.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CKSTRHField As System.Nullable(Of Date)
        
        <Global.System.ComponentModel.BrowsableAttribute(false)>  _
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property BELGENO() As String
            Get
                Return Me.BELGENOField
            End Get
            Set
                ' Identity check as elsewhere: a string with equal text but a different instance
                ' still raises the event.
                If (Object.ReferenceEquals(Me.BELGENOField, value) <> true) Then
                    Me.BELGENOField = value
                    Me.RaisePropertyChanged("BELGENO")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property CKSTIP() As snfEnumKonaklayanCikisTurleri
            Get
                Return Me.CKSTIPField
            End Get
            Set
                ' Compared by value: choosing the same exit type twice notifies once.
                If (Me.CKSTIPField.Equals(value) <> true) Then
                    Me.CKSTIPField = value
                    Me.RaisePropertyChanged("CKSTIP")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property CKSTRH() As System.Nullable(Of Date)
            Get
                Return Me.CKSTRHField
            End Get
            Set
                ' Nullable.Equals treats two empty values as equal, so Nothing over Nothing raises
                ' nothing. Nothing to a date, or a date to Nothing, raises the event, and two
                ' dates compare by ticks as with Date.
                If (Me.CKSTRHField.Equals(value) <> true) Then
                    Me.CKSTRHField = value
                    Me.RaisePropertyChanged("CKSTRH")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Same notification path as the other classes; listeners receive the property name and
            ' re-read the value themselves.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
End Namespace
