' A plain stand-in for the BIAS service provider that BIAS_v1Client calls. It keeps subjects,
' galleries and results in memory and compares biometric data byte for byte: it is no biometric
' engine. Run: mono BiasService.exe [address], by default http://127.0.0.1:8000/bias.
Public Module Program

    Public Sub Main(args As String())
        Dim host = Start(If(args.Length > 0, args(0), "http://127.0.0.1:8000/bias"))
        Console.WriteLine("BIAS stand-in serving {0}", host.BaseAddresses(0))
        Threading.Thread.Sleep(Threading.Timeout.Infinite)
    End Sub

    ''' <summary>
    ''' Opens one BiasService instance for every call, over BasicHttpBinding at the address.
    ''' </summary>
    Public Function Start(address As String) As ServiceHost
        Dim host As New ServiceHost(New BiasService(), New Uri(address))
        host.AddServiceEndpoint(GetType(BIAS_v1), New BasicHttpBinding(), "")
        host.Open()
        Return host
    End Function

End Module

<ServiceBehavior(InstanceContextMode:=InstanceContextMode.Single)>
Public Class BiasService
    Implements BIAS_v1

    Private Class Subject
        Public BiographicData As BiographicDataType
        Public BIRs As CBEFF_BIR_ListType
        Public Information As InformationType
    End Class

    Private ReadOnly Subjects As New Dictionary(Of String, Subject)
    Private ReadOnly Galleries As New Dictionary(Of String, List(Of String))
    Private ReadOnly Results As New Dictionary(Of String, Object)

    Private Const Vendor As String = "BiasService stand-in"

    Private Shared Function Reply(Of T As {ResponseTemplate, New})() As T
        Return New T With {.ResponseStatus = New ResponseStatus With {.Return = 0}}
    End Function

    Private Shared Function Fault(code As BIASFaultCode, message As String) As FaultException(Of BIASFaultDetail)
        Return New FaultException(Of BIASFaultDetail)(New BIASFaultDetail With {.BIASFaultType = code, .BIASFaultMessage = message}, message)
    End Function

    Private Shared Function Held(Of T As Class)(data As T, what As String) As T
        If data Is Nothing Then Throw Fault(BIASFaultCode.NONEXISTANT_DATA, "The subject holds no " & what & ".")
        Return data
    End Function

    Private Function Find(identity As BIASIdentity) As Subject
        Dim found As Subject = Nothing
        If identity.SubjectID Is Nothing OrElse Not Subjects.TryGetValue(identity.SubjectID, found) Then
            Throw Fault(BIASFaultCode.UNKNOWN_SUBJECT, "Unknown subject: " & identity.SubjectID)
        End If
        Return found
    End Function

    Private Function Gallery(galleryID As String) As List(Of String)
        Dim found As List(Of String) = Nothing
        If galleryID Is Nothing OrElse Not Galleries.TryGetValue(galleryID, found) Then
            Throw Fault(BIASFaultCode.UNKNOWN_GALLERY, "Unknown gallery: " & galleryID)
        End If
        Return found
    End Function

    Private Function Result(Of T As Class)(token As TokenType) As T
        Dim found As Object = Nothing
        If Not Results.TryGetValue(token.TokenValue, found) OrElse TryCast(found, T) Is Nothing Then
            Throw Fault(BIASFaultCode.INVALID_INPUT, "Unknown token: " & token.TokenValue)
        End If
        Return DirectCast(found, T)
    End Function

    Private Function Keep(reply As Object) As String
        Dim token = Guid.NewGuid().ToString()
        Results(token) = reply
        Return token
    End Function

    ''' <summary>The text of a patron format value, such as a biometric type.</summary>
    Private Shared Function Text(nodes As Xml.XmlNode()) As String
        Return If(nodes Is Nothing, "", String.Concat(nodes.Select(Function(n) n.InnerText)))
    End Function

    Private Shared Function BiometricType(bir As CBEFF_BIR_Type) As MultipleTypesType
        Return bir?.BIR_Information?.BDB_Info?.Type
    End Function

    Private Shared Function SameData(given As IEnumerable(Of Byte()), stored As IEnumerable(Of Byte())) As Boolean
        Return given.Any(Function(a) a IsNot Nothing AndAlso stored.Any(Function(b) b IsNot Nothing AndAlso a.SequenceEqual(b)))
    End Function

    Private Shared Function Binaries(birs As CBEFF_BIR_ListType) As IEnumerable(Of Byte())
        Return If(birs, New CBEFF_BIR_ListType).Select(Function(b) TryCast(b.BIR, BinaryBIR)).Where(Function(b) b IsNot Nothing).Select(Function(b) b.Binary)
    End Function

    Private Shared Function ImageData(information As InformationType) As IEnumerable(Of Byte())
        Return If(information?.Images, New InformationType.ImagesType).Select(Function(i) i.ImageData)
    End Function

    Public Function CreateSubject(request As CreateSubjectRequest) As CreateSubjectResponsePackage Implements BIAS_v1.CreateSubject
        Dim id = Guid.NewGuid().ToString()
        Subjects(id) = New Subject()
        Dim r = Reply(Of CreateSubjectResponsePackage)()
        r.Identity = New BIASIdentity With {.SubjectID = id}
        Return r
    End Function

    Public Function DeleteSubject(request As DeleteSubjectRequest) As DeleteSubjectResponsePackage Implements BIAS_v1.DeleteSubject
        Find(request.Identity)
        Subjects.Remove(request.Identity.SubjectID)
        For Each members In Galleries.Values
            members.Remove(request.Identity.SubjectID)
        Next
        Return Reply(Of DeleteSubjectResponsePackage)()
    End Function

    Public Function AddSubjectToGallery(request As AddSubjectToGalleryRequest) As AddSubjectToGalleryResponsePackage Implements BIAS_v1.AddSubjectToGallery
        Find(request.Identity)
        If Not Galleries.ContainsKey(request.GalleryID) Then Galleries(request.GalleryID) = New List(Of String)
        If Not Galleries(request.GalleryID).Contains(request.Identity.SubjectID) Then Galleries(request.GalleryID).Add(request.Identity.SubjectID)
        Return Reply(Of AddSubjectToGalleryResponsePackage)()
    End Function

    Public Function DeleteSubjectFromGallery(request As DeleteSubjectFromGalleryRequest) As DeleteSubjectFromGalleryResponsePackage Implements BIAS_v1.DeleteSubjectFromGallery
        Dim members = Gallery(request.GalleryID)
        Find(request.Identity)
        members.Remove(request.Identity.SubjectID)
        Return Reply(Of DeleteSubjectFromGalleryResponsePackage)()
    End Function

    Public Function SetBiographicData(request As SetBiographicDataRequest) As SetBiographicDataResponsePackage Implements BIAS_v1.SetBiographicData
        Find(request.Identity).BiographicData = request.Identity.BiographicData
        Return Reply(Of SetBiographicDataResponsePackage)()
    End Function

    Public Function UpdateBiographicData(request As UpdateBiographicDataRequest) As UpdateBiographicDataResponsePackage Implements BIAS_v1.UpdateBiographicData
        Dim s = Find(request.Identity)
        Held(s.BiographicData, "biographic data")
        s.BiographicData = request.Identity.BiographicData
        Return Reply(Of UpdateBiographicDataResponsePackage)()
    End Function

    Public Function RetrieveBiographicInformation(request As RetrieveBiographicInformationRequest) As RetrieveBiographicInformationResponsePackage Implements BIAS_v1.RetrieveBiographicInformation
        Dim r = Reply(Of RetrieveBiographicInformationResponsePackage)()
        r.Identity = New BIASIdentity With {.SubjectID = request.Identity.SubjectID, .BiographicData = Held(Find(request.Identity).BiographicData, "biographic data")}
        Return r
    End Function

    Public Function ListBiographicData(request As ListBiographicDataRequest) As ListBiographicDataResponsePackage Implements BIAS_v1.ListBiographicData
        Dim stored = Held(Find(request.Identity).BiographicData, "biographic data")
        Dim items As New BiographicDataType.BiographicDataItemsType
        items.AddRange(If(stored.BiographicDataItems, New BiographicDataType.BiographicDataItemsType).Select(Function(i) New BiographicDataItemType With {.Name = i.Name, .Type = i.Type}))
        Dim r = Reply(Of ListBiographicDataResponsePackage)()
        r.Identity = New BIASIdentity With {.SubjectID = request.Identity.SubjectID, .BiographicDataElements = New BiographicDataType With {.BiographicDataItems = items}}
        Return r
    End Function

    Public Function DeleteBiographicData(request As DeleteBiographicDataRequest) As DeleteBiographicDataResponsePackage Implements BIAS_v1.DeleteBiographicData
        Dim s = Find(request.Identity)
        Held(s.BiographicData, "biographic data")
        s.BiographicData = Nothing
        Return Reply(Of DeleteBiographicDataResponsePackage)()
    End Function

    Public Function SetBiometricData(request As SetBiometricDataRequest) As SetBiometricDataResponsePackage Implements BIAS_v1.SetBiometricData
        Find(request.Identity).BIRs = request.Identity.BiometricData.BIRList
        Return Reply(Of SetBiometricDataResponsePackage)()
    End Function

    Public Function UpdateBiometricData(request As UpdateBiometricDataRequest) As UpdateBiometricDataResponsePackage Implements BIAS_v1.UpdateBiometricData
        Dim s = Find(request.Identity)
        Dim stored = Held(s.BIRs, "biometric data")
        If Not request.Merge Then stored.Clear()
        stored.AddRange(request.Identity.BiometricData.BIRList)
        Return Reply(Of UpdateBiometricDataResponsePackage)()
    End Function

    Public Function RetrieveBiometricInformation(request As RetrieveBiometricInformationRequest) As RetrieveBiometricInformationResponsePackage Implements BIAS_v1.RetrieveBiometricInformation
        Dim birs As New CBEFF_BIR_ListType
        birs.AddRange(Held(Find(request.Identity).BIRs, "biometric data").Where(
            Function(b) request.BiometricType Is Nothing OrElse (BiometricType(b) IsNot Nothing AndAlso Text(BiometricType(b).Nodes) = Text(request.BiometricType.Nodes))))
        Dim r = Reply(Of RetrieveBiometricInformationResponsePackage)()
        r.Identity = New BIASIdentity With {.SubjectID = request.Identity.SubjectID, .BiometricData = New BIASBiometricDataType With {.BIRList = birs}}
        Return r
    End Function

    Public Function ListBiometricData(request As ListBiometricDataRequest) As ListBiometricDataResponsePackage Implements BIAS_v1.ListBiometricData
        Dim filter = request.ListFilter
        Dim elements As New BiometricDataListType
        For Each bir In Held(Find(request.Identity).BIRs, "biometric data")
            Dim info = bir.BIR_Information?.BDB_Info
            If info?.Type Is Nothing Then Continue For
            If filter IsNot Nothing AndAlso Not filter.BiometricTypeFilters.Any(Function(t) Text(t.Nodes) = Text(info.Type.Nodes)) Then Continue For
            elements.Add(New BiometricDataElementType With {.BiometricType = info.Type, .BDBFormatOwner = info.FormatOwner, .BDBFormatType = info.FormatType,
                         .BiometricSubType = If(filter IsNot Nothing AndAlso filter.IncludeBiometricSubtype, info.Subtype, Nothing)})
        Next
        Dim r = Reply(Of ListBiometricDataResponsePackage)()
        r.Identity = New BIASIdentity With {.SubjectID = request.Identity.SubjectID, .BiometricData = New BIASBiometricDataType With {.BiometricDataList = elements}}
        Return r
    End Function

    Public Function DeleteBiometricData(request As DeleteBiometricDataRequest) As DeleteBiometricDataResponsePackage Implements BIAS_v1.DeleteBiometricData
        Dim s = Find(request.Identity)
        Held(s.BIRs, "biometric data")
        s.BIRs = Nothing
        Return Reply(Of DeleteBiometricDataResponsePackage)()
    End Function

    Public Function QueryCapabilities(request As QueryCapabilitiesRequest) As QueryCapabilitiesResponsePackage Implements BIAS_v1.QueryCapabilities
        Dim capabilities As New CapabilityListType
        capabilities.AddRange(Galleries.Keys.Select(Function(g) New CapabilityType With {.CapabilityName = CapabilityName.Gallery, .CapabilityValue = g}))
        capabilities.AddRange(Subjects.Values.SelectMany(Function(s) If(s.BIRs, New CBEFF_BIR_ListType)).Where(Function(b) BiometricType(b) IsNot Nothing).
            Select(Function(b) Text(BiometricType(b).Nodes)).Distinct().Select(Function(t) New CapabilityType With {.CapabilityName = CapabilityName.SupportedBiometric, .CapabilityValue = t}))
        Dim r = Reply(Of QueryCapabilitiesResponsePackage)()
        r.CapabilityList = capabilities
        Return r
    End Function

    Public Function CheckQuality(request As CheckQualityRequest) As CheckQualityResponsePackage Implements BIAS_v1.CheckQuality
        Dim binary = TryCast(request.BiometricData.BIR?.BIR, BinaryBIR)
        If binary Is Nothing Then Throw Fault(BIASFaultCode.INVALID_BIR, "CheckQuality takes a BinaryBIR.")
        Dim r = Reply(Of CheckQualityResponsePackage)()
        ' Scores by how many of the 256 byte values occur in the record, so bytes 0 to 127 give
        ' 100 * 128 \ 256 = 50, whereas a real BIAS provider rates the sample with a quality
        ' algorithm.
        r.QualityInfo = New QualityData With {.QualityScore = 100 * binary.Binary.Distinct().Count() \ 256, .AlgorithmVendor = Vendor, .AlgorithmVendorProductID = Vendor}
        Return r
    End Function

    Public Function ClassifyBiometricData(request As ClassifyBiometricDataRequest) As ClassifyBiometricDataResponsePackage Implements BIAS_v1.ClassifyBiometricData
        Dim r = Reply(Of ClassifyBiometricDataResponsePackage)()
        r.ClassificationData = New ClassificationData With {.Classification = Text(BiometricType(request.BiometricData.BIR)?.Nodes), .ClassificationAlgorithmType = Vendor}
        Return r
    End Function

    Public Function TransformBiometricData(request As TransformBiometricDataRequest) As TransformBiometricDataResponsePackage Implements BIAS_v1.TransformBiometricData
        ' Only writes the operation number into FormatType and returns the same BIR with its data
        ' unchanged, whereas a real BIAS provider transforms the biometric data.
        request.InputBIR.FormatType = CLng(request.TransformOperation)
        Dim r = Reply(Of TransformBiometricDataResponsePackage)()
        r.OutputBIR = request.InputBIR
        Return r
    End Function

    Public Function PerformFusion(request As PerformFusionRequest) As PerformFusionResponsePackage Implements BIAS_v1.PerformFusion
        Dim r = Reply(Of PerformFusionResponsePackage)()
        r.Match = request.FusionInput.Average(Function(f) If(TypeOf f.FusionResult Is FusionScore, DirectCast(f.FusionResult, FusionScore).Score,
                                                            If(DirectCast(f.FusionResult, FusionDecision).Decision = "Match", 1, 0))) >= 0.5
        Return r
    End Function

    Public Function VerifySubject(request As VerifySubjectRequest) As VerifySubjectResponsePackage Implements BIAS_v1.VerifySubject
        Dim s = Find(request.Identity)
        If request.GalleryID IsNot Nothing AndAlso Not Gallery(request.GalleryID).Contains(request.Identity.SubjectID) Then
            Throw Fault(BIASFaultCode.UNKNOWN_SUBJECT, "Subject " & request.Identity.SubjectID & " is not in gallery " & request.GalleryID)
        End If
        Dim r = Reply(Of VerifySubjectResponsePackage)()
        r.Match = SameData(Binaries(request.Identity.BiometricData?.BIRList), Binaries(s.BIRs))
        r.Score = If(r.Match, 1, 0)
        Return r
    End Function

    Public Function IdentifySubject(request As IdentifySubjectRequest) As IdentifySubjectResponsePackage Implements BIAS_v1.IdentifySubject
        Dim given = Binaries(request.Identity.BiometricData?.BIRList)
        Dim candidates As New CandidateListType
        For Each id In Gallery(request.GalleryID)
            If candidates.Count < request.MaxListSize AndAlso SameData(given, Binaries(Subjects(id).BIRs)) Then
                candidates.Add(New CandidateType With {.Score = 1, .Rank = candidates.Count + 1, .BiographicData = Subjects(id).BiographicData, .BIRList = If(Subjects(id).BIRs, New CBEFF_BIR_ListType)})
            End If
        Next
        Dim r = Reply(Of IdentifySubjectResponsePackage)()
        r.IdentifySubjectResult = New TokenResultType With {.Token = New TokenType With {.TokenValue = Keep(candidates), .Expiration = ""}}
        Return r
    End Function

    Public Function GetIdentifySubjectResults(request As GetIdentifySubjectResultsRequest) As GetIdentifySubjectResultsResponsePackage Implements BIAS_v1.GetIdentifySubjectResults
        Dim r = Reply(Of GetIdentifySubjectResultsResponsePackage)()
        r.CandidateList = Result(Of CandidateListType)(request.Token)
        Return r
    End Function

    Public Function Enroll(request As EnrollRequest) As EnrollResponsePackage Implements BIAS_v1.Enroll
        Dim id = If(request.InputData.GUID, Guid.NewGuid().ToString())
        If Not Subjects.ContainsKey(id) Then Subjects(id) = New Subject()
        Subjects(id).Information = request.InputData
        Dim r = Reply(Of EnrollResponsePackage)()
        r.ReturnData = New InformationType With {.GUID = id}
        Results(id) = r
        Return r
    End Function

    Public Function Identify(request As IdentifyRequest) As IdentifyResponsePackage Implements BIAS_v1.Identify
        Dim identities As New InformationType.IdentitiesType
        identities.AddRange(Subjects.Keys.Where(Function(id) SameData(ImageData(request.InputData), ImageData(Subjects(id).Information))))
        Dim r = Reply(Of IdentifyResponsePackage)()
        r.ReturnData = New InformationType With {.Identities = identities}
        r.ReturnData.GUID = Keep(r)
        Return r
    End Function

    Public Function Verify(request As VerifyRequest) As VerifyResponsePackage Implements BIAS_v1.Verify
        Dim s = Find(request.Identity)
        Dim r = Reply(Of VerifyResponsePackage)()
        r.Match = SameData(ImageData(request.InputData), ImageData(s.Information))
        r.Score = If(r.Match, 1, 0)
        r.ReturnData = New InformationType
        r.ReturnData.GUID = Keep(r)
        Return r
    End Function

    Public Function GetEnrollResults(request As GetEnrollResultsRequest) As GetEnrollResultsResponsePackage Implements BIAS_v1.GetEnrollResults
        Dim r = Reply(Of GetEnrollResultsResponsePackage)()
        r.ReturnData = Result(Of EnrollResponsePackage)(request.Token).ReturnData
        Return r
    End Function

    Public Function GetIdentifyResults(request As GetIdentifyResultsRequest) As GetIdentifyResultsResponsePackage Implements BIAS_v1.GetIdentifyResults
        Dim r = Reply(Of GetIdentifyResultsResponsePackage)()
        r.ReturnData = Result(Of IdentifyResponsePackage)(request.Token).ReturnData
        Return r
    End Function

    Public Function GetVerifyResults(request As GetVerifyResultsRequest) As GetVerifyResultsResponsePackage Implements BIAS_v1.GetVerifyResults
        Dim kept = Result(Of VerifyResponsePackage)(request.Token)
        Dim r = Reply(Of GetVerifyResultsResponsePackage)()
        r.ReturnData = kept.ReturnData
        r.Match = kept.Match
        r.Score = kept.Score
        Return r
    End Function

    Public Function RetrieveInformation(request As RetrieveInformationRequest) As RetrieveInformationResponsePackage Implements BIAS_v1.RetrieveInformation
        Dim r = Reply(Of RetrieveInformationResponsePackage)()
        r.ReturnData = Held(Find(request.Identity).Information, "enrolled information")
        Return r
    End Function

End Class
