' Defines the data contracts and the service contract for a biometric identity service, and a
' client proxy that calls it. A caller builds a request object and passes it to a BIAS_v1Client
' method. That method forwards the request through the channel that ClientBase creates to the
' remote endpoint. The reply comes back as the matching response package. When the service reports
' a failure, it comes back instead as a fault whose detail is a BIASFaultDetail carrying a
' BIASFaultCode. Both classes implement IExtensibleDataObject, so elements they do not model
' survive a read-then-write round trip, and every enumeration travels on the wire by member name
' rather than by number.
Option Strict On
Option Explicit On



'''<summary>
'''A Set of Biometric Capabilities supported by this Service
'''</summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="CapabilityType", [Namespace]:="http://docs.oasis-open.org/bias/ns/bias-1.0/")>  _
Public Class CapabilityType
    Inherits Object
    Implements System.Runtime.Serialization.IExtensibleDataObject
    
    ''' <summary>
    ''' Holds the XML elements from an incoming message that match no data member of this class. The
    ''' serializer fills it on read and writes its contents back on write, so an object that is
    ''' deserialized and then sent on keeps fields this class does not know about. Nothing else in
    ''' the class reads or changes it.
    ''' </summary>
    Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
    
    ''' <summary>
    ''' CapabilityName has no Order, so the serializer writes it before every ordered member: the
    ''' element order is CapabilityName, then CapabilityID (1) through CapabilityAdditionalInfo (5).
    ''' Because it is IsRequired, reading a message that lacks it throws. Because EmitDefaultValue
    ''' is left true, an unset field is still written, as AggregateInputDataOptional, the member
    ''' whose value is 0.
    ''' </summary>
    Private CapabilityNameField As CapabilityName
    
    ''' <summary>
    ''' Like the other string fields below it, a Nothing value here means the element is left out
    ''' entirely on write, since its data member sets EmitDefaultValue to false. Reading a message
    ''' that lacks the element leaves the field Nothing, so readers of a deserialized CapabilityType
    ''' must allow for Nothing in any of these five strings.
    ''' </summary>
    Private CapabilityIDField As String
    
    Private CapabilityDescriptionField As String
    
    ''' <summary>
    ''' CapabilityValue and CapabilitySupportingValue are plain strings, so any number, list or
    ''' structured value they carry must be formatted by the sender and parsed by the receiver. The
    ''' setter stores whatever it is given, with no parsing or validation.
    ''' </summary>
    Private CapabilityValueField As String
    
    Private CapabilitySupportingValueField As String
    
    Private CapabilityAdditionalInfoField As String
    
    '''<summary>
    '''Gets or sets the structured extension data.
    '''</summary>
    Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
        Get
            Return Me.extensionDataField
        End Get
        Set
            ' Setting this to Nothing discards any preserved unknown elements, so they are no
            ' longer written the next time this object is serialized.
            Me.extensionDataField = value
        End Set
    End Property
    
    '''<summary>
    '''The name of the Biometric Capability being defined
    '''</summary>
    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
    Public Property CapabilityName() As CapabilityName
        Get
            Return Me.CapabilityNameField
        End Get
        Set
            ' The value is stored without checking. An integer cast to CapabilityName outside 0 to
            ' 14 is accepted here, but it has no EnumMember name, so serializing the object then
            ' fails.
            Me.CapabilityNameField = Value
        End Set
    End Property
    
    '''<summary>
    '''The ID of the Biometric Capability being defined
    '''</summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
    Public Property CapabilityID() As String
        Get
            ' Returns whatever was last set or deserialized. If the element was absent from the
            ' message, this is Nothing and not an empty value.
            Return Me.CapabilityIDField
        End Get
        Set
            Me.CapabilityIDField = Value
        End Set
    End Property
    
    '''<summary>
    '''The description of the Biometric Capability being defined
    '''</summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=2)>  _
    Public Property CapabilityDescription() As String
        Get
            Return Me.CapabilityDescriptionField
        End Get
        Set
            Me.CapabilityDescriptionField = Value
        End Set
    End Property
    
    '''<summary>
    '''The value of the Biometric Capability being defined
    '''</summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=3)>  _
    Public Property CapabilityValue() As String
        Get
            Return Me.CapabilityValueField
        End Get
        Set
            Me.CapabilityValueField = Value
        End Set
    End Property
    
    '''<summary>
    '''The supporting value of the Biometric Capability being defined
    '''</summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=4)>  _
    Public Property CapabilitySupportingValue() As String
        Get
            Return Me.CapabilitySupportingValueField
        End Get
        Set
            Me.CapabilitySupportingValueField = Value
        End Set
    End Property
    
    '''<summary>
    '''The additional information of the Biometric Capability being defined
    '''</summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=5)>  _
    Public Property CapabilityAdditionalInfo() As String
        Get
            ' Last of the ordered members (Order 5). Adding a new data member with a higher Order
            ' places it after this one on the wire. Adding one with no Order would place it before
            ' CapabilityID, alongside CapabilityName, and those unordered members sort
            ' alphabetically.
            Return Me.CapabilityAdditionalInfoField
        End Get
        Set
            Me.CapabilityAdditionalInfoField = Value
        End Set
    End Property
End Class

''' <summary>
''' Fault detail carried inside a fault message when a service operation fails. Every operation of
''' BIAS_v1 declares this type through FaultContractAttribute. A client therefore receives it as a
''' FaultException(Of BIASFaultDetail) and reads the fields from that exception's Detail property. A
''' service raises it by throwing FaultException(Of BIASFaultDetail) with an instance of this class.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="BIASFaultDetail", [Namespace]:="http://docs.oasis-open.org/bias/ns/bias-1.0/")>  _
Public Class BIASFaultDetail
    Inherits Object
    Implements System.Runtime.Serialization.IExtensibleDataObject
    
    ''' <summary>
    ''' Same round-trip store for unrecognized elements as in CapabilityType. It is filled when a
    ''' received fault carries extra elements.
    ''' </summary>
    Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
    
    ''' <summary>
    ''' Written first, before the ordered message and description, because it has no Order.
    ''' IsRequired makes reading a fault without it throw. An unset field is still sent, as
    ''' UNKNOWN_ERROR, the value 0, so a fault built without choosing a code reports that code.
    ''' </summary>
    Private BIASFaultTypeField As BIASFaultCode
    
    ''' <summary>
    ''' This data member sets IsRequired and also EmitDefaultValue false. That combination means
    ''' this field must be non-null before the fault is serialized. With a Nothing message, the
    ''' serializer throws instead of writing a fault that lacks a required element. Reading a fault
    ''' that lacks this element also throws.
    ''' </summary>
    Private BIASFaultMessageField As String
    
    ''' <summary>
    ''' Optional: when Nothing, it is omitted on write and stays Nothing on read. Code that displays
    ''' or logs a received fault must allow for its absence, unlike BIASFaultMessage.
    ''' </summary>
    Private BIASFaultDescriptionField As String
    
    '''<summary>
    '''Gets or sets the structured extension data.
    '''</summary>
    Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
        Get
            Return Me.extensionDataField
        End Get
        Set
            Me.extensionDataField = value
        End Set
    End Property
    
    '''<summary>
    '''BIAS Fault Code
    '''</summary>
    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
    Public Property BIASFaultType() As BIASFaultCode
        Get
            ' Returns the stored code. After deserialization it is always one of the named
            ' BIASFaultCode members, because an unknown name in the message fails the read.
            Return Me.BIASFaultTypeField
        End Get
        Set
            Me.BIASFaultTypeField = Value
        End Set
    End Property
    
    '''<summary>
    '''BIAS Fault Message
    '''</summary>
    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true, EmitDefaultValue:=false, Order:=1)>  _
    Public Property BIASFaultMessage() As String
        Get
            ' On a successfully deserialized fault this is never absent, since the required check
            ' runs during the read.
            Return Me.BIASFaultMessageField
        End Get
        Set
            Me.BIASFaultMessageField = Value
        End Set
    End Property
    
    '''<summary>
    '''BIAS Fault Description
    '''</summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=2)>  _
    Public Property BIASFaultDescription() As String
        Get
            Return Me.BIASFaultDescriptionField
        End Get
        Set
            Me.BIASFaultDescriptionField = Value
        End Set
    End Property
End Class

''' <summary>
''' Service contract shared by both sides. ConfigurationName is the string that the contract
''' attribute of an endpoint in the client configuration must match, so that the
''' configuration-reading constructors of BIAS_v1Client can find that endpoint. Each operation takes
''' exactly one request object and returns one response package. The Action string on each operation
''' is what incoming messages are dispatched on, so changing an action breaks any caller that still
''' sends the old one.
''' </summary>
<System.ServiceModel.ServiceContractAttribute([Namespace]:="http://docs.oasis-open.org/bias/ns/bias-1.0/", ConfigurationName:="gov.pelsalio.itl.iad.ig.bias.ref.BIAS_v1"),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0")>  _
Public Interface BIAS_v1
    
    ''' <summary>
    ''' The pattern repeats for every operation below. FaultContractAttribute binds BIASFaultDetail
    ''' to the fault name BIASFault, using the operation's own action. MessageParameterAttribute on
    ''' the return type names the returned element after the response type, here
    ''' AddSubjectToGalleryResponsePackage, instead of the default name formed from the method name
    ''' plus Result.
    ''' </summary>
    <System.ServiceModel.FaultContractAttribute(GetType(BIASFaultDetail), Action:="AddSubjectToGallery", Name:="BIASFault"),  _
     System.ServiceModel.OperationContractAttribute(Action:="AddSubjectToGallery", ReplyAction:="")>  _
    Function AddSubjectToGallery(ByVal AddSubjectToGalleryRequest As AddSubjectToGalleryRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="AddSubjectToGalleryResponsePackage")> AddSubjectToGalleryResponsePackage
    
    <System.ServiceModel.FaultContractAttribute(GetType(BIASFaultDetail), Action:="CheckQuality", Name:="BIASFault"),  _
     System.ServiceModel.OperationContractAttribute(Action:="CheckQuality", ReplyAction:="")>  _
    Function CheckQuality(ByVal CheckQualityRequest As CheckQualityRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="CheckQualityResponsePackage")> CheckQualityResponsePackage
    
    <System.ServiceModel.FaultContractAttribute(GetType(BIASFaultDetail), Action:="ClassifyBiometricData", Name:="BIASFault"),  _
     System.ServiceModel.OperationContractAttribute(Action:="ClassifyBiometricData", ReplyAction:="")>  _
    Function ClassifyBiometricData(ByVal ClassifyBiometricDataRequest As ClassifyBiometricDataRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="ClassifyBiometricDataResponsePackage")> ClassifyBiometricDataResponsePackage
    
    <System.ServiceModel.FaultContractAttribute(GetType(BIASFaultDetail), Action:="CreateSubject", Name:="BIASFault"),  _
     System.ServiceModel.OperationContractAttribute(Action:="CreateSubject", ReplyAction:="")>  _
    Function CreateSubject(ByVal CreateSubjectRequest As CreateSubjectRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="CreateSubjectResponsePackage")> CreateSubjectResponsePackage
    
    <System.ServiceModel.FaultContractAttribute(GetType(BIASFaultDetail), Action:="DeleteBiographicData", Name:="BIASFault"),  _
     System.ServiceModel.OperationContractAttribute(Action:="DeleteBiographicData", ReplyAction:="")>  _
    Function DeleteBiographicData(ByVal DeleteBiographicDataRequest As DeleteBiographicDataRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="DeleteBiographicDataResponsePackage")> DeleteBiographicDataResponsePackage
    
    <System.ServiceModel.FaultContractAttribute(GetType(BIASFaultDetail), Action:="DeleteBiometricData", Name:="BIASFault"),  _
     System.ServiceModel.OperationContractAttribute(Action:="DeleteBiometricData", ReplyAction:="")>  _
    Function DeleteBiometricData(ByVal DeleteBiometricDataRequest As DeleteBiometricDataRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="DeleteBiometricDataResponsePackage")> DeleteBiometricDataResponsePackage
    
    <System.ServiceModel.FaultContractAttribute(GetType(BIASFaultDetail), Action:="DeleteSubject", Name:="BIASFault"),  _
     System.ServiceModel.OperationContractAttribute(Action:="DeleteSubject", ReplyAction:="")>  _
    Function DeleteSubject(ByVal DeleteSubjectRequest As DeleteSubjectRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="DeleteSubjectResponsePackage")> DeleteSubjectResponsePackage
    
    <System.ServiceModel.FaultContractAttribute(GetType(BIASFaultDetail), Action:="DeleteSubjectFromGallery", Name:="BIASFault"),  _
     System.ServiceModel.OperationContractAttribute(Action:="DeleteSubjectFromGallery", ReplyAction:="")>  _
    Function DeleteSubjectFromGallery(ByVal DeleteSubjectFromGalleryRequest As DeleteSubjectFromGalleryRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="DeleteSubjectFromGalleryResponsePackage")> DeleteSubjectFromGalleryResponsePackage
    
    <System.ServiceModel.FaultContractAttribute(GetType(BIASFaultDetail), Action:="GetIdentifySubjectResults", Name:="BIASFault"),  _
     System.ServiceModel.OperationContractAttribute(Action:="GetIdentifySubjectResults", ReplyAction:="")>  _
    Function GetIdentifySubjectResults(ByVal GetIdentifySubjectResultsRequest As GetIdentifySubjectResultsRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="GetIdentifySubjectResultsResponsePackage")> GetIdentifySubjectResultsResponsePackage
    
    ''' <summary>
    ''' The return element is named IdentifySubjectResponsePackage through
    ''' MessageParameterAttribute. Changing that name changes the element the other side expects, so
    ''' both sides must change together.
    ''' </summary>
    <System.ServiceModel.FaultContractAttribute(GetType(BIASFaultDetail), Action:="IdentifySubject", Name:="BIASFault"),  _
     System.ServiceModel.OperationContractAttribute(Action:="IdentifySubject", ReplyAction:="")>  _
    Function IdentifySubject(ByVal IdentifySubjectRequest As IdentifySubjectRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="IdentifySubjectResponsePackage")> IdentifySubjectResponsePackage
    
    <System.ServiceModel.FaultContractAttribute(GetType(BIASFaultDetail), Action:="ListBiographicData", Name:="BIASFault"),  _
     System.ServiceModel.OperationContractAttribute(Action:="ListBiographicData", ReplyAction:="")>  _
    Function ListBiographicData(ByVal ListBiographicDataRequest As ListBiographicDataRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="ListBiographicDataResponsePackage")> ListBiographicDataResponsePackage
    
    <System.ServiceModel.FaultContractAttribute(GetType(BIASFaultDetail), Action:="ListBiometricData", Name:="BIASFault"),  _
     System.ServiceModel.OperationContractAttribute(Action:="ListBiometricData", ReplyAction:="")>  _
    Function ListBiometricData(ByVal ListBiometricDataRequest As ListBiometricDataRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="ListBiometricDataResponsePackage")> ListBiometricDataResponsePackage
    
    <System.ServiceModel.FaultContractAttribute(GetType(BIASFaultDetail), Action:="PerformFusion", Name:="BIASFault"),  _
     System.ServiceModel.OperationContractAttribute(Action:="PerformFusion", ReplyAction:="")>  _
    Function PerformFusion(ByVal PerformFusionRequest As PerformFusionRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="PerformFusionResponsePackage")> PerformFusionResponsePackage
    
    <System.ServiceModel.FaultContractAttribute(GetType(BIASFaultDetail), Action:="QueryCapabilities", Name:="BIASFault"),  _
     System.ServiceModel.OperationContractAttribute(Action:="QueryCapabilities", ReplyAction:="")>  _
    Function QueryCapabilities(ByVal QueryCapabilitiesRequest As QueryCapabilitiesRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="QueryCapabilitiesResponsePackage")> QueryCapabilitiesResponsePackage
    
    <System.ServiceModel.FaultContractAttribute(GetType(BIASFaultDetail), Action:="RetrieveBiographicInformation", Name:="BIASFault"),  _
     System.ServiceModel.OperationContractAttribute(Action:="RetrieveBiographicInformation", ReplyAction:="")>  _
    Function RetrieveBiographicInformation(ByVal RetrieveBiographicInformationRequest As RetrieveBiographicInformationRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="RetrieveBiographicInformationResponsePackage")> RetrieveBiographicInformationResponsePackage
    
    <System.ServiceModel.FaultContractAttribute(GetType(BIASFaultDetail), Action:="RetrieveBiometricInformation", Name:="BIASFault"),  _
     System.ServiceModel.OperationContractAttribute(Action:="RetrieveBiometricInformation", ReplyAction:="")>  _
    Function RetrieveBiometricInformation(ByVal RetrieveBiometricInformationRequest As RetrieveBiometricInformationRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="RetrieveBiometricInformationResponsePackage")> RetrieveBiometricInformationResponsePackage
    
    <System.ServiceModel.FaultContractAttribute(GetType(BIASFaultDetail), Action:="SetBiographicData", Name:="BIASFault"),  _
     System.ServiceModel.OperationContractAttribute(Action:="SetBiographicData", ReplyAction:="")>  _
    Function SetBiographicData(ByVal SetBiographicDataRequest As SetBiographicDataRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="SetBiographicDataResponsePackage")> SetBiographicDataResponsePackage
    
    <System.ServiceModel.FaultContractAttribute(GetType(BIASFaultDetail), Action:="SetBiometricData", Name:="BIASFault"),  _
     System.ServiceModel.OperationContractAttribute(Action:="SetBiometricData", ReplyAction:="")>  _
    Function SetBiometricData(ByVal SetBiometricDataRequest As SetBiometricDataRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="SetBiometricDataResponsePackage")> SetBiometricDataResponsePackage
    
    <System.ServiceModel.FaultContractAttribute(GetType(BIASFaultDetail), Action:="TransformBiometricData", Name:="BIASFault"),  _
     System.ServiceModel.OperationContractAttribute(Action:="TransformBiometricData", ReplyAction:="")>  _
    Function TransformBiometricData(ByVal TransformBiometricDataRequest As TransformBiometricDataRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="TransformBiometricDataResponsePackage")> TransformBiometricDataResponsePackage
    
    <System.ServiceModel.FaultContractAttribute(GetType(BIASFaultDetail), Action:="UpdateBiographicData", Name:="BIASFault"),  _
     System.ServiceModel.OperationContractAttribute(Action:="UpdateBiographicData", ReplyAction:="")>  _
    Function UpdateBiographicData(ByVal UpdateBiographicDataRequest As UpdateBiographicDataRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="UpdateBiographicDataResponsePackage")> UpdateBiographicDataResponsePackage
    
    <System.ServiceModel.FaultContractAttribute(GetType(BIASFaultDetail), Action:="UpdateBiometricData", Name:="BIASFault"),  _
     System.ServiceModel.OperationContractAttribute(Action:="UpdateBiometricData", ReplyAction:="")>  _
    Function UpdateBiometricData(ByVal UpdateBiometricDataRequest As UpdateBiometricDataRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="UpdateBiometricDataResponsePackage")> UpdateBiometricDataResponsePackage
    
    <System.ServiceModel.FaultContractAttribute(GetType(BIASFaultDetail), Action:="VerifySubject", Name:="BIASFault"),  _
     System.ServiceModel.OperationContractAttribute(Action:="VerifySubject", ReplyAction:="")>  _
    Function VerifySubject(ByVal VerifySubjectRequest As VerifySubjectRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="VerifySubjectResponsePackage")> VerifySubjectResponsePackage
    
    ''' <summary>
    ''' Enroll, and the Identify, Verify and Retrieve operations after it, follow the same pattern:
    ''' one action each, the shared BIASFault fault, and a response element named after its type.
    ''' </summary>
    <System.ServiceModel.FaultContractAttribute(GetType(BIASFaultDetail), Action:="Enroll", Name:="BIASFault"),  _
     System.ServiceModel.OperationContractAttribute(Action:="Enroll", ReplyAction:="")>  _
    Function Enroll(ByVal EnrollRequest As EnrollRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="EnrollResponsePackage")> EnrollResponsePackage
    
    <System.ServiceModel.FaultContractAttribute(GetType(BIASFaultDetail), Action:="GetEnrollResults", Name:="BIASFault"),  _
     System.ServiceModel.OperationContractAttribute(Action:="GetEnrollResults", ReplyAction:="")>  _
    Function GetEnrollResults(ByVal GetEnrollResultsRequest As GetEnrollResultsRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="GetEnrollResultsResponsePackage")> GetEnrollResultsResponsePackage
    
    <System.ServiceModel.FaultContractAttribute(GetType(BIASFaultDetail), Action:="GetIdentifyResults", Name:="BIASFault"),  _
     System.ServiceModel.OperationContractAttribute(Action:="GetIdentifyResults", ReplyAction:="")>  _
    Function GetIdentifyResults(ByVal GetIdentifyResultsRequest As GetIdentifyResultsRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="GetIdentifyResultsResponsePackage")> GetIdentifyResultsResponsePackage
    
    <System.ServiceModel.FaultContractAttribute(GetType(BIASFaultDetail), Action:="GetVerifyResults", Name:="BIASFault"),  _
     System.ServiceModel.OperationContractAttribute(Action:="GetVerifyResults", ReplyAction:="")>  _
    Function GetVerifyResults(ByVal GetVerifyResultsRequest As GetVerifyResultsRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="GetVerifyResultsResponsePackage")> GetVerifyResultsResponsePackage
    
    <System.ServiceModel.FaultContractAttribute(GetType(BIASFaultDetail), Action:="Identify", Name:="BIASFault"),  _
     System.ServiceModel.OperationContractAttribute(Action:="Identify", ReplyAction:="")>  _
    Function Identify(ByVal IdentifyRequest As IdentifyRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="IdentifyResponsePackage")> IdentifyResponsePackage
    
    <System.ServiceModel.FaultContractAttribute(GetType(BIASFaultDetail), Action:="RetrieveInformation", Name:="BIASFault"),  _
     System.ServiceModel.OperationContractAttribute(Action:="RetrieveInformation", ReplyAction:="")>  _
    Function RetrieveInformation(ByVal RetrieveInformationRequest As RetrieveInformationRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="RetrieveInformationResponsePackage")> RetrieveInformationResponsePackage
    
    ''' <summary>
    ''' Last operation in the contract. Adding an operation means adding it here with its own Action
    ''' and FaultContract, and also adding a forwarding method to BIAS_v1Client, since that class
    ''' implements this interface and would otherwise not compile.
    ''' </summary>
    <System.ServiceModel.FaultContractAttribute(GetType(BIASFaultDetail), Action:="Verify", Name:="BIASFault"),  _
     System.ServiceModel.OperationContractAttribute(Action:="Verify", ReplyAction:="")>  _
    Function Verify(ByVal VerifyRequest As VerifyRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="VerifyResponsePackage")> VerifyResponsePackage
End Interface

''' <summary>
''' Names the kind of capability a CapabilityType entry describes. Members use EnumMember with no
''' Value, so the wire form is the member name: MatchScore travels as the text MatchScore, not as
''' 11. Renaming a member therefore changes the wire format, while renumbering one does not.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="CapabilityName", [Namespace]:="http://docs.oasis-open.org/bias/ns/bias-1.0/")>  _
Public Enum CapabilityName
    
    ''' <summary>
    ''' Value 0, so it is also what an unset CapabilityType.CapabilityName holds and sends.
    ''' </summary>
    <System.Runtime.Serialization.EnumMember()>  _
    AggregateInputDataOptional = 0
    
    <System.Runtime.Serialization.EnumMember()>  _
    AggregateInputDataRequired = 1
    
    <System.Runtime.Serialization.EnumMember()>  _
    AggregateProcessingOption = 2
    
    <System.Runtime.Serialization.EnumMember()>  _
    AggregateReturnData = 3
    
    <System.Runtime.Serialization.EnumMember()>  _
    AggregateServiceDescription = 4
    
    <System.Runtime.Serialization.EnumMember()>  _
    BiographicDataSet = 5
    
    <System.Runtime.Serialization.EnumMember()>  _
    CBEFFPatronFormat = 6
    
    <System.Runtime.Serialization.EnumMember()>  _
    ClassificationAlgorithmType = 7
    
    <System.Runtime.Serialization.EnumMember()>  _
    ConformanceClass = 8
    
    <System.Runtime.Serialization.EnumMember()>  _
    Gallery = 9
    
    <System.Runtime.Serialization.EnumMember()>  _
    IdentityModel = 10
    
    <System.Runtime.Serialization.EnumMember()>  _
    MatchScore = 11
    
    <System.Runtime.Serialization.EnumMember()>  _
    QualityAlgorithm = 12
    
    <System.Runtime.Serialization.EnumMember()>  _
    SupportedBiometric = 13
    
    ''' <summary>
    ''' Highest value, 14. An integer above this, cast into the enumeration, has no member name and
    ''' cannot be serialized.
    ''' </summary>
    <System.Runtime.Serialization.EnumMember()>  _
    TransformOperation = 14
End Enum

'''<summary>
'''BIAS v1.0 Faults (Fault Code List)
'''</summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="BIASFaultCode", [Namespace]:="http://docs.oasis-open.org/bias/ns/bias-1.0/")>  _
Public Enum BIASFaultCode
    
    ''' <summary>
    ''' Value 0 and therefore the default of BIASFaultDetail.BIASFaultType. A fault whose type is
    ''' never set arrives at the client with this code.
    ''' </summary>
    <System.Runtime.Serialization.EnumMember()>  _
    UNKNOWN_ERROR = 0
    
    <System.Runtime.Serialization.EnumMember()>  _
    UNSUPPORTED_CAPABILITY = 1
    
    <System.Runtime.Serialization.EnumMember()>  _
    INVALID_INPUT = 2
    
    <System.Runtime.Serialization.EnumMember()>  _
    BIR_QUALITY_ERROR = 3
    
    <System.Runtime.Serialization.EnumMember()>  _
    INVALID_BIR = 4
    
    <System.Runtime.Serialization.EnumMember()>  _
    BIR_SIGNATURE_FAILURE = 5
    
    <System.Runtime.Serialization.EnumMember()>  _
    BIR_DECRYPTION_FAILURE = 6
    
    <System.Runtime.Serialization.EnumMember()>  _
    INVALID_ENCOUNTER_ID = 7
    
    <System.Runtime.Serialization.EnumMember()>  _
    INVALID_SUBJECT_ID = 8
    
    ''' <summary>
    ''' A receiver matches on the member name, so a fault whose message names a code this
    ''' enumeration lacks fails to deserialize. The client then does not get a typed
    ''' FaultException(Of BIASFaultDetail).
    ''' </summary>
    <System.Runtime.Serialization.EnumMember()>  _
    UNKNOWN_SUBJECT = 9
    
    <System.Runtime.Serialization.EnumMember()>  _
    UNKNOWN_GALLERY = 10
    
    <System.Runtime.Serialization.EnumMember()>  _
    UNKNOWN_ENCOUNTER = 11
    
    <System.Runtime.Serialization.EnumMember()>  _
    UNKNOWN_BIOGRAPHIC_FORMAT = 12
    
    <System.Runtime.Serialization.EnumMember()>  _
    UNKNOWN_IDENTITY_CLAIM = 13
    
    <System.Runtime.Serialization.EnumMember()>  _
    INVALID_IDENTITY_CLAIM = 14
    
    ''' <summary>
    ''' The member name, spelled exactly as here, is the wire value. Renaming it would make incoming
    ''' messages that use this spelling fail to deserialize.
    ''' </summary>
    <System.Runtime.Serialization.EnumMember()>  _
    NONEXISTANT_DATA = 15
End Enum

''' <summary>
''' PurposeType is declared in a different XML namespace from the contracts above, so its data
''' contract name is qualified by that namespace when serialized. Like the other enumerations, it
''' travels by member name.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="PurposeType", [Namespace]:="urn:oid:1.1.19785.0.257.1.7.0")>  _
Public Enum PurposeType
    
    ''' <summary>
    ''' Value 0, the value any unset PurposeType field holds and sends.
    ''' </summary>
    <System.Runtime.Serialization.EnumMember()>  _
    Verify = 0
    
    <System.Runtime.Serialization.EnumMember()>  _
    Identify = 1
    
    <System.Runtime.Serialization.EnumMember()>  _
    Enroll = 2
    
    <System.Runtime.Serialization.EnumMember()>  _
    EnrollVerify = 3
    
    <System.Runtime.Serialization.EnumMember()>  _
    EnrollIdentify = 4
    
    <System.Runtime.Serialization.EnumMember()>  _
    Audit = 5
End Enum

''' <summary>
''' Also declared in that separate XML namespace. It has three members, sent by name, and an unset
''' field holds Raw, value 0.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="ProcessedLevelType", [Namespace]:="urn:oid:1.1.19785.0.257.1.7.0")>  _
Public Enum ProcessedLevelType
    
    <System.Runtime.Serialization.EnumMember()>  _
    Raw = 0
    
    <System.Runtime.Serialization.EnumMember()>  _
    Intermediate = 1
    
    <System.Runtime.Serialization.EnumMember()>  _
    Processed = 2
End Enum

''' <summary>
''' Client proxy for BIAS_v1. ClientBase supplies the channel factory, the channel and their
''' lifetime, and each method here forwards one call to that channel unchanged. Calls are
''' synchronous. After a communication error the client enters the Faulted state: it must then be
''' aborted rather than closed, and replaced by a new instance. A typed BIASFault alone does not
''' fault the client.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0")>  _
Public Class BIAS_v1Client
    Inherits System.ServiceModel.ClientBase(Of gov.pelsalio.itl.iad.ig.bias.ref.BIAS_v1)
    Implements gov.pelsalio.itl.iad.ig.bias.ref.BIAS_v1
    
    ''' <summary>
    ''' Reads the endpoint from the configuration file. Construction requires exactly one
    ''' endpoint for the contract named gov.pelsalio.itl.iad.ig.bias.ref.BIAS_v1 and fails
    ''' otherwise.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Selects a named endpoint element from the configuration. This is needed when the
    ''' configuration holds several endpoints for this contract, which makes the parameterless
    ''' constructor fail.
    ''' </summary>
    Public Sub New(ByVal endpointConfigurationName As String)
        MyBase.New(endpointConfigurationName)
    End Sub
    
    ''' <summary>
    ''' Takes the binding and behaviors from the named configuration entry but replaces its address
    ''' with remoteAddress. The string is turned into an EndpointAddress, so an address that is not
    ''' a valid absolute URI throws here, at construction.
    ''' </summary>
    Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As String)
        MyBase.New(endpointConfigurationName, remoteAddress)
    End Sub
    
    ''' <summary>
    ''' Same as the previous constructor, but it accepts a ready EndpointAddress, which can also
    ''' carry an endpoint identity and address headers that a plain string cannot.
    ''' </summary>
    Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
        MyBase.New(endpointConfigurationName, remoteAddress)
    End Sub
    
    ''' <summary>
    ''' Bypasses configuration entirely. The binding's scheme must match the scheme of the address,
    ''' for example https with a binding that uses transport security, or channel creation fails.
    ''' </summary>
    Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
        MyBase.New(binding, remoteAddress)
    End Sub
    
    Public Function AddSubjectToGallery(ByVal AddSubjectToGalleryRequest As AddSubjectToGalleryRequest) As AddSubjectToGalleryResponsePackage Implements BIAS_v1.AddSubjectToGallery
        ' The first access to MyBase.Channel creates the channel and opens the client if it is not
        ' yet open. The call then blocks until the reply arrives or the binding's send timeout
        ' expires, which raises TimeoutException. A BIASFault from the service raises
        ' FaultException(Of BIASFaultDetail). Transport failures raise CommunicationException and
        ' fault the client.
        Return MyBase.Channel.AddSubjectToGallery(AddSubjectToGalleryRequest)
    End Function
    
    Public Function CheckQuality(ByVal CheckQualityRequest As CheckQualityRequest) As CheckQualityResponsePackage Implements BIAS_v1.CheckQuality
        Return MyBase.Channel.CheckQuality(CheckQualityRequest)
    End Function
    
    Public Function ClassifyBiometricData(ByVal ClassifyBiometricDataRequest As ClassifyBiometricDataRequest) As ClassifyBiometricDataResponsePackage Implements BIAS_v1.ClassifyBiometricData
        Return MyBase.Channel.ClassifyBiometricData(ClassifyBiometricDataRequest)
    End Function
    
    Public Function CreateSubject(ByVal CreateSubjectRequest As CreateSubjectRequest) As CreateSubjectResponsePackage Implements BIAS_v1.CreateSubject
        Return MyBase.Channel.CreateSubject(CreateSubjectRequest)
    End Function
    
    Public Function DeleteBiographicData(ByVal DeleteBiographicDataRequest As DeleteBiographicDataRequest) As DeleteBiographicDataResponsePackage Implements BIAS_v1.DeleteBiographicData
        Return MyBase.Channel.DeleteBiographicData(DeleteBiographicDataRequest)
    End Function
    
    Public Function DeleteBiometricData(ByVal DeleteBiometricDataRequest As DeleteBiometricDataRequest) As DeleteBiometricDataResponsePackage Implements BIAS_v1.DeleteBiometricData
        Return MyBase.Channel.DeleteBiometricData(DeleteBiometricDataRequest)
    End Function
    
    Public Function DeleteSubject(ByVal DeleteSubjectRequest As DeleteSubjectRequest) As DeleteSubjectResponsePackage Implements BIAS_v1.DeleteSubject
        Return MyBase.Channel.DeleteSubject(DeleteSubjectRequest)
    End Function
    
    Public Function DeleteSubjectFromGallery(ByVal DeleteSubjectFromGalleryRequest As DeleteSubjectFromGalleryRequest) As DeleteSubjectFromGalleryResponsePackage Implements BIAS_v1.DeleteSubjectFromGallery
        Return MyBase.Channel.DeleteSubjectFromGallery(DeleteSubjectFromGalleryRequest)
    End Function
    
    Public Function GetIdentifySubjectResults(ByVal GetIdentifySubjectResultsRequest As GetIdentifySubjectResultsRequest) As GetIdentifySubjectResultsResponsePackage Implements BIAS_v1.GetIdentifySubjectResults
        Return MyBase.Channel.GetIdentifySubjectResults(GetIdentifySubjectResultsRequest)
    End Function
    
    Public Function IdentifySubject(ByVal IdentifySubjectRequest As IdentifySubjectRequest) As IdentifySubjectResponsePackage Implements BIAS_v1.IdentifySubject
        Return MyBase.Channel.IdentifySubject(IdentifySubjectRequest)
    End Function
    
    Public Function ListBiographicData(ByVal ListBiographicDataRequest As ListBiographicDataRequest) As ListBiographicDataResponsePackage Implements BIAS_v1.ListBiographicData
        Return MyBase.Channel.ListBiographicData(ListBiographicDataRequest)
    End Function
    
    Public Function ListBiometricData(ByVal ListBiometricDataRequest As ListBiometricDataRequest) As ListBiometricDataResponsePackage Implements BIAS_v1.ListBiometricData
        Return MyBase.Channel.ListBiometricData(ListBiometricDataRequest)
    End Function
    
    Public Function PerformFusion(ByVal PerformFusionRequest As PerformFusionRequest) As PerformFusionResponsePackage Implements BIAS_v1.PerformFusion
        Return MyBase.Channel.PerformFusion(PerformFusionRequest)
    End Function
    
    ''' <summary>
    ''' Forwarded like every other method. The request object reaches the channel exactly as the
    ''' caller passed it, with no check for Nothing in this class.
    ''' </summary>
    Public Function QueryCapabilities(ByVal QueryCapabilitiesRequest As QueryCapabilitiesRequest) As QueryCapabilitiesResponsePackage Implements BIAS_v1.QueryCapabilities
        Return MyBase.Channel.QueryCapabilities(QueryCapabilitiesRequest)
    End Function
    
    Public Function RetrieveBiographicInformation(ByVal RetrieveBiographicInformationRequest As RetrieveBiographicInformationRequest) As RetrieveBiographicInformationResponsePackage Implements BIAS_v1.RetrieveBiographicInformation
        Return MyBase.Channel.RetrieveBiographicInformation(RetrieveBiographicInformationRequest)
    End Function
    
    Public Function RetrieveBiometricInformation(ByVal RetrieveBiometricInformationRequest As RetrieveBiometricInformationRequest) As RetrieveBiometricInformationResponsePackage Implements BIAS_v1.RetrieveBiometricInformation
        Return MyBase.Channel.RetrieveBiometricInformation(RetrieveBiometricInformationRequest)
    End Function
    
    Public Function SetBiographicData(ByVal SetBiographicDataRequest As SetBiographicDataRequest) As SetBiographicDataResponsePackage Implements BIAS_v1.SetBiographicData
        Return MyBase.Channel.SetBiographicData(SetBiographicDataRequest)
    End Function
    
    Public Function SetBiometricData(ByVal SetBiometricDataRequest As SetBiometricDataRequest) As SetBiometricDataResponsePackage Implements BIAS_v1.SetBiometricData
        Return MyBase.Channel.SetBiometricData(SetBiometricDataRequest)
    End Function
    
    Public Function TransformBiometricData(ByVal TransformBiometricDataRequest As TransformBiometricDataRequest) As TransformBiometricDataResponsePackage Implements BIAS_v1.TransformBiometricData
        Return MyBase.Channel.TransformBiometricData(TransformBiometricDataRequest)
    End Function
    
    Public Function UpdateBiographicData(ByVal UpdateBiographicDataRequest As UpdateBiographicDataRequest) As UpdateBiographicDataResponsePackage Implements BIAS_v1.UpdateBiographicData
        Return MyBase.Channel.UpdateBiographicData(UpdateBiographicDataRequest)
    End Function
    
    Public Function UpdateBiometricData(ByVal UpdateBiometricDataRequest As UpdateBiometricDataRequest) As UpdateBiometricDataResponsePackage Implements BIAS_v1.UpdateBiometricData
        Return MyBase.Channel.UpdateBiometricData(UpdateBiometricDataRequest)
    End Function
    
    Public Function VerifySubject(ByVal VerifySubjectRequest As VerifySubjectRequest) As VerifySubjectResponsePackage Implements BIAS_v1.VerifySubject
        Return MyBase.Channel.VerifySubject(VerifySubjectRequest)
    End Function
    
    Public Function Enroll(ByVal EnrollRequest As EnrollRequest) As EnrollResponsePackage Implements BIAS_v1.Enroll
        Return MyBase.Channel.Enroll(EnrollRequest)
    End Function
    
    Public Function GetEnrollResults(ByVal GetEnrollResultsRequest As GetEnrollResultsRequest) As GetEnrollResultsResponsePackage Implements BIAS_v1.GetEnrollResults
        Return MyBase.Channel.GetEnrollResults(GetEnrollResultsRequest)
    End Function
    
    Public Function GetIdentifyResults(ByVal GetIdentifyResultsRequest As GetIdentifyResultsRequest) As GetIdentifyResultsResponsePackage Implements BIAS_v1.GetIdentifyResults
        Return MyBase.Channel.GetIdentifyResults(GetIdentifyResultsRequest)
    End Function
    
    Public Function GetVerifyResults(ByVal GetVerifyResultsRequest As GetVerifyResultsRequest) As GetVerifyResultsResponsePackage Implements BIAS_v1.GetVerifyResults
        Return MyBase.Channel.GetVerifyResults(GetVerifyResultsRequest)
    End Function
    
    Public Function Identify(ByVal IdentifyRequest As IdentifyRequest) As IdentifyResponsePackage Implements BIAS_v1.Identify
        Return MyBase.Channel.Identify(IdentifyRequest)
    End Function
    
    Public Function RetrieveInformation(ByVal RetrieveInformationRequest As RetrieveInformationRequest) As RetrieveInformationResponsePackage Implements BIAS_v1.RetrieveInformation
        Return MyBase.Channel.RetrieveInformation(RetrieveInformationRequest)
    End Function
    
    Public Function Verify(ByVal VerifyRequest As VerifyRequest) As VerifyResponsePackage Implements BIAS_v1.Verify
        ' Last of the forwarding methods. Because every method goes through the same channel, a
        ' client that became Faulted during any earlier call makes this call fail too, until a new
        ' client is created.
        Return MyBase.Channel.Verify(VerifyRequest)
    End Function
End Class
