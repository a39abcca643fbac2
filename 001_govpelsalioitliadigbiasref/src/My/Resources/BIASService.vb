' Declares the client proxy, data contracts and fault codes used to call a remote biometric
' service through WCF, plus the module accessors for the application's resources and settings. A
' caller creates a BIAS_v1Client, builds a request object, and calls the matching client method,
' which sends it over the ClientBase channel and returns the response package. The contract
' classes keep unknown XML elements in ExtensionData, so data this side does not model survives a
' read-then-write round trip. Their DataMember Order and IsRequired settings fix the element order
' and which elements must be present. Polymorphic results depend on KnownType declarations so the
' serializer can restore the concrete subclass named in the XML.
Imports System.Xml.Serialization
Imports System.ServiceModel

Namespace My.Resources
    ''' <summary>
    ''' Module giving lazy, cached access to the assembly's resource table; HideModuleName lets
    ''' callers write My.Resources.Member without naming the module itself.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "4.0.0.0"), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        ''' <summary>
        ''' Cached manager; stays Nothing until ResourceManager is first read, then the same
        ''' instance is returned for the rest of the process.
        ''' </summary>
        Private resourceMan As Global.System.Resources.ResourceManager

        ''' <summary>
        ''' Culture override for resource lookups; remains Nothing unless the Culture setter is
        ''' called, and nothing in this module reads it other than the Culture getter.
        ''' </summary>
        Private resourceCulture As Global.System.Globalization.CultureInfo

        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                ' The manager is built only on the first read; every later read skips this branch
                ' and returns the cached instance.
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    ' The base name "Resources" is resolved inside the assembly that holds this
                    ' module, so an embedded resource under that name must exist or later lookups
                    ' raise MissingManifestResourceException.
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("Resources", GetType(Resources).Assembly)
                    ' The field is assigned only after construction completes, so a failed
                    ' construction leaves it Nothing and the next read tries again.
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property

        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Friend Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set(ByVal value As Global.System.Globalization.CultureInfo)
                ' Stores the value as given with no check; assigning Nothing puts the module back
                ' into its unset state.
                resourceCulture = value
            End Set
        End Property
    End Module
End Namespace

''' <summary>
''' Contract for a token made of a value and an expiration, both plain strings, so no date parsing
''' or range check happens on either side of the wire.
''' </summary>
<System.Runtime.Serialization.DataContractAttribute(Name:="TokenType", [Namespace]:="http://docs.oasis-open.org/bias/ns/bias-1.0/"), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"), _
 System.Diagnostics.DebuggerStepThroughAttribute()> _
Public Class TokenType
    Implements System.Runtime.Serialization.IExtensibleDataObject

    ''' <summary>
    ''' Holds elements from incoming XML that this contract does not declare, so writing the same
    ''' object back reproduces them instead of dropping them.
    ''' </summary>
    Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject

    Private TokenValueField As String

    Private ExpirationField As String

    Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
        Get
            Return Me.extensionDataField
        End Get
        Set(ByVal value As System.Runtime.Serialization.ExtensionDataObject)
            Me.extensionDataField = value
        End Set
    End Property

    ''' <summary>
    ''' With no Order this member is written before Expiration (Order 1). IsRequired with
    ''' EmitDefaultValue False means reading fails when the element is missing and writing throws
    ''' when the value is Nothing, so both strings must be set before the token is sent.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=True, EmitDefaultValue:=False)> _
    Public Property TokenValue() As String
        Get
            Return Me.TokenValueField
        End Get
        Set(ByVal value As String)
            Me.TokenValueField = value
        End Set
    End Property

    ''' <summary>
    ''' Same required, non-default rule as TokenValue: a Nothing expiration cannot be serialized.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=True, EmitDefaultValue:=False, Order:=1)> _
    Public Property Expiration() As String
        Get
            Return Me.ExpirationField
        End Get
        Set(ByVal value As String)
            Me.ExpirationField = value
        End Set
    End Property
End Class

''' <summary>
''' Serializes as a sequence of Candidate elements, one for each list item. It can be empty, and
''' items keep the order they were added in rather than being sorted by Rank or Score.
''' </summary>
<System.Runtime.Serialization.CollectionDataContractAttribute(Name:="CandidateListType", [Namespace]:="http://docs.oasis-open.org/bias/ns/bias-1.0/", ItemName:="Candidate"), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0")> _
Public Class CandidateListType
    Inherits System.Collections.Generic.List(Of CandidateType)
End Class

''' <summary>
''' One match in a candidate list. Elements appear on the wire as Score, Rank, BiographicData,
''' BIRList, following the Order values on the members below.
''' </summary>
<System.Runtime.Serialization.DataContractAttribute(Name:="CandidateType", [Namespace]:="http://docs.oasis-open.org/bias/ns/bias-1.0/"), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"), _
 System.Diagnostics.DebuggerStepThroughAttribute()> _
Public Class CandidateType
    Implements System.Runtime.Serialization.IExtensibleDataObject

    Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject

    ''' <summary>
    ''' A Single, so an unset score reads as 0 rather than as missing.
    ''' </summary>
    Private ScoreField As Single

    ''' <summary>
    ''' A Long with a default of 0; nothing here checks that ranks are unique or start at 1.
    ''' </summary>
    Private RankField As Long

    Private BiographicDataField As BiographicDataType

    Private BIRListField As CBEFF_BIR_ListType

    Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
        Get
            Return Me.extensionDataField
        End Get
        Set(ByVal value As System.Runtime.Serialization.ExtensionDataObject)
            Me.extensionDataField = value
        End Set
    End Property

    ''' <summary>
    ''' Plain DataMember: optional, and with no Order it comes first. EmitDefaultValue defaults to
    ''' true, so a score of 0 is still written.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property Score() As Single
        Get
            Return Me.ScoreField
        End Get
        Set(ByVal value As Single)
            Me.ScoreField = value
        End Set
    End Property

    ''' <summary>
    ''' Required, so an incoming candidate without a Rank element fails to deserialize; an unset
    ''' rank is sent as 0.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=True, Order:=1)> _
    Public Property Rank() As Long
        Get
            Return Me.RankField
        End Get
        Set(ByVal value As Long)
            Me.RankField = value
        End Set
    End Property

    ''' <summary>
    ''' Optional: when Nothing the element is left out, and reading a candidate without it leaves
    ''' this property Nothing.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=False, Order:=2)> _
    Public Property BiographicData() As BiographicDataType
        Get
            Return Me.BiographicDataField
        End Get
        Set(ByVal value As BiographicDataType)
            Me.BiographicDataField = value
        End Set
    End Property

    ''' <summary>
    ''' Required and never emitted as Nothing, so a candidate with no BIR list throws when
    ''' serialized.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=True, EmitDefaultValue:=False, Order:=3)> _
    Public Property BIRList() As CBEFF_BIR_ListType
        Get
            Return Me.BIRListField
        End Get
        Set(ByVal value As CBEFF_BIR_ListType)
            Me.BIRListField = value
        End Set
    End Property
End Class

''' <summary>
''' Base contract with no data of its own. The two KnownType entries let a property typed as this
''' base read an element marked as CandidateListResultType or TokenResultType into that subclass.
''' Any new subclass needs its own KnownType entry here, or reading it fails.
''' </summary>
<System.Runtime.Serialization.KnownTypeAttribute(GetType(CandidateListResultType)), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.Runtime.Serialization.KnownTypeAttribute(GetType(TokenResultType)), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"), _
 System.Runtime.Serialization.DataContractAttribute(Name:="IdentifySubjectResultType", [Namespace]:="http://docs.oasis-open.org/bias/ns/bias-1.0/")> _
Public Class IdentifySubjectResultType
    Implements System.Runtime.Serialization.IExtensibleDataObject

    Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject

    Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
        Get
            Return Me.extensionDataField
        End Get
        Set(ByVal value As System.Runtime.Serialization.ExtensionDataObject)
            Me.extensionDataField = value
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.Runtime.Serialization.DataContractAttribute(Name:="CandidateListResultType", [Namespace]:="http://docs.oasis-open.org/bias/ns/bias-1.0/")> _
Public Class CandidateListResultType
    Inherits IdentifySubjectResultType

    ''' <summary>
    ''' Set by callers or by the serializer; holds Nothing until one of them assigns it.
    ''' </summary>
    Private CandidateListField As CandidateListType

    ''' <summary>
    ''' Required and not emitted as Nothing, so this result form must carry a list, even an empty
    ''' one, before it is written.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=True, EmitDefaultValue:=False)> _
    Public Property CandidateList() As CandidateListType
        Get
            Return Me.CandidateListField
        End Get
        Set(ByVal value As CandidateListType)
            Me.CandidateListField = value
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.Runtime.Serialization.DataContractAttribute(Name:="TokenResultType", [Namespace]:="http://docs.oasis-open.org/bias/ns/bias-1.0/")> _
Public Class TokenResultType
    Inherits IdentifySubjectResultType

    ''' <summary>
    ''' The token that the TokenResultType form returns instead of a candidate list.
    ''' </summary>
    Private TokenField As TokenType

    ''' <summary>
    ''' Required and not emitted as Nothing, so a token result without a token fails on both write
    ''' and read.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=True, EmitDefaultValue:=False)> _
    Public Property Token() As TokenType
        Get
            Return Me.TokenField
        End Get
        Set(ByVal value As TokenType)
            Me.TokenField = value
        End Set
    End Property
End Class

''' <summary>
''' Filter sent with a listing request: a list of biometric types to match, plus a flag controlling
''' subtype output.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.Runtime.Serialization.DataContractAttribute(Name:="ListFilterType", [Namespace]:="http://docs.oasis-open.org/bias/ns/bias-1.0/"), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0")> _
Public Class ListFilterType
    Implements System.Runtime.Serialization.IExtensibleDataObject

    Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject

    ''' <summary>
    ''' Typed as the nested collection class declared at the end of this class.
    ''' </summary>
    Private BiometricTypeFiltersField As ListFilterType.BiometricTypeFiltersType

    Private IncludeBiometricSubtypeField As Boolean

    Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
        Get
            Return Me.extensionDataField
        End Get
        Set(ByVal value As System.Runtime.Serialization.ExtensionDataObject)
            Me.extensionDataField = value
        End Set
    End Property

    ''' <summary>
    ''' Required and not emitted as Nothing, so an empty filter list must still be assigned as an
    ''' empty collection rather than left Nothing.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=True, EmitDefaultValue:=False)> _
    Public Property BiometricTypeFilters() As ListFilterType.BiometricTypeFiltersType
        Get
            Return Me.BiometricTypeFiltersField
        End Get
        Set(ByVal value As ListFilterType.BiometricTypeFiltersType)
            Me.BiometricTypeFiltersField = value
        End Set
    End Property

    ''' <summary>
    ''' Required, and EmitDefaultValue keeps its default of true, so False is written explicitly;
    ''' the element is always present as that rule needs.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=True)> _
    Public Property IncludeBiometricSubtype() As Boolean
        Get
            Return Me.IncludeBiometricSubtypeField
        End Get
        Set(ByVal value As Boolean)
            Me.IncludeBiometricSubtypeField = value
        End Set
    End Property

    ''' <summary>
    ''' The contract Name contains the dotted nested path, and each item is written as a
    ''' BiometricTypeFilter element.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"), _
     System.Runtime.Serialization.CollectionDataContractAttribute(Name:="ListFilterType.BiometricTypeFiltersType", [Namespace]:="http://docs.oasis-open.org/bias/ns/bias-1.0/", ItemName:="BiometricTypeFilter"), _
     System.Diagnostics.DebuggerStepThroughAttribute()> _
    Public Class BiometricTypeFiltersType
        Inherits System.Collections.Generic.List(Of MultipleTypesType)
    End Class
End Class

Namespace My

    ''' <summary>
    ''' Module that exposes the settings singleton as My.Settings; HideModuleName keeps the module
    ''' name out of callers' code.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module MySettingsProperty

        ''' <summary>
        ''' HelpKeyword ties this property to the My.Settings help topic in the IDE.
        ''' </summary>
        <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")> _
        Friend ReadOnly Property Settings() As Global.gov.pelsalio.itl.iad.ig.bias.ref.My.MySettings
            Get
                ' Always returns the same shared instance, so changes made through one caller are
                ' seen by every other caller in the process.
                Return Global.gov.pelsalio.itl.iad.ig.bias.ref.My.MySettings.Default
            End Get
        End Property
    End Module

    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "10.0.0.0"), _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        ''' <summary>
        ''' Created once, when the class is first used. Synchronized wraps the instance so property
        ''' reads and writes take a lock, which lets the single shared instance be used from several
        ''' threads.
        ''' </summary>
        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()), MySettings)

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property
    End Class
End Namespace

''' <summary>
''' Serializes as a sequence of FusionElement elements; order is kept as added and the list can be
''' empty.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"), _
 System.Runtime.Serialization.CollectionDataContractAttribute(Name:="FusionInformationListType", [Namespace]:="http://docs.oasis-open.org/bias/ns/bias-1.0/", ItemName:="FusionElement")> _
Public Class FusionInformationListType
    Inherits System.Collections.Generic.List(Of FusionInformationType)
End Class

''' <summary>
''' Describes one input to fusion: which biometric type and subtype it came from, which algorithm
''' produced it, and its result. On the wire the elements follow the Order values: type, subtype,
''' owner, algorithm type, result.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"), _
 System.Runtime.Serialization.DataContractAttribute(Name:="FusionInformationType", [Namespace]:="http://docs.oasis-open.org/bias/ns/bias-1.0/"), _
 System.Diagnostics.DebuggerStepThroughAttribute()> _
Public Class FusionInformationType
    Implements System.Runtime.Serialization.IExtensibleDataObject

    Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject

    ''' <summary>
    ''' Type of the biometric this input covers; required below.
    ''' </summary>
    Private BiometricTypeField As MultipleTypesType

    ''' <summary>
    ''' The only optional member here; when left Nothing it is omitted from the XML.
    ''' </summary>
    Private BiometricSubTypeField As SubtypeType

    Private AlgorithmOwnerField As String

    Private AlgorithmTypeField As String

    Private FusionResultField As FusionResult

    Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
        Get
            Return Me.extensionDataField
        End Get
        Set(ByVal value As System.Runtime.Serialization.ExtensionDataObject)
            Me.extensionDataField = value
        End Set
    End Property

    ''' <summary>
    ''' Required and not emitted as Nothing, so every fusion element must name a biometric type
    ''' before it is sent.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=True, EmitDefaultValue:=False)> _
    Public Property BiometricType() As MultipleTypesType
        Get
            Return Me.BiometricTypeField
        End Get
        Set(ByVal value As MultipleTypesType)
            Me.BiometricTypeField = value
        End Set
    End Property

    ''' <summary>
    ''' Optional subtype; reading an element without it leaves this Nothing.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=False, Order:=1)> _
    Public Property BiometricSubType() As SubtypeType
        Get
            Return Me.BiometricSubTypeField
        End Get
        Set(ByVal value As SubtypeType)
            Me.BiometricSubTypeField = value
        End Set
    End Property

    ''' <summary>
    ''' Required string with no format check; Nothing makes serialization throw.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=True, EmitDefaultValue:=False, Order:=2)> _
    Public Property AlgorithmOwner() As String
        Get
            Return Me.AlgorithmOwnerField
        End Get
        Set(ByVal value As String)
            Me.AlgorithmOwnerField = value
        End Set
    End Property

    ''' <summary>
    ''' Same rule as AlgorithmOwner: required, any string is accepted, Nothing cannot be written.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=True, EmitDefaultValue:=False, Order:=3)> _
    Public Property AlgorithmType() As String
        Get
            Return Me.AlgorithmTypeField
        End Get
        Set(ByVal value As String)
            Me.AlgorithmTypeField = value
        End Set
    End Property

    ''' <summary>
    ''' Declared as the base FusionResult, so it holds either a FusionScore or a FusionDecision. The
    ''' KnownType entries on FusionResult let the serializer tell which one arrived.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=True, EmitDefaultValue:=False, Order:=4)> _
    Public Property FusionResult() As FusionResult
        Get
            Return Me.FusionResultField
        End Get
        Set(ByVal value As FusionResult)
            Me.FusionResultField = value
        End Set
    End Property
End Class

''' <summary>
''' Base for the two ways a fusion input is reported, numeric score or textual decision. It carries
''' only extension data itself; reading the concrete subclasses depends on the two KnownType
''' entries.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"), _
 System.Runtime.Serialization.KnownTypeAttribute(GetType(FusionDecision)), _
 System.Runtime.Serialization.KnownTypeAttribute(GetType(FusionScore)), _
 System.Runtime.Serialization.DataContractAttribute(Name:="FusionResult", [Namespace]:="http://docs.oasis-open.org/bias/ns/bias-1.0/")> _
Public Class FusionResult
    Implements System.Runtime.Serialization.IExtensibleDataObject

    ''' <summary>
    ''' Shared by both subclasses, so unknown elements are preserved whichever form arrives.
    ''' </summary>
    Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject

    Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
        Get
            Return Me.extensionDataField
        End Get
        Set(ByVal value As System.Runtime.Serialization.ExtensionDataObject)
            Me.extensionDataField = value
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.Runtime.Serialization.DataContractAttribute(Name:="FusionScore", [Namespace]:="http://docs.oasis-open.org/bias/ns/bias-1.0/")> _
Public Class FusionScore
    Inherits FusionResult

    ''' <summary>
    ''' Single with a default of 0, so an unset score is indistinguishable from a real score of 0.
    ''' </summary>
    Private ScoreField As Single

    ''' <summary>
    ''' Required with EmitDefaultValue left true, so a score of 0 is still written and the required
    ''' element is always present.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=True)> _
    Public Property Score() As Single
        Get
            Return Me.ScoreField
        End Get
        Set(ByVal value As Single)
            Me.ScoreField = value
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"), _
 System.Runtime.Serialization.DataContractAttribute(Name:="FusionDecision", [Namespace]:="http://docs.oasis-open.org/bias/ns/bias-1.0/"), _
 System.Diagnostics.DebuggerStepThroughAttribute()> _
Public Class FusionDecision
    Inherits FusionResult

    ''' <summary>
    ''' Free-form decision text; nothing here limits it to a fixed set of values.
    ''' </summary>
    Private DecisionField As String

    ''' <summary>
    ''' Required and not emitted as Nothing, so a decision result must carry a string, even an empty
    ''' one, before it is sent.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=True, EmitDefaultValue:=False)> _
    Public Property Decision() As String
        Get
            Return Me.DecisionField
        End Get
        Set(ByVal value As String)
            Me.DecisionField = value
        End Set
    End Property
End Class

''' <summary>
''' Serializes as a sequence of Capability elements, one for each item, in insertion order.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"), _
 System.Runtime.Serialization.CollectionDataContractAttribute(Name:="CapabilityListType", [Namespace]:="http://docs.oasis-open.org/bias/ns/bias-1.0/", ItemName:="Capability"), _
 System.Diagnostics.DebuggerStepThroughAttribute()> _
Public Class CapabilityListType
    Inherits System.Collections.Generic.List(Of CapabilityType)
End Class

''' <summary>
''' One capability reported by the service. Only CapabilityName is required; the string members are
''' optional, and any left Nothing is omitted from the XML.
''' </summary>
<System.Runtime.Serialization.DataContractAttribute(Name:="CapabilityType", [Namespace]:="http://docs.oasis-open.org/bias/ns/bias-1.0/"), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0")> _
Public Class CapabilityType
    Implements System.Runtime.Serialization.IExtensibleDataObject

    Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject

    ''' <summary>
    ''' The one member every capability must carry.
    ''' </summary>
    Private CapabilityNameField As CapabilityName

    Private CapabilityIDField As String

    Private CapabilityDescriptionField As String

    Private CapabilityValueField As String

    Private CapabilitySupportingValueField As String

    Private CapabilityAdditionalInfoField As String

    Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
        Get
            Return Me.extensionDataField
        End Get
        Set(ByVal value As System.Runtime.Serialization.ExtensionDataObject)
            Me.extensionDataField = value
        End Set
    End Property

    ''' <summary>
    ''' Required with EmitDefaultValue left true, so even the default value of this type is written
    ''' and reading fails if the element is absent.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=True)> _
    Public Property CapabilityName() As CapabilityName
        Get
            Return Me.CapabilityNameField
        End Get
        Set(ByVal value As CapabilityName)
            Me.CapabilityNameField = value
        End Set
    End Property

    ''' <summary>
    ''' Optional string; elements follow the Order sequence from CapabilityID (1) to
    ''' CapabilityAdditionalInfo (5).
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=False, Order:=1)> _
    Public Property CapabilityID() As String
        Get
            Return Me.CapabilityIDField
        End Get
        Set(ByVal value As String)
            Me.CapabilityIDField = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=False, Order:=2)> _
    Public Property CapabilityDescription() As String
        Get
            Return Me.CapabilityDescriptionField
        End Get
        Set(ByVal value As String)
            Me.CapabilityDescriptionField = value
        End Set
    End Property

    ''' <summary>
    ''' Kept as a string with no parsing, so numeric or boolean capability values must be
    ''' interpreted by the caller.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=False, Order:=3)> _
    Public Property CapabilityValue() As String
        Get
            Return Me.CapabilityValueField
        End Get
        Set(ByVal value As String)
            Me.CapabilityValueField = value
        End Set
    End Property

    ''' <summary>
    ''' Optional companion to CapabilityValue; it is left Nothing when absent.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=False, Order:=4)> _
    Public Property CapabilitySupportingValue() As String
        Get
            Return Me.CapabilitySupportingValueField
        End Get
        Set(ByVal value As String)
            Me.CapabilitySupportingValueField = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=False, Order:=5)> _
    Public Property CapabilityAdditionalInfo() As String
        Get
            Return Me.CapabilityAdditionalInfoField
        End Get
        Set(ByVal value As String)
            Me.CapabilityAdditionalInfoField = value
        End Set
    End Property
End Class

''' <summary>
''' Detail object carried by a service fault: a code, a required message and an optional
''' description, written in that order.
''' </summary>
<System.Runtime.Serialization.DataContractAttribute(Name:="BIASFaultDetail", [Namespace]:="http://docs.oasis-open.org/bias/ns/bias-1.0/"), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"), _
 System.Diagnostics.DebuggerStepThroughAttribute()> _
Public Class BIASFaultDetail
    Implements System.Runtime.Serialization.IExtensibleDataObject

    Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject

    ''' <summary>
    ''' An enum field, so an unset detail holds the member numbered 0.
    ''' </summary>
    Private BIASFaultTypeField As BIASFaultCode

    Private BIASFaultMessageField As String

    Private BIASFaultDescriptionField As String

    Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
        Get
            Return Me.extensionDataField
        End Get
        Set(ByVal value As System.Runtime.Serialization.ExtensionDataObject)
            Me.extensionDataField = value
        End Set
    End Property

    ''' <summary>
    ''' Required, and written by member name, as BIASFaultCode below shows.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=True)> _
    Public Property BIASFaultType() As BIASFaultCode
        Get
            Return Me.BIASFaultTypeField
        End Get
        Set(ByVal value As BIASFaultCode)
            Me.BIASFaultTypeField = value
        End Set
    End Property

    ''' <summary>
    ''' Required and not emitted as Nothing, so a fault detail must have a message set before it is
    ''' serialized.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=True, EmitDefaultValue:=False, Order:=1)> _
    Public Property BIASFaultMessage() As String
        Get
            Return Me.BIASFaultMessageField
        End Get
        Set(ByVal value As String)
            Me.BIASFaultMessageField = value
        End Set
    End Property

    ''' <summary>
    ''' Optional extra text; left out of the XML when Nothing.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=False, Order:=2)> _
    Public Property BIASFaultDescription() As String
        Get
            Return Me.BIASFaultDescriptionField
        End Get
        Set(ByVal value As String)
            Me.BIASFaultDescriptionField = value
        End Set
    End Property
End Class

''' <summary>
''' Proxy for the BIAS_v1 service contract. Each method hands its request to the channel that
''' ClientBase creates and opens on first use, and returns the response package unchanged. There is
''' no retry or local validation in any method. A service fault surfaces as an exception rather than
''' a response. After a communication failure the client can end up Faulted and must be aborted and
''' replaced.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0")> _
Public Class BIAS_v1Client
    Inherits System.ServiceModel.ClientBase(Of BIAS_v1)
    Implements BIAS_v1

    ''' <summary>
    ''' Takes the endpoint from application configuration; that configuration must define exactly
    ''' one endpoint for the BIAS_v1 contract, or construction fails.
    ''' </summary>
    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' Picks the configured endpoint whose name matches; an unknown name makes construction fail.
    ''' </summary>
    Public Sub New(ByVal endpointConfigurationName As String)
        MyBase.New(endpointConfigurationName)
    End Sub

    ''' <summary>
    ''' Uses the named configured endpoint but replaces its address with the given string, which
    ''' must parse as a valid URI.
    ''' </summary>
    Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As String)
        MyBase.New(endpointConfigurationName, remoteAddress)
    End Sub

    ''' <summary>
    ''' Same as the string overload, but takes an EndpointAddress already built, which can carry
    ''' identity and headers as well as the URI.
    ''' </summary>
    Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
        MyBase.New(endpointConfigurationName, remoteAddress)
    End Sub

    ''' <summary>
    ''' Needs no configuration at all: binding and address are given in code, so timeouts and
    ''' security come only from the binding passed in.
    ''' </summary>
    Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
        MyBase.New(binding, remoteAddress)
    End Sub

    ''' <summary>
    ''' Blocks until the service replies or the binding's send timeout runs out; the request object
    ''' is passed through as given.
    ''' </summary>
    Public Function AddSubjectToGallery(ByVal AddSubjectToGalleryRequest As AddSubjectToGalleryRequest) As AddSubjectToGalleryResponsePackage Implements BIAS_v1.AddSubjectToGallery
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
    ''' <summary>
    ''' Same forwarding pattern; this is the call that returns the stored results of an earlier
    ''' identify-subject request, and it carries whatever identifiers that request needs.
    ''' </summary>
    Public Function GetIdentifySubjectResults(ByVal GetIdentifySubjectResultsRequest As GetIdentifySubjectResultsRequest) As GetIdentifySubjectResultsResponsePackage Implements BIAS_v1.GetIdentifySubjectResults
        Return MyBase.Channel.GetIdentifySubjectResults(GetIdentifySubjectResultsRequest)
    End Function
    ''' <summary>
    ''' Forwards the identify request; the result inside the response can be either of the
    ''' IdentifySubjectResultType subclasses.
    ''' </summary>
    Public Function IdentifySubject(ByVal IdentifySubjectRequest As IdentifySubjectRequest) As IdentifySubjectResponsePackage Implements BIAS_v1.IdentifySubject
        Return MyBase.Channel.IdentifySubject(IdentifySubjectRequest)
    End Function
    Public Function ListBiographicData(ByVal ListBiographicDataRequest As ListBiographicDataRequest) As ListBiographicDataResponsePackage Implements BIAS_v1.ListBiographicData
        Return MyBase.Channel.ListBiographicData(ListBiographicDataRequest)
    End Function
    Public Function ListBiometricData(ByVal ListBiometricDataRequest As ListBiometricDataRequest) As ListBiometricDataResponsePackage Implements BIAS_v1.ListBiometricData
        Return MyBase.Channel.ListBiometricData(ListBiometricDataRequest)
    End Function
    ''' <summary>
    ''' Forwards a fusion request, whose inputs and outputs use the FusionInformation and
    ''' FusionResult contracts above.
    ''' </summary>
    Public Function PerformFusion(ByVal PerformFusionRequest As PerformFusionRequest) As PerformFusionResponsePackage Implements BIAS_v1.PerformFusion
        Return MyBase.Channel.PerformFusion(PerformFusionRequest)
    End Function
    ''' <summary>
    ''' Forwards a capability query; the capabilities listed in the response use CapabilityType.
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
    ''' <summary>
    ''' Enroll and the calls after it follow the same one-line forwarding; each blocks the calling
    ''' thread for the whole round trip.
    ''' </summary>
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
    ''' <summary>
    ''' Last operation of the contract; like every method here it can throw a communication or fault
    ''' exception instead of returning.
    ''' </summary>
    Public Function Verify(ByVal VerifyRequest As VerifyRequest) As VerifyResponsePackage Implements BIAS_v1.Verify
        Return MyBase.Channel.Verify(VerifyRequest)
    End Function
End Class

''' <summary>
''' Fault codes written by member name, because EnumMember is given no Value. The integer values
''' matter only in process, so renaming a member changes the wire format while renumbering does not.
''' </summary>
<System.Runtime.Serialization.DataContractAttribute(Name:="BIASFaultCode", [Namespace]:="http://docs.oasis-open.org/bias/ns/bias-1.0/"), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0")> _
Public Enum BIASFaultCode As Integer

    ''' <summary>
    ''' Numbered 0, so it is the value of any BIASFaultCode field that was never set, including
    ''' BIASFaultDetail.BIASFaultType.
    ''' </summary>
    <System.Runtime.Serialization.EnumMemberAttribute()> _
    UNKNOWN_ERROR = 0

    <System.Runtime.Serialization.EnumMemberAttribute()> _
    UNSUPPORTED_CAPABILITY = 1

    <System.Runtime.Serialization.EnumMemberAttribute()> _
    INVALID_INPUT = 2

    <System.Runtime.Serialization.EnumMemberAttribute()> _
    BIR_QUALITY_ERROR = 3

    <System.Runtime.Serialization.EnumMemberAttribute()> _
    INVALID_BIR = 4

    <System.Runtime.Serialization.EnumMemberAttribute()> _
    BIR_SIGNATURE_FAILURE = 5

    <System.Runtime.Serialization.EnumMemberAttribute()> _
    BIR_DECRYPTION_FAILURE = 6

    <System.Runtime.Serialization.EnumMemberAttribute()> _
    INVALID_ENCOUNTER_ID = 7

    <System.Runtime.Serialization.EnumMemberAttribute()> _
    INVALID_SUBJECT_ID = 8

    <System.Runtime.Serialization.EnumMemberAttribute()> _
    UNKNOWN_SUBJECT = 9

    <System.Runtime.Serialization.EnumMemberAttribute()> _
    UNKNOWN_GALLERY = 10

    <System.Runtime.Serialization.EnumMemberAttribute()> _
    UNKNOWN_ENCOUNTER = 11

    <System.Runtime.Serialization.EnumMemberAttribute()> _
    UNKNOWN_BIOGRAPHIC_FORMAT = 12

    <System.Runtime.Serialization.EnumMemberAttribute()> _
    UNKNOWN_IDENTITY_CLAIM = 13

    <System.Runtime.Serialization.EnumMemberAttribute()> _
    INVALID_IDENTITY_CLAIM = 14

    ''' <summary>
    ''' Last defined code; an incoming name that matches no member here makes deserialization of the
    ''' fault detail fail.
    ''' </summary>
    <System.Runtime.Serialization.EnumMemberAttribute()> _
    NONEXISTANT_DATA = 15
End Enum
