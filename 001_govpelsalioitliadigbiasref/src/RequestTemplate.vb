''' <summary>
''' Defines the data contracts for request messages: RequestTemplate is the base that carries
''' optional GenericRequestParameters, and each derived class adds the members one operation needs.
''' DataContractSerializer writes base-class members before derived ones, then orders each class's
''' own members by Order and then alphabetically. The KnownType list on RequestTemplate lets a value
''' declared as RequestTemplate be read back as any listed subtype, chosen by the xsi:type attribute
''' in the XML. Unknown elements are kept in ExtensionData, so a message round-trips without loss. A
''' subclass sent through a RequestTemplate-typed member without a KnownType entry here fails with a
''' SerializationException.
''' </summary>
<System.Runtime.Serialization.KnownTypeAttribute(GetType(UpdateBiometricDataRequest))>  _
<System.Runtime.Serialization.KnownTypeAttribute(GetType(VerifySubjectRequest))>  _
<System.Runtime.Serialization.KnownTypeAttribute(GetType(UpdateBiographicDataRequest))>  _
<System.Runtime.Serialization.KnownTypeAttribute(GetType(TransformBiometricDataRequest))>  _
<System.Runtime.Serialization.KnownTypeAttribute(GetType(SetBiometricDataRequest))>  _
<System.Runtime.Serialization.KnownTypeAttribute(GetType(SetBiographicDataRequest))>  _
<System.Runtime.Serialization.KnownTypeAttribute(GetType(RetrieveBiometricInformationRequest))>  _
<System.Runtime.Serialization.KnownTypeAttribute(GetType(RetrieveBiographicInformationRequest))>  _
<System.Runtime.Serialization.KnownTypeAttribute(GetType(QueryCapabilitiesRequest))>  _
<System.Runtime.Serialization.KnownTypeAttribute(GetType(PerformFusionRequest))>  _
<System.Runtime.Serialization.KnownTypeAttribute(GetType(ListBiometricDataRequest))>  _
<System.Runtime.Serialization.KnownTypeAttribute(GetType(ListBiographicDataRequest))>  _
<System.Runtime.Serialization.KnownTypeAttribute(GetType(IdentifySubjectRequest))>  _
<System.Runtime.Serialization.KnownTypeAttribute(GetType(GetIdentifySubjectResultsRequest))>  _
<System.Runtime.Serialization.KnownTypeAttribute(GetType(DeleteSubjectFromGalleryRequest))>  _
<System.Runtime.Serialization.KnownTypeAttribute(GetType(EnrollRequest))>  _
<System.Runtime.Serialization.KnownTypeAttribute(GetType(DeleteBiometricDataRequest))>  _
<System.Runtime.Serialization.KnownTypeAttribute(GetType(DeleteBiographicDataRequest))>  _
<System.Runtime.Serialization.KnownTypeAttribute(GetType(CreateSubjectRequest))>  _
<System.Runtime.Serialization.KnownTypeAttribute(GetType(ClassifyBiometricDataRequest))>  _
<System.Runtime.Serialization.KnownTypeAttribute(GetType(GetEnrollResultsRequest))>  _
<System.Runtime.Serialization.KnownTypeAttribute(GetType(AddSubjectToGalleryRequest))>  _
<System.Runtime.Serialization.KnownTypeAttribute(GetType(AggregateRequestTemplate))>  _
<System.Runtime.Serialization.KnownTypeAttribute(GetType(DeleteSubjectRequest))>  _
<System.Runtime.Serialization.KnownTypeAttribute(GetType(CheckQualityRequest))>  _
<System.Runtime.Serialization.KnownTypeAttribute(GetType(VerifyRequest))>  _
<System.Runtime.Serialization.KnownTypeAttribute(GetType(RetrieveInformationRequest))>  _
<System.Runtime.Serialization.KnownTypeAttribute(GetType(IdentifyRequest))>  _
<System.Runtime.Serialization.KnownTypeAttribute(GetType(GetVerifyResultsRequest))>  _
<System.Runtime.Serialization.KnownTypeAttribute(GetType(GetIdentifyResultsRequest))>  _
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="RequestTemplate", [Namespace]:="http://docs.oasis-open.org/bias/ns/bias-1.0/")>  _
Public Class RequestTemplate
    Implements System.Runtime.Serialization.IExtensibleDataObject

    ''' <summary>
    ''' Holds elements from incoming XML that match no data member of the runtime type; writing the
    ''' object out again re-emits them, so data from a newer contract survives a read-modify-write
    ''' cycle.
    ''' </summary>
    Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject

    ''' <summary>
    ''' Backing field for GenericRequestParameters; it stays Nothing unless set or read from XML,
    ''' and while Nothing no element is written for it.
    ''' </summary>
    Private GenericRequestParametersField As GenericRequestParameters

    ''' <summary>
    ''' Browsable(false) hides this from property grids; the serializer, not callers, normally fills
    ''' and reads this value.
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
    ''' This member is optional on read. With EmitDefaultValue false, a Nothing value omits the
    ''' element entirely rather than writing an empty or nil one. As a base-class member, it is
    ''' written before every member a subclass declares.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false)>  _
    Public Property GenericRequestParameters() As GenericRequestParameters
        Get
            Return Me.GenericRequestParametersField
        End Get
        Set
            Me.GenericRequestParametersField = value
        End Set
    End Property
End Class

''' <summary>
''' Common caller context attached to a request. All three members are optional strings, and those
''' that are not Nothing are written in alphabetical order: Application, ApplicationUser, then
''' BIASOperationName.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="GenericRequestParameters", [Namespace]:="http://docs.oasis-open.org/bias/ns/bias-1.0/")>  _
Public Class GenericRequestParameters
    Implements System.Runtime.Serialization.IExtensibleDataObject

    ''' <summary>
    ''' Same round-trip store as in RequestTemplate, kept separately because this nested object is
    ''' deserialized as its own contract.
    ''' </summary>
    Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject

    Private ApplicationField As String

    Private ApplicationUserField As String

    Private BIASOperationNameField As String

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
    ''' When Nothing, no Application element is written. An empty string is not the default for
    ''' String, so it is still written, as an empty element.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false)>  _
    Public Property Application() As String
        Get
            Return Me.ApplicationField
        End Get
        Set
            Me.ApplicationField = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false)>  _
    Public Property ApplicationUser() As String
        Get
            Return Me.ApplicationUserField
        End Get
        Set
            Me.ApplicationUserField = value
        End Set
    End Property

    ''' <summary>
    ''' Read and written like the other two members; nothing here checks that it matches the runtime
    ''' type of the enclosing request.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false)>  _
    Public Property BIASOperationName() As String
        Get
            Return Me.BIASOperationNameField
        End Get
        Set
            Me.BIASOperationNameField = value
        End Set
    End Property
End Class

''' <summary>
''' Base for requests that carry both processing options and input data. Its own KnownType list lets
''' EnrollRequest, VerifyRequest or IdentifyRequest be deserialized where a member is declared as
''' AggregateRequestTemplate, in addition to the list on RequestTemplate.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="AggregateRequestTemplate", [Namespace]:="http://docs.oasis-open.org/bias/ns/bias-1.0/"),  _
 System.Runtime.Serialization.KnownTypeAttribute(GetType(EnrollRequest)),  _
 System.Runtime.Serialization.KnownTypeAttribute(GetType(VerifyRequest)),  _
 System.Runtime.Serialization.KnownTypeAttribute(GetType(IdentifyRequest))>  _
Public Class AggregateRequestTemplate
    Inherits RequestTemplate

    ''' <summary>
    ''' Both fields below are required on the wire. They start as Nothing, so a caller must set each
    ''' before the object is serialized.
    ''' </summary>
    Private ProcessingOptionsField As ProcessingOptionsType

    Private InputDataField As InformationType

    ''' <summary>
    ''' IsRequired true makes deserialization fail when the element is absent. Combined with
    ''' EmitDefaultValue false, the serializer also throws when asked to write Nothing here, instead
    ''' of silently omitting it.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true, EmitDefaultValue:=false)>  _
    Public Property ProcessingOptions() As ProcessingOptionsType
        Get
            Return Me.ProcessingOptionsField
        End Get
        Set
            Me.ProcessingOptionsField = value
        End Set
    End Property

    ''' <summary>
    ''' Order 1 places InputData after ProcessingOptions, which has the default order. Without it,
    ''' alphabetical sorting would put InputData first and change the element sequence on the wire.
    ''' The full sequence is GenericRequestParameters, ProcessingOptions, InputData.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true, EmitDefaultValue:=false, Order:=1)>  _
    Public Property InputData() As InformationType
        Get
            Return Me.InputDataField
        End Get
        Set
            Me.InputDataField = value
        End Set
    End Property
End Class

''' <summary>
''' Names a gallery and an identity, both required; GalleryID is written before Identity by
''' alphabetical order.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="AddSubjectToGalleryRequest", [Namespace]:="http://docs.oasis-open.org/bias/ns/bias-1.0/")>  _
Public Class AddSubjectToGalleryRequest
    Inherits RequestTemplate

    Private GalleryIDField As String

    Private IdentityField As BIASIdentity

    ''' <summary>
    ''' A Nothing gallery id makes serialization throw, for the IsRequired and EmitDefaultValue
    ''' reason given on AggregateRequestTemplate. An empty string is still written, since only
    ''' Nothing counts as the default.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true, EmitDefaultValue:=false)>  _
    Public Property GalleryID() As String
        Get
            Return Me.GalleryIDField
        End Get
        Set
            Me.GalleryIDField = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true, EmitDefaultValue:=false)>  _
    Public Property Identity() As BIASIdentity
        Get
            Return Me.IdentityField
        End Get
        Set
            Me.IdentityField = value
        End Set
    End Property
End Class

''' <summary>
''' Carries biometric data that must be present and quality data that may be absent; elements follow
''' alphabetical order, BiometricData then Quality.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="CheckQualityRequest", [Namespace]:="http://docs.oasis-open.org/bias/ns/bias-1.0/")>  _
Public Class CheckQualityRequest
    Inherits RequestTemplate

    Private BiometricDataField As BIASBiometricDataType

    Private QualityField As QualityData

    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true, EmitDefaultValue:=false)>  _
    Public Property BiometricData() As BIASBiometricDataType
        Get
            Return Me.BiometricDataField
        End Get
        Set
            Me.BiometricDataField = value
        End Set
    End Property

    ''' <summary>
    ''' Unlike BiometricData, this member is not required, so a Nothing value is simply left out and
    ''' a missing element reads back as Nothing.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false)>  _
    Public Property Quality() As QualityData
        Get
            Return Me.QualityField
        End Get
        Set
            Me.QualityField = value
        End Set
    End Property
End Class

''' <summary>
''' Carries only required biometric data beyond the base parameters; serializing while BiometricData
''' is Nothing throws.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="ClassifyBiometricDataRequest", [Namespace]:="http://docs.oasis-open.org/bias/ns/bias-1.0/")>  _
Public Class ClassifyBiometricDataRequest
    Inherits RequestTemplate

    Private BiometricDataField As BIASBiometricDataType

    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true, EmitDefaultValue:=false)>  _
    Public Property BiometricData() As BIASBiometricDataType
        Get
            Return Me.BiometricDataField
        End Get
        Set
            Me.BiometricDataField = value
        End Set
    End Property
End Class

''' <summary>
''' Adds no members, so its XML body holds at most the GenericRequestParameters element. When sent
''' through a RequestTemplate-typed member, the xsi:type value is its only distinguishing content.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="CreateSubjectRequest", [Namespace]:="http://docs.oasis-open.org/bias/ns/bias-1.0/")>  _
Public Class CreateSubjectRequest
    Inherits RequestTemplate
End Class

''' <summary>
''' Identifies one identity; Identity is required, so serialization throws while it is Nothing.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="DeleteBiographicDataRequest", [Namespace]:="http://docs.oasis-open.org/bias/ns/bias-1.0/")>  _
Public Class DeleteBiographicDataRequest
    Inherits RequestTemplate

    Private IdentityField As BIASIdentity

    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true, EmitDefaultValue:=false)>  _
    Public Property Identity() As BIASIdentity
        Get
            Return Me.IdentityField
        End Get
        Set
            Me.IdentityField = value
        End Set
    End Property
End Class

''' <summary>
''' Same shape as DeleteBiographicDataRequest, but with a separate contract name, so the two
''' deserialize to different types.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="DeleteBiometricDataRequest", [Namespace]:="http://docs.oasis-open.org/bias/ns/bias-1.0/")>  _
Public Class DeleteBiometricDataRequest
    Inherits RequestTemplate

    Private IdentityField As BIASIdentity

    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true, EmitDefaultValue:=false)>  _
    Public Property Identity() As BIASIdentity
        Get
            Return Me.IdentityField
        End Get
        Set
            Me.IdentityField = value
        End Set
    End Property
End Class

''' <summary>
''' Same single required Identity member as the two delete requests above, under its own contract
''' name.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="DeleteSubjectRequest", [Namespace]:="http://docs.oasis-open.org/bias/ns/bias-1.0/")>  _
Public Class DeleteSubjectRequest
    Inherits RequestTemplate

    Private IdentityField As BIASIdentity

    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true, EmitDefaultValue:=false)>  _
    Public Property Identity() As BIASIdentity
        Get
            Return Me.IdentityField
        End Get
        Set
            Me.IdentityField = value
        End Set
    End Property
End Class

''' <summary>
''' Same two required members as AddSubjectToGalleryRequest, written in the same GalleryID, Identity
''' order.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="DeleteSubjectFromGalleryRequest", [Namespace]:="http://docs.oasis-open.org/bias/ns/bias-1.0/")>  _
Public Class DeleteSubjectFromGalleryRequest
    Inherits RequestTemplate

    Private GalleryIDField As String

    Private IdentityField As BIASIdentity

    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true, EmitDefaultValue:=false)>  _
    Public Property GalleryID() As String
        Get
            Return Me.GalleryIDField
        End Get
        Set
            Me.GalleryIDField = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true, EmitDefaultValue:=false)>  _
    Public Property Identity() As BIASIdentity
        Get
            Return Me.IdentityField
        End Get
        Set
            Me.IdentityField = value
        End Set
    End Property
End Class

''' <summary>
''' Carries only a required TokenType value; serializing while Token is Nothing throws.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="GetIdentifySubjectResultsRequest", [Namespace]:="http://docs.oasis-open.org/bias/ns/bias-1.0/")>  _
Public Class GetIdentifySubjectResultsRequest
    Inherits RequestTemplate

    Private TokenField As TokenType

    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true, EmitDefaultValue:=false)>  _
    Public Property Token() As TokenType
        Get
            Return Me.TokenField
        End Get
        Set
            Me.TokenField = value
        End Set
    End Property
End Class

''' <summary>
''' Members are written alphabetically: GalleryID, Identity, MaxListSize. The first two must be
''' non-Nothing to serialize.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="IdentifySubjectRequest", [Namespace]:="http://docs.oasis-open.org/bias/ns/bias-1.0/")>  _
Public Class IdentifySubjectRequest
    Inherits RequestTemplate

    Private GalleryIDField As String

    Private IdentityField As BIASIdentity

    ''' <summary>
    ''' A Long value type, so it never holds Nothing and defaults to 0 until set.
    ''' </summary>
    Private MaxListSizeField As Long

    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true, EmitDefaultValue:=false)>  _
    Public Property GalleryID() As String
        Get
            Return Me.GalleryIDField
        End Get
        Set
            Me.GalleryIDField = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true, EmitDefaultValue:=false)>  _
    Public Property Identity() As BIASIdentity
        Get
            Return Me.IdentityField
        End Get
        Set
            Me.IdentityField = value
        End Set
    End Property

    ''' <summary>
    ''' Unlike the other members, EmitDefaultValue keeps its default of true here, so a value of 0
    ''' is still written. IsRequired still makes deserialization fail when the element is absent. No
    ''' range check is made here, so negative values pass through unchanged.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
    Public Property MaxListSize() As Long
        Get
            Return Me.MaxListSizeField
        End Get
        Set
            Me.MaxListSizeField = value
        End Set
    End Property
End Class
