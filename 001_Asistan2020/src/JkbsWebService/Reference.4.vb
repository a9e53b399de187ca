' Declares the message types exchanged with a web service under data contracts that pin each
' class's wire name and namespace. PersonelYabanciGirisSonuc is a flat record of one person's
' details plus a sonuc member. PersonelYabanciListe returns an array of those records with its own
' sonuc. PersonelYabanciCikisTalep and PersonelYabanciGuncelleTalep carry request fields keyed by
' BELGENO. Every class shares one pattern: a private backing field per member, a data-member
' property whose setter writes the field only when the value differs and then raises
' PropertyChanged, and an ExtensionData slot that keeps elements this contract does not declare.
Namespace JkbsWebService
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.SerializableAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="PersonelYabanciGirisSonuc", [Namespace]:="http://schemas.datacontract.org/2004/07/KBS_Tesis_Servis")>  _
    Partial Public Class PersonelYabanciGirisSonuc
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Holds XML members received from the service that match no declared member, so the
        ''' DataContractSerializer can write them back on the next send. NonSerialized keeps this
        ''' field out of formatter-based serialization, which the Serializable attribute on the
        ''' class would otherwise include.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' OptionalField lets a formatter deserialize a stream that lacks this field without
        ''' throwing; the field then keeps its default. The same attribute on every backing field
        ''' below gives each one that tolerance.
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
        Private BELGENOField As String
        
        ''' <summary>
        ''' Nullable, so a missing amount is Nothing rather than zero; the DataContractSerializer
        ''' writes Nothing as a nil element because EmitDefaultValue defaults to true.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private BRUTMAASField? As Decimal
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CALISMAIZNIBELGENOField As String
        
        ''' <summary>
        ''' Not nullable, so an unset value is Date.MinValue rather than Nothing and is still sent;
        ''' callers cannot express "no date" through this member.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CALISMAIZNIGECTARField As Date
        
        ''' <summary>
        ''' Enum fields start at the enum's zero value until assigned, and that value is serialized
        ''' like any other.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CINSIYETField As snfEnumCinsiyet
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private DOGUMTARIHIField As Date
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private EGTBASTARField? As Date
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private EGTBITTARField? As Date
        
        ''' <summary>
        ''' The setter stores the caller's array reference as is, so this object and the caller
        ''' share one array.
        ''' </summary>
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
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ULKKODField As snfEnumUlkeler
        
        ''' <summary>
        ''' Result member carried alongside the record; its type is compared by reference in the
        ''' setter below.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private sonucField As Sonuc
        
        ''' <summary>
        ''' Part of IExtensibleDataObject; the serializer fills it on read and consumes it on write.
        ''' The CA1811 suppression covers the case where no application code touches it.
        ''' </summary>
        <Global.System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")>  _
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                ' Unlike the data-member setters, this one raises no PropertyChanged and assigns
                ' unconditionally.
                Me.extensionDataField = value
            End Set
        End Property
        
        ''' <summary>
        ''' With no Name argument the wire element name is the property name, case included, so
        ''' renaming the property changes the contract. With no Order, the DataContractSerializer
        ''' emits members alphabetically, and IsRequired defaults to false, so a missing element
        ''' leaves the field at its default.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property ADI() As String
            Get
                Return Me.ADIField
            End Get
            Set
                ' String equality here is reference identity, not content: assigning a new string
                ' instance with the same text as the current one still reassigns and raises
                ' PropertyChanged, while assigning Nothing when the field is already Nothing does
                ' neither.
                If (Object.ReferenceEquals(Me.ADIField, value) <> true) Then
                    Me.ADIField = value
                    ' Raised after the assignment, so a handler that reads ADI sees the new value.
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
        Public Property BRUTMAAS() As Decimal?
            Get
                Return Me.BRUTMAASField
            End Get
            Set
                ' Nullable Decimal.Equals compares numeric value: Nothing against Nothing is
                ' equal, so no event; changing 1.0 to 1.00 is equal too, so the field keeps the
                ' old scale and no event fires; changing Nothing to 0 differs and raises BRUTMAAS.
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
                ' DateTime.Equals compares ticks only, so assigning the same instant with a
                ' different Kind counts as unchanged and leaves the stored Kind as it was.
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
                ' Enum values are compared by underlying value; reassigning the current member is
                ' a no-op with no event.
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
                If (Me.DOGUMTARIHIField.Equals(value) <> true) Then
                    Me.DOGUMTARIHIField = value
                    Me.RaisePropertyChanged("DOGUMTARIHI")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property EGTBASTAR() As Date?
            Get
                Return Me.EGTBASTARField
            End Get
            Set
                ' A Nullable Date with no value equals only Nothing, so setting Nothing twice
                ' raises once, and setting a date over Nothing raises.
                If (Me.EGTBASTARField.Equals(value) <> true) Then
                    Me.EGTBASTARField = value
                    Me.RaisePropertyChanged("EGTBASTAR")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property EGTBITTAR() As Date?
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
                ' Arrays are compared by reference: changing bytes inside the current array raises
                ' nothing, and only assigning a different array instance, or Nothing, counts as a
                ' change.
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
                ' Compared by reference identity like the string members, so a different instance
                ' with equal contents still counts as a change.
                If (Object.ReferenceEquals(Me.sonucField, value) <> true) Then
                    Me.sonucField = value
                    Me.RaisePropertyChanged("sonuc")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Setters raise this event synchronously on the calling thread, once per effective change.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Protected so that derived types or other partial declarations of the class can signal
        ''' changes with the same event. Each setter passes its own property name as a literal, so
        ''' renaming a property without updating that literal sends a stale name to listeners.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' RaiseEvent does nothing when no handler is attached, so setters work on objects
            ' nobody observes.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.SerializableAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="PersonelYabanciCikisTalep", [Namespace]:="http://schemas.datacontract.org/2004/07/KBS_Tesis_Servis")>  _
    Partial Public Class PersonelYabanciCikisTalep
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Request sent to end a record identified by BELGENO. As in the other classes,
        ''' ExtensionData keeps unknown elements from a received instance; this field is excluded
        ''' from formatter serialization.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' Reason code as an enum; unassigned, it is the enum's zero value and is still sent.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private AYRILISNEDENIField As snfEnumPerCikisTurleri
        
        ''' <summary>
        ''' Nullable, so leaving the date unset sends a nil element instead of Date.MinValue.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private AYRILISTRHField? As Date
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private BELGENOField As String
        
        <Global.System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")>  _
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                ' Assigned without a change check or event, unlike the three data members.
                Me.extensionDataField = value
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property AYRILISNEDENI() As snfEnumPerCikisTurleri
            Get
                Return Me.AYRILISNEDENIField
            End Get
            Set
                ' Value comparison on the enum; only a different member raises AYRILISNEDENI.
                If (Me.AYRILISNEDENIField.Equals(value) <> true) Then
                    Me.AYRILISNEDENIField = value
                    Me.RaisePropertyChanged("AYRILISNEDENI")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property AYRILISTRH() As Date?
            Get
                Return Me.AYRILISTRHField
            End Get
            Set
                ' Nothing to Nothing is unchanged; Nothing to a date, or one date to another with
                ' different ticks, raises AYRILISTRH.
                If (Me.AYRILISTRHField.Equals(value) <> true) Then
                    Me.AYRILISTRHField = value
                    Me.RaisePropertyChanged("AYRILISTRH")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property BELGENO() As String
            Get
                Return Me.BELGENOField
            End Get
            Set
                ' Reference comparison, so an equal string in a new instance is still reported as
                ' a change.
                If (Object.ReferenceEquals(Me.BELGENOField, value) <> true) Then
                    Me.BELGENOField = value
                    Me.RaisePropertyChanged("BELGENO")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Listeners get the property name as given in each setter's literal.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Same pattern as in the other classes: the field is written first, then the event fires,
        ''' so handlers read current state.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.SerializableAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="PersonelYabanciGuncelleTalep", [Namespace]:="http://schemas.datacontract.org/2004/07/KBS_Tesis_Servis")>  _
    Partial Public Class PersonelYabanciGuncelleTalep
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Update request keyed by BELGENO; it carries a subset of the record's members, and
        ''' several date members are nullable here while the matching ones in
        ''' PersonelYabanciGirisSonuc are not. Extension data from a received instance survives a
        ''' round trip through this field.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private BARINMAADRESField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private BELGENOField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private BRUTMAASField? As Decimal
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CALISMAIZNIBELGENOField As String
        
        ''' <summary>
        ''' Nullable, unlike CALISMAIZNIGECTARField in PersonelYabanciGirisSonuc, so an update can
        ''' omit this date by leaving it Nothing.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CALISMAIZNIBELGETARField? As Date
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private EGTBASTARField? As Date
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private EGTBITTARField? As Date
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private FOTOField() As Byte
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private GOREVIField As String
        
        ''' <summary>
        ''' Not nullable even in the update request, so an unset value goes out as Date.MinValue.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private GRSTRHField As Date
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private IKAMETADRESField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private PERSONELTURField As snfEnumPrsTurleri
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private PLKNOField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private SGKNOField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TELEFONField As String
        
        <Global.System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")>  _
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                ' No event and no comparison; every assignment replaces the stored extension data.
                Me.extensionDataField = value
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
        Public Property BRUTMAAS() As Decimal?
            Get
                Return Me.BRUTMAASField
            End Get
            Set
                ' Decimal value comparison: 2500 and 2500.00 are equal, so the second assignment
                ' is ignored and the first scale is kept.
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
        Public Property CALISMAIZNIBELGETAR() As Date?
            Get
                Return Me.CALISMAIZNIBELGETARField
            End Get
            Set
                ' Nullable comparison: Nothing and Nothing match with no event; a Kind-only
                ' difference on the same ticks also matches.
                If (Me.CALISMAIZNIBELGETARField.Equals(value) <> true) Then
                    Me.CALISMAIZNIBELGETARField = value
                    Me.RaisePropertyChanged("CALISMAIZNIBELGETAR")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property EGTBASTAR() As Date?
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
        Public Property EGTBITTAR() As Date?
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
                ' Only a new array reference counts as a change; editing the shared array's
                ' contents in place is not reported.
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
                ' Tick comparison; reassigning the same instant raises nothing.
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
        Public Property PERSONELTUR() As snfEnumPrsTurleri
            Get
                Return Me.PERSONELTURField
            End Get
            Set
                ' An enum member equal to the current one is ignored; any other value raises
                ' PERSONELTUR.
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
        
        ''' <summary>
        ''' Handlers see one notification per effective change, named after the changed property.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Setters call this only after the field already holds the new value.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.SerializableAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="PersonelYabanciListe", [Namespace]:="http://schemas.datacontract.org/2004/07/KBS_Tesis_Servis")>  _
    Partial Public Class PersonelYabanciListe
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Response wrapper: a result array plus a sonuc member. Unknown elements from the service
        ''' land in this field and are sent back on the next write by the DataContractSerializer.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' Elements reuse the PersonelYabanciGirisSonuc contract, so each item carries its own
        ''' sonuc member as well as the list's. The array may be Nothing when the element is absent,
        ''' since the member is not required.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private mItemsField() As PersonelYabanciGirisSonuc
        
        ''' <summary>
        ''' List-level result, separate from any per-item sonuc inside mItems.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private sonucField As Sonuc
        
        <Global.System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")>  _
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                ' Plain assignment without notification, as in the other classes.
                Me.extensionDataField = value
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property mItems() As PersonelYabanciGirisSonuc()
            Get
                Return Me.mItemsField
            End Get
            Set
                ' Reference comparison on the array: replacing or resizing elements inside the
                ' current array raises nothing, so bind to a new array to notify listeners.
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
                ' A new instance counts as a change even if its contents equal the current one;
                ' the same instance assigned again does not.
                If (Object.ReferenceEquals(Me.sonucField, value) <> true) Then
                    Me.sonucField = value
                    Me.RaisePropertyChanged("sonuc")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Only mItems and sonuc raise this event; changes inside individual items are reported by
        ''' those items' own PropertyChanged events.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' The event argument carries the literal name passed by the setter; a handler attached
            ' to the list sees "mItems" or "sonuc" only.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
End Namespace
