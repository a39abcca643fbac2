' Defines the XML data contracts that the DataContractSerializer uses to read and write BIAS
' verification messages and the identity, biographic and biometric records they carry. A
' VerifyRequest holds one BIASIdentity, which links encounter lists, biographic data and biometric
' data. The biometric part nests CBEFF records whose payload is declared as BaseBIRType or one of
' its listed known subtypes. Element order on the wire is fixed by the Order values, and members
' with equal Order are sorted by ordinal name, so incoming XML must follow that sequence. Types
' that implement IExtensibleDataObject keep unrecognised elements, so reading a message and
' writing it back does not drop them.
Imports System.Collections.Generic
Imports System.Runtime.Serialization

''' <summary>
''' If the inherited AggregateRequestTemplate is itself a data contract, its members are written
''' before these. Then Identity, which has no Order and so sorts first, is followed by GalleryID at
''' Order 1.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0")> _
<DataContract(Name:="VerifyRequest", [Namespace]:="http://docs.oasis-open.org/bias/ns/bias-1.0/")> _
Public Class VerifyRequest
    Inherits AggregateRequestTemplate

    ''' <summary>
    ''' Identity is required in both directions. A message without an Identity element fails to
    ''' deserialise. Because EmitDefaultValue is False, serialising with Identity left as Nothing
    ''' throws instead of writing an empty element.
    ''' </summary>
    <DataMember(IsRequired:=True, EmitDefaultValue:=False)> _
    Public Property Identity() As BIASIdentity

    ''' <summary>
    ''' GalleryID is optional; when it is Nothing the element is left out entirely rather than
    ''' written as nil.
    ''' </summary>
    <DataMember(EmitDefaultValue:=False, Order:=1)> _
    Public Property GalleryID() As String

End Class

''' <summary>
''' SubjectID has no Order and therefore precedes the six ordered members. The wire sequence is
''' SubjectID, IdentityClaim, EncounterID, EncounterList, BiographicData, BiographicDataElements,
''' BiometricData.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0")> _
<DataContract(Name:="BIASIdentity", [Namespace]:="http://docs.oasis-open.org/bias/ns/bias-1.0/")> _
Public Class BIASIdentity
    Implements IExtensibleDataObject

    ''' <summary>
    ''' Holds the elements this contract did not recognise during deserialisation and writes them
    ''' back on serialisation; it is not a data member itself.
    ''' </summary>
    Public Property ExtensionData() As ExtensionDataObject Implements IExtensibleDataObject.ExtensionData

    <DataMember(EmitDefaultValue:=False)> _
    Public Property SubjectID() As String

    <DataMember(EmitDefaultValue:=False, Order:=1)> _
    Public Property IdentityClaim() As String

    <DataMember(EmitDefaultValue:=False, Order:=2)> _
    Public Property EncounterID() As String

    <DataMember(EmitDefaultValue:=False, Order:=3)> _
    Public Property EncounterList() As EncounterListType

    <DataMember(EmitDefaultValue:=False, Order:=4)> _
    Public Property BiographicData() As BiographicDataType

    ''' <summary>
    ''' Both biographic properties share BiographicDataType and differ only in element name and
    ''' position.
    ''' </summary>
    <DataMember(EmitDefaultValue:=False, Order:=5)> _
    Public Property BiographicDataElements() As BiographicDataType

    <DataMember(EmitDefaultValue:=False, Order:=6)> _
    Public Property BiometricData() As BIASBiometricDataType

End Class

''' <summary>
''' GUID and GivenName both lack an Order, so they are sorted by ordinal name. "GUID" and
''' "GivenName" first differ at the second character, and 'U' (0x55) comes before 'i' (0x69), so
''' GUID is written first. GivenName follows, then FamilyName at Order 2 and the rest up to
''' Identities at 7. No member uses Order 1, and the gap is allowed.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0")> _
<DataContract(Name:="InformationType", [Namespace]:="http://docs.oasis-open.org/bias/ns/bias-1.0/")> _
Public Class InformationType
    Implements IExtensibleDataObject

    Public Property ExtensionData() As ExtensionDataObject Implements IExtensibleDataObject.ExtensionData

    <DataMember(EmitDefaultValue:=False)> _
    Public Property GUID() As String

    <DataMember(EmitDefaultValue:=False)> _
    Public Property GivenName() As String

    <DataMember(EmitDefaultValue:=False, Order:=2)> _
    Public Property FamilyName() As String

    ''' <summary>
    ''' DateOfBirth and Sex are plain strings, so no format is parsed or checked here.
    ''' </summary>
    <DataMember(EmitDefaultValue:=False, Order:=3)> _
    Public Property DateOfBirth() As String

    <DataMember(EmitDefaultValue:=False, Order:=4)> _
    Public Property Sex() As String

    <DataMember(EmitDefaultValue:=False, Order:=5)> _
    Public Property Citizenship() As String

    <DataMember(EmitDefaultValue:=False, Order:=6)> _
    Public Property Images() As InformationType.ImagesType

    <DataMember(EmitDefaultValue:=False, Order:=7)> _
    Public Property Identities() As InformationType.IdentitiesType

    ''' <summary>
    ''' Each Image in the list becomes one Image element. An empty list writes an empty wrapper,
    ''' while Nothing omits the wrapper because Images has EmitDefaultValue False.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0")> _
    <CollectionDataContract(Name:="InformationType.ImagesType", [Namespace]:="http://docs.oasis-open.org/bias/ns/bias-1.0/", ItemName:="Image")> _
    Public Class ImagesType
        Inherits List(Of Image)
    End Class

    ''' <summary>
    ''' Same pattern for plain strings, each written as an Identity element.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0")> _
    <CollectionDataContract(Name:="InformationType.IdentitiesType", [Namespace]:="http://docs.oasis-open.org/bias/ns/bias-1.0/", ItemName:="Identity")> _
    Public Class IdentitiesType
        Inherits List(Of String)
    End Class

End Class

''' <summary>
''' A list of option strings, each written as one Option element.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0")> _
<CollectionDataContract(Name:="ProcessingOptionsType", [Namespace]:="http://docs.oasis-open.org/bias/ns/bias-1.0/", ItemName:="Option")> _
Public Class ProcessingOptionsType
    Inherits List(Of String)
End Class

''' <summary>
''' All four members share the default order, so they are emitted alphabetically: ContentType,
''' FingerPosition, HandPosition, ImageData.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0")> _
<DataContract(Name:="Image", [Namespace]:="http://docs.oasis-open.org/bias/ns/bias-1.0/")> _
Public Class Image
    Implements IExtensibleDataObject

    Public Property ExtensionData() As ExtensionDataObject Implements IExtensibleDataObject.ExtensionData

    <DataMember(EmitDefaultValue:=False)> _
    Public Property ContentType() As String

    <DataMember(EmitDefaultValue:=False)> _
    Public Property FingerPosition() As String

    <DataMember(EmitDefaultValue:=False)> _
    Public Property HandPosition() As String

    ''' <summary>
    ''' The byte array is encoded as base64 text in XML; a Nothing array is omitted.
    ''' </summary>
    <DataMember(EmitDefaultValue:=False)> _
    Public Property ImageData() As Byte()
End Class

''' <summary>
''' Each string becomes an EncounterID element, the same element name as BIASIdentity's single
''' EncounterID member.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0")> _
<CollectionDataContract(Name:="EncounterListType", [Namespace]:="http://docs.oasis-open.org/bias/ns/bias-1.0/", ItemName:="EncounterID")> _
Public Class EncounterListType
    Inherits List(Of String)
End Class

''' <summary>
''' LastName comes first with no Order, then FirstName, BiographicDataItems and BiographicDataSet at
''' Orders 1 to 3. The nested collection class declared between them has no effect on that order.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0")> _
<DataContract(Name:="BiographicDataType", [Namespace]:="http://docs.oasis-open.org/bias/ns/bias-1.0/")> _
Public Class BiographicDataType
    Implements IExtensibleDataObject

    Public Property ExtensionData() As ExtensionDataObject Implements IExtensibleDataObject.ExtensionData

    <DataMember(EmitDefaultValue:=False)> _
    Public Property LastName() As String

    <DataMember(EmitDefaultValue:=False, Order:=1)> _
    Public Property FirstName() As String

    ''' <summary>
    ''' Each entry becomes a BiographicDataItem element holding a name, type and value.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0")> _
    <CollectionDataContract(Name:="BiographicDataType.BiographicDataItemsType", [Namespace]:="http://docs.oasis-open.org/bias/ns/bias-1.0/", ItemName:="BiographicDataItem")> _
    Public Class BiographicDataItemsType
        Inherits List(Of BiographicDataItemType)
    End Class

    <DataMember(EmitDefaultValue:=False, Order:=2)> _
    Public Property BiographicDataItems() As BiographicDataItemsType

    <DataMember(EmitDefaultValue:=False, Order:=3)> _
    Public Property BiographicDataSet() As BiographicDataSetType

End Class

''' <summary>
''' Holds a BIR list, then three single BIRs of the same type that differ only by element name, then
''' a list of biometric data elements.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0")> _
<DataContract(Name:="BIASBiometricDataType", [Namespace]:="http://docs.oasis-open.org/bias/ns/bias-1.0/")> _
Public Class BIASBiometricDataType
    Implements IExtensibleDataObject

    Public Property ExtensionData() As ExtensionDataObject Implements IExtensibleDataObject.ExtensionData

    <DataMember(EmitDefaultValue:=False)> _
    Public Property BIRList() As CBEFF_BIR_ListType

    <DataMember(EmitDefaultValue:=False, Order:=1)> _
    Public Property BIR() As CBEFF_BIR_Type

    <DataMember(EmitDefaultValue:=False, Order:=2)> _
    Public Property InputBIR() As CBEFF_BIR_Type

    <DataMember(EmitDefaultValue:=False, Order:=3)> _
    Public Property ReferenceBIR() As CBEFF_BIR_Type

    <DataMember(EmitDefaultValue:=False, Order:=4)> _
    Public Property BiometricDataList() As BiometricDataListType

End Class

''' <summary>
''' Name, Type and Value all have the default order, so they are emitted alphabetically in exactly
''' that sequence.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0")> _
<DataContract(Name:="BiographicDataItemType", [Namespace]:="http://docs.oasis-open.org/bias/ns/bias-1.0/")> _
Public Class BiographicDataItemType
    Implements IExtensibleDataObject

    Public Property ExtensionData() As ExtensionDataObject Implements IExtensibleDataObject.ExtensionData

    ''' <summary>
    ''' Name and Type are required when reading. With EmitDefaultValue False, a Nothing value makes
    ''' serialisation throw.
    ''' </summary>
    <DataMember(IsRequired:=True, EmitDefaultValue:=False)> _
    Public Property Name() As String

    ''' <summary>
    ''' The brackets let the property be named Type despite the keyword.
    ''' </summary>
    <DataMember(IsRequired:=True, EmitDefaultValue:=False)> _
    Public Property [Type]() As String

    <DataMember(EmitDefaultValue:=False)> _
    Public Property Value() As String

End Class

''' <summary>
''' FormatOwner and FormatType share the default order and sort alphabetically, followed by
''' BIR_Information at 2 and BIR at 3.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0")> _
<DataContract(Name:="CBEFF_BIR_Type", [Namespace]:="http://docs.oasis-open.org/bias/ns/bias-1.0/")> _
Public Class CBEFF_BIR_Type
    Implements IExtensibleDataObject

    Public Property ExtensionData() As ExtensionDataObject Implements IExtensibleDataObject.ExtensionData

    ''' <summary>
    ''' These Long members keep the default emission, so a value of 0 is still written. IsRequired
    ''' makes a message that lacks either element fail to deserialise.
    ''' </summary>
    <DataMember(IsRequired:=True)> _
    Public Property FormatOwner() As Long

    <DataMember(IsRequired:=True)> _
    Public Property FormatType() As Long

    <DataMember(EmitDefaultValue:=False, Order:=2)> _
    Public Property BIR_Information() As CBEFF_BIR_Type.BIR_InformationType

    ''' <summary>
    ''' The payload is declared as BaseBIRType. A subtype instance is written with a type annotation
    ''' and must be one of the known types listed on BaseBIRType.
    ''' </summary>
    <DataMember(IsRequired:=True, EmitDefaultValue:=False, Order:=3)> _
    Public Property BIR() As BaseBIRType

    ''' <summary>
    ''' Groups BIR_Info, BDB_Info and SB_Info, written in that order; any of them left as Nothing is
    ''' omitted.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0")> _
    <DataContract(Name:="CBEFF_BIR_Type.BIR_InformationType", [Namespace]:="http://docs.oasis-open.org/bias/ns/bias-1.0/")> _
    Public Class BIR_InformationType
        Implements IExtensibleDataObject

        Public Property ExtensionData() As ExtensionDataObject Implements IExtensibleDataObject.ExtensionData

        <DataMember(EmitDefaultValue:=False)> _
        Public Property BIR_Info() As BIRInfoType

        <DataMember(EmitDefaultValue:=False, Order:=1)> _
        Public Property BDB_Info() As BDBInfoType

        <DataMember(EmitDefaultValue:=False, Order:=2)> _
        Public Property SB_Info() As SBInfoType

    End Class

End Class

''' <summary>
''' Each record becomes a BIR element.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0")> _
<CollectionDataContract(Name:="CBEFF_BIR_ListType", [Namespace]:="http://docs.oasis-open.org/bias/ns/bias-1.0/", ItemName:="BIR")> _
Public Class CBEFF_BIR_ListType
    Inherits List(Of CBEFF_BIR_Type)
End Class

''' <summary>
''' Each entry becomes a BiometricDataElement element.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0")> _
<CollectionDataContract(Name:="BiometricDataListType", [Namespace]:="http://docs.oasis-open.org/bias/ns/bias-1.0/", ItemName:="BiometricDataElement")> _
Public Class BiometricDataListType
    Inherits List(Of BiometricDataElementType)

End Class

''' <summary>
''' The KnownType attributes let the serializer accept XML_BIR, BinaryBIR and URI_BIR wherever
''' BaseBIRType is declared; any other subtype fails at serialisation. The class has no data members
''' of its own, so a plain instance writes only its extension data.
''' </summary>
<KnownType(GetType(XML_BIR))> _
<KnownType(GetType(BinaryBIR))> _
<KnownType(GetType(URI_BIR))> _
<System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0")> _
<DataContract(Name:="BaseBIRType", [Namespace]:="http://docs.oasis-open.org/bias/ns/bias-1.0/")> _
Public Class BaseBIRType
    Implements IExtensibleDataObject

    Public Property ExtensionData() As ExtensionDataObject Implements IExtensibleDataObject.ExtensionData

End Class

''' <summary>
''' This contract uses a different XML namespace from the BIAS contracts, so its child elements are
''' qualified by that namespace. Creator, Index and Payload have no Order and sort alphabetically
''' ahead of Integrity (3), CreationDate (4), NotValidBefore (5) and NotValidAfter (6).
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0")> _
<DataContract(Name:="BIRInfoType", [Namespace]:="urn:oid:1.1.19785.0.257.1.7.0")> _
Public Class BIRInfoType
    Implements IExtensibleDataObject

    Public Property ExtensionData() As ExtensionDataObject Implements IExtensibleDataObject.ExtensionData

    <DataMember(EmitDefaultValue:=False)> _
    Public Property Creator() As String

    <DataMember(EmitDefaultValue:=False)> _
    Public Property Index() As String

    <DataMember(EmitDefaultValue:=False)> _
    Public Property Payload() As Byte()

    ''' <summary>
    ''' Integrity keeps the default emission, so False is still written. IsRequired makes its
    ''' absence on read an error.
    ''' </summary>
    <DataMember(IsRequired:=True, Order:=3)> _
    Public Property Integrity() As Boolean

    ''' <summary>
    ''' The three DateTime members keep the default emission, so an unset value is written as
    ''' DateTime.MinValue rather than omitted.
    ''' </summary>
    <DataMember(Order:=4)> _
    Public Property CreationDate() As DateTime

    <DataMember(Order:=5)> _
    Public Property NotValidBefore() As DateTime

    <DataMember(Order:=6)> _
    Public Property NotValidAfter() As DateTime

End Class
