' Defines the data contracts for the request messages of a biometric identity service, serialized
' by DataContractSerializer into one shared XML namespace. RequestTemplate is the common base: it
' carries optional GenericRequestParameters and keeps unknown XML through IExtensibleDataObject.
' Every other request class inherits it and adds the elements that one operation needs.
' EnrollRequest and IdentifyRequest reach it through AggregateRequestTemplate, which adds
' processing options and input data. The classes hold state only: each property stores or returns
' its field as given, and all checks on presence and element order happen in the serializer,
' driven by the attributes.
Imports System.CodeDom.Compiler
Imports System.Runtime.Serialization
Imports System.ServiceModel

''' <summary>
''' The KnownType list lets the serializer read or write any listed subclass wherever a
''' RequestTemplate is declared, using an xsi:type marker on the element. A new request subclass
''' sent through a RequestTemplate-typed member must be added here, or serialization rejects it as
''' an unexpected type.
''' </summary>
<GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
System.Diagnostics.DebuggerStepThroughAttribute(),  _
DataContractAttribute([Namespace]:="http://docs.oasis-open.org/bias/ns/bias-1.0/"),  _
KnownTypeAttribute(GetType(VerifyRequest)),  _
KnownTypeAttribute(GetType(EnrollRequest)),  _
KnownTypeAttribute(GetType(RetrieveInformationRequest)),  _
KnownTypeAttribute(GetType(AggregateRequestTemplate)),  _
KnownTypeAttribute(GetType(QueryCapabilitiesRequest)),  _
KnownTypeAttribute(GetType(VerifySubjectRequest)),  _
KnownTypeAttribute(GetType(UpdateBiometricDataRequest)),  _
KnownTypeAttribute(GetType(UpdateBiographicDataRequest)),  _
KnownTypeAttribute(GetType(TransformBiometricDataRequest)),  _
KnownTypeAttribute(GetType(SetBiometricDataRequest)),  _
KnownTypeAttribute(GetType(SetBiographicDataRequest)),  _
KnownTypeAttribute(GetType(RetrieveBiometricInformationRequest)),  _
KnownTypeAttribute(GetType(RetrieveBiographicInformationRequest)),  _
KnownTypeAttribute(GetType(PerformFusionRequest)),  _
KnownTypeAttribute(GetType(ListBiometricDataRequest)),  _
KnownTypeAttribute(GetType(ListBiographicDataRequest)),  _
KnownTypeAttribute(GetType(IdentifySubjectRequest)),  _
KnownTypeAttribute(GetType(IdentifyRequest)),  _
KnownTypeAttribute(GetType(GetIdentifySubjectResultsRequest)),  _
KnownTypeAttribute(GetType(GetVerifyResultsRequest)),  _
KnownTypeAttribute(GetType(GetIdentifyResultsRequest)),  _
KnownTypeAttribute(GetType(GetEnrollResultsRequest)),  _
KnownTypeAttribute(GetType(DeleteSubjectFromGalleryRequest)),  _
KnownTypeAttribute(GetType(DeleteSubjectRequest)),  _
KnownTypeAttribute(GetType(DeleteBiographicDataRequest)),  _
KnownTypeAttribute(GetType(DeleteBiometricDataRequest)),  _
KnownTypeAttribute(GetType(CreateSubjectRequest)),  _
KnownTypeAttribute(GetType(ClassifyBiometricDataRequest)),  _
KnownTypeAttribute(GetType(CheckQualityRequest)),  _
KnownTypeAttribute(GetType(AddSubjectToGalleryRequest))>  _
Public Class RequestTemplate
	Implements IExtensibleDataObject
	
	''' <summary>
	''' Holds XML elements that the contract does not declare, captured during deserialization so
	''' they can be written back unchanged when the object is serialized again.
	''' </summary>
	Private extensionDataField As ExtensionDataObject
	
	''' <summary>
	''' Backing store for the optional header-like parameters shared by every request type.
	''' </summary>
	Private GenericRequestParametersField As GenericRequestParameters
	
	''' <summary>
	''' Required by IExtensibleDataObject. The serializer fills and reads this itself, so callers
	''' normally leave it alone. Setting it to Nothing drops any unknown elements from the next
	''' serialization.
	''' </summary>
	Public Property ExtensionData() As ExtensionDataObject Implements IExtensibleDataObject.ExtensionData
		Get
			Return Me.extensionDataField
		End Get
		Set
			Me.extensionDataField = value
		End Set
	End Property
	
	''' <summary>
	''' Optional and omitted from the XML when Nothing. Base-class members are written before
	''' members of derived classes, so this element always comes first in any subclass's XML.
	''' </summary>
	<DataMemberAttribute(EmitDefaultValue:=false)>  _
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
''' Plain container of three optional strings that describe the calling application, the calling
''' user and the operation. Like the request types, it keeps unrecognized elements through
''' ExtensionData.
''' </summary>
<GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
System.Diagnostics.DebuggerStepThroughAttribute(),  _
DataContractAttribute([Namespace]:="http://docs.oasis-open.org/bias/ns/bias-1.0/")>  _
Public Class GenericRequestParameters
	Implements IExtensibleDataObject
	
	Private extensionDataField As ExtensionDataObject
	
	Private ApplicationField As String
	
	Private ApplicationUserField As String
	
	Private BIASOperationNameField As String
	
	Public Property ExtensionData() As ExtensionDataObject Implements IExtensibleDataObject.ExtensionData
		Get
			Return Me.extensionDataField
		End Get
		Set
			Me.extensionDataField = value
		End Set
	End Property
	
	''' <summary>
	''' No Order is set, so the three members are written alphabetically: Application, then
	''' ApplicationUser (the shorter common prefix sorts first), then BIASOperationName. This
	''' matches declaration order only by chance.
	''' </summary>
	<DataMemberAttribute(EmitDefaultValue:=false)>  _
	Public Property Application() As String
		Get
			Return Me.ApplicationField
		End Get
		Set
			Me.ApplicationField = value
		End Set
	End Property
	
	<DataMemberAttribute(EmitDefaultValue:=false)>  _
	Public Property ApplicationUser() As String
		Get
			Return Me.ApplicationUserField
		End Get
		Set
			Me.ApplicationUserField = value
		End Set
	End Property
	
	''' <summary>
	''' A free-form string. Nothing here checks that it matches the concrete request class it
	''' travels with.
	''' </summary>
	<DataMemberAttribute(EmitDefaultValue:=false)>  _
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
''' Shared shape for the aggregate operations. Its own KnownType list covers the three subclasses so
''' they can also stand in where this type is declared.
''' </summary>
<GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
System.Diagnostics.DebuggerStepThroughAttribute(),  _
DataContractAttribute([Namespace]:="http://docs.oasis-open.org/bias/ns/bias-1.0/"),  _
KnownTypeAttribute(GetType(IdentifyRequest)),  _
KnownTypeAttribute(GetType(VerifyRequest)),  _
KnownTypeAttribute(GetType(EnrollRequest))>  _
Public Class AggregateRequestTemplate
	Inherits RequestTemplate
	
	Private ProcessingOptionsField As ProcessingOptionsType
	
	Private InputDataField As InformationType
	
	''' <summary>
	''' IsRequired with EmitDefaultValue false means serializing with this member set to Nothing
	''' throws, and deserializing XML without the element also throws.
	''' </summary>
	<DataMemberAttribute(IsRequired:=true, EmitDefaultValue:=false)>  _
	Public Property ProcessingOptions() As ProcessingOptionsType
		Get
			Return Me.ProcessingOptionsField
		End Get
		Set
			Me.ProcessingOptionsField = value
		End Set
	End Property
	
	''' <summary>
	''' Order 1 puts InputData after ProcessingOptions, which has the default order. Without it,
	''' alphabetical ordering would write InputData first. Reordering would break interchange with
	''' peers that expect the current sequence.
	''' </summary>
	<DataMemberAttribute(IsRequired:=true, EmitDefaultValue:=false, Order:=1)>  _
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
''' Both members are required. Alphabetical order writes GalleryID before Identity.
''' </summary>
<GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
System.Diagnostics.DebuggerStepThroughAttribute(),  _
DataContractAttribute([Namespace]:="http://docs.oasis-open.org/bias/ns/bias-1.0/")>  _
Public Class AddSubjectToGalleryRequest
	Inherits RequestTemplate
	
	Private GalleryIDField As String
	
	Private IdentityField As BIASIdentity
	
	''' <summary>
	''' A plain string. An empty string is still emitted, because only Nothing counts as the default
	''' value.
	''' </summary>
	<DataMemberAttribute(IsRequired:=true, EmitDefaultValue:=false)>  _
	Public Property GalleryID() As String
		Get
			Return Me.GalleryIDField
		End Get
		Set
			Me.GalleryIDField = value
		End Set
	End Property
	
	<DataMemberAttribute(IsRequired:=true, EmitDefaultValue:=false)>  _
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
''' BiometricData must be present. Quality is optional and left out of the XML when it is Nothing.
''' </summary>
<GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
System.Diagnostics.DebuggerStepThroughAttribute(),  _
DataContractAttribute([Namespace]:="http://docs.oasis-open.org/bias/ns/bias-1.0/")>  _
Public Class CheckQualityRequest
	Inherits RequestTemplate
	
	Private BiometricDataField As BIASBiometricDataType
	
	Private QualityField As QualityData
	
	<DataMemberAttribute(IsRequired:=true, EmitDefaultValue:=false)>  _
	Public Property BiometricData() As BIASBiometricDataType
		Get
			Return Me.BiometricDataField
		End Get
		Set
			Me.BiometricDataField = value
		End Set
	End Property
	
	''' <summary>
	''' Not required, so deserializing XML without this element leaves it Nothing.
	''' </summary>
	<DataMemberAttribute(EmitDefaultValue:=false)>  _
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
''' Carries a single required biometric sample and nothing else beyond the base parameters.
''' </summary>
<GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
System.Diagnostics.DebuggerStepThroughAttribute(),  _
DataContractAttribute([Namespace]:="http://docs.oasis-open.org/bias/ns/bias-1.0/")>  _
Public Class ClassifyBiometricDataRequest
	Inherits RequestTemplate
	
	Private BiometricDataField As BIASBiometricDataType
	
	<DataMemberAttribute(IsRequired:=true, EmitDefaultValue:=false)>  _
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
''' Adds no members. Its XML holds only the optional GenericRequestParameters, and the class name
''' alone tells the request apart.
''' </summary>
<GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
System.Diagnostics.DebuggerStepThroughAttribute(),  _
DataContractAttribute([Namespace]:="http://docs.oasis-open.org/bias/ns/bias-1.0/")>  _
Public Class CreateSubjectRequest
	Inherits RequestTemplate
End Class

''' <summary>
''' Several classes below (delete, list, retrieve, set and update variants) share this one required
''' Identity member. They differ only by their contract type name.
''' </summary>
<GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
System.Diagnostics.DebuggerStepThroughAttribute(),  _
DataContractAttribute([Namespace]:="http://docs.oasis-open.org/bias/ns/bias-1.0/")>  _
Public Class DeleteBiographicDataRequest
	Inherits RequestTemplate
	
	Private IdentityField As BIASIdentity
	
	<DataMemberAttribute(IsRequired:=true, EmitDefaultValue:=false)>  _
	Public Property Identity() As BIASIdentity
		Get
			Return Me.IdentityField
		End Get
		Set
			Me.IdentityField = value
		End Set
	End Property
End Class

<GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
System.Diagnostics.DebuggerStepThroughAttribute(),  _
DataContractAttribute([Namespace]:="http://docs.oasis-open.org/bias/ns/bias-1.0/")>  _
Public Class DeleteBiometricDataRequest
	Inherits RequestTemplate
	
	Private IdentityField As BIASIdentity
	
	<DataMemberAttribute(IsRequired:=true, EmitDefaultValue:=false)>  _
	Public Property Identity() As BIASIdentity
		Get
			Return Me.IdentityField
		End Get
		Set
			Me.IdentityField = value
		End Set
	End Property
End Class

<GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
System.Diagnostics.DebuggerStepThroughAttribute(),  _
DataContractAttribute([Namespace]:="http://docs.oasis-open.org/bias/ns/bias-1.0/")>  _
Public Class DeleteSubjectRequest
	Inherits RequestTemplate
	
	Private IdentityField As BIASIdentity
	
	<DataMemberAttribute(IsRequired:=true, EmitDefaultValue:=false)>  _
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
''' Same shape as AddSubjectToGalleryRequest, with both GalleryID and Identity required.
''' </summary>
<GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
System.Diagnostics.DebuggerStepThroughAttribute(),  _
DataContractAttribute([Namespace]:="http://docs.oasis-open.org/bias/ns/bias-1.0/")>  _
Public Class DeleteSubjectFromGalleryRequest
	Inherits RequestTemplate
	
	Private GalleryIDField As String
	
	Private IdentityField As BIASIdentity
	
	<DataMemberAttribute(IsRequired:=true, EmitDefaultValue:=false)>  _
	Public Property GalleryID() As String
		Get
			Return Me.GalleryIDField
		End Get
		Set
			Me.GalleryIDField = value
		End Set
	End Property
	
	<DataMemberAttribute(IsRequired:=true, EmitDefaultValue:=false)>  _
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
''' The four result-fetch request types each carry only a required token, and a null token makes
''' serialization throw.
''' </summary>
<GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
System.Diagnostics.DebuggerStepThroughAttribute(),  _
DataContractAttribute([Namespace]:="http://docs.oasis-open.org/bias/ns/bias-1.0/")>  _
Public Class GetIdentifySubjectResultsRequest
	Inherits RequestTemplate
	
	Private TokenField As TokenType
	
	<DataMemberAttribute(IsRequired:=true, EmitDefaultValue:=false)>  _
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
''' Alphabetical member order here is GalleryID, Identity, MaxListSize, since none of them sets
''' Order.
''' </summary>
<GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
System.Diagnostics.DebuggerStepThroughAttribute(),  _
DataContractAttribute([Namespace]:="http://docs.oasis-open.org/bias/ns/bias-1.0/")>  _
Public Class IdentifySubjectRequest
	Inherits RequestTemplate
	
	Private GalleryIDField As String
	
	Private IdentityField As BIASIdentity
	
	''' <summary>
	''' A Long defaults to 0, so a request built without setting MaxListSize still sends 0.
	''' </summary>
	Private MaxListSizeField As Long
	
	<DataMemberAttribute(IsRequired:=true, EmitDefaultValue:=false)>  _
	Public Property GalleryID() As String
		Get
			Return Me.GalleryIDField
		End Get
		Set
			Me.GalleryIDField = value
		End Set
	End Property
	
	<DataMemberAttribute(IsRequired:=true, EmitDefaultValue:=false)>  _
	Public Property Identity() As BIASIdentity
		Get
			Return Me.IdentityField
		End Get
		Set
			Me.IdentityField = value
		End Set
	End Property
	
	''' <summary>
	''' IsRequired without EmitDefaultValue false means the value is always written, even 0.
	''' Deserialization fails if the element is missing.
	''' </summary>
	<DataMemberAttribute(IsRequired:=true)>  _
	Public Property MaxListSize() As Long
		Get
			Return Me.MaxListSizeField
		End Get
		Set
			Me.MaxListSizeField = value
		End Set
	End Property
End Class

<GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
System.Diagnostics.DebuggerStepThroughAttribute(),  _
DataContractAttribute([Namespace]:="http://docs.oasis-open.org/bias/ns/bias-1.0/")>  _
Public Class ListBiographicDataRequest
	Inherits RequestTemplate
	
	Private IdentityField As BIASIdentity
	
	<DataMemberAttribute(IsRequired:=true, EmitDefaultValue:=false)>  _
	Public Property Identity() As BIASIdentity
		Get
			Return Me.IdentityField
		End Get
		Set
			Me.IdentityField = value
		End Set
	End Property
End Class

<GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
System.Diagnostics.DebuggerStepThroughAttribute(),  _
DataContractAttribute([Namespace]:="http://docs.oasis-open.org/bias/ns/bias-1.0/")>  _
Public Class ListBiometricDataRequest
	Inherits RequestTemplate
	
	''' <summary>
	''' Identity is required and ListFilter is optional. Alphabetical order writes Identity before
	''' ListFilter.
	''' </summary>
	Private IdentityField As BIASIdentity
	
	Private ListFilterField As ListFilterType
	
	<DataMemberAttribute(IsRequired:=true, EmitDefaultValue:=false)>  _
	Public Property Identity() As BIASIdentity
		Get
			Return Me.IdentityField
		End Get
		Set
			Me.IdentityField = value
		End Set
	End Property
	
	''' <summary>
	''' Omitted when Nothing, so a request without a filter sends only the identity.
	''' </summary>
	<DataMemberAttribute(EmitDefaultValue:=false)>  _
	Public Property ListFilter() As ListFilterType
		Get
			Return Me.ListFilterField
		End Get
		Set
			Me.ListFilterField = value
		End Set
	End Property
End Class

<GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
System.Diagnostics.DebuggerStepThroughAttribute(),  _
DataContractAttribute([Namespace]:="http://docs.oasis-open.org/bias/ns/bias-1.0/")>  _
Public Class PerformFusionRequest
	Inherits RequestTemplate
	
	''' <summary>
	''' The single required member is the list of fusion inputs. An empty list object still
	''' serializes, because only Nothing triggers the required-member failure.
	''' </summary>
	Private FusionInputField As FusionInformationListType
	
	<DataMemberAttribute(IsRequired:=true, EmitDefaultValue:=false)>  _
	Public Property FusionInput() As FusionInformationListType
		Get
			Return Me.FusionInputField
		End Get
		Set
			Me.FusionInputField = value
		End Set
	End Property
End Class

''' <summary>
''' Like CreateSubjectRequest, it carries no members of its own.
''' </summary>
<GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
System.Diagnostics.DebuggerStepThroughAttribute(),  _
DataContractAttribute([Namespace]:="http://docs.oasis-open.org/bias/ns/bias-1.0/")>  _
Public Class QueryCapabilitiesRequest
	Inherits RequestTemplate
End Class

<GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
System.Diagnostics.DebuggerStepThroughAttribute(),  _
DataContractAttribute([Namespace]:="http://docs.oasis-open.org/bias/ns/bias-1.0/")>  _
Public Class RetrieveBiographicInformationRequest
	Inherits RequestTemplate
	
	Private IdentityField As BIASIdentity
	
	<DataMemberAttribute(IsRequired:=true, EmitDefaultValue:=false)>  _
	Public Property Identity() As BIASIdentity
		Get
			Return Me.IdentityField
		End Get
		Set
			Me.IdentityField = value
		End Set
	End Property
End Class

<GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
System.Diagnostics.DebuggerStepThroughAttribute(),  _
DataContractAttribute([Namespace]:="http://docs.oasis-open.org/bias/ns/bias-1.0/")>  _
Public Class RetrieveBiometricInformationRequest
	Inherits RequestTemplate
	
	Private IdentityField As BIASIdentity
	
	''' <summary>
	''' Optional, in contrast with the required Identity.
	''' </summary>
	Private BiometricTypeField As MultipleTypesType
	
	<DataMemberAttribute(IsRequired:=true, EmitDefaultValue:=false)>  _
	Public Property Identity() As BIASIdentity
		Get
			Return Me.IdentityField
		End Get
		Set
			Me.IdentityField = value
		End Set
	End Property
	
	''' <summary>
	''' Order 1 keeps BiometricType after Identity. With no Order on either, alphabetical sorting
	''' would put BiometricType first.
	''' </summary>
	<DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
	Public Property BiometricType() As MultipleTypesType
		Get
			Return Me.BiometricTypeField
		End Get
		Set
			Me.BiometricTypeField = value
		End Set
	End Property
End Class

<GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
System.Diagnostics.DebuggerStepThroughAttribute(),  _
DataContractAttribute([Namespace]:="http://docs.oasis-open.org/bias/ns/bias-1.0/")>  _
Public Class SetBiographicDataRequest
	Inherits RequestTemplate
	
	Private IdentityField As BIASIdentity
	
	<DataMemberAttribute(IsRequired:=true, EmitDefaultValue:=false)>  _
	Public Property Identity() As BIASIdentity
		Get
			Return Me.IdentityField
		End Get
		Set
			Me.IdentityField = value
		End Set
	End Property
End Class

<GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
System.Diagnostics.DebuggerStepThroughAttribute(),  _
DataContractAttribute([Namespace]:="http://docs.oasis-open.org/bias/ns/bias-1.0/")>  _
Public Class SetBiometricDataRequest
	Inherits RequestTemplate
	
	Private IdentityField As BIASIdentity
	
	<DataMemberAttribute(IsRequired:=true, EmitDefaultValue:=false)>  _
	Public Property Identity() As BIASIdentity
		Get
			Return Me.IdentityField
		End Get
		Set
			Me.IdentityField = value
		End Set
	End Property
End Class

<GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
System.Diagnostics.DebuggerStepThroughAttribute(),  _
DataContractAttribute([Namespace]:="http://docs.oasis-open.org/bias/ns/bias-1.0/")>  _
Public Class TransformBiometricDataRequest
	Inherits RequestTemplate
	
	''' <summary>
	''' Members are ordered in two groups. InputBIR and TransformOperation have the default order
	''' and sort alphabetically, and TransformControl (Order 2) follows them.
	''' </summary>
	Private InputBIRField As CBEFF_BIR_Type
	
	''' <summary>
	''' Unsigned 64-bit, so negative values cannot be represented. The default of 0 is sent if the
	''' caller never sets it.
	''' </summary>
	Private TransformOperationField As ULong
	
	Private TransformControlField As String
	
	<DataMemberAttribute(IsRequired:=true, EmitDefaultValue:=false)>  _
	Public Property InputBIR() As CBEFF_BIR_Type
		Get
			Return Me.InputBIRField
		End Get
		Set
			Me.InputBIRField = value
		End Set
	End Property
	
	''' <summary>
	''' Always emitted, including 0, and required on deserialization.
	''' </summary>
	<DataMemberAttribute(IsRequired:=true)>  _
	Public Property TransformOperation() As ULong
		Get
			Return Me.TransformOperationField
		End Get
		Set
			Me.TransformOperationField = value
		End Set
	End Property
	
	''' <summary>
	''' Order 2 places this last. Without it, alphabetical sorting would put "TransformControl"
	''' between InputBIR and "TransformOperation". Nothing is emitted when it is Nothing.
	''' </summary>
	<DataMemberAttribute(EmitDefaultValue:=false, Order:=2)>  _
	Public Property TransformControl() As String
		Get
			Return Me.TransformControlField
		End Get
		Set
			Me.TransformControlField = value
		End Set
	End Property
End Class

<GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
System.Diagnostics.DebuggerStepThroughAttribute(),  _
DataContractAttribute([Namespace]:="http://docs.oasis-open.org/bias/ns/bias-1.0/")>  _
Public Class UpdateBiographicDataRequest
	Inherits RequestTemplate
	
	Private IdentityField As BIASIdentity
	
	<DataMemberAttribute(IsRequired:=true, EmitDefaultValue:=false)>  _
	Public Property Identity() As BIASIdentity
		Get
			Return Me.IdentityField
		End Get
		Set
			Me.IdentityField = value
		End Set
	End Property
End Class

<GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
System.Diagnostics.DebuggerStepThroughAttribute(),  _
DataContractAttribute([Namespace]:="http://docs.oasis-open.org/bias/ns/bias-1.0/")>  _
Public Class UpdateBiometricDataRequest
	Inherits RequestTemplate
	
	Private IdentityField As BIASIdentity
	
	''' <summary>
	''' Defaults to False when the caller does not set it.
	''' </summary>
	Private MergeField As Boolean
	
	<DataMemberAttribute(IsRequired:=true, EmitDefaultValue:=false)>  _
	Public Property Identity() As BIASIdentity
		Get
			Return Me.IdentityField
		End Get
		Set
			Me.IdentityField = value
		End Set
	End Property
	
	''' <summary>
	''' Neither required nor suppressed on default, so False is written explicitly. Deserializing
	''' XML without the element leaves the field False.
	''' </summary>
	<DataMemberAttribute>  _
	Public Property Merge() As Boolean
		Get
			Return Me.MergeField
		End Get
		Set
			Me.MergeField = value
		End Set
	End Property
End Class

<GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
System.Diagnostics.DebuggerStepThroughAttribute(),  _
DataContractAttribute([Namespace]:="http://docs.oasis-open.org/bias/ns/bias-1.0/")>  _
Public Class VerifySubjectRequest
	Inherits RequestTemplate
	
	Private GalleryIDField As String
	
	Private IdentityField As BIASIdentity
	
	''' <summary>
	''' Unlike the other gallery-based requests, GalleryID is optional here and omitted when
	''' Nothing, while Identity stays required.
	''' </summary>
	<DataMemberAttribute(EmitDefaultValue:=false)>  _
	Public Property GalleryID() As String
		Get
			Return Me.GalleryIDField
		End Get
		Set
			Me.GalleryIDField = value
		End Set
	End Property
	
	<DataMemberAttribute(IsRequired:=true, EmitDefaultValue:=false)>  _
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
''' Inherits ProcessingOptions and InputData unchanged. Only the contract type name separates it
''' from IdentifyRequest.
''' </summary>
<GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
System.Diagnostics.DebuggerStepThroughAttribute(),  _
DataContractAttribute([Namespace]:="http://docs.oasis-open.org/bias/ns/bias-1.0/")>  _
Public Class EnrollRequest
	Inherits AggregateRequestTemplate
End Class

<GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
System.Diagnostics.DebuggerStepThroughAttribute(),  _
DataContractAttribute([Namespace]:="http://docs.oasis-open.org/bias/ns/bias-1.0/")>  _
Public Class GetEnrollResultsRequest
	Inherits RequestTemplate
	
	''' <summary>
	''' Required token. The request fails to serialize when it is Nothing.
	''' </summary>
	Private TokenField As TokenType
	
	<DataMemberAttribute(IsRequired:=true, EmitDefaultValue:=false)>  _
	Public Property Token() As TokenType
		Get
			Return Me.TokenField
		End Get
		Set
			Me.TokenField = value
		End Set
	End Property
End Class

<GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
System.Diagnostics.DebuggerStepThroughAttribute(),  _
DataContractAttribute([Namespace]:="http://docs.oasis-open.org/bias/ns/bias-1.0/")>  _
Public Class GetIdentifyResultsRequest
	Inherits RequestTemplate
	
	Private TokenField As TokenType
	
	<DataMemberAttribute(IsRequired:=true, EmitDefaultValue:=false)>  _
	Public Property Token() As TokenType
		Get
			Return Me.TokenField
		End Get
		Set
			Me.TokenField = value
		End Set
	End Property
End Class

<GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
System.Diagnostics.DebuggerStepThroughAttribute(),  _
DataContractAttribute([Namespace]:="http://docs.oasis-open.org/bias/ns/bias-1.0/")>  _
Public Class GetVerifyResultsRequest
	Inherits RequestTemplate
	
	Private TokenField As TokenType
	
	<DataMemberAttribute(IsRequired:=true, EmitDefaultValue:=false)>  _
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
''' Same members as EnrollRequest, both taken from AggregateRequestTemplate.
''' </summary>
<GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
System.Diagnostics.DebuggerStepThroughAttribute(),  _
DataContractAttribute([Namespace]:="http://docs.oasis-open.org/bias/ns/bias-1.0/")>  _
Public Class IdentifyRequest
	Inherits AggregateRequestTemplate
End Class

''' <summary>
''' Derives directly from RequestTemplate, not AggregateRequestTemplate. It pairs ProcessingOptions
''' with an Identity instead of input data.
''' </summary>
<GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
System.Diagnostics.DebuggerStepThroughAttribute(),  _
DataContractAttribute([Namespace]:="http://docs.oasis-open.org/bias/ns/bias-1.0/")>  _
Public Class RetrieveInformationRequest
	Inherits RequestTemplate
	
	Private ProcessingOptionsField As ProcessingOptionsType
	
	Private IdentityField As BIASIdentity
	
	<DataMemberAttribute(IsRequired:=true, EmitDefaultValue:=false)>  _
	Public Property ProcessingOptions() As ProcessingOptionsType
		Get
			Return Me.ProcessingOptionsField
		End Get
		Set
			Me.ProcessingOptionsField = value
		End Set
	End Property
	
	''' <summary>
	''' Order 1 keeps Identity after ProcessingOptions. Alphabetical sorting alone would place
	''' Identity first.
	''' </summary>
	<DataMemberAttribute(IsRequired:=true, EmitDefaultValue:=false, Order:=1)>  _
	Public Property Identity() As BIASIdentity
		Get
			Return Me.IdentityField
		End Get
		Set
			Me.IdentityField = value
		End Set
	End Property
End Class
