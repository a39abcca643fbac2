' Declares the request messages and the identity, biographic and biometric payload types that the
' service exchanges as data contracts in one shared XML namespace. Each request class derives from
' RequestTemplate or AggregateRequestTemplate and adds only what its operation carries. Most
' requests carry a BIASIdentity, which nests biographic data (BiographicDataType,
' BiographicDataSetType) and biometric data (BIASBiometricDataType). Payload types that implement
' IExtensibleDataObject keep unrecognized elements in ExtensionData, so a read-modify-write cycle
' does not drop them. Element order on the wire follows the DataContractSerializer rules:
' base-type members come first, then members with no Order, then members by ascending Order.
Imports System.Xml.Serialization
Imports System.Runtime.Serialization
Imports System.CodeDom.Compiler
Imports System.Diagnostics
Imports System.ServiceModel


Partial Public Class AbandonTransactionRequest
    Inherits RequestTemplate
End Class

Partial Public Class CloseBundleRequest
    Inherits RequestTemplate
End Class

Partial Public Class CreateBundleRequest
    Inherits AggregateRequestTemplate
End Class


''' <summary>
''' Adds one member, a required Identity, to the RequestTemplate members, and those base members are
''' written before it.
''' </summary>
<GeneratedCode("System.Runtime.Serialization", "3.0.0.0"), _
DebuggerStepThroughAttribute()> _
<DataContractAttribute(Name:="ListBiographicDataRequest", [Namespace]:="http://docs.oasis-open.org/bias/ns/bias-1.0/")> _
Public Class ListBiographicDataRequest
    Inherits RequestTemplate

    ''' <summary>
    ''' Backing store for Identity. It stays Nothing until a caller assigns it or deserialization
    ''' fills it.
    ''' </summary>
    Private IdentityField As BIASIdentity

    ''' <summary>
    ''' With IsRequired True and EmitDefaultValue False, a received message without an Identity
    ''' element fails to deserialize. Serializing while Identity is Nothing throws instead of
    ''' omitting the element, so callers must set Identity before sending. The same pairing has the
    ''' same effect on every member below that uses it.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true, EmitDefaultValue:=false)> _
    Public Property Identity() As BIASIdentity
        Get
            Return IdentityField
        End Get
        Set
            IdentityField = Value
        End Set
    End Property

End Class


''' <summary>
''' Pairs a required Identity with an optional ListFilter. Neither has an Order, so they are written
''' by name, Identity then ListFilter, after the RequestTemplate members.
''' </summary>
<GeneratedCode("System.Runtime.Serialization", "3.0.0.0"), _
 DebuggerStepThroughAttribute()> _
<DataContractAttribute(Name:="ListBiometricDataRequest", [Namespace]:="http://docs.oasis-open.org/bias/ns/bias-1.0/")> _
Public Class ListBiometricDataRequest
    Inherits RequestTemplate

    Private IdentityField As BIASIdentity

    ''' <summary>
    ''' Left Nothing when the caller applies no filter, and then nothing is emitted for it.
    ''' </summary>
    Private ListFilterField As ListFilterType

    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true, EmitDefaultValue:=false)> _
    Public Property Identity() As BIASIdentity
        Get
            Return IdentityField
        End Get
        Set
            IdentityField = Value
        End Set
    End Property

    ''' <summary>
    ''' Optional member. When ListFilter is Nothing the element is left out, and a message without
    ''' it deserializes with ListFilter still Nothing.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=false, EmitDefaultValue:=false)> _
    Public Property ListFilter() As ListFilterType
        Get
            Return ListFilterField
        End Get
        Set
            ListFilterField = Value
        End Set
    End Property

End Class


''' <summary>
''' Adds a single required FusionInput list to the RequestTemplate members. It carries no Identity.
''' </summary>
<GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"), _
DebuggerStepThroughAttribute()> _
<DataContractAttribute(Name:="PerformFusionRequest", [Namespace]:="http://docs.oasis-open.org/bias/ns/bias-1.0/")> _
Public Class PerformFusionRequest
    Inherits RequestTemplate

    Private FusionInputField As FusionInformationListType

    ''' <summary>
    ''' Required and never emitted as a default, so FusionInput must be non-Nothing when sending and
    ''' must be present in any received message.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true, EmitDefaultValue:=false)> _
    Public Property FusionInput() As FusionInformationListType
        Get
            Return FusionInputField
        End Get
        Set
            FusionInputField = Value
        End Set
    End Property

End Class


''' <summary>
''' Adds no members, so the body holds only what RequestTemplate serializes. The contract name alone
''' separates this message from the other RequestTemplate-based requests.
''' </summary>
<GeneratedCode("System.Runtime.Serialization", "3.0.0.0"), _
DebuggerStepThroughAttribute()> _
<DataContractAttribute(Name:="QueryCapabilitiesRequest", [Namespace]:="http://docs.oasis-open.org/bias/ns/bias-1.0/")> _
Public Class QueryCapabilitiesRequest
    Inherits RequestTemplate

End Class


''' <summary>
''' Carries only a required Identity naming the subject whose biographic information is wanted.
''' </summary>
<GeneratedCode("System.Runtime.Serialization", "3.0.0.0"), _
DebuggerStepThroughAttribute()> _
<DataContractAttribute(Name:="RetrieveBiographicInformationRequest", [Namespace]:="http://docs.oasis-open.org/bias/ns/bias-1.0/")> _
Public Class RetrieveBiographicInformationRequest
    Inherits RequestTemplate

    Private IdentityField As BIASIdentity

    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true, EmitDefaultValue:=false)> _
    Public Property Identity() As BIASIdentity
        Get
            Return IdentityField
        End Get
        Set
            IdentityField = Value
        End Set
    End Property

End Class


''' <summary>
''' Identity has no Order and BiometricType has Order 1, so Identity is always written first
''' regardless of how the names sort.
''' </summary>
<GeneratedCode("System.Runtime.Serialization", "3.0.0.0"), _
DebuggerStepThroughAttribute()> _
<DataContractAttribute(Name:="RetrieveBiometricInformationRequest", [Namespace]:="http://docs.oasis-open.org/bias/ns/bias-1.0/")> _
Public Class RetrieveBiometricInformationRequest
    Inherits RequestTemplate

    Private IdentityField As BIASIdentity

    ''' <summary>
    ''' Optional narrowing value. It stays Nothing when the caller does not restrict the request.
    ''' </summary>
    Private BiometricTypeField As MultipleTypesType

    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true, EmitDefaultValue:=false)> _
    Public Property Identity() As BIASIdentity
        Get
            Return IdentityField
        End Get
        Set
            IdentityField = Value
        End Set
    End Property

    ''' <summary>
    ''' When BiometricType is Nothing the element is omitted, and the request then carries only the
    ''' Identity.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=false, EmitDefaultValue:=false, Order:=1)> _
    Public Property BiometricType() As MultipleTypesType
        Get
            Return BiometricTypeField
        End Get
        Set
            BiometricTypeField = Value
        End Set
    End Property

End Class


''' <summary>
''' Carries only a required Identity. Whatever biographic data is sent travels inside that
''' Identity's members.
''' </summary>
<GeneratedCode("System.Runtime.Serialization", "3.0.0.0"), _
DebuggerStepThroughAttribute()> _
<DataContractAttribute(Name:="SetBiographicDataRequest", [Namespace]:="http://docs.oasis-open.org/bias/ns/bias-1.0/")> _
Public Class SetBiographicDataRequest
    Inherits RequestTemplate

    Private IdentityField As BIASIdentity

    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true, EmitDefaultValue:=false)> _
    Public Property Identity() As BIASIdentity
        Get
            Return IdentityField
        End Get
        Set
            IdentityField = Value
        End Set
    End Property

End Class


''' <summary>
''' Carries only a required Identity. Any biometric data travels inside the Identity's BiometricData
''' member.
''' </summary>
<GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"), _
DebuggerStepThroughAttribute()> _
<DataContractAttribute(Name:="SetBiometricDataRequest", [Namespace]:="http://docs.oasis-open.org/bias/ns/bias-1.0/")> _
Public Class SetBiometricDataRequest
    Inherits RequestTemplate

    Private IdentityField As BIASIdentity

    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true, EmitDefaultValue:=false)> _
    Public Property Identity() As BIASIdentity
        Get
            Return IdentityField
        End Get
        Set
            IdentityField = Value
        End Set
    End Property

End Class


''' <summary>
''' InputBIR and TransformOperation have no Order and so sort by name, giving the wire order
''' InputBIR, TransformOperation, then TransformControl at Order 2.
''' </summary>
<GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"), _
DebuggerStepThroughAttribute()> _
<DataContractAttribute(Name:="TransformBiometricDataRequest", [Namespace]:="http://docs.oasis-open.org/bias/ns/bias-1.0/")> _
Public Class TransformBiometricDataRequest
    Inherits RequestTemplate

    Private InputBIRField As CBEFF_BIR_Type

    ''' <summary>
    ''' Unsigned 64-bit operation code, held as given. Nothing in this type interprets or
    ''' range-checks it.
    ''' </summary>
    Private TransformOperationField As ULong

    ''' <summary>
    ''' Optional string that is passed through as-is.
    ''' </summary>
    Private TransformControlField As String

    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true, EmitDefaultValue:=false)> _
    Public Property InputBIR() As CBEFF_BIR_Type
        Get
            Return InputBIRField
        End Get
        Set
            InputBIRField = Value
        End Set
    End Property

    ''' <summary>
    ''' Required, but EmitDefaultValue keeps its default of True, so a value of 0 is still written
    ''' as an element. A received message lacking TransformOperation fails instead of defaulting to
    ''' 0.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)> _
    Public Property TransformOperation() As ULong
        Get
            Return TransformOperationField
        End Get
        Set
            TransformOperationField = Value
        End Set
    End Property

    ''' <summary>
    ''' Optional member. When TransformControl is Nothing the element is left out, and on read a
    ''' missing element leaves it Nothing.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=false, EmitDefaultValue:=false, Order:=2)> _
    Public Property TransformControl() As String
        Get
            Return TransformControlField
        End Get
        Set
            TransformControlField = Value
        End Set
    End Property

End Class


''' <summary>
''' Carries only a required Identity. The update content rides inside the Identity's biographic
''' members.
''' </summary>
<GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"), _
DebuggerStepThroughAttribute()> _
<DataContractAttribute(Name:="UpdateBiographicDataRequest", [Namespace]:="http://docs.oasis-open.org/bias/ns/bias-1.0/")> _
Public Class UpdateBiographicDataRequest
    Inherits RequestTemplate

    Private IdentityField As BIASIdentity

    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true, EmitDefaultValue:=false)> _
    Public Property Identity() As BIASIdentity
        Get
            Return IdentityField
        End Get
        Set
            IdentityField = Value
        End Set
    End Property

End Class


''' <summary>
''' Couples a required Identity with a Merge flag. Both have no Order, so they are written by name,
''' Identity then Merge.
''' </summary>
<GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"), _
DebuggerStepThroughAttribute()> _
<DataContractAttribute(Name:="UpdateBiometricDataRequest", [Namespace]:="http://docs.oasis-open.org/bias/ns/bias-1.0/")> _
Public Class UpdateBiometricDataRequest
    Inherits RequestTemplate

    Private IdentityField As BIASIdentity

    ''' <summary>
    ''' A Boolean defaults to False, so a new request has Merge False until a caller sets it.
    ''' </summary>
    Private MergeField As Boolean

    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true, EmitDefaultValue:=false)> _
    Public Property Identity() As BIASIdentity
        Get
            Return IdentityField
        End Get
        Set
            IdentityField = Value
        End Set
    End Property

    ''' <summary>
    ''' A bare DataMember is neither required nor omitted at default. Merge is therefore always
    ''' written, False included, and a message without it deserializes with Merge False.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property Merge() As Boolean
        Get
            Return MergeField
        End Get
        Set
            MergeField = Value
        End Set
    End Property

End Class


''' <summary>
''' Both members have no Order, so they sort by name and GalleryID is written before Identity.
''' VerifyRequest uses Order 1 on GalleryID to put it after Identity.
''' </summary>
<GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"), _
DebuggerStepThroughAttribute()> _
<DataContractAttribute(Name:="VerifySubjectRequest", [Namespace]:="http://docs.oasis-open.org/bias/ns/bias-1.0/")> _
Public Class VerifySubjectRequest
    Inherits RequestTemplate

    ''' <summary>
    ''' Optional gallery identifier. When it is Nothing it is omitted.
    ''' </summary>
    Private GalleryIDField As String

    Private IdentityField As BIASIdentity

    ''' <summary>
    ''' Optional member. A missing GalleryID leaves the property Nothing instead of failing the
    ''' read.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=false, EmitDefaultValue:=false)> _
    Public Property GalleryID() As String
        Get
            Return GalleryIDField
        End Get
        Set
            GalleryIDField = Value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true, EmitDefaultValue:=false)> _
    Public Property Identity() As BIASIdentity
        Get
            Return IdentityField
        End Get
        Set
            IdentityField = Value
        End Set
    End Property

End Class


''' <summary>
''' Adds nothing to AggregateRequestTemplate. The contract name is what marks it as an enroll
''' request.
''' </summary>
<GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"), _
 DebuggerStepThroughAttribute(), _
DataContractAttribute(Name:="EnrollRequest", [Namespace]:="http://docs.oasis-open.org/bias/ns/bias-1.0/")> _
Public Class EnrollRequest
    Inherits AggregateRequestTemplate

End Class


''' <summary>
''' Carries only a required Token of type TokenType.
''' </summary>
<GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"), _
DebuggerStepThroughAttribute()> _
<DataContractAttribute(Name:="GetEnrollResultsRequest", [Namespace]:="http://docs.oasis-open.org/bias/ns/bias-1.0/")> _
Public Class GetEnrollResultsRequest
    Inherits RequestTemplate

    Private TokenField As TokenType

    ''' <summary>
    ''' Required and non-default, so sending with Token Nothing throws and a message lacking Token
    ''' fails to deserialize.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true, EmitDefaultValue:=false)> _
    Public Property Token() As TokenType
        Get
            Return TokenField
        End Get
        Set
            TokenField = Value
        End Set
    End Property

End Class


''' <summary>
''' Same shape as GetEnrollResultsRequest, a single required Token, distinguished only by its
''' contract name.
''' </summary>
<GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"), _
DebuggerStepThroughAttribute()> _
<DataContractAttribute(Name:="GetIdentifyResultsRequest", [Namespace]:="http://docs.oasis-open.org/bias/ns/bias-1.0/")> _
Public Class GetIdentifyResultsRequest
    Inherits RequestTemplate

    Private TokenField As TokenType

    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true, EmitDefaultValue:=false)> _
    Public Property Token() As TokenType
        Get
            Return TokenField
        End Get
        Set
            TokenField = Value
        End Set
    End Property

End Class


''' <summary>
''' Same single-Token shape as the other result requests, distinguished only by its contract name.
''' </summary>
<GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"), _
DebuggerStepThroughAttribute()> _
<DataContractAttribute(Name:="GetVerifyResultsRequest", [Namespace]:="http://docs.oasis-open.org/bias/ns/bias-1.0/")> _
Public Class GetVerifyResultsRequest
    Inherits RequestTemplate

    Private TokenField As TokenType

    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true, EmitDefaultValue:=false)> _
    Public Property Token() As TokenType
        Get
            Return TokenField
        End Get
        Set
            TokenField = Value
        End Set
    End Property

End Class


''' <summary>
''' Adds nothing to AggregateRequestTemplate. The contract name distinguishes it from EnrollRequest,
''' which has the same shape.
''' </summary>
<GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"), _
DebuggerStepThroughAttribute(), _
DataContractAttribute(Name:="IdentifyRequest", [Namespace]:="http://docs.oasis-open.org/bias/ns/bias-1.0/")> _
Public Class IdentifyRequest
    Inherits AggregateRequestTemplate

End Class


''' <summary>
''' Both members are required. ProcessingOptions has no Order and Identity has Order 1, so the
''' options list is written first.
''' </summary>
<GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"), _
DebuggerStepThroughAttribute()> _
<DataContractAttribute(Name:="RetrieveInformationRequest", [Namespace]:="http://docs.oasis-open.org/bias/ns/bias-1.0/")> _
Public Class RetrieveInformationRequest
    Inherits RequestTemplate

    ''' <summary>
    ''' List of option strings, each written as an Option element.
    ''' </summary>
    Private ProcessingOptionsField As ProcessingOptionsType

    Private IdentityField As BIASIdentity

    ''' <summary>
    ''' Must be non-Nothing when sending. An empty list is still a non-Nothing value and so
    ''' satisfies the requirement.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true, EmitDefaultValue:=false)> _
    Public Property ProcessingOptions() As ProcessingOptionsType
        Get
            Return ProcessingOptionsField
        End Get
        Set
            ProcessingOptionsField = Value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true, EmitDefaultValue:=false, Order:=1)> _
    Public Property Identity() As BIASIdentity
        Get
            Return IdentityField
        End Get
        Set
            IdentityField = Value
        End Set
    End Property

End Class


''' <summary>
''' Based on AggregateRequestTemplate instead of RequestTemplate, unlike VerifySubjectRequest.
''' Identity (no Order) is written before GalleryID (Order 1).
''' </summary>
<GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"), _
DebuggerStepThroughAttribute(), _
DataContractAttribute(Name:="VerifyRequest", [Namespace]:="http://docs.oasis-open.org/bias/ns/bias-1.0/")> _
Public Class VerifyRequest
    Inherits AggregateRequestTemplate

    Private IdentityField As BIASIdentity

    Private GalleryIDField As String

    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true, EmitDefaultValue:=false)> _
    Public Property Identity() As BIASIdentity
        Get
            Return IdentityField
        End Get
        Set
            IdentityField = Value
        End Set
    End Property

    ''' <summary>
    ''' Optional member. It is omitted when Nothing and left Nothing when absent on read.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=false, EmitDefaultValue:=false, Order:=1)> _
    Public Property GalleryID() As String
        Get
            Return GalleryIDField
        End Get
        Set
            GalleryIDField = Value
        End Set
    End Property

End Class


''' <summary>
''' Shared identity payload in which every member is optional, so any combination may be present.
''' Which members matter is up to the operation using it. Wire order is SubjectID (no Order) first,
''' then IdentityClaim, EncounterID, EncounterList, BiographicData, BiographicDataElements and
''' BiometricData for Orders 1 to 6.
''' </summary>
<GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"), _
 DebuggerStepThroughAttribute(), _
DataContractAttribute(Name:="BIASIdentity", [Namespace]:="http://docs.oasis-open.org/bias/ns/bias-1.0/")> _
Public Class BIASIdentity
    Implements System.Runtime.Serialization.IExtensibleDataObject

    ''' <summary>
    ''' Receives any elements the serializer did not recognize on read so that they are written back
    ''' unchanged. Nothing in this class inspects it.
    ''' </summary>
    Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject

    Private SubjectIDField As String

    Private IdentityClaimField As String

    Private EncounterIDField As String

    Private EncounterListField As EncounterListType

    Private BiographicDataField As BiographicDataType

    ''' <summary>
    ''' Same type as BiographicDataField. The two members differ only in element name and position
    ''' (Order 4 versus 5).
    ''' </summary>
    Private BiographicDataElementsField As BiographicDataType

    Private BiometricDataField As BIASBiometricDataType

    ''' <summary>
    ''' IExtensibleDataObject member. The serializer reads and writes it itself, and clearing it
    ''' discards unrecognized content on the next write.
    ''' </summary>
    Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
        Get
            Return Me.extensionDataField
        End Get
        Set(ByVal value As System.Runtime.Serialization.ExtensionDataObject)
            Me.extensionDataField = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=false, EmitDefaultValue:=false)> _
    Public Property SubjectID() As String
        Get
            Return SubjectIDField
        End Get
        Set
            SubjectIDField = Value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=false, EmitDefaultValue:=false, Order:=1)> _
    Public Property IdentityClaim() As String
        Get
            Return IdentityClaimField
        End Get
        Set
            IdentityClaimField = Value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=false, EmitDefaultValue:=false, Order:=2)> _
    Public Property EncounterID() As String
        Get
            Return EncounterIDField
        End Get
        Set
            EncounterIDField = Value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=false, EmitDefaultValue:=false, Order:=3)> _
    Public Property EncounterList() As EncounterListType
        Get
            Return EncounterListField
        End Get
        Set
            EncounterListField = Value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=false, EmitDefaultValue:=false, Order:=4)> _
    Public Property BiographicData() As BiographicDataType
        Get
            Return BiographicDataField
        End Get
        Set
            BiographicDataField = Value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=false, EmitDefaultValue:=false, Order:=5)> _
    Public Property BiographicDataElements() As BiographicDataType
        Get
            Return BiographicDataElementsField
        End Get
        Set
            BiographicDataElementsField = Value
        End Set
    End Property

    ''' <summary>
    ''' Last in the wire order at Order 6, so biometric content follows all biographic content.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=false, EmitDefaultValue:=false, Order:=6)> _
    Public Property BiometricData() As BIASBiometricDataType
        Get
            Return BiometricDataField
        End Get
        Set
            BiometricDataField = Value
        End Set
    End Property
End Class


''' <summary>
''' Person record with flat string fields plus two nested collections. GUID and GivenName have no
''' Order and sort by name ahead of FamilyName at Order 2. The gap at Order 1 is harmless because
''' only the relative order counts.
''' </summary>
<Global.System.Runtime.Serialization.DataContractAttribute(Name:="InformationType", [Namespace]:="http://docs.oasis-open.org/bias/ns/bias-1.0/"), _
 Global.System.Diagnostics.DebuggerStepThroughAttribute(), _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0")> _
Public Class InformationType
    Implements System.Runtime.Serialization.IExtensibleDataObject

    Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject

    Private GUIDField As String

    Private GivenNameField As String

    Private FamilyNameField As String

    Private DateOfBirthField As String

    Private SexField As String

    Private CitizenshipField As String

    ''' <summary>
    ''' Uses the nested ImagesType collection defined below, so items serialize as Image elements.
    ''' </summary>
    Private ImagesField As InformationType.ImagesType

    ''' <summary>
    ''' Uses the nested IdentitiesType collection of strings, written as Identity elements.
    ''' </summary>
    Private IdentitiesField As InformationType.IdentitiesType

    Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
        Get
            Return Me.extensionDataField
        End Get
        Set(ByVal value As System.Runtime.Serialization.ExtensionDataObject)
            Me.extensionDataField = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=false, EmitDefaultValue:=false)> _
    Public Property GUID() As String
        Get
            Return GUIDField
        End Get
        Set
            GUIDField = Value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=false, EmitDefaultValue:=false)> _
    Public Property GivenName() As String
        Get
            Return GivenNameField
        End Get
        Set
            GivenNameField = Value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=false, EmitDefaultValue:=false, Order:=2)> _
    Public Property FamilyName() As String
        Get
            Return FamilyNameField
        End Get
        Set
            FamilyNameField = Value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=false, EmitDefaultValue:=false, Order:=3)> _
    Public Property DateOfBirth() As String
        Get
            Return DateOfBirthField
        End Get
        Set
            DateOfBirthField = Value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=false, EmitDefaultValue:=false, Order:=4)> _
    Public Property Sex() As String
        Get
            Return SexField
        End Get
        Set
            SexField = Value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=false, EmitDefaultValue:=false, Order:=5)> _
    Public Property Citizenship() As String
        Get
            Return CitizenshipField
        End Get
        Set
            CitizenshipField = Value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=false, EmitDefaultValue:=false, Order:=6)> _
    Public Property Images() As InformationType.ImagesType
        Get
            Return ImagesField
        End Get
        Set
            ImagesField = Value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=false, EmitDefaultValue:=false, Order:=7)> _
    Public Property Identities() As InformationType.IdentitiesType
        Get
            Return IdentitiesField
        End Get
        Set
            IdentitiesField = Value
        End Set
    End Property

    ''' <summary>
    ''' Collection contract over Image. ItemName makes each entry an Image element, and the contract
    ''' name keeps the dotted outer-type prefix.
    ''' </summary>
    <Global.System.Runtime.Serialization.CollectionDataContractAttribute(Name:="InformationType.ImagesType", [Namespace]:="http://docs.oasis-open.org/bias/ns/bias-1.0/", ItemName:="Image"), _
     Global.System.Diagnostics.DebuggerStepThroughAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0")> _
    Public Class ImagesType
        Inherits System.Collections.Generic.List(Of Image)

    End Class

    ''' <summary>
    ''' List of strings in which each entry is written as an Identity element under the dotted
    ''' contract name.
    ''' </summary>
    <Global.System.Runtime.Serialization.CollectionDataContractAttribute(Name:="InformationType.IdentitiesType", [Namespace]:="http://docs.oasis-open.org/bias/ns/bias-1.0/", ItemName:="Identity"), _
     Global.System.Diagnostics.DebuggerStepThroughAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0")> _
    Public Class IdentitiesType
        Inherits System.Collections.Generic.List(Of String)

    End Class
End Class


''' <summary>
''' Each string in the list is written as an Option element. The SuppressMessage attribute only
''' silences a code-analysis rule and has no runtime effect.
''' </summary>
<Global.System.Runtime.Serialization.CollectionDataContractAttribute(Name:="ProcessingOptionsType", [Namespace]:="http://docs.oasis-open.org/bias/ns/bias-1.0/", ItemName:="Option"), _
 CodeAnalysis.SuppressMessage("Microsoft.Security", "CA2240:Implement ISerializable correctly"), _
 Global.System.Diagnostics.DebuggerStepThroughAttribute(), _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0")> _
Public Class ProcessingOptionsType
    Inherits System.Collections.Generic.List(Of String)

End Class


''' <summary>
''' All four members are optional and have no Order, so they are written by name: ContentType,
''' FingerPosition, HandPosition, ImageData.
''' </summary>
<Global.System.Runtime.Serialization.DataContractAttribute(Name:="Image", [Namespace]:="http://docs.oasis-open.org/bias/ns/bias-1.0/"), _
Global.System.Diagnostics.DebuggerStepThroughAttribute(), _
Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0")> _
Public Class Image
    Implements System.Runtime.Serialization.IExtensibleDataObject

    Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject

    Private ContentTypeField As String

    Private FingerPositionField As String

    Private HandPositionField As String

    ''' <summary>
    ''' Raw image bytes, which the serializer writes as base64 text. The setter stores the array
    ''' reference it is given, so later changes to that array show up in what is serialized.
    ''' </summary>
    Private ImageDataField() As Byte

    Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
        Get
            Return Me.extensionDataField
        End Get
        Set(ByVal value As System.Runtime.Serialization.ExtensionDataObject)
            Me.extensionDataField = value
        End Set
    End Property

    <Global.System.Runtime.Serialization.DataMemberAttribute(IsRequired:=false, EmitDefaultValue:=false)> _
    Public Property ContentType() As String
        Get
            Return Me.ContentTypeField
        End Get
        Set
            Me.ContentTypeField = value
        End Set
    End Property

    <Global.System.Runtime.Serialization.DataMemberAttribute(IsRequired:=false, EmitDefaultValue:=false)> _
    Public Property FingerPosition() As String
        Get
            Return Me.FingerPositionField
        End Get
        Set
            Me.FingerPositionField = value
        End Set
    End Property

    <Global.System.Runtime.Serialization.DataMemberAttribute(IsRequired:=false, EmitDefaultValue:=false)> _
    Public Property HandPosition() As String
        Get
            Return Me.HandPositionField
        End Get
        Set
            Me.HandPositionField = value
        End Set
    End Property

    <Global.System.Runtime.Serialization.DataMemberAttribute(IsRequired:=false, EmitDefaultValue:=false)> _
    Public Property ImageData() As Byte()
        Get
            Return Me.ImageDataField
        End Get
        Set
            Me.ImageDataField = value
        End Set
    End Property
End Class


''' <summary>
''' Offers three ways to carry biographic content: fixed LastName and FirstName strings, a typed
''' item list and an untyped BiographicDataSet. They are written in that order (Orders none, 1, 2,
''' 3).
''' </summary>
<Global.System.Diagnostics.DebuggerStepThroughAttribute(), _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"), _
 Global.System.Runtime.Serialization.DataContractAttribute(Name:="BiographicDataType", [Namespace]:="http://docs.oasis-open.org/bias/ns/bias-1.0/")> _
Public Class BiographicDataType
    Implements System.Runtime.Serialization.IExtensibleDataObject

    Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject

    Private LastNameField As String

    Private FirstNameField As String

    ''' <summary>
    ''' Typed list written as BiographicDataItem elements through the nested collection contract
    ''' below.
    ''' </summary>
    Private BiographicDataItemsField As BiographicDataType.BiographicDataItemsType

    ''' <summary>
    ''' Free-form XML content whose elements are not checked against any fixed shape.
    ''' </summary>
    Private BiographicDataSetField As BiographicDataSetType

    Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
        Get
            Return Me.extensionDataField
        End Get
        Set(ByVal value As System.Runtime.Serialization.ExtensionDataObject)
            Me.extensionDataField = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=false, EmitDefaultValue:=false)> _
    Public Property LastName() As String
        Get
            Return LastNameField
        End Get
        Set
            LastNameField = Value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=false, EmitDefaultValue:=false, Order:=1)> _
    Public Property FirstName() As String
        Get
            Return FirstNameField
        End Get
        Set
            FirstNameField = Value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=false, EmitDefaultValue:=false, Order:=2)> _
    Public Property BiographicDataItems() As BiographicDataType.BiographicDataItemsType
        Get
            Return BiographicDataItemsField
        End Get
        Set
            BiographicDataItemsField = Value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=false, EmitDefaultValue:=false, Order:=3)> _
    Public Property BiographicDataSet() As BiographicDataSetType
        Get
            Return BiographicDataSetField
        End Get
        Set
            BiographicDataSetField = Value
        End Set
    End Property

    ''' <summary>
    ''' Collection contract over BiographicDataItemType that emits each entry as a
    ''' BiographicDataItem element.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerStepThroughAttribute(), _
    Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"), _
    Global.System.Runtime.Serialization.CollectionDataContractAttribute(Name:="BiographicDataType.BiographicDataItemsType", [Namespace]:="http://docs.oasis-open.org/bias/ns/bias-1.0/", ItemName:="BiographicDataItem")> _
    Public Class BiographicDataItemsType
        Inherits System.Collections.Generic.List(Of BiographicDataItemType)

    End Class
End Class

''' <summary>
''' Holds arbitrary XML instead of typed members by implementing IXmlSerializable. XmlSchemaProvider
''' points schema generation at ExportSchema, and ReadXml and WriteXml move the raw nodes in and out
''' unchanged.
''' </summary>
<System.Xml.Serialization.XmlRootAttribute(IsNullable:=False, [Namespace]:="http://docs.oasis-open.org/bias/ns/bias-1.0/"), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"), _
 System.Xml.Serialization.XmlSchemaProviderAttribute("ExportSchema")> _
Public Class BiographicDataSetType
    Implements System.Xml.Serialization.IXmlSerializable

    ''' <summary>
    ''' Raw nodes captured by ReadXml and replayed by WriteXml. It stays Nothing until one of them
    ''' or the Nodes setter fills it.
    ''' </summary>
    Private nodesField() As System.Xml.XmlNode

    ''' <summary>
    ''' One shared qualified name used both to register the schema and to report the type's name to
    ''' the serializer.
    ''' </summary>
    Private Shared typeName As System.Xml.XmlQualifiedName = New System.Xml.XmlQualifiedName("BiographicDataSetType", "http://docs.oasis-open.org/bias/ns/bias-1.0/")

    Public Property Nodes() As System.Xml.XmlNode()
        Get
            Return Me.nodesField
        End Get
        Set(ByVal value As System.Xml.XmlNode())
            Me.nodesField = value
        End Set
    End Property

    ''' <summary>
    ''' Reads the element's content as an XmlNode array through XmlSerializableServices.ReadNodes
    ''' without interpreting it. The array replaces any Nodes held before.
    ''' </summary>
    Public Sub ReadXml(ByVal reader As System.Xml.XmlReader) Implements System.Xml.Serialization.IXmlSerializable.ReadXml
        Me.nodesField = XmlSerializableServices.ReadNodes(reader)
    End Sub

    ''' <summary>
    ''' Writes back exactly the nodes held in Nodes, so whatever ReadXml captured round-trips
    ''' untouched.
    ''' </summary>
    Public Sub WriteXml(ByVal writer As System.Xml.XmlWriter) Implements System.Xml.Serialization.IXmlSerializable.WriteXml
        XmlSerializableServices.WriteNodes(writer, Me.Nodes)
    End Sub

    ''' <summary>
    ''' Returns Nothing because the XmlSchemaProvider attribute routes schema requests to
    ''' ExportSchema instead.
    ''' </summary>
    Public Function GetSchema() As System.Xml.Schema.XmlSchema Implements System.Xml.Serialization.IXmlSerializable.GetSchema
        Return Nothing
    End Function

    ''' <summary>
    ''' Adds a default open-content schema for typeName to the supplied set. It then returns that
    ''' name as the type the contract refers to.
    ''' </summary>
    Public Shared Function ExportSchema(ByVal schemas As System.Xml.Schema.XmlSchemaSet) As System.Xml.XmlQualifiedName
        XmlSerializableServices.AddDefaultSchema(schemas, typeName)
        Return typeName
    End Function
End Class


''' <summary>
''' Groups the biometric record forms a request may carry: a list, a single BIR, an input and
''' reference BIR pair, and a BiometricDataList. All are optional and written in that order.
''' </summary>
<GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"), _
DebuggerStepThroughAttribute(), _
DataContractAttribute(Name:="BIASBiometricDataType", [Namespace]:="http://docs.oasis-open.org/bias/ns/bias-1.0/")> _
Public Class BIASBiometricDataType
    Implements System.Runtime.Serialization.IExtensibleDataObject

    Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject

    Private BIRListField As CBEFF_BIR_ListType

    ''' <summary>
    ''' Holds one CBEFF_BIR_Type record. InputBIR and ReferenceBIR share the type and are told apart
    ''' only by element name.
    ''' </summary>
    Private BIRField As CBEFF_BIR_Type

    Private InputBIRField As CBEFF_BIR_Type

    Private ReferenceBIRField As CBEFF_BIR_Type

    Private BiometricDataListField As BiometricDataListType

    Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
        Get
            Return Me.extensionDataField
        End Get
        Set(ByVal value As System.Runtime.Serialization.ExtensionDataObject)
            Me.extensionDataField = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=false, EmitDefaultValue:=false)> _
    Public Property BIRList() As CBEFF_BIR_ListType
        Get
            Return BIRListField
        End Get
        Set
            BIRListField = Value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=false, EmitDefaultValue:=false, Order:=1)> _
    Public Property BIR() As CBEFF_BIR_Type
        Get
            Return BIRField
        End Get
        Set
            BIRField = Value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=false, EmitDefaultValue:=false, Order:=2)> _
    Public Property InputBIR() As CBEFF_BIR_Type
        Get
            Return InputBIRField
        End Get
        Set
            InputBIRField = Value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=false, EmitDefaultValue:=false, Order:=3)> _
    Public Property ReferenceBIR() As CBEFF_BIR_Type
        Get
            Return ReferenceBIRField
        End Get
        Set
            ReferenceBIRField = Value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=false, EmitDefaultValue:=false, Order:=4)> _
    Public Property BiometricDataList() As BiometricDataListType
        Get
            Return BiometricDataListField
        End Get
        Set
            BiometricDataListField = Value
        End Set
    End Property

End Class


''' <summary>
''' List of strings in which each entry becomes an EncounterID element. BIASIdentity uses it for its
''' EncounterList member.
''' </summary>
<Global.System.Runtime.Serialization.CollectionDataContractAttribute(Name:="EncounterListType", [Namespace]:="http://docs.oasis-open.org/bias/ns/bias-1.0/", ItemName:="EncounterID"), _
 Global.System.Diagnostics.DebuggerStepThroughAttribute(), _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0")> _
Public Class EncounterListType
    Inherits System.Collections.Generic.List(Of String)

End Class
