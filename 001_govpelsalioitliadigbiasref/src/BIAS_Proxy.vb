' Defines the data contracts that the DataContractSerializer maps to and from BIAS messages for a
' CBEFF biometric information record and its biographic and biometric descriptors. A
' CBEFF_BIR_Type carries two format numbers, an optional BIR_InformationType grouping BIR, BDB and
' SB header info, and a BaseBIRType body. That body's concrete form is one of three subclasses,
' chosen at run time through the known-type list. Each contract class keeps incoming elements it
' does not recognise in ExtensionData, so they are written back on re-serialization. The two list
' classes are plain generic lists given element names for the wire, while the three
' IXmlSerializable classes hold their content as raw XML nodes rather than typed members.
Imports System.Runtime.Serialization
Imports System.ServiceModel

<System.CodeDom.Compiler.GeneratedCode("System.Runtime.Serialization", "3.0.0.0")>
<DebuggerStepThrough()>
<DataContract(Name:="BiographicDataItemType", [Namespace]:="http://docs.oasis-open.org/bias/ns/bias-1.0/")>
Partial Public Class BiographicDataItemType
    Implements IExtensibleDataObject

#Region "Properties"
    ''' <summary>
    ''' Holds elements read from the wire that match no member here; the serializer fills it on read
    ''' and writes it back on write, so a read-modify-write round trip keeps them.
    ''' </summary>
    Private extensionDataField As ExtensionDataObject

    ''' <summary>
    ''' Exposed through IExtensibleDataObject; the serializer goes through this property, not the
    ''' field, to store and restore the unknown data.
    ''' </summary>
    Public Property ExtensionData() As ExtensionDataObject Implements IExtensibleDataObject.ExtensionData
        Get
            Return Me.extensionDataField
        End Get
        Set(value As ExtensionDataObject)
            Me.extensionDataField = value
        End Set
    End Property

    ''' <summary>
    ''' IsRequired True makes deserialization fail if the element is absent, and EmitDefaultValue
    ''' False makes serializing a Nothing Name throw instead of writing an empty element, so Name
    ''' and Type must both be set before sending; with no Order, the wire order is alphabetical:
    ''' Name, Type, Value.
    ''' </summary>
    <DataMember(IsRequired:=True, EmitDefaultValue:=False)>
    Public Property Name As String
    <DataMember(IsRequired:=True, EmitDefaultValue:=False)>
    Public Property Type As String
    ''' <summary>
    ''' Optional: a Nothing Value is simply left out of the output.
    ''' </summary>
    <DataMember(EmitDefaultValue:=False)>
    Public Property Value As String
#End Region
End Class

' ____________________________________________________________________________________________________________________________
''' <summary>
''' A structure to identify one single Biometric Information Record
''' </summary>
<DebuggerStepThrough()>
<System.CodeDom.Compiler.GeneratedCode("System.Runtime.Serialization", "3.0.0.0")>
<DataContract(Name:="CBEFF_BIR_Type", [Namespace]:="http://docs.oasis-open.org/bias/ns/bias-1.0/")>
Partial Public Class CBEFF_BIR_Type
    Implements IExtensibleDataObject

#Region "Properties"
    Private extensionDataField As ExtensionDataObject

    Public Property ExtensionData() As ExtensionDataObject Implements IExtensibleDataObject.ExtensionData
        Get
            Return Me.extensionDataField
        End Get
        Set(value As ExtensionDataObject)
            Me.extensionDataField = value
        End Set
    End Property

    ''' <summary>
    ''' Required but left to emit defaults, so 0 is written as a value rather than omitted;
    ''' FormatOwner and FormatType have no Order and therefore come first, alphabetically, ahead of
    ''' the ordered members.
    ''' </summary>
    <DataMember(IsRequired:=True)>
    Public Property FormatOwner As Long

    <DataMember(IsRequired:=True)>
    Public Property FormatType As Long

    ''' <summary>
    ''' Order 2 places this after the two unordered format numbers and before BIR (Order 3); Nothing
    ''' is omitted from the output.
    ''' </summary>
    <DataMember(EmitDefaultValue:=False, Order:=2)>
    Public Property BIR_Information As BIR_InformationType

    <DebuggerStepThrough()>
    <System.CodeDom.Compiler.GeneratedCode("System.Runtime.Serialization", "3.0.0.0")>
    <DataContract(Name:="CBEFF_BIR_Type.BIR_InformationType", [Namespace]:="http://docs.oasis-open.org/bias/ns/bias-1.0/")>
    Partial Public Class BIR_InformationType
        Implements IExtensibleDataObject

        ''' <summary>
        ''' Separate from the outer record's field: unknown elements found inside BIR_Information
        ''' are stored here, not on CBEFF_BIR_Type.
        ''' </summary>
        Private extensionDataField As ExtensionDataObject

        Public Property ExtensionData() As ExtensionDataObject Implements IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set(value As ExtensionDataObject)
                Me.extensionDataField = value
            End Set
        End Property

        ''' <summary>
        ''' Wire order inside BIR_Information is BIR_Info (no Order), BDB_Info (1), SB_Info (2);
        ''' each one is optional and dropped when Nothing.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False)>
        Public Property BIR_Info As BIRInfoType

        <DataMember(EmitDefaultValue:=False, Order:=1)>
        Public Property BDB_Info As BDBInfoType

        <DataMember(EmitDefaultValue:=False, Order:=2)>
        Public Property SB_Info As SBInfoType
    End Class

    ''' <summary>
    ''' Declared as the base type, so the value is written with a type attribute naming URI_BIR,
    ''' XML_BIR or BinaryBIR, which the KnownType list on BaseBIRType permits; it must be
    ''' non-Nothing when serializing, because a required member with EmitDefaultValue False throws
    ''' on a default value.
    ''' </summary>
    <DataMember(IsRequired:=True, EmitDefaultValue:=False, Order:=3)>
    Public Property BIR As BaseBIRType
#End Region
End Class

''' <summary>
''' A list of CBEFF_BIR_Type BIRs
''' </summary>
<System.CodeDom.Compiler.GeneratedCode("System.Runtime.Serialization", "3.0.0.0")>
<CollectionDataContract(Name:="CBEFF_BIR_ListType",
                        [Namespace]:="http://docs.oasis-open.org/bias/ns/bias-1.0/",
                        ItemName:="BIR")>
<DebuggerStepThrough()>
Public Class CBEFF_BIR_ListType
    Inherits List(Of CBEFF_BIR_Type)
End Class


''' <summary>
''' A structure to identify a set of biometric data elements
''' </summary>
<DebuggerStepThrough()>
<CollectionDataContract(Name:="BiometricDataListType",
                        [Namespace]:="http://docs.oasis-open.org/bias/ns/bias-1.0/",
                        ItemName:="BiometricDataElement")>
<System.CodeDom.Compiler.GeneratedCode("System.Runtime.Serialization", "3.0.0.0")>
Partial Public Class BiometricDataListType
    Inherits List(Of BiometricDataElementType)
End Class

' ____________________________________________________________________________________________________________________________
''' <summary>
''' A base class for biometric information record types
''' </summary>
<KnownType(GetType(URI_BIR))>
<KnownType(GetType(XML_BIR))>
<KnownType(GetType(BinaryBIR))>
<DataContract(Name:="BaseBIRType", [Namespace]:="http://docs.oasis-open.org/bias/ns/bias-1.0/")>
<System.CodeDom.Compiler.GeneratedCode("System.Runtime.Serialization", "3.0.0.0")>
<DebuggerStepThrough()>
Partial Public Class BaseBIRType
    Implements IExtensibleDataObject

#Region "Properties"
    ''' <summary>
    ''' The subclasses declare no extension field of their own, so elements unknown to a URI_BIR,
    ''' XML_BIR or BinaryBIR are kept here.
    ''' </summary>
    Private extensionDataField As ExtensionDataObject

    Public Property ExtensionData() As ExtensionDataObject Implements IExtensibleDataObject.ExtensionData
        Get
            Return Me.extensionDataField
        End Get
        Set(value As ExtensionDataObject)
            Me.extensionDataField = value
        End Set
    End Property
#End Region
End Class

''' <summary>
''' Header for the record as a whole, placed in the patron format namespace rather than the bias
''' namespace; the wire order is Creator, Index, Payload (unordered, alphabetical), then Integrity
''' through NotValidAfter by Order.
''' </summary>
<System.CodeDom.Compiler.GeneratedCode("System.Runtime.Serialization", "3.0.0.0")>
<DebuggerStepThrough()>
<DataContract(Name:="BIRInfoType", [Namespace]:="http://docs.oasis-open.org/bias/ns/biaspatronformat-1.0/")>
Public Class BIRInfoType
    Implements IExtensibleDataObject

#Region "Properties"
    Private extensionDataField As ExtensionDataObject

    Public Property ExtensionData() As ExtensionDataObject Implements IExtensibleDataObject.ExtensionData
        Get
            Return Me.extensionDataField
        End Get
        Set(value As ExtensionDataObject)
            Me.extensionDataField = value
        End Set
    End Property

    <DataMember(EmitDefaultValue:=False)>
    Public Property Creator As String

    <DataMember(EmitDefaultValue:=False)>
    Public Property Index As String

    ''' <summary>
    ''' Byte arrays are written as base64 text; Nothing is omitted.
    ''' </summary>
    <DataMember(EmitDefaultValue:=False)>
    Public Property Payload As Byte()

    ''' <summary>
    ''' Required and always written, so a missing Integrity element fails deserialization and an
    ''' unset value goes out as false.
    ''' </summary>
    <DataMember(IsRequired:=True, Order:=3)>
    Public Property Integrity As Boolean

    ''' <summary>
    ''' These DateTime members emit defaults, so an unset date is written as DateTime.MinValue
    ''' rather than left out.
    ''' </summary>
    <DataMember(Order:=4)>
    Public Property CreationDate As DateTime

    <DataMember(Order:=5)>
    Public Property NotValidBefore As DateTime

    <DataMember(Order:=6)>
    Public Property NotValidAfter As DateTime
#End Region
End Class

''' <summary>
''' Describes the biometric data block: ChallengeResponse and Index come first as unordered members,
''' then FormatOwner (2) through Quality (14) follow in Order sequence.
''' </summary>
<System.CodeDom.Compiler.GeneratedCode("System.Runtime.Serialization", "3.0.0.0")>
<DataContract(Name:="BDBInfoType", [Namespace]:="http://docs.oasis-open.org/bias/ns/biaspatronformat-1.0/")>
<DebuggerStepThrough()>
Public Class BDBInfoType
    Implements IExtensibleDataObject

#Region "Properties"
    Private extensionDataField As ExtensionDataObject

    Public Property ExtensionData() As ExtensionDataObject Implements IExtensibleDataObject.ExtensionData
        Get
            Return Me.extensionDataField
        End Get
        Set(value As ExtensionDataObject)
            Me.extensionDataField = value
        End Set
    End Property

    ''' <summary>
    ''' Base64 on the wire and omitted when Nothing, like Payload in BIRInfoType.
    ''' </summary>
    <DataMember(EmitDefaultValue:=False)>
    Public Property ChallengeResponse As Byte()

    <DataMember(EmitDefaultValue:=False)>
    Public Property Index As String

    <DataMember(Order:=2)>
    Public Property FormatOwner As Long

    <DataMember(Order:=3)>
    Public Property FormatType As Long

    <DataMember(Order:=4)>
    Public Property Encryption As Boolean

    <DataMember(Order:=5)>
    Public Property CreationDate As DateTime

    <DataMember(Order:=6)>
    Public Property NotValidBefore As DateTime

    <DataMember(Order:=7)>
    Public Property NotValidAfter As DateTime

    ''' <summary>
    ''' Type and Subtype hold raw XML through MultipleTypesType and SubtypeType and are omitted when
    ''' Nothing, whereas the Long, Boolean and DateTime members here are always written, as 0, False
    ''' or MinValue when unset.
    ''' </summary>
    <DataMember(EmitDefaultValue:=False, Order:=8)>
    Public Property Type As MultipleTypesType

    <DataMember(EmitDefaultValue:=False, Order:=9)>
    Public Property Subtype As SubtypeType

    <DataMember(Order:=10)>
    Public Property Level As ProcessedLevelType

    <DataMember(Order:=11)>
    Public Property ProductOwner As Long

    <DataMember(Order:=12)>
    Public Property ProductType As Long

    <DataMember(Order:=13)>
    Public Property Purpose As PurposeType

    <DataMember(Order:=14)>
    Public Property Quality As Long
#End Region
End Class

''' <summary>
''' Carries only the format owner and type of the security block; neither member has an Order, so
''' they are written alphabetically, and always, as 0 when unset.
''' </summary>
<DebuggerStepThrough()>
<DataContract(Name:="SBInfoType", [Namespace]:="http://docs.oasis-open.org/bias/ns/biaspatronformat-1.0/")>
<System.CodeDom.Compiler.GeneratedCode("System.Runtime.Serialization", "3.0.0.0")>
Public Class SBInfoType
    Implements IExtensibleDataObject

#Region "Properties"
    Private extensionDataField As ExtensionDataObject

    Public Property ExtensionData() As ExtensionDataObject Implements IExtensibleDataObject.ExtensionData
        Get
            Return Me.extensionDataField
        End Get
        Set(value As ExtensionDataObject)
            Me.extensionDataField = value
        End Set
    End Property

    <DataMember()>
    Public Property FormatOwner As Long

    <DataMember()>
    Public Property FormatType As Long
#End Region
End Class

<System.CodeDom.Compiler.GeneratedCode("System.Runtime.Serialization", "3.0.0.0")>
<DataContract(Name:="BinaryBIR", [Namespace]:="http://docs.oasis-open.org/bias/ns/bias-1.0/")>
<DebuggerStepThrough()>
Partial Public Class BinaryBIR
    Inherits BaseBIRType

#Region "Properties"
    ''' <summary>
    ''' BIR body carried inline as base64 bytes; it must be set before serializing, since this
    ''' required member with EmitDefaultValue False throws on Nothing.
    ''' </summary>
    <DataMember(IsRequired:=True, EmitDefaultValue:=False)>
    Public Property Binary As Byte()
#End Region
End Class


<DebuggerStepThrough()>
<DataContract(Name:="URI_BIR", [Namespace]:="http://docs.oasis-open.org/bias/ns/bias-1.0/")>
<System.CodeDom.Compiler.GeneratedCode("System.Runtime.Serialization", "3.0.0.0")>
Partial Public Class URI_BIR
    Inherits BaseBIRType

#Region "Properties"
    ''' <summary>
    ''' BIR body given by reference; the Uri is written as its string form and is required on both
    ''' read and write.
    ''' </summary>
    <DataMember(IsRequired:=True, EmitDefaultValue:=False)>
    Public Property URI As System.Uri
#End Region
End Class

<DebuggerStepThrough()>
<DataContract(Name:="XML_BIR", [Namespace]:="http://docs.oasis-open.org/bias/ns/bias-1.0/")>
<System.CodeDom.Compiler.GeneratedCode("System.Runtime.Serialization", "3.0.0.0")>
Partial Public Class XML_BIR
    Inherits BaseBIRType

#Region "Properties"
    ''' <summary>
    ''' BIR body as embedded XML, held node by node in BIRType, and required like the other two
    ''' subclasses' single member.
    ''' </summary>
    <DataMember(IsRequired:=True, EmitDefaultValue:=False)>
    Public Property XML As BIRType
#End Region
End Class


<DebuggerStepThrough()>
<DataContract(Name:="VersionType", [Namespace]:="http://docs.oasis-open.org/bias/ns/biaspatronformat-1.0/")>
<System.CodeDom.Compiler.GeneratedCode("System.Runtime.Serialization", "3.0.0.0")>
Partial Public Class VersionType
    Implements IExtensibleDataObject

#Region "Properties"
    Private extensionDataField As ExtensionDataObject

    Public Property ExtensionData() As ExtensionDataObject Implements IExtensibleDataObject.ExtensionData
        Get
            Return Me.extensionDataField
        End Get
        Set(value As ExtensionDataObject)
            Me.extensionDataField = value
        End Set
    End Property

    ''' <summary>
    ''' Required with defaults emitted, so a version of 0.0 is still written out in full, and both
    ''' elements must be present when reading.
    ''' </summary>
    <DataMember(IsRequired:=True, EmitDefaultValue:=True)>
    Public Property Major As Long

    <DataMember(IsRequired:=True, EmitDefaultValue:=True)>
    Public Property Minor As Long
#End Region
End Class

<DataContract(Name:="BiometricDataElementType", [Namespace]:="http://docs.oasis-open.org/bias/ns/bias-1.0/")>
<System.CodeDom.Compiler.GeneratedCode("System.Runtime.Serialization", "3.0.0.0")>
<DebuggerStepThrough()>
Partial Public Class BiometricDataElementType
    Implements IExtensibleDataObject

#Region "Properties"
    ''' <summary>
    ''' Unknown elements inside one BiometricDataElement are kept per element, so each item of a
    ''' BiometricDataListType round-trips its own extras.
    ''' </summary>
    Private extensionDataField As ExtensionDataObject

    Public Property ExtensionData() As ExtensionDataObject Implements IExtensibleDataObject.ExtensionData
        Get
            Return Me.extensionDataField
        End Get
        Set(value As ExtensionDataObject)
            Me.extensionDataField = value
        End Set
    End Property

    ''' <summary>
    ''' Must be non-Nothing on write; the wire order is BiometricType, BiometricTypeCount (both
    ''' unordered, alphabetical), then BiometricSubType, BDBFormatOwner and BDBFormatType by Order.
    ''' </summary>
    <DataMember(IsRequired:=True, EmitDefaultValue:=False)>
    Public Property BiometricType As MultipleTypesType

    ' Biometric data type count
    <DataMember(EmitDefaultValue:=True)>
    Public Property BiometricTypeCount As Long

    <DataMember(EmitDefaultValue:=False, Order:=2)>
    Public Property BiometricSubType As SubtypeType

    ''' <summary>
    ''' Required and emitted even when 0, so an incoming message without this element fails to
    ''' deserialize.
    ''' </summary>
    <DataMember(IsRequired:=True, EmitDefaultValue:=True, Order:=3)>
    Public Property BDBFormatOwner As Long

    <DataMember(IsRequired:=True, EmitDefaultValue:=True, Order:=4)>
    Public Property BDBFormatType As Long
#End Region
End Class

''' <summary>
''' The biometric type (or types) of a BDB, kept as the nodes the serializer hands it, like BiographicDataSetType.
''' </summary>
<System.Xml.Serialization.XmlSchemaProvider("ExportSchema")>
<System.CodeDom.Compiler.GeneratedCode("System.Runtime.Serialization", "3.0.0.0")>
<DebuggerStepThrough()>
Public Class MultipleTypesType
    Implements System.Xml.Serialization.IXmlSerializable

    ''' <summary>
    ''' Qualified name this type carries in exported schema; a single shared instance, returned by
    ''' ExportSchema.
    ''' </summary>
    Private Shared typeName As New System.Xml.XmlQualifiedName("MultipleTypesType", "http://docs.oasis-open.org/bias/ns/biaspatronformat-1.0/")

    ''' <summary>
    ''' Not a data member: the serializer reaches the content only through ReadXml and WriteXml,
    ''' which fill and write this array.
    ''' </summary>
    Public Property Nodes As System.Xml.XmlNode()

    Public Sub ReadXml(reader As System.Xml.XmlReader) Implements System.Xml.Serialization.IXmlSerializable.ReadXml
        ' Reads the element's child content into nodes without interpreting it, replacing whatever
        ' Nodes held before.
        Me.Nodes = XmlSerializableServices.ReadNodes(reader)
    End Sub

    Public Sub WriteXml(writer As System.Xml.XmlWriter) Implements System.Xml.Serialization.IXmlSerializable.WriteXml
        ' Writes the stored nodes back as this element's content, so what ReadXml captured goes
        ' out again as it came in.
        XmlSerializableServices.WriteNodes(writer, Me.Nodes)
    End Sub

    Public Function GetSchema() As System.Xml.Schema.XmlSchema Implements System.Xml.Serialization.IXmlSerializable.GetSchema
        ' Returns Nothing because the schema comes from ExportSchema, which the XmlSchemaProvider
        ' attribute names.
        Return Nothing
    End Function

    ''' <summary>
    ''' Called by the serializer during schema export or import; it adds a default schema for
    ''' typeName to the set and returns the name the type is known by.
    ''' </summary>
    Public Shared Function ExportSchema(schemas As System.Xml.Schema.XmlSchemaSet) As System.Xml.XmlQualifiedName
        XmlSerializableServices.AddDefaultSchema(schemas, typeName)
        Return typeName
    End Function
End Class

''' <summary>
''' The biometric subtype of a BDB, kept as nodes like MultipleTypesType.
''' </summary>
<System.Xml.Serialization.XmlSchemaProvider("ExportSchema")>
<System.CodeDom.Compiler.GeneratedCode("System.Runtime.Serialization", "3.0.0.0")>
<DebuggerStepThrough()>
Public Class SubtypeType
    Implements System.Xml.Serialization.IXmlSerializable

    ''' <summary>
    ''' Same node-holding pattern as MultipleTypesType, published under the SubtypeType name in the
    ''' patron format namespace.
    ''' </summary>
    Private Shared typeName As New System.Xml.XmlQualifiedName("SubtypeType", "http://docs.oasis-open.org/bias/ns/biaspatronformat-1.0/")

    Public Property Nodes As System.Xml.XmlNode()

    Public Sub ReadXml(reader As System.Xml.XmlReader) Implements System.Xml.Serialization.IXmlSerializable.ReadXml
        ' The subtype content is kept as opaque nodes, so nothing here checks its structure or
        ' values.
        Me.Nodes = XmlSerializableServices.ReadNodes(reader)
    End Sub

    Public Sub WriteXml(writer As System.Xml.XmlWriter) Implements System.Xml.Serialization.IXmlSerializable.WriteXml
        XmlSerializableServices.WriteNodes(writer, Me.Nodes)
    End Sub

    Public Function GetSchema() As System.Xml.Schema.XmlSchema Implements System.Xml.Serialization.IXmlSerializable.GetSchema
        Return Nothing
    End Function

    Public Shared Function ExportSchema(schemas As System.Xml.Schema.XmlSchemaSet) As System.Xml.XmlQualifiedName
        XmlSerializableServices.AddDefaultSchema(schemas, typeName)
        Return typeName
    End Function
End Class

''' <summary>
''' The XML content of an XML_BIR, kept as nodes like MultipleTypesType.
''' </summary>
<System.Xml.Serialization.XmlSchemaProvider("ExportSchema")>
<System.CodeDom.Compiler.GeneratedCode("System.Runtime.Serialization", "3.0.0.0")>
<DebuggerStepThrough()>
Public Class BIRType
    Implements System.Xml.Serialization.IXmlSerializable

    ''' <summary>
    ''' Same pattern again, under the BIRType name; XML_BIR relies on it to carry a whole embedded
    ''' record.
    ''' </summary>
    Private Shared typeName As New System.Xml.XmlQualifiedName("BIRType", "http://docs.oasis-open.org/bias/ns/biaspatronformat-1.0/")

    Public Property Nodes As System.Xml.XmlNode()

    Public Sub ReadXml(reader As System.Xml.XmlReader) Implements System.Xml.Serialization.IXmlSerializable.ReadXml
        ' The embedded record's XML is captured whole as nodes, so any nested structure passes
        ' through without being parsed into typed members.
        Me.Nodes = XmlSerializableServices.ReadNodes(reader)
    End Sub

    Public Sub WriteXml(writer As System.Xml.XmlWriter) Implements System.Xml.Serialization.IXmlSerializable.WriteXml
        XmlSerializableServices.WriteNodes(writer, Me.Nodes)
    End Sub

    Public Function GetSchema() As System.Xml.Schema.XmlSchema Implements System.Xml.Serialization.IXmlSerializable.GetSchema
        Return Nothing
    End Function

    Public Shared Function ExportSchema(schemas As System.Xml.Schema.XmlSchemaSet) As System.Xml.XmlQualifiedName
        ' Registers the default schema for BIRType so that schema export for XML_BIR can refer to
        ' this name.
        XmlSerializableServices.AddDefaultSchema(schemas, typeName)
        Return typeName
    End Function
End Class
