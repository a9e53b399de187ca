' Defines four data contract classes that carry request and list values over XML data contract
' serialization under the KBS_Tesis_Servis contract namespace. Each class keeps private backing
' fields and exposes them through DataMember properties; a setter compares the incoming value with
' the stored one and only on a difference stores it and calls RaisePropertyChanged, which fires
' PropertyChanged with the property name. An ExtensionDataObject in each class holds elements the
' serializer does not recognize so they are written back on a later send. PersonelKimlikNoListe
' pairs an array of PersonelKimlikNoGirisSonuc with a Sonuc, while the other three are flat sets
' of values. No call order is required; unset members keep their type defaults.
Option Strict On
Option Explicit On

Namespace JkbsWebService
    
    ''' <summary>
    ''' The DataContract Name and Namespace, not the class name, decide the XML element the
    ''' serializer reads and writes, so renaming the class is harmless on the wire but editing
    ''' either attribute value stops messages from matching the service contract. Serializable also
    ''' opens the class to formatter-based serialization, which works on the private fields
    ''' directly, so renaming a backing field breaks streams stored under the old field name.
    ''' DebuggerStepThrough makes the debugger step over these accessors.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="PersonelKimlikNoCikisTalep", [Namespace]:="http://schemas.datacontract.org/2004/07/KBS_Tesis_Servis"),  _
     System.SerializableAttribute()>  _
    Public Class PersonelKimlikNoCikisTalep
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Kept out of formatter-based serialization; under data contract serialization the
        ''' serializer fills and reads this through the ExtensionData property of
        ''' IExtensibleDataObject instead, carrying unknown elements from a received message into
        ''' the next one written from this object.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' OptionalField only affects formatter-based deserialization: a stream without this field
        ''' does not fail, and the field stays at the enum's zero value. Under data contract
        ''' serialization a missing element has the same outcome, because DataMember leaves
        ''' IsRequired false.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private AYRILISNEDENIField As snfEnumPerCikisTurleri
        
        ''' <summary>
        ''' Nullable, so Nothing stands for "no value", unlike the plain Date members in the other
        ''' classes that always hold some date.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private AYRILISTRHField As System.Nullable(Of Date)
        
        ''' <summary>
        ''' Long with no nullable wrapper, so an element that never arrives leaves 0 here, and 0
        ''' cannot be told apart from a number that was really sent as 0.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private KIMLIKNOField As Long
        
        ''' <summary>
        ''' Hidden from property grids by Browsable(False). Clearing it to Nothing drops the unknown
        ''' elements, so they are no longer echoed back.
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
        ''' The data contract serializer reads and writes members through these property accessors,
        ''' so PropertyChanged can fire during deserialization too; normally no handler is attached
        ''' yet because the serializer creates the object without running a constructor.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property AYRILISNEDENI() As snfEnumPerCikisTurleri
            Get
                Return Me.AYRILISNEDENIField
            End Get
            Set
                ' Enum Equals compares the underlying values, so assigning the value already held
                ' raises no event; going from the zero default to any other member raises one
                ' PropertyChanged("AYRILISNEDENI").
                If (Me.AYRILISNEDENIField.Equals(value) <> true) Then
                    Me.AYRILISNEDENIField = value
                    Me.RaisePropertyChanged("AYRILISNEDENI")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property AYRILISTRH() As System.Nullable(Of Date)
            Get
                Return Me.AYRILISTRHField
            End Get
            Set
                ' Nullable Equals treats two Nothing values as equal and Nothing against any date
                ' as different. Dates compare by ticks alone, so two values that differ only in
                ' Kind count as equal and raise nothing.
                If (Me.AYRILISTRHField.Equals(value) <> true) Then
                    Me.AYRILISTRHField = value
                    Me.RaisePropertyChanged("AYRILISTRH")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property KIMLIKNO() As Long
            Get
                Return Me.KIMLIKNOField
            End Get
            Set
                ' Value comparison on Long: setting 12345 twice raises the event on the first
                ' assignment only.
                If (Me.KIMLIKNOField.Equals(value) <> true) Then
                    Me.KIMLIKNOField = value
                    Me.RaisePropertyChanged("KIMLIKNO")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Raised once per effective change from each setter, with the property name as the
        ''' argument, so a binding refreshes only the member that changed.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Protected so a derived class can raise the event for its own members. The string must
        ''' exactly match the property name, because listeners look members up by that text.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' RaiseEvent does nothing when no handler is attached, so setters may run with no
            ' listeners, for example during deserialization.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Same field, accessor and notification pattern as PersonelKimlikNoCikisTalep, with a wider
    ''' set of members, including KIMLIKNO, a photo byte array, nullable amount and date members,
    ''' and a plain Date in GRSTRH.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="PersonelKimlikNoGuncelleTalep", [Namespace]:="http://schemas.datacontract.org/2004/07/KBS_Tesis_Servis"),  _
     System.SerializableAttribute()>  _
    Public Class PersonelKimlikNoGuncelleTalep
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private BARINMAADRESField As String
        
        ''' <summary>
        ''' Nullable Decimal, so an absent amount is Nothing rather than 0. Decimal equality ignores
        ''' scale, so going from 1500.0 to 1500.00 counts as no change and raises no event.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private BRUTMAASField As System.Nullable(Of Decimal)
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private EGTBASTARField As System.Nullable(Of Date)
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private EGTBITTARField As System.Nullable(Of Date)
        
        ''' <summary>
        ''' Holds whatever array reference the caller assigns. Because the setter compares
        ''' references only, editing bytes inside the stored array raises no PropertyChanged.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private FOTOField() As Byte
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private GOREVIField As String
        
        ''' <summary>
        ''' A plain Date, not nullable: when unset it holds Date.MinValue, and that value is still
        ''' written out, because DataMember leaves EmitDefaultValue true.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private GRSTRHField As Date
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private IKAMETADRESField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private KIMLIKNOField As Long
        
        ''' <summary>
        ''' Enum field that defaults to the zero value when never assigned or not received.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private PERSONELTURField As snfEnumPrsTurleri
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private PLKNOField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private SGKNOField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TELEFONField As String
        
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
        Public Property BARINMAADRES() As String
            Get
                Return Me.BARINMAADRESField
            End Get
            Set
                ' Strings are compared by reference, not by text. Assigning a different String
                ' instance with the same characters, such as one newly read from an input box,
                ' still stores it and raises PropertyChanged; only the same instance, or Nothing
                ' over Nothing, is skipped.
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
                ' Example: stored Nothing, assigned 2500 gives a change and one event; assigning
                ' 2500 again gives Equals True and no event.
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
                ' Reference comparison on the array: a new array with identical bytes counts as a
                ' change, and the same array object counts as none.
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
                ' Date.Equals compares ticks, so assigning the same moment again does not notify,
                ' even when it is built from a different source.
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
                ' KIMLIKNO has the same 0 default and value comparison as in
                ' PersonelKimlikNoCikisTalep; no range or format check is made here.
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
                ' Enum value comparison; a value outside the declared members is still stored,
                ' because nothing here validates it.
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
                ' Like every String member here, it takes Nothing or an empty string without
                ' checks; any length or format rule applies outside this class.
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
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Pairs a result array of PersonelKimlikNoGirisSonuc with a Sonuc value in one contract. Both
    ''' start as Nothing and stay Nothing when the message omits them, so callers must test mItems
    ''' before looping over it.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="PersonelKimlikNoListe", [Namespace]:="http://schemas.datacontract.org/2004/07/KBS_Tesis_Servis"),  _
     System.SerializableAttribute()>  _
    Public Class PersonelKimlikNoListe
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' OptionalField lets a formatter stream without this field load, leaving the array Nothing
        ''' instead of empty.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private mItemsField() As PersonelKimlikNoGirisSonuc
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private sonucField As Sonuc
        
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
        Public Property mItems() As PersonelKimlikNoGirisSonuc()
            Get
                Return Me.mItemsField
            End Get
            Set
                ' Compared by reference: assigning a new array raises PropertyChanged("mItems")
                ' even with the same elements, while changing elements inside the stored array
                ' raises nothing, so bound lists may not refresh after in-place edits.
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
                ' ReferenceEquals here means a different Sonuc instance with equal contents still
                ' counts as a change and raises PropertyChanged("sonuc").
                If (Object.ReferenceEquals(Me.sonucField, value) <> true) Then
                    Me.sonucField = value
                    Me.RaisePropertyChanged("sonuc")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Same pattern as the other classes: the name passed must match a property name for
            ' listeners to refresh the right member.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Uses the same property-change pattern with the widest member set in the namespace: string
    ''' names and document numbers, enum members for CINSIYET, MEDENIHAL, PERSONELTUR and ULKKOD,
    ''' plain Date members, nullable training dates and amount, and a photo array. It has no
    ''' KIMLIKNO member.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="PersonelYabanciGirisTalep", [Namespace]:="http://schemas.datacontract.org/2004/07/KBS_Tesis_Servis"),  _
     System.SerializableAttribute()>  _
    Public Class PersonelYabanciGirisTalep
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ADIField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ANAADIField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private BABADIField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private BARINMAADRESField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private BELGENOField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private BRUTMAASField As System.Nullable(Of Decimal)
        
        ''' <summary>
        ''' String member, Nothing until assigned, and compared by reference in its setter like the
        ''' other strings.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CALISMAIZNIBELGENOField As String
        
        ''' <summary>
        ''' A plain Date, so it is never Nothing; an unset value is Date.MinValue and is still
        ''' written to the message.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CALISMAIZNIGECTARField As Date
        
        ''' <summary>
        ''' Starts at the enum's zero value, which is what gets sent if the caller never assigns
        ''' CINSIYET.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CINSIYETField As snfEnumCinsiyet
        
        ''' <summary>
        ''' Not nullable, like CALISMAIZNIGECTARField: an omitted birth value cannot be told apart
        ''' from Date.MinValue once deserialized.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private DOGUMTARIHIField As Date
        
        ''' <summary>
        ''' The pair of nullable training dates can be Nothing independently; no ordering between
        ''' the two is checked.
        ''' </summary>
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
        Private MEDENIHALField As snfEnumMedeniHal
        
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
        
        ''' <summary>
        ''' Enum field that defaults to its zero value, which is serialized even when the caller
        ''' never sets ULKKOD.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ULKKODField As snfEnumUlkeler
        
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
                ' Reference comparison on the string: the same text from a new instance still
                ' triggers PropertyChanged("ADI"); the same instance or Nothing over Nothing does
                ' not.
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
        Public Property BRUTMAAS() As System.Nullable(Of Decimal)
            Get
                Return Me.BRUTMAASField
            End Get
            Set
                ' Same nullable Decimal rule as in PersonelKimlikNoGuncelleTalep: Nothing to a
                ' value notifies, and values equal except for scale do not.
                If (Me.BRUTMAASField.Equals(value) <> true) Then
                    Me.BRUTMAASField = value
                    Me.RaisePropertyChanged("BRUTMAAS")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property CALISMAIZNIBELGENO() As String
            Get
                Return Me.CALISMAIZNIBELGENOField
            End Get
            Set
                If (Object.ReferenceEquals(Me.CALISMAIZNIBELGENOField, value) <> true) Then
                    Me.CALISMAIZNIBELGENOField = value
                    Me.RaisePropertyChanged("CALISMAIZNIBELGENO")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property CALISMAIZNIGECTAR() As Date
            Get
                Return Me.CALISMAIZNIGECTARField
            End Get
            Set
                ' Date.Equals compares ticks only, so values that differ just in Kind raise no
                ' event.
                If (Me.CALISMAIZNIGECTARField.Equals(value) <> true) Then
                    Me.CALISMAIZNIGECTARField = value
                    Me.RaisePropertyChanged("CALISMAIZNIGECTAR")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property CINSIYET() As snfEnumCinsiyet
            Get
                Return Me.CINSIYETField
            End Get
            Set
                ' Enum value comparison; the event fires only when the numeric value differs from
                ' the stored one.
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
                ' Moving from the Date.MinValue default to any real date always differs and raises
                ' PropertyChanged("DOGUMTARIHI") once.
                If (Me.DOGUMTARIHIField.Equals(value) <> true) Then
                    Me.DOGUMTARIHIField = value
                    Me.RaisePropertyChanged("DOGUMTARIHI")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property EGTBASTAR() As System.Nullable(Of Date)
            Get
                Return Me.EGTBASTARField
            End Get
            Set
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
                ' Array reference comparison: replacing the photo with a new array notifies even
                ' for equal bytes, while writing into the existing array does not.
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
        Public Property MEDENIHAL() As snfEnumMedeniHal
            Get
                Return Me.MEDENIHALField
            End Get
            Set
                ' Enum value comparison, with the zero value as the starting point before any
                ' assignment.
                If (Me.MEDENIHALField.Equals(value) <> true) Then
                    Me.MEDENIHALField = value
                    Me.RaisePropertyChanged("MEDENIHAL")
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
                ' Enum value comparison; no check is made that the value is a declared member of
                ' snfEnumUlkeler.
                If (Me.ULKKODField.Equals(value) <> true) Then
                    Me.ULKKODField = value
                    Me.RaisePropertyChanged("ULKKOD")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' RaiseEvent is a no-op without subscribers. With subscribers, each one runs
            ' synchronously inside the setter, so a slow or throwing handler delays or aborts the
            ' assignment's caller after the field is already updated.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
End Namespace
