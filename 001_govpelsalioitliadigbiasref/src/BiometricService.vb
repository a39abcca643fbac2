' Defines the data contracts for a service's response messages, which DataContractSerializer reads
' and writes as XML under one shared namespace. Every response package derives from
' ResponseTemplate, which carries a required ResponseStatus. Packages that return aggregated data
' derive instead from AggregateResponseTemplate, which adds an optional ReturnData. KnownType
' attributes on those two bases let the serializer accept or produce any registered subclass
' wherever the base type is declared, so a new package class must also be added to those lists.
' Each contract stores unrecognized XML in ExtensionData, so unknown elements survive a
' read-then-write round trip.
Imports System
Imports System.CodeDom.Compiler
Imports System.Runtime.Serialization
Imports System.Xml.Serialization


''' <summary>
''' Root of the response hierarchy. DataContractSerializer resolves a derived type from the xsi:type
''' it writes only when that type is known. Each KnownType here therefore names a class that may
''' appear where a ResponseTemplate is declared; the list covers every package in this file,
''' including those under AggregateResponseTemplate. Leaving a new subclass off this list makes
''' serializing or reading it through a ResponseTemplate-typed member fail with a
''' SerializationException. The explicit contract Name keeps the XML type name fixed even if the
''' class is renamed.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.Runtime.Serialization.KnownTypeAttribute(GetType(DeleteBiometricDataResponsePackage)),  _
 System.Runtime.Serialization.KnownTypeAttribute(GetType(CreateSubjectResponsePackage)),  _
 System.Runtime.Serialization.KnownTypeAttribute(GetType(ClassifyBiometricDataResponsePackage)),  _
 System.Runtime.Serialization.KnownTypeAttribute(GetType(RetrieveBiographicInformationResponsePackage)),  _
 System.Runtime.Serialization.KnownTypeAttribute(GetType(RetrieveInformationResponsePackage)),  _
 System.Runtime.Serialization.KnownTypeAttribute(GetType(IdentifyResponsePackage)),  _
 System.Runtime.Serialization.KnownTypeAttribute(GetType(GetVerifyResultsResponsePackage)),  _
 System.Runtime.Serialization.KnownTypeAttribute(GetType(GetIdentifyResultsResponsePackage)),  _
 System.Runtime.Serialization.KnownTypeAttribute(GetType(GetEnrollResultsResponsePackage)),  _
 System.Runtime.Serialization.KnownTypeAttribute(GetType(EnrollResponsePackage)),  _
 System.Runtime.Serialization.KnownTypeAttribute(GetType(VerifySubjectResponsePackage)),  _
 System.Runtime.Serialization.KnownTypeAttribute(GetType(UpdateBiometricDataResponsePackage)),  _
 System.Runtime.Serialization.KnownTypeAttribute(GetType(UpdateBiographicDataResponsePackage)),  _
 System.Runtime.Serialization.KnownTypeAttribute(GetType(TransformBiometricDataResponsePackage)),  _
 System.Runtime.Serialization.KnownTypeAttribute(GetType(SetBiometricDataResponsePackage)),  _
 System.Runtime.Serialization.KnownTypeAttribute(GetType(SetBiographicDataResponsePackage)),  _
 System.Runtime.Serialization.KnownTypeAttribute(GetType(RetrieveBiometricInformationResponsePackage)),  _
 System.Runtime.Serialization.KnownTypeAttribute(GetType(VerifyResponsePackage)),  _
 System.Runtime.Serialization.KnownTypeAttribute(GetType(QueryCapabilitiesResponsePackage)),  _
 System.Runtime.Serialization.KnownTypeAttribute(GetType(PerformFusionResponsePackage)),  _
 System.Runtime.Serialization.KnownTypeAttribute(GetType(ListBiometricDataResponsePackage)),  _
 System.Runtime.Serialization.KnownTypeAttribute(GetType(ListBiographicDataResponsePackage)),  _
 System.Runtime.Serialization.KnownTypeAttribute(GetType(IdentifySubjectResponsePackage)),  _
 System.Runtime.Serialization.KnownTypeAttribute(GetType(GetIdentifySubjectResultsResponsePackage)),  _
 System.Runtime.Serialization.KnownTypeAttribute(GetType(DeleteSubjectFromGalleryResponsePackage)),  _
 System.Runtime.Serialization.KnownTypeAttribute(GetType(DeleteSubjectResponsePackage)),  _
 System.Runtime.Serialization.KnownTypeAttribute(GetType(DeleteBiographicDataResponsePackage)),  _
 System.Runtime.Serialization.KnownTypeAttribute(GetType(CheckQualityResponsePackage)),  _
 System.Runtime.Serialization.KnownTypeAttribute(GetType(AddSubjectToGalleryResponsePackage)),  _
 System.Runtime.Serialization.KnownTypeAttribute(GetType(AggregateResponseTemplate)),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="ResponseTemplate", [Namespace]:="http://docs.oasis-open.org/bias/ns/bias-1.0/"),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0")>  _
Public Class ResponseTemplate
    Inherits Object
    Implements System.Runtime.Serialization.IExtensibleDataObject
    
    ''' <summary>
    ''' Holds elements that the serializer read but could not map to any member of this contract,
    ''' and writes them back out on serialization. Copying a response field by field into a new
    ''' instance without this value drops those elements.
    ''' </summary>
    Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
    
    ''' <summary>
    ''' Starts as Nothing in a new instance; it must be assigned before serialization, because the
    ''' member below is both required and suppressed when it holds its default value.
    ''' </summary>
    Private ResponseStatusField As ResponseStatus
    
    ''' <summary>
    ''' Implements IExtensibleDataObject. The serializer sets this while reading and reads it while
    ''' writing. DebuggerStepThrough on the class makes the debugger step over this and the other
    ''' accessors.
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
    ''' Combining IsRequired with EmitDefaultValue False means a Nothing status is never silently
    ''' omitted: DataContractSerializer throws when writing it, and reading a message that lacks the
    ''' element also throws. As a base-class member it is written before any member of a derived
    ''' package. For example, CheckQualityResponsePackage produces ResponseStatus first and
    ''' QualityInfo second.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true, EmitDefaultValue:=false)>  _
    Public Property ResponseStatus() As ResponseStatus
        Get
            Return Me.ResponseStatusField
        End Get
        Set
            Me.ResponseStatusField = value
        End Set
    End Property
End Class

''' <summary>
''' Outcome of an operation, shared by every package through ResponseTemplate.ResponseStatus.
''' Members without an Order value are serialized before ordered ones, so Return always precedes
''' Message (Order 1) in the XML.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="ResponseStatus", [Namespace]:="http://docs.oasis-open.org/bias/ns/bias-1.0/")>  _
Public Class ResponseStatus
    Inherits Object
    Implements System.Runtime.Serialization.IExtensibleDataObject
    
    ''' <summary>
    ''' Same round-trip store as in ResponseTemplate; unknown child elements of the status are kept
    ''' here rather than discarded.
    ''' </summary>
    Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
    
    ''' <summary>
    ''' Numeric result code held as an unsigned 64-bit value. A new instance holds 0, and that 0 is
    ''' still written, because value-type members emit their default unless EmitDefaultValue is
    ''' False.
    ''' </summary>
    Private ReturnField As ULong
    
    Private MessageField As String
    
    Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
        Get
            Return Me.extensionDataField
        End Get
        Set
            Me.extensionDataField = value
        End Set
    End Property
    
    ''' <summary>
    ''' The brackets escape the Visual Basic keyword, so both the property and its XML element are
    ''' named Return. Because it is required, reading a status without a Return element fails
    ''' deserialization, while writing always emits it.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
    Public Property [Return]() As ULong
        Get
            Return Me.ReturnField
        End Get
        Set
            Me.ReturnField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Optional text. Nothing is left out of the output, and an absent element reads back as
    ''' Nothing, so callers must allow for a missing message.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
    Public Property Message() As String
        Get
            Return Me.MessageField
        End Get
        Set
            Me.MessageField = value
        End Set
    End Property
End Class

''' <summary>
''' Intermediate base for packages that return aggregated data through ReturnData. Its KnownType
''' list names each of its subclasses in this file, so a member declared as
''' AggregateResponseTemplate can carry any of them. The same classes are also registered on
''' ResponseTemplate, for members declared with that wider type.
''' </summary>
<System.Runtime.Serialization.KnownTypeAttribute(GetType(EnrollResponsePackage)),  _
 System.Runtime.Serialization.KnownTypeAttribute(GetType(VerifyResponsePackage)),  _
 System.Runtime.Serialization.KnownTypeAttribute(GetType(RetrieveInformationResponsePackage)),  _
 System.Runtime.Serialization.KnownTypeAttribute(GetType(IdentifyResponsePackage)),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="AggregateResponseTemplate", [Namespace]:="http://docs.oasis-open.org/bias/ns/bias-1.0/"),  _
 System.Runtime.Serialization.KnownTypeAttribute(GetType(GetVerifyResultsResponsePackage)),  _
 System.Runtime.Serialization.KnownTypeAttribute(GetType(GetEnrollResultsResponsePackage)),  _
 System.Runtime.Serialization.KnownTypeAttribute(GetType(GetIdentifyResultsResponsePackage)),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public Class AggregateResponseTemplate
    Inherits ResponseTemplate
    
    ''' <summary>
    ''' Optional; stays Nothing when there is nothing to return, and is then omitted from the XML
    ''' rather than written as an empty element.
    ''' </summary>
    Private ReturnDataField As InformationType
    
    ''' <summary>
    ''' Serialized after the inherited ResponseStatus, since base-class members always come first in
    ''' data contract ordering. Reading a package without this element leaves it Nothing instead of
    ''' failing.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false)>  _
    Public Property ReturnData() As InformationType
        Get
            Return Me.ReturnDataField
        End Get
        Set
            Me.ReturnDataField = value
        End Set
    End Property
End Class

''' <summary>
''' Adds no members, so callers read success or failure entirely from the inherited ResponseStatus
''' Return and Message values.
''' </summary>
<System.Runtime.Serialization.DataContractAttribute(Name:="AddSubjectToGalleryResponsePackage", [Namespace]:="http://docs.oasis-open.org/bias/ns/bias-1.0/"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0")>  _
Public Class AddSubjectToGalleryResponsePackage
    Inherits ResponseTemplate
End Class

''' <summary>
''' Quality-check result; its XML holds the inherited ResponseStatus followed by QualityInfo.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="CheckQualityResponsePackage", [Namespace]:="http://docs.oasis-open.org/bias/ns/bias-1.0/"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public Class CheckQualityResponsePackage
    Inherits ResponseTemplate
    
    ''' <summary>
    ''' Must hold a QualityData instance whenever the package is serialized; see the attribute
    ''' below.
    ''' </summary>
    Private QualityInfoField As QualityData
    
    ''' <summary>
    ''' Required and not emitted when Nothing, so serializing this package with no quality data
    ''' throws. A QualityData object must be assigned even when the status reports a failure.
    ''' Reading a message without QualityInfo also throws.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true, EmitDefaultValue:=false)>  _
    Public Property QualityInfo() As QualityData
        Get
            Return Me.QualityInfoField
        End Get
        Set
            Me.QualityInfoField = value
        End Set
    End Property
End Class

''' <summary>
''' Classification result; its XML holds ResponseStatus followed by ClassificationData.
''' </summary>
<System.Runtime.Serialization.DataContractAttribute(Name:="ClassifyBiometricDataResponsePackage", [Namespace]:="http://docs.oasis-open.org/bias/ns/bias-1.0/"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0")>  _
Public Class ClassifyBiometricDataResponsePackage
    Inherits ResponseTemplate
    
    Private ClassificationDataField As ClassificationData
    
    ''' <summary>
    ''' Same required-and-non-null rule as QualityInfo: a Nothing value makes serialization throw,
    ''' and a missing element makes deserialization throw.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true, EmitDefaultValue:=false)>  _
    Public Property ClassificationData() As ClassificationData
        Get
            Return Me.ClassificationDataField
        End Get
        Set
            Me.ClassificationDataField = value
        End Set
    End Property
End Class

''' <summary>
''' Returns the identity produced by the operation alongside the status.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="CreateSubjectResponsePackage", [Namespace]:="http://docs.oasis-open.org/bias/ns/bias-1.0/")>  _
Public Class CreateSubjectResponsePackage
    Inherits ResponseTemplate
    
    Private IdentityField As BIASIdentity
    
    ''' <summary>
    ''' Required and not emitted when Nothing, so a response built without an Identity cannot be
    ''' serialized, and one read without it is rejected.
    ''' </summary>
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
''' Status-only package: the XML contains nothing but ResponseStatus and any extension data.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="DeleteBiographicDataResponsePackage", [Namespace]:="http://docs.oasis-open.org/bias/ns/bias-1.0/")>  _
Public Class DeleteBiographicDataResponsePackage
    Inherits ResponseTemplate
End Class

''' <summary>
''' Status-only, like DeleteBiographicDataResponsePackage; only the contract name differs, and that
''' name is what distinguishes the two on the wire.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="DeleteBiometricDataResponsePackage", [Namespace]:="http://docs.oasis-open.org/bias/ns/bias-1.0/")>  _
Public Class DeleteBiometricDataResponsePackage
    Inherits ResponseTemplate
End Class

''' <summary>
''' Status-only package; the explicit Name keeps its XML type name independent of the class name.
''' </summary>
<System.Runtime.Serialization.DataContractAttribute(Name:="DeleteSubjectResponsePackage", [Namespace]:="http://docs.oasis-open.org/bias/ns/bias-1.0/"),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public Class DeleteSubjectResponsePackage
    Inherits ResponseTemplate
End Class

''' <summary>
''' Status-only package, registered on ResponseTemplate like the others so it can travel through a
''' base-typed member.
''' </summary>
<System.Runtime.Serialization.DataContractAttribute(Name:="DeleteSubjectFromGalleryResponsePackage", [Namespace]:="http://docs.oasis-open.org/bias/ns/bias-1.0/"),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public Class DeleteSubjectFromGalleryResponsePackage
    Inherits ResponseTemplate
End Class

''' <summary>
''' Carries a candidate list after the status.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="GetIdentifySubjectResultsResponsePackage", [Namespace]:="http://docs.oasis-open.org/bias/ns/bias-1.0/")>  _
Public Class GetIdentifySubjectResultsResponsePackage
    Inherits ResponseTemplate
    
    Private CandidateListField As CandidateListType
    
    ''' <summary>
    ''' Required and never emitted as Nothing, so an instance must hold a CandidateListType,
    ''' possibly an empty one, before serialization. Whether an empty list is acceptable depends on
    ''' that type, which is not defined here.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true, EmitDefaultValue:=false)>  _
    Public Property CandidateList() As CandidateListType
        Get
            Return Me.CandidateListField
        End Get
        Set
            Me.CandidateListField = value
        End Set
    End Property
End Class

''' <summary>
''' Returns an IdentifySubjectResultType after the status.
''' </summary>
<System.Runtime.Serialization.DataContractAttribute(Name:="IdentifySubjectResponsePackage", [Namespace]:="http://docs.oasis-open.org/bias/ns/bias-1.0/"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0")>  _
Public Class IdentifySubjectResponsePackage
    Inherits ResponseTemplate
    
    Private IdentifySubjectResultField As IdentifySubjectResultType
    
    ''' <summary>
    ''' Required with EmitDefaultValue False: both a Nothing value when writing and a missing
    ''' element when reading raise a SerializationException.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true, EmitDefaultValue:=false)>  _
    Public Property IdentifySubjectResult() As IdentifySubjectResultType
        Get
            Return Me.IdentifySubjectResultField
        End Get
        Set
            Me.IdentifySubjectResultField = value
        End Set
    End Property
End Class

''' <summary>
''' Both members are optional. Identity has no Order and is written right after ResponseStatus;
''' EncounterList (Order 1) comes next. Either may read back as Nothing when absent, so callers must
''' check both.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="ListBiographicDataResponsePackage", [Namespace]:="http://docs.oasis-open.org/bias/ns/bias-1.0/"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public Class ListBiographicDataResponsePackage
    Inherits ResponseTemplate
    
    Private IdentityField As BIASIdentity
    
    Private EncounterListField As EncounterListType
    
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false)>  _
    Public Property Identity() As BIASIdentity
        Get
            Return Me.IdentityField
        End Get
        Set
            Me.IdentityField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Order 1 places this element after Identity. Reordering these values changes the element
    ''' sequence that readers expect.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
    Public Property EncounterList() As EncounterListType
        Get
            Return Me.EncounterListField
        End Get
        Set
            Me.EncounterListField = value
        End Set
    End Property
End Class

''' <summary>
''' Unlike the biographic listing, Identity here is required and there is no EncounterList member.
''' </summary>
<System.Runtime.Serialization.DataContractAttribute(Name:="ListBiometricDataResponsePackage", [Namespace]:="http://docs.oasis-open.org/bias/ns/bias-1.0/"),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public Class ListBiometricDataResponsePackage
    Inherits ResponseTemplate
    
    Private IdentityField As BIASIdentity
    
    ''' <summary>
    ''' A Nothing Identity makes serialization throw, and a message lacking it fails to deserialize.
    ''' </summary>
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
''' Reports a single fusion decision after the status.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="PerformFusionResponsePackage", [Namespace]:="http://docs.oasis-open.org/bias/ns/bias-1.0/"),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0")>  _
Public Class PerformFusionResponsePackage
    Inherits ResponseTemplate
    
    Private MatchField As Boolean
    
    ''' <summary>
    ''' Required value type: it is always written, False included, since EmitDefaultValue is left at
    ''' its default. A message without a Match element fails to deserialize rather than reading as
    ''' False.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
    Public Property Match() As Boolean
        Get
            Return Me.MatchField
        End Get
        Set
            Me.MatchField = value
        End Set
    End Property
End Class

''' <summary>
''' Returns the capability list after the status.
''' </summary>
<System.Runtime.Serialization.DataContractAttribute(Name:="QueryCapabilitiesResponsePackage", [Namespace]:="http://docs.oasis-open.org/bias/ns/bias-1.0/"),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public Class QueryCapabilitiesResponsePackage
    Inherits ResponseTemplate
    
    Private CapabilityListField As CapabilityListType
    
    ''' <summary>
    ''' Must be set before writing; a Nothing list with IsRequired and EmitDefaultValue False makes
    ''' the serializer throw.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true, EmitDefaultValue:=false)>  _
    Public Property CapabilityList() As CapabilityListType
        Get
            Return Me.CapabilityListField
        End Get
        Set
            Me.CapabilityListField = value
        End Set
    End Property
End Class

''' <summary>
''' Same shape as RetrieveBiometricInformationResponsePackage; the contract name alone tells them
''' apart in XML.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="RetrieveBiographicInformationResponsePackage", [Namespace]:="http://docs.oasis-open.org/bias/ns/bias-1.0/")>  _
Public Class RetrieveBiographicInformationResponsePackage
    Inherits ResponseTemplate
    
    Private IdentityField As BIASIdentity
    
    ''' <summary>
    ''' Required Identity: a Nothing value when writing, or an absent element when reading, throws.
    ''' </summary>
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
''' Returns the identity after the status; the rules match the biographic retrieval package.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="RetrieveBiometricInformationResponsePackage", [Namespace]:="http://docs.oasis-open.org/bias/ns/bias-1.0/"),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0")>  _
Public Class RetrieveBiometricInformationResponsePackage
    Inherits ResponseTemplate
    
    Private IdentityField As BIASIdentity
    
    ''' <summary>
    ''' Required and not emitted when Nothing, so it must be filled before serialization.
    ''' </summary>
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
''' Identity here is optional, unlike the retrieval packages, so a status-only reply is valid.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="SetBiographicDataResponsePackage", [Namespace]:="http://docs.oasis-open.org/bias/ns/bias-1.0/"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public Class SetBiographicDataResponsePackage
    Inherits ResponseTemplate
    
    Private IdentityField As BIASIdentity
    
    ''' <summary>
    ''' Nothing is omitted from the XML and an absent element reads back as Nothing.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false)>  _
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
''' Same optional-Identity shape as SetBiographicDataResponsePackage.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="SetBiometricDataResponsePackage", [Namespace]:="http://docs.oasis-open.org/bias/ns/bias-1.0/")>  _
Public Class SetBiometricDataResponsePackage
    Inherits ResponseTemplate
    
    Private IdentityField As BIASIdentity
    
    ''' <summary>
    ''' Optional: left out when Nothing and Nothing after reading a message without it.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false)>  _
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
''' Returns an optional transformed record of type CBEFF_BIR_Type after the status.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="TransformBiometricDataResponsePackage", [Namespace]:="http://docs.oasis-open.org/bias/ns/bias-1.0/"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public Class TransformBiometricDataResponsePackage
    Inherits ResponseTemplate
    
    Private OutputBIRField As CBEFF_BIR_Type
    
    ''' <summary>
    ''' Not required, so a failed transform can carry only ResponseStatus; the element is omitted
    ''' when Nothing.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false)>  _
    Public Property OutputBIR() As CBEFF_BIR_Type
        Get
            Return Me.OutputBIRField
        End Get
        Set
            Me.OutputBIRField = value
        End Set
    End Property
End Class

''' <summary>
''' Status-only package, with no members beyond those inherited.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="UpdateBiographicDataResponsePackage", [Namespace]:="http://docs.oasis-open.org/bias/ns/bias-1.0/"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public Class UpdateBiographicDataResponsePackage
    Inherits ResponseTemplate
End Class

''' <summary>
''' Status-only package; the outcome is read from ResponseStatus alone.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="UpdateBiometricDataResponsePackage", [Namespace]:="http://docs.oasis-open.org/bias/ns/bias-1.0/")>  _
Public Class UpdateBiometricDataResponsePackage
    Inherits ResponseTemplate
End Class

''' <summary>
''' Unlike PerformFusionResponsePackage, neither member is required. Both are value types that are
''' always written, but a message missing them still deserializes, with Match False and Score 0.
''' Without Order values they serialize alphabetically: Match, then Score.
''' </summary>
<System.Runtime.Serialization.DataContractAttribute(Name:="VerifySubjectResponsePackage", [Namespace]:="http://docs.oasis-open.org/bias/ns/bias-1.0/"),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public Class VerifySubjectResponsePackage
    Inherits ResponseTemplate
    
    Private MatchField As Boolean
    
    ''' <summary>
    ''' Single-precision score; a new instance holds 0, and that 0 is written.
    ''' </summary>
    Private ScoreField As Single
    
    ''' <summary>
    ''' Not required, so an absent Match element reads as False, which cannot be told apart from an
    ''' explicit False.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property Match() As Boolean
        Get
            Return Me.MatchField
        End Get
        Set
            Me.MatchField = value
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property Score() As Single
        Get
            Return Me.ScoreField
        End Get
        Set
            Me.ScoreField = value
        End Set
    End Property
End Class

''' <summary>
''' Adds nothing to AggregateResponseTemplate; its XML is ResponseStatus followed by an optional
''' ReturnData.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="EnrollResponsePackage", [Namespace]:="http://docs.oasis-open.org/bias/ns/bias-1.0/")>  _
Public Class EnrollResponsePackage
    Inherits AggregateResponseTemplate
End Class

''' <summary>
''' Same aggregate shape as EnrollResponsePackage, distinguished on the wire only by its contract
''' name.
''' </summary>
<System.Runtime.Serialization.DataContractAttribute(Name:="GetEnrollResultsResponsePackage", [Namespace]:="http://docs.oasis-open.org/bias/ns/bias-1.0/"),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public Class GetEnrollResultsResponsePackage
    Inherits AggregateResponseTemplate
End Class

''' <summary>
''' Aggregate package with ResponseStatus and optional ReturnData and no members of its own.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="GetIdentifyResultsResponsePackage", [Namespace]:="http://docs.oasis-open.org/bias/ns/bias-1.0/"),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0")>  _
Public Class GetIdentifyResultsResponsePackage
    Inherits AggregateResponseTemplate
End Class

''' <summary>
''' Aggregate package with a decision and score. Element order traces to base members first, then
''' unordered members alphabetically: ResponseStatus, ReturnData, Match, Score.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="GetVerifyResultsResponsePackage", [Namespace]:="http://docs.oasis-open.org/bias/ns/bias-1.0/")>  _
Public Class GetVerifyResultsResponsePackage
    Inherits AggregateResponseTemplate
    
    Private MatchField As Boolean
    
    Private ScoreField As Single
    
    ''' <summary>
    ''' Optional on read (missing reads as False) but always written, since the value-type default
    ''' is still emitted.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property Match() As Boolean
        Get
            Return Me.MatchField
        End Get
        Set
            Me.MatchField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Always written, 0 included; reading a message without Score leaves 0.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property Score() As Single
        Get
            Return Me.ScoreField
        End Get
        Set
            Me.ScoreField = value
        End Set
    End Property
End Class

''' <summary>
''' Aggregate package carrying only ResponseStatus and an optional ReturnData.
''' </summary>
<System.Runtime.Serialization.DataContractAttribute(Name:="IdentifyResponsePackage", [Namespace]:="http://docs.oasis-open.org/bias/ns/bias-1.0/"),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public Class IdentifyResponsePackage
    Inherits AggregateResponseTemplate
End Class

''' <summary>
''' Aggregate package with no members of its own, registered on both base classes' KnownType lists.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="RetrieveInformationResponsePackage", [Namespace]:="http://docs.oasis-open.org/bias/ns/bias-1.0/")>  _
Public Class RetrieveInformationResponsePackage
    Inherits AggregateResponseTemplate
End Class

''' <summary>
''' Same layout as GetVerifyResultsResponsePackage: ResponseStatus, ReturnData, Match, Score.
''' </summary>
<System.Runtime.Serialization.DataContractAttribute(Name:="VerifyResponsePackage", [Namespace]:="http://docs.oasis-open.org/bias/ns/bias-1.0/"),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public Class VerifyResponsePackage
    Inherits AggregateResponseTemplate
    
    Private MatchField As Boolean
    
    Private ScoreField As Single
    
    ''' <summary>
    ''' Not required: written every time, and read as False when absent.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property Match() As Boolean
        Get
            Return Me.MatchField
        End Get
        Set
            Me.MatchField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Not required: written every time, and read as 0 when absent.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property Score() As Single
        Get
            Return Me.ScoreField
        End Get
        Set
            Me.ScoreField = value
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="QualityData", [Namespace]:="http://docs.oasis-open.org/bias/ns/bias-1.0/")>  _
Partial Public Class QualityData
    Inherits Object
    Implements System.Runtime.Serialization.IExtensibleDataObject
    
    ''' <summary>
    ''' Quality payload of CheckQualityResponsePackage. Elements are written as QualityScore first
    ''' (it has no Order), then AlgorithmVendor, AlgorithmVendorProductID and AlgorithmVersion by
    ''' Order 1 to 3. Changing an Order value changes the sequence that readers expect.
    ''' </summary>
    Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
    
    ''' <summary>
    ''' Not required and a value type, so 0 is written when unset, and an absent element reads back
    ''' as 0.
    ''' </summary>
    Private QualityScoreField As Long
    
    Private AlgorithmVendorField As String
    
    Private AlgorithmVendorProductIDField As String
    
    Private AlgorithmVersionField As String
    
    Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
        Get
            Return Me.extensionDataField
        End Get
        Set
            Me.extensionDataField = value
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property QualityScore() As Long
        Get
            Return Me.QualityScoreField
        End Get
        Set
            Me.QualityScoreField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Required non-null string: a Nothing vendor makes serialization throw, and a missing element
    ''' makes reading throw.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true, EmitDefaultValue:=false, Order:=1)>  _
    Public Property AlgorithmVendor() As String
        Get
            Return Me.AlgorithmVendorField
        End Get
        Set
            Me.AlgorithmVendorField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Same rule as AlgorithmVendor; it must be assigned before the enclosing response is written.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true, EmitDefaultValue:=false, Order:=2)>  _
    Public Property AlgorithmVendorProductID() As String
        Get
            Return Me.AlgorithmVendorProductIDField
        End Get
        Set
            Me.AlgorithmVendorProductIDField = value
        End Set
    End Property
    
    ''' <summary>
    ''' The only optional string here; it is omitted when Nothing and Nothing when absent.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=3)>  _
    Public Property AlgorithmVersion() As String
        Get
            Return Me.AlgorithmVersionField
        End Get
        Set
            Me.AlgorithmVersionField = value
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCode("System.Runtime.Serialization", "3.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="ClassificationData", [Namespace]:="http://docs.oasis-open.org/bias/ns/bias-1.0/")>  _
Partial Public Class ClassificationData
    Inherits Object
    Implements System.Runtime.Serialization.IExtensibleDataObject
    
    ''' <summary>
    ''' Classification payload of ClassifyBiometricDataResponsePackage. Neither member sets Order,
    ''' so they serialize alphabetically: Classification before ClassificationAlgorithmType.
    ''' </summary>
    Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
    
    Private ClassificationField As String
    
    Private ClassificationAlgorithmTypeField As String
    
    Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
        Get
            Return Me.extensionDataField
        End Get
        Set
            Me.extensionDataField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Required and not emitted when Nothing, so serializing with no classification throws.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true, EmitDefaultValue:=false)>  _
    Public Property Classification() As String
        Get
            Return Me.ClassificationField
        End Get
        Set
            Me.ClassificationField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Also required and non-null; both strings must be set before the enclosing response can be
    ''' serialized.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true, EmitDefaultValue:=false)>  _
    Public Property ClassificationAlgorithmType() As String
        Get
            Return Me.ClassificationAlgorithmTypeField
        End Get
        Set
            Me.ClassificationAlgorithmTypeField = value
        End Set
    End Property
End Class
