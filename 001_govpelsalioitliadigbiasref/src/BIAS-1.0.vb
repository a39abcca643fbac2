'''<summary>
''' In this enumeration, Capability "domains" are defined. A domain describes a category of services or functions that are provided by the BSP. Each capability parameter has a domain, described in the list that follows. This version of BIAS defines the following domains:
''' x  | BIAS Classes――Classes of biometric services provided the BSP. This domain has Boolean (yes or no) parameters.
''' x  | Biometric LogicalData Elements―Kinds of biographic information supported by the BSP for a subject.
''' x  | Biometric Types――Types of biometrics supported by the BSP for biometric operations.
''' x  | Matching Algorithm Vendor Identifier/Products―A list of the vendors and products that the BSP uses. BSPs should not provide this kind of capability information if the vendor or product information is considered proprietary.
''' x  | Binning Algorithm Vendor Identifier/Products―A list of the vendors and products that the BSP uses. BSPs should not provide this kind of capability information if the vendor or product information is considered proprietary.
''' x  | Identity ModelsSupported BSP Identity Models. Note that at the time when these capabilities were specified, the only identity model being contemplated was the biometric identity model. Therefore, "biometric identity model" in this section may be taken to mean "identity model."
''' x  | Patron Format――Supported BSP Patron Formats (e.g., CBEFF-BIAS Patron Format).
''' Not all capabilities are relevant to all domains. Table 28 shows the domains and the capability parameters that are relevant to the domain.
'''</summary>
<System.Runtime.Serialization.DataContractAttribute(Name:="CapabilityName", [Namespace]:="http://docs.oasis-open.org/bias/ns/bias-1.0/")>  _
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0")>  _
Public Enum CapabilityName
    
    '''<summary>
    '''      This Capability Parameter specifies whether or not the Aggregate Service Details are 
    '''                 optional for the BSP.
    ''' </summary>
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    AggregateInputDataOptional
    
    '''<summary>
    '''This Capability Parameter specifies whether or not the Aggregate Service Details are 
    '''                 required for the BSP.
    ''' </summary>
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    AggregateInputDataRequired
    
    '''<summary>
    '''This Capability Parameter specifies whether or not the Aggregate Processing 
    '''                 Option is supported by the BSP.
    ''' </summary>
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    AggregateProcessingOption
    
    '''<summary>
    '''This Capability Parameter identifies one or more combinations of identity elements  
    '''                 that can be used as part of SalltoData provided in response to a Request.
    ''' </summary>
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    AggregateReturnData
    
    '''<summary>
    '''This Capability Parameter identifies one or more combinations of identity elements  
    '''                 that can be used in constructing CompositeAggregateDescriptor ognput data.
    ''' </summary>
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    AggregateServiceDescription
    
    '''<summary>
    '''Lists all of the BiographicDataSet values that are either required when enrolling 
    '''                 with a BSP or returned by a BSP in response to a Request. The BiographicDataSet is 
    '''                 defined in the ,ref>CBEFFBIAS Patron Format or the HealthLevel7 (HL7) Patron Format, 
    '''                 depending upon the capability of the BSP. See Table 9 and Table 13 for all of the 
    '''                 values defined for these Patron Formats.
    ''' </summary>
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    BiographicDataSet
    
    '''<summary>
    '''This Capability Parameter specifies whether or not the BSP supports the CBEFF-BIAS 
    '''                 Patron Format.
    ''' </summary>
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    CBEFFPatronFormat
    
    '''<summary>
    '''This Capability Parameter represents all known algorithm families for which a BSP 
    '''                 can perform a match score classification Each algorithm family value is a v:dataObjectTypealue 
    '''                 within a BINNING DomainSlue and has a corresponding property and is defined in Table 
    '''                 7 of BIAS XML Constructs Interoperability Profile
    ''' </summary>
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    ClassificationAlgorithmType
    
    '''<summary>
    '''This Capability Parameter advertises support by the BSP for one or more conformance 
    '''                 classes.
    ''' </summary>
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    ConformanceClass
    
    '''<summary>
    '''This Capability Parameter specifies the different Gallery Ids that can be managed 
    '''                 by the BSP
    ''' </summary>
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    Gallery
    
    '''<summary>
    '''In order to perform processing and understand the meaning of the inforatmion that 
    '''                 is carried in a data object, the BIAS implementation needs to know the "IdentityModel." 
    '''                 This model is the conceptual framework for the way that identity data, including 
    '''                 biographic and biometric data, is designed. The data, depending upon how the design 
    '''                 is implementeid, can be stored in different locations (databases, smart cards, flat 
    '''                 files, etc.) and in different types of data formats (X.509 certificates, CBEFF-BIAS 
    '''                 Patron Format, XML, CSV, etc.).
    '''                 
    '''                 The biometric identity model, which is the only one BIAS supports, contains two kinds 
    '''                 of data――biometric data and biographic data――and they can be stored in the BSP or 
    '''                 in an external CIVIL service (meaning the BSP's reference is to an external location). 
    '''                 The combination of where the data is stored and what form it takes are two of many 
    '''                 ways "identities" can be modeled for processing on a computer system. Therefore 
    '''                 a BSP needs to be able to advertise the identity models it supports so that a client 
    '''                 application will be able to request the appropriate interactions with the BSP.
    ''' </summary>
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    IdentityModel
    
    '''<summary>
    '''This Capability Parameter references the matching score types supported by the BSP. 
    '''                 The value is a v:dataObjectTypealue and has a corresponding property that is defined 
    '''                 within a MATCH_SCORE DomainSlue in Table 7 of BIAS XML Constructs Interoperability 
    '''                 Profile
    ''' </summary>
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    MatchScore
    
    '''<summary>
    '''This Capability Parameter represents all known algorithms that can be used to check 
    '''                 the quality of a BiometricData. The value is a v:dataObjectTypealue and has a corresponding 
    '''                 property that is defined within a QUALITYALGORITHM DomainSlue in Table 7 of BIAS 
    '''                 XML Constructs Interoperability Profil.
    ''' </summary>
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    QualityAlgorithm
    
    '''<summary>
    '''This Capability applies to the BIAS operations of CheckQuality, Enroll, Verify, 
    '''                 Identify, Add Subject To Gallery, Delete Subject from Gallery, and List Biometric 
    '''                 Data. See Annex B.3 for SupportedBiometrc values defined for the BSP.
    ''' </summary>
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    SupportedBiometric
    
    '''<summary>
    '''This Capability Parameter specifies the different TransformOperation values that 
    '''                 the BSP of a Transformer provider b can perform.
    ''' </summary>
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    TransformOperation
    
End Enum

'''<summary>
''' Defines the levels of processing for biometric signal data acquired by a biometric capture subsystem.
'''</summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0")>  _
<System.Runtime.Serialization.DataContractAttribute(Name:="ProcessedLevelType", [Namespace]:= _
    "http://docs.oasis-open.org/bias/ns/biaspatronformat-1.0/")>  _
Public Enum ProcessedLevelType
    
    '''<summary>
    '''Unprocessed or post required signal processing, meeting biometric service provider criteria
    ''' </summary>
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    Raw
    
    '''<summary>
    '''Partially processed to a level where additional processing is expected prior to use; 
    '''                 e.g., a matching probe signal.
    ''' </summary>
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    Intermediate
    
    '''<summary>
    '''Fully processed raw data such that the result is suitable for interchange (e.g.,
    '''                 compressed images).
    ''' </summary>
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    Processed
    
End Enum

'''<summary>
''' Specifies the result of enrolling and verifying a biometric subject using a BSP. See Table 18.
'''     EnrollIdentify indicates the subject was enrolled to be identified	
'''     Enroll―The BSP enrolled the biometric subject.
'''     EnrollVerify―The BSP verified and then enrolled the biometric subject.
'''     Identify―indicates that a BSP successfully performed identification processing using biometric data provided as input and that the data returned may require additional processing before it can be interpreted. For example, the data returned might require additional filtering and comparison before the BSP can identify the subject.
'''     Verify―The BSP successfully performed match processing using biographic data to create a subject identity, retrieve biometric data from CIVIL based upon the subject identity, and match the BiometricData provided as input during processing.
'''     Audit―Indicates that a BSP successfully created a result that contains an authorization decision. This result may be returned in response to any Core BIAS Operation defined in BIAS interfaces. For example, the result may indicate that the claimed identity represented by input BiographicData was successfully matched against biometric information stored on an electronic passport. Another example might be for a law enforcement officer to identify someone and then enroll that individual during detention to assign an identity.
'''</summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0")>  _
<System.Runtime.Serialization.DataContractAttribute(Name:="PurposeType", [Namespace]:= _
    "http://docs.oasis-open.org/bias/ns/biaspatronformat-1.0/")>  _
Public Enum PurposeType
    
    '''<summary>
    '''Indicates that a BSP successfully verified (authenticated) the biometric subject BiometricData provided as input, and that the result contains an authorization decision. Therefore, the data returned can be effectively used without any additional, external processing by the BIAS application receiving the result.
    ''' </summary>
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    Verify
    
    '''<summary>
    '''Indicates that a BSP successfully identified the subject based upon input biometric data, and that the result contains an authorization decision. Therefore, the data returned can be effectively used without any additional, external processing by the BIAS application receiving the result.
    ''' </summary>
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    Identify
    
    '''<summary>
    '''Indicates that a BSP successfully enrolled a biometric subject, and that the result
    '''                 contains an increasingly authoritative decision about the identity of a subject. 
    '''                 The result may be returned in response to any Core BIAS Operation involving biometric 
    '''                 data that needs to be enrolled. For example, a BIAS application may perform a Verify 
    '''                 operation which results in no authorization decision. The BIAS application subsequently 
    '''                 determines that the resultShld be enrolled and issues an Enroll operation, returning 
    '''                 an Enroll result.
    ''' </summary>
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    Enroll
    
    '''<summary>
    '''Indicates that a BSP successfully verified a biometric subject BiometricData provided as input and enrolled the subject.
    ''' </summary>
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    EnrollVerify
    
    '''<summary>
    '''Indicates that a BSP successfully identified a biometric subject based upon BiometricData provided as input and enrolled the subject.
    ''' </summary>
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    EnrollIdentify
    
    '''<summary>
    '''Indicates that a BSP successfully created a result that contains an increasingly authoritative decision about the identity of a subject. The result may be returned in response to any Core BIAS Operation. For example, the result may indicate that the claimed identity represented by input BiographicData was successfully matched against biometric information stored on an electronic passport. Another example might be for a law enforcement officer to identify someone and then enroll that individual during detention to assign an identity.
    ''' </summary>
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    Audit
    
End Enum
