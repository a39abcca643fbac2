' Declares the WCF service contract for a biometric service. Each operation takes one request
' object and returns one response package, or ends in a SOAP fault whose detail is a
' BIASFaultDetail. Incoming messages are routed by their action header, which here is the bare
' operation name. The Action strings, the contract namespace and the MessageParameter names
' together form the wire contract that clients are bound to. The interface holds no state, so any
' order between operations that share a stem, such as Enroll and GetEnrollResults, is up to the
' implementing class; the contract links them by name only.
Imports System.CodeDom.Compiler
Imports System.ServiceModel

''' <summary>
''' The namespace is the same one used by the CapabilityName data contract, so operation messages
''' and that enumeration share one XML namespace. ConfigurationName is the name that endpoint
''' entries in the application configuration must use to refer to this contract.
''' </summary>
<ServiceContractAttribute([Namespace]:="http://docs.oasis-open.org/bias/ns/bias-1.0/", ConfigurationName:="BIAS_v1")>  _
<GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0")>  _
Public Interface BIAS_v1
    
    ''' <summary>
    ''' Action is the plain string "AddSubjectToGallery" rather than a namespace-qualified URI, so a
    ''' message is routed here only if its action header matches it exactly. ReplyAction is set to
    ''' the empty string instead of the default that WCF builds from the namespace, contract and
    ''' operation names. Every operation below follows this same pattern.
    ''' </summary>
    <OperationContractAttribute(Action:="AddSubjectToGallery", ReplyAction:="")>  _
    <FaultContractAttribute(GetType(BIASFaultDetail), Action:="AddSubjectToGallery", Name:="BIASFault")>  _
    Function AddSubjectToGallery(ByVal AddSubjectToGalleryRequest As AddSubjectToGalleryRequest) As <MessageParameterAttribute(Name:="AddSubjectToGalleryResponsePackage")> AddSubjectToGalleryResponsePackage
    
    ''' <summary>
    ''' The fault contract reuses the request's action and the shared fault name BIASFault, so
    ''' clients can tell which operation failed only from the action or the detail, not from the
    ''' fault name.
    ''' </summary>
    <OperationContractAttribute(Action:="CheckQuality", ReplyAction:="")>  _
    <FaultContractAttribute(GetType(BIASFaultDetail), Action:="CheckQuality", Name:="BIASFault")>  _
    Function CheckQuality(ByVal CheckQualityRequest As CheckQualityRequest) As <MessageParameterAttribute(Name:="CheckQualityResponsePackage")> CheckQualityResponsePackage
    
    ''' <summary>
    ''' The MessageParameter attribute names the reply body element after the response type;
    ''' renaming either one changes what existing clients expect to deserialize.
    ''' </summary>
    <OperationContractAttribute(Action:="ClassifyBiometricData", ReplyAction:="")>  _
    <FaultContractAttribute(GetType(BIASFaultDetail), Action:="ClassifyBiometricData", Name:="BIASFault")>  _
    Function ClassifyBiometricData(ByVal ClassifyBiometricDataRequest As ClassifyBiometricDataRequest) As <MessageParameterAttribute(Name:="ClassifyBiometricDataResponsePackage")> ClassifyBiometricDataResponsePackage
    
    ''' <summary>
    ''' As with every operation here, the single request object is the whole message body, so adding
    ''' an input means changing the request type, not adding a method parameter.
    ''' </summary>
    <OperationContractAttribute(Action:="CreateSubject", ReplyAction:="")>  _
    <FaultContractAttribute(GetType(BIASFaultDetail), Action:="CreateSubject", Name:="BIASFault")>  _
    Function CreateSubject(ByVal CreateSubjectRequest As CreateSubjectRequest) As <MessageParameterAttribute(Name:="CreateSubjectResponsePackage")> CreateSubjectResponsePackage
    
    <OperationContractAttribute(Action:="DeleteBiographicData", ReplyAction:="")>  _
    <FaultContractAttribute(GetType(BIASFaultDetail), Action:="DeleteBiographicData", Name:="BIASFault")>  _
    Function DeleteBiographicData(ByVal DeleteBiographicDataRequest As DeleteBiographicDataRequest) As <MessageParameterAttribute(Name:="DeleteBiographicDataResponsePackage")> DeleteBiographicDataResponsePackage
    
    <OperationContractAttribute(Action:="DeleteBiometricData", ReplyAction:="")>  _
    <FaultContractAttribute(GetType(BIASFaultDetail), Action:="DeleteBiometricData", Name:="BIASFault")>  _
    Function DeleteBiometricData(ByVal DeleteBiometricDataRequest As DeleteBiometricDataRequest) As <MessageParameterAttribute(Name:="DeleteBiometricDataResponsePackage")> DeleteBiometricDataResponsePackage
    
    ''' <summary>
    ''' DeleteSubject and DeleteSubjectFromGallery have distinct actions, so removing a subject
    ''' outright and removing it from a gallery can never be dispatched to the same method.
    ''' </summary>
    <OperationContractAttribute(Action:="DeleteSubject", ReplyAction:="")>  _
    <FaultContractAttribute(GetType(BIASFaultDetail), Action:="DeleteSubject", Name:="BIASFault")>  _
    Function DeleteSubject(ByVal DeleteSubjectRequest As DeleteSubjectRequest) As <MessageParameterAttribute(Name:="DeleteSubjectResponsePackage")> DeleteSubjectResponsePackage
    
    <OperationContractAttribute(Action:="DeleteSubjectFromGallery", ReplyAction:="")>  _
    <FaultContractAttribute(GetType(BIASFaultDetail), Action:="DeleteSubjectFromGallery", Name:="BIASFault")>  _
    Function DeleteSubjectFromGallery(ByVal DeleteSubjectFromGalleryRequest As DeleteSubjectFromGalleryRequest) As <MessageParameterAttribute(Name:="DeleteSubjectFromGalleryResponsePackage")> DeleteSubjectFromGalleryResponsePackage
    
    ''' <summary>
    ''' GetIdentifySubjectResults is a separate operation with its own action from IdentifySubject
    ''' below; nothing in the contract carries a handle between them, so that link must live in the
    ''' request and response types.
    ''' </summary>
    <OperationContractAttribute(Action:="GetIdentifySubjectResults", ReplyAction:="")>  _
    <FaultContractAttribute(GetType(BIASFaultDetail), Action:="GetIdentifySubjectResults", Name:="BIASFault")>  _
    Function GetIdentifySubjectResults(ByVal GetIdentifySubjectResultsRequest As GetIdentifySubjectResultsRequest) As <MessageParameterAttribute(Name:="GetIdentifySubjectResultsResponsePackage")> GetIdentifySubjectResultsResponsePackage
    
    ''' <summary>
    ''' IdentifySubject and Identify further down are distinct actions, so a client using one name
    ''' never reaches the other's implementation, even though the names overlap.
    ''' </summary>
    <OperationContractAttribute(Action:="IdentifySubject", ReplyAction:="")>  _
    <FaultContractAttribute(GetType(BIASFaultDetail), Action:="IdentifySubject", Name:="BIASFault")>  _
    Function IdentifySubject(ByVal IdentifySubjectRequest As IdentifySubjectRequest) As <MessageParameterAttribute(Name:="IdentifySubjectResponsePackage")> IdentifySubjectResponsePackage
    
    <OperationContractAttribute(Action:="ListBiographicData", ReplyAction:="")>  _
    <FaultContractAttribute(GetType(BIASFaultDetail), Action:="ListBiographicData", Name:="BIASFault")>  _
    Function ListBiographicData(ByVal ListBiographicDataRequest As ListBiographicDataRequest) As <MessageParameterAttribute(Name:="ListBiographicDataResponsePackage")> ListBiographicDataResponsePackage
    
    <OperationContractAttribute(Action:="ListBiometricData", ReplyAction:="")>  _
    <FaultContractAttribute(GetType(BIASFaultDetail), Action:="ListBiometricData", Name:="BIASFault")>  _
    Function ListBiometricData(ByVal ListBiometricDataRequest As ListBiometricDataRequest) As <MessageParameterAttribute(Name:="ListBiometricDataResponsePackage")> ListBiometricDataResponsePackage
    
    <OperationContractAttribute(Action:="PerformFusion", ReplyAction:="")>  _
    <FaultContractAttribute(GetType(BIASFaultDetail), Action:="PerformFusion", Name:="BIASFault")>  _
    Function PerformFusion(ByVal PerformFusionRequest As PerformFusionRequest) As <MessageParameterAttribute(Name:="PerformFusionResponsePackage")> PerformFusionResponsePackage
    
    ''' <summary>
    ''' QueryCapabilities declares the same BIASFault contract as the rest, so a capability query
    ''' can fail with typed detail just like a data operation.
    ''' </summary>
    <OperationContractAttribute(Action:="QueryCapabilities", ReplyAction:="")>  _
    <FaultContractAttribute(GetType(BIASFaultDetail), Action:="QueryCapabilities", Name:="BIASFault")>  _
    Function QueryCapabilities(ByVal QueryCapabilitiesRequest As QueryCapabilitiesRequest) As <MessageParameterAttribute(Name:="QueryCapabilitiesResponsePackage")> QueryCapabilitiesResponsePackage
    
    <OperationContractAttribute(Action:="RetrieveBiographicInformation", ReplyAction:="")>  _
    <FaultContractAttribute(GetType(BIASFaultDetail), Action:="RetrieveBiographicInformation", Name:="BIASFault")>  _
    Function RetrieveBiographicInformation(ByVal RetrieveBiographicInformationRequest As RetrieveBiographicInformationRequest) As <MessageParameterAttribute(Name:="RetrieveBiographicInformationResponsePackage")> RetrieveBiographicInformationResponsePackage
    
    ''' <summary>
    ''' RetrieveBiometricInformation, RetrieveBiographicInformation and RetrieveInformation each
    ''' have their own action, so an implementation must handle all three even where their work
    ''' overlaps.
    ''' </summary>
    <OperationContractAttribute(Action:="RetrieveBiometricInformation", ReplyAction:="")>  _
    <FaultContractAttribute(GetType(BIASFaultDetail), Action:="RetrieveBiometricInformation", Name:="BIASFault")>  _
    Function RetrieveBiometricInformation(ByVal RetrieveBiometricInformationRequest As RetrieveBiometricInformationRequest) As <MessageParameterAttribute(Name:="RetrieveBiometricInformationResponsePackage")> RetrieveBiometricInformationResponsePackage
    
    ''' <summary>
    ''' The Set, Update and Delete operations for biographic and biometric data are declared
    ''' separately for each kind of data, so changing one kind never alters the message shape of the
    ''' other.
    ''' </summary>
    <OperationContractAttribute(Action:="SetBiographicData", ReplyAction:="")>  _
    <FaultContractAttribute(GetType(BIASFaultDetail), Action:="SetBiographicData", Name:="BIASFault")>  _
    Function SetBiographicData(ByVal SetBiographicDataRequest As SetBiographicDataRequest) As <MessageParameterAttribute(Name:="SetBiographicDataResponsePackage")> SetBiographicDataResponsePackage
    
    <OperationContractAttribute(Action:="SetBiometricData", ReplyAction:="")>  _
    <FaultContractAttribute(GetType(BIASFaultDetail), Action:="SetBiometricData", Name:="BIASFault")>  _
    Function SetBiometricData(ByVal SetBiometricDataRequest As SetBiometricDataRequest) As <MessageParameterAttribute(Name:="SetBiometricDataResponsePackage")> SetBiometricDataResponsePackage
    
    ''' <summary>
    ''' TransformBiometricData is dispatched like every other operation; which transforms are
    ''' possible is not expressed in the contract itself.
    ''' </summary>
    <OperationContractAttribute(Action:="TransformBiometricData", ReplyAction:="")>  _
    <FaultContractAttribute(GetType(BIASFaultDetail), Action:="TransformBiometricData", Name:="BIASFault")>  _
    Function TransformBiometricData(ByVal TransformBiometricDataRequest As TransformBiometricDataRequest) As <MessageParameterAttribute(Name:="TransformBiometricDataResponsePackage")> TransformBiometricDataResponsePackage
    
    <OperationContractAttribute(Action:="UpdateBiographicData", ReplyAction:="")>  _
    <FaultContractAttribute(GetType(BIASFaultDetail), Action:="UpdateBiographicData", Name:="BIASFault")>  _
    Function UpdateBiographicData(ByVal UpdateBiographicDataRequest As UpdateBiographicDataRequest) As <MessageParameterAttribute(Name:="UpdateBiographicDataResponsePackage")> UpdateBiographicDataResponsePackage
    
    <OperationContractAttribute(Action:="UpdateBiometricData", ReplyAction:="")>  _
    <FaultContractAttribute(GetType(BIASFaultDetail), Action:="UpdateBiometricData", Name:="BIASFault")>  _
    Function UpdateBiometricData(ByVal UpdateBiometricDataRequest As UpdateBiometricDataRequest) As <MessageParameterAttribute(Name:="UpdateBiometricDataResponsePackage")> UpdateBiometricDataResponsePackage
    
    ''' <summary>
    ''' VerifySubject and Verify, at the end, are distinct actions with distinct request and
    ''' response types, so a change to one request type leaves the other unaffected.
    ''' </summary>
    <OperationContractAttribute(Action:="VerifySubject", ReplyAction:="")>  _
    <FaultContractAttribute(GetType(BIASFaultDetail), Action:="VerifySubject", Name:="BIASFault")>  _
    Function VerifySubject(ByVal VerifySubjectRequest As VerifySubjectRequest) As <MessageParameterAttribute(Name:="VerifySubjectResponsePackage")> VerifySubjectResponsePackage
    
    ''' <summary>
    ''' Enroll is paired by name with GetEnrollResults below, but the two share no type, so any
    ''' correlation between a call and its later results must be carried in the request and response
    ''' packages.
    ''' </summary>
    <OperationContractAttribute(Action:="Enroll", ReplyAction:="")>  _
    <FaultContractAttribute(GetType(BIASFaultDetail), Action:="Enroll", Name:="BIASFault")>  _
    Function Enroll(ByVal EnrollRequest As EnrollRequest) As <MessageParameterAttribute(Name:="EnrollResponsePackage")> EnrollResponsePackage
    
    <OperationContractAttribute(Action:="GetEnrollResults", ReplyAction:="")>  _
    <FaultContractAttribute(GetType(BIASFaultDetail), Action:="GetEnrollResults", Name:="BIASFault")>  _
    Function GetEnrollResults(ByVal GetEnrollResultsRequest As GetEnrollResultsRequest) As <MessageParameterAttribute(Name:="GetEnrollResultsResponsePackage")> GetEnrollResultsResponsePackage
    
    ''' <summary>
    ''' GetIdentifyResults pairs by name with Identify, just as GetIdentifySubjectResults pairs with
    ''' IdentifySubject; the two result operations have separate actions and types.
    ''' </summary>
    <OperationContractAttribute(Action:="GetIdentifyResults", ReplyAction:="")>  _
    <FaultContractAttribute(GetType(BIASFaultDetail), Action:="GetIdentifyResults", Name:="BIASFault")>  _
    Function GetIdentifyResults(ByVal GetIdentifyResultsRequest As GetIdentifyResultsRequest) As <MessageParameterAttribute(Name:="GetIdentifyResultsResponsePackage")> GetIdentifyResultsResponsePackage
    
    ''' <summary>
    ''' GetVerifyResults follows the same result-fetch pattern as the other Get operations,
    ''' returning its own response package under the matching element name.
    ''' </summary>
    <OperationContractAttribute(Action:="GetVerifyResults", ReplyAction:="")>  _
    <FaultContractAttribute(GetType(BIASFaultDetail), Action:="GetVerifyResults", Name:="BIASFault")>  _
    Function GetVerifyResults(ByVal GetVerifyResultsRequest As GetVerifyResultsRequest) As <MessageParameterAttribute(Name:="GetVerifyResultsResponsePackage")> GetVerifyResultsResponsePackage
    
    <OperationContractAttribute(Action:="Identify", ReplyAction:="")>  _
    <FaultContractAttribute(GetType(BIASFaultDetail), Action:="Identify", Name:="BIASFault")>  _
    Function Identify(ByVal IdentifyRequest As IdentifyRequest) As <MessageParameterAttribute(Name:="IdentifyResponsePackage")> IdentifyResponsePackage
    
    ''' <summary>
    ''' Because the action is the bare word "RetrieveInformation", it must stay unique across the
    ''' whole contract; a duplicate action string would make WCF reject the contract when the
    ''' service or client is built.
    ''' </summary>
    <OperationContractAttribute(Action:="RetrieveInformation", ReplyAction:="")>  _
    <FaultContractAttribute(GetType(BIASFaultDetail), Action:="RetrieveInformation", Name:="BIASFault")>  _
    Function RetrieveInformation(ByVal RetrieveInformationRequest As RetrieveInformationRequest) As <MessageParameterAttribute(Name:="RetrieveInformationResponsePackage")> RetrieveInformationResponsePackage
    
    ''' <summary>
    ''' Verify closes the contract; a new operation added after it needs its own unique Action, a
    ''' fault contract if it can fail, and a MessageParameter name, or its wire format will differ
    ''' from the others.
    ''' </summary>
    <OperationContractAttribute(Action:="Verify", ReplyAction:="")>  _
    <FaultContractAttribute(GetType(BIASFaultDetail), Action:="Verify", Name:="BIASFault")>  _
    Function Verify(ByVal VerifyRequest As VerifyRequest) As <MessageParameterAttribute(Name:="VerifyResponsePackage")> VerifyResponsePackage
    
End Interface
