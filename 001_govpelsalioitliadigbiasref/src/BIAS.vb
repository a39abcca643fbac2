' Declares the serialization contracts for the messages and value types of the BIAS namespace
' named in each attribute, so that the DataContractSerializer can map them to and from XML. The
' response packages add their result members on top of ResponseTemplate or
' AggregateResponseTemplate, and the serializer writes those base members before the derived ones.
' The other types are nested values such as candidates, quality and fusion results, and the list
' wrappers around them. The attributes on each member set its XML element order, whether the
' element must be present, and whether a default value is written. KnownType lists on the result
' base classes let a derived result be read back where only the base type is declared.
Imports System.Runtime.Serialization

''' <summary>
''' DebuggerStepThrough makes the debugger step over these accessors, and the DataContract Name and
''' Namespace fix the XML element identity. Renaming the class leaves the wire format unchanged, but
''' editing either attribute value changes it.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="ListBiometricDataResponsePackage", [Namespace]:="http://docs.oasis-open.org/bias/ns/bias-1.0/")>  _
Public Class ListBiometricDataResponsePackage
    Inherits ResponseTemplate

    ''' <summary>
    ''' Backing store for Identity. It holds Nothing until it is set or filled by deserialization.
    ''' </summary>
    Private IdentityField As BIASIdentity

    ''' <summary>
    ''' IsRequired combined with EmitDefaultValue:=false makes Nothing invalid in both directions.
    ''' Serializing with Identity left as Nothing throws a SerializationException rather than
    ''' omitting the element, and reading XML that lacks the element also throws.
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
''' Carries only a Boolean verdict on top of the ResponseTemplate members. It has no score, unlike
''' the verify packages further down.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="PerformFusionResponsePackage", [Namespace]:="http://docs.oasis-open.org/bias/ns/bias-1.0/")>  _
Public Class PerformFusionResponsePackage
    Inherits ResponseTemplate

    Private MatchField As Boolean

    ''' <summary>
    ''' EmitDefaultValue keeps its default of True here, so False is written as an explicit element
    ''' and does not count as missing. A reply without a Match element fails deserialization because
    ''' of IsRequired.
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
''' The capability reply wraps one CapabilityListType, the collection declared at the end of this
''' file.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="QueryCapabilitiesResponsePackage", [Namespace]:="http://docs.oasis-open.org/bias/ns/bias-1.0/")>  _
Public Class QueryCapabilitiesResponsePackage
    Inherits ResponseTemplate

    Private CapabilityListField As CapabilityListType

    ''' <summary>
    ''' Required and never emitted as a default, so a reply must carry a list object. An empty
    ''' CapabilityListType is not Nothing, so it serializes as an empty element and passes the
    ''' check, while Nothing throws.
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
''' Has the same shape and the same required Identity rule as ListBiometricDataResponsePackage. Only
''' the contract name differs, and that name is what tells the two messages apart in XML.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="RetrieveBiographicInformationResponsePackage", [Namespace]:="http://docs.oasis-open.org/bias/ns/bias-1.0/")>  _
Public Class RetrieveBiographicInformationResponsePackage
    Inherits ResponseTemplate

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
''' Another Identity-only reply with the same required, non-defaultable member. Keep it in step with
''' the biographic variant above if the member attributes change.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="RetrieveBiometricInformationResponsePackage", [Namespace]:="http://docs.oasis-open.org/bias/ns/bias-1.0/")>  _
Public Class RetrieveBiometricInformationResponsePackage
    Inherits ResponseTemplate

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
''' Unlike the retrieve replies, Identity is optional here.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="SetBiographicDataResponsePackage", [Namespace]:="http://docs.oasis-open.org/bias/ns/bias-1.0/")>  _
Public Class SetBiographicDataResponsePackage
    Inherits ResponseTemplate

    Private IdentityField As BIASIdentity

    ''' <summary>
    ''' Without IsRequired, Nothing is simply left out on write, and a missing element reads back as
    ''' Nothing. Callers must check for Nothing before use.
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
''' Uses the same optional Identity rule as SetBiographicDataResponsePackage. A reply with no
''' Identity element is valid.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="SetBiometricDataResponsePackage", [Namespace]:="http://docs.oasis-open.org/bias/ns/bias-1.0/")>  _
Public Class SetBiometricDataResponsePackage
    Inherits ResponseTemplate

    Private IdentityField As BIASIdentity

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

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="TransformBiometricDataResponsePackage", [Namespace]:="http://docs.oasis-open.org/bias/ns/bias-1.0/")>  _
Public Class TransformBiometricDataResponsePackage
    Inherits ResponseTemplate

    Private OutputBIRField As CBEFF_BIR_Type

    ''' <summary>
    ''' OutputBIR is optional. Nothing omits the element, and an absent element leaves the property
    ''' as Nothing after reading.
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
''' Adds no members, so its XML content is exactly what ResponseTemplate serializes. The separate
''' contract name is what distinguishes it on the wire.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="UpdateBiographicDataResponsePackage", [Namespace]:="http://docs.oasis-open.org/bias/ns/bias-1.0/")>  _
Public Class UpdateBiographicDataResponsePackage
    Inherits ResponseTemplate
End Class

''' <summary>
''' Another empty package whose content is only the ResponseTemplate members under its own contract
''' name.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="UpdateBiometricDataResponsePackage", [Namespace]:="http://docs.oasis-open.org/bias/ns/bias-1.0/")>  _
Public Class UpdateBiometricDataResponsePackage
    Inherits ResponseTemplate
End Class

''' <summary>
''' The verify reply carries both a Boolean and a Single. Neither member sets Order, so they are
''' written alphabetically after the base members: Match and then Score.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="VerifySubjectResponsePackage", [Namespace]:="http://docs.oasis-open.org/bias/ns/bias-1.0/")>  _
Public Class VerifySubjectResponsePackage
    Inherits ResponseTemplate

    Private MatchField As Boolean

    Private ScoreField As Single

    ''' <summary>
    ''' Without IsRequired, a missing Match element is accepted and the property keeps its initial
    ''' False. A reader therefore cannot tell an absent value from a real non-match.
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
    ''' Score has the default emit setting, so 0.0 is still written. On read, an absent element
    ''' leaves 0.0 in place, which also looks like a genuine zero score.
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
''' Adds nothing to AggregateResponseTemplate, so its content comes from that base and only the
''' contract name is specific to it.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="EnrollResponsePackage", [Namespace]:="http://docs.oasis-open.org/bias/ns/bias-1.0/")>  _
Public Class EnrollResponsePackage
    Inherits AggregateResponseTemplate
End Class

''' <summary>
''' Same empty pattern over AggregateResponseTemplate as EnrollResponsePackage.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="GetEnrollResultsResponsePackage", [Namespace]:="http://docs.oasis-open.org/bias/ns/bias-1.0/")>  _
Public Class GetEnrollResultsResponsePackage
    Inherits AggregateResponseTemplate
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="GetIdentifyResultsResponsePackage", [Namespace]:="http://docs.oasis-open.org/bias/ns/bias-1.0/")>  _
Public Class GetIdentifyResultsResponsePackage
    Inherits AggregateResponseTemplate
End Class

''' <summary>
''' Has the same Match and Score members and the same optional, always-emitted rules as
''' VerifySubjectResponsePackage. Its base is AggregateResponseTemplate, so the preceding base
''' elements differ.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="GetVerifyResultsResponsePackage", [Namespace]:="http://docs.oasis-open.org/bias/ns/bias-1.0/")>  _
Public Class GetVerifyResultsResponsePackage
    Inherits AggregateResponseTemplate

    Private MatchField As Boolean

    Private ScoreField As Single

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
''' Empty AggregateResponseTemplate package, distinguished only by its contract name.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="IdentifyResponsePackage", [Namespace]:="http://docs.oasis-open.org/bias/ns/bias-1.0/")>  _
Public Class IdentifyResponsePackage
    Inherits AggregateResponseTemplate
End Class

''' <summary>
''' Empty AggregateResponseTemplate package, distinguished only by its contract name.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="RetrieveInformationResponsePackage", [Namespace]:="http://docs.oasis-open.org/bias/ns/bias-1.0/")>  _
Public Class RetrieveInformationResponsePackage
    Inherits AggregateResponseTemplate
End Class

''' <summary>
''' Duplicates the Match and Score pair of GetVerifyResultsResponsePackage. A change to one verify
''' variant's member attributes has no effect on the others.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="VerifyResponsePackage", [Namespace]:="http://docs.oasis-open.org/bias/ns/bias-1.0/")>  _
Public Class VerifyResponsePackage
    Inherits AggregateResponseTemplate

    Private MatchField As Boolean

    Private ScoreField As Single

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
''' Element order is set by the Order values. QualityScore has none, so it goes first, followed by
''' Order 1, 2 and 3: QualityScore, AlgorithmVendor, AlgorithmVendorProductID, AlgorithmVersion.
''' Reordering these attributes changes the expected XML sequence.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="QualityData", [Namespace]:="http://docs.oasis-open.org/bias/ns/bias-1.0/")>  _
Public Class QualityData
    Implements System.Runtime.Serialization.IExtensibleDataObject

    ''' <summary>
    ''' Filled by the serializer with any elements this contract does not define. Writing the object
    ''' again puts them back, so unknown data survives a read and write round trip.
    ''' </summary>
    Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject

    Private QualityScoreField As Long

    Private AlgorithmVendorField As String

    Private AlgorithmVendorProductIDField As String

    Private AlgorithmVersionField As String

    ''' <summary>
    ''' Part of IExtensibleDataObject. Application code normally leaves it alone; clearing it drops
    ''' the preserved unknown elements.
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
    ''' This member has no attribute options, so 0 is written and a missing element reads as 0.
    ''' </summary>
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
    ''' Required and non-defaultable, so Nothing throws on serialize. An empty string is not the
    ''' default value and is written as an empty element.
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
    ''' Uses the same required rule as AlgorithmVendor and comes second in the sequence.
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
    ''' Optional, so Nothing omits the element. It stays last because Order 3 is the highest value
    ''' in this type.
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

''' <summary>
''' Both members lack an Order, so they are written alphabetically: Classification and then
''' ClassificationAlgorithmType. Both are required, so neither may be Nothing when serialized.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="ClassificationData", [Namespace]:="http://docs.oasis-open.org/bias/ns/bias-1.0/")>  _
Public Class ClassificationData
    Implements System.Runtime.Serialization.IExtensibleDataObject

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

    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true, EmitDefaultValue:=false)>  _
    Public Property Classification() As String
        Get
            Return Me.ClassificationField
        End Get
        Set
            Me.ClassificationField = value
        End Set
    End Property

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

''' <summary>
''' The two members are ordered TokenValue (no Order) and then Expiration (Order 1). Expiration is
''' kept as a plain String; no date parsing or check happens in this type.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="TokenType", [Namespace]:="http://docs.oasis-open.org/bias/ns/bias-1.0/")>  _
Public Class TokenType
    Implements System.Runtime.Serialization.IExtensibleDataObject

    Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject

    ''' <summary>
    ''' Raw token text. It is required on the wire, so it must be non-Nothing before any send.
    ''' </summary>
    Private TokenValueField As String

    Private ExpirationField As String

    Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
        Get
            Return Me.extensionDataField
        End Get
        Set
            Me.extensionDataField = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true, EmitDefaultValue:=false)>  _
    Public Property TokenValue() As String
        Get
            Return Me.TokenValueField
        End Get
        Set
            Me.TokenValueField = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true, EmitDefaultValue:=false, Order:=1)>  _
    Public Property Expiration() As String
        Get
            Return Me.ExpirationField
        End Get
        Set
            Me.ExpirationField = value
        End Set
    End Property
End Class

''' <summary>
''' A collection contract, so the list becomes one CandidateListType element with one Candidate
''' child per entry, in List index order. For example, three entries produce three Candidate
''' children, and an empty list produces a bare element.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.Runtime.Serialization.CollectionDataContractAttribute(Name:="CandidateListType", [Namespace]:="http://docs.oasis-open.org/bias/ns/bias-1.0/", ItemName:="Candidate")>  _
Public Class CandidateListType
    Inherits System.Collections.Generic.List(Of CandidateType)
End Class

''' <summary>
''' The sequence is Score (no Order), then Rank, BiographicData and BIRList for Orders 1 to 3. Rank
''' and BIRList are required, and BIRList must also be non-Nothing.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="CandidateType", [Namespace]:="http://docs.oasis-open.org/bias/ns/bias-1.0/")>  _
Public Class CandidateType
    Implements System.Runtime.Serialization.IExtensibleDataObject

    Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject

    Private ScoreField As Single

    Private RankField As Long

    Private BiographicDataField As BiographicDataType

    Private BIRListField As CBEFF_BIR_ListType

    Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
        Get
            Return Me.extensionDataField
        End Get
        Set
            Me.extensionDataField = value
        End Set
    End Property

    ''' <summary>
    ''' Optional and always emitted. An absent Score reads as 0.0, the same as a real zero score.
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

    ''' <summary>
    ''' Rank is required, but because EmitDefaultValue keeps its default, a rank of 0 is written as
    ''' 0 and is accepted.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true, Order:=1)>  _
    Public Property Rank() As Long
        Get
            Return Me.RankField
        End Get
        Set
            Me.RankField = value
        End Set
    End Property

    ''' <summary>
    ''' The only optional reference member here. Nothing omits the element, and readers must expect
    ''' Nothing.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=2)>  _
    Public Property BiographicData() As BiographicDataType
        Get
            Return Me.BiographicDataField
        End Get
        Set
            Me.BiographicDataField = value
        End Set
    End Property

    ''' <summary>
    ''' Serializing a candidate whose BIRList is Nothing throws because of the required,
    ''' non-defaultable combination.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true, EmitDefaultValue:=false, Order:=3)>  _
    Public Property BIRList() As CBEFF_BIR_ListType
        Get
            Return Me.BIRListField
        End Get
        Set
            Me.BIRListField = value
        End Set
    End Property
End Class

''' <summary>
''' Acts as the polymorphic base for identify results and declares no data members itself. The two
''' KnownType entries let the serializer read an element typed as CandidateListResultType or
''' TokenResultType where this base is declared. Any new derived result needs its own KnownType
''' entry here, or reading it fails.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.Runtime.Serialization.KnownTypeAttribute(GetType(TokenResultType)),  _
 System.Runtime.Serialization.KnownTypeAttribute(GetType(CandidateListResultType)),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="IdentifySubjectResultType", [Namespace]:="http://docs.oasis-open.org/bias/ns/bias-1.0/")>  _
Public Class IdentifySubjectResultType
    Implements System.Runtime.Serialization.IExtensibleDataObject

    ''' <summary>
    ''' Also inherited by both derived result types, so unknown elements inside either are kept for
    ''' round trips.
    ''' </summary>
    Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject

    Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
        Get
            Return Me.extensionDataField
        End Get
        Set
            Me.extensionDataField = value
        End Set
    End Property
End Class

''' <summary>
''' Inherits ExtensionData from the base, and its single required member follows the base content.
''' Nothing throws on serialize.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="CandidateListResultType", [Namespace]:="http://docs.oasis-open.org/bias/ns/bias-1.0/")>  _
Public Class CandidateListResultType
    Inherits IdentifySubjectResultType

    Private CandidateListField As CandidateListType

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
''' The token variant of the identify result, holding one required TokenType. Nothing throws on
''' serialize.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="TokenResultType", [Namespace]:="http://docs.oasis-open.org/bias/ns/bias-1.0/")>  _
Public Class TokenResultType
    Inherits IdentifySubjectResultType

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
''' Members are written alphabetically because neither sets Order: BiometricTypeFilters and then
''' IncludeBiometricSubtype.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="ListFilterType", [Namespace]:="http://docs.oasis-open.org/bias/ns/bias-1.0/")>  _
Public Class ListFilterType
    Implements System.Runtime.Serialization.IExtensibleDataObject

    Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject

    Private BiometricTypeFiltersField As ListFilterType.BiometricTypeFiltersType

    Private IncludeBiometricSubtypeField As Boolean

    Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
        Get
            Return Me.extensionDataField
        End Get
        Set
            Me.extensionDataField = value
        End Set
    End Property

    ''' <summary>
    ''' Required and non-defaultable, so the filter list object must exist. An empty
    ''' BiometricTypeFiltersType is allowed and is written as an empty element.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true, EmitDefaultValue:=false)>  _
    Public Property BiometricTypeFilters() As ListFilterType.BiometricTypeFiltersType
        Get
            Return Me.BiometricTypeFiltersField
        End Get
        Set
            Me.BiometricTypeFiltersField = value
        End Set
    End Property

    ''' <summary>
    ''' Required but still emitted when False, so False is sent explicitly. A request without this
    ''' element fails deserialization.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
    Public Property IncludeBiometricSubtype() As Boolean
        Get
            Return Me.IncludeBiometricSubtypeField
        End Get
        Set
            Me.IncludeBiometricSubtypeField = value
        End Set
    End Property

    ''' <summary>
    ''' A nested collection whose contract name includes the outer type name with a dot, exactly as
    ''' written. Each MultipleTypesType entry becomes a BiometricTypeFilter child.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.CollectionDataContractAttribute(Name:="ListFilterType.BiometricTypeFiltersType", [Namespace]:="http://docs.oasis-open.org/bias/ns/bias-1.0/", ItemName:="BiometricTypeFilter")>  _
    Public Class BiometricTypeFiltersType
        Inherits System.Collections.Generic.List(Of MultipleTypesType)
    End Class
End Class

''' <summary>
''' Each FusionInformationType entry becomes one FusionElement child, written in list order.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.Runtime.Serialization.CollectionDataContractAttribute(Name:="FusionInformationListType", [Namespace]:="http://docs.oasis-open.org/bias/ns/bias-1.0/", ItemName:="FusionElement")>  _
Public Class FusionInformationListType
    Inherits System.Collections.Generic.List(Of FusionInformationType)
End Class

''' <summary>
''' The sequence runs BiometricType (no Order), then BiometricSubType, AlgorithmOwner, AlgorithmType
''' and FusionResult for Orders 1 to 4. BiometricSubType is the only optional member.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="FusionInformationType", [Namespace]:="http://docs.oasis-open.org/bias/ns/bias-1.0/")>  _
Public Class FusionInformationType
    Implements System.Runtime.Serialization.IExtensibleDataObject

    Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject

    Private BiometricTypeField As MultipleTypesType

    Private BiometricSubTypeField As SubtypeType

    Private AlgorithmOwnerField As String

    Private AlgorithmTypeField As String

    Private FusionResultField As FusionResult

    Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
        Get
            Return Me.extensionDataField
        End Get
        Set
            Me.extensionDataField = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true, EmitDefaultValue:=false)>  _
    Public Property BiometricType() As MultipleTypesType
        Get
            Return Me.BiometricTypeField
        End Get
        Set
            Me.BiometricTypeField = value
        End Set
    End Property

    ''' <summary>
    ''' Because of EmitDefaultValue:=false, the element is left out when the value equals its type's
    ''' default, and missing input leaves that default in place.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
    Public Property BiometricSubType() As SubtypeType
        Get
            Return Me.BiometricSubTypeField
        End Get
        Set
            Me.BiometricSubTypeField = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true, EmitDefaultValue:=false, Order:=2)>  _
    Public Property AlgorithmOwner() As String
        Get
            Return Me.AlgorithmOwnerField
        End Get
        Set
            Me.AlgorithmOwnerField = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true, EmitDefaultValue:=false, Order:=3)>  _
    Public Property AlgorithmType() As String
        Get
            Return Me.AlgorithmTypeField
        End Get
        Set
            Me.AlgorithmTypeField = value
        End Set
    End Property

    ''' <summary>
    ''' Declared as the FusionResult base. The actual object may be a FusionScore or a
    ''' FusionDecision, which the serializer marks with its derived contract name through the
    ''' KnownType list on FusionResult.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true, EmitDefaultValue:=false, Order:=4)>  _
    Public Property FusionResult() As FusionResult
        Get
            Return Me.FusionResultField
        End Get
        Set
            Me.FusionResultField = value
        End Set
    End Property
End Class

''' <summary>
''' Has no members of its own and serves only as the declared type for fusion outcomes. Removing
''' either KnownType entry would make that derived result unreadable where FusionResult is declared.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.Runtime.Serialization.KnownTypeAttribute(GetType(FusionScore)),  _
 System.Runtime.Serialization.KnownTypeAttribute(GetType(FusionDecision)),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="FusionResult", [Namespace]:="http://docs.oasis-open.org/bias/ns/bias-1.0/")>  _
Public Class FusionResult
    Implements System.Runtime.Serialization.IExtensibleDataObject

    Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject

    Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
        Get
            Return Me.extensionDataField
        End Get
        Set
            Me.extensionDataField = value
        End Set
    End Property
End Class

''' <summary>
''' A numeric fusion outcome. Its Score is required and is written even when it is 0.0.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="FusionScore", [Namespace]:="http://docs.oasis-open.org/bias/ns/bias-1.0/")>  _
Public Class FusionScore
    Inherits FusionResult

    Private ScoreField As Single

    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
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
''' A textual fusion outcome. Its Decision is required and non-defaultable, so Nothing throws on
''' serialize while an empty string is written.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="FusionDecision", [Namespace]:="http://docs.oasis-open.org/bias/ns/bias-1.0/")>  _
Public Class FusionDecision
    Inherits FusionResult

    Private DecisionField As String

    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true, EmitDefaultValue:=false)>  _
    Public Property Decision() As String
        Get
            Return Me.DecisionField
        End Get
        Set
            Me.DecisionField = value
        End Set
    End Property
End Class

''' <summary>
''' Each CapabilityType entry is written as a Capability child in list order. This is the list
''' carried by QueryCapabilitiesResponsePackage.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.Runtime.Serialization.CollectionDataContractAttribute(Name:="CapabilityListType", [Namespace]:="http://docs.oasis-open.org/bias/ns/bias-1.0/", ItemName:="Capability")>  _
Public Class CapabilityListType
    Inherits System.Collections.Generic.List(Of CapabilityType)
End Class
