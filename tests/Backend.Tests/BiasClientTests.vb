Imports System.Net
Imports System.Net.Sockets
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports System.Xml
Imports gov.pelsalio.itl.iad.ig.bias.ref
Imports Xunit

''' <summary>The stand-in service, opened in-process on a free loopback port.</summary>
Public Class BiasHost
    Implements IDisposable

    ''' <summary>
    ''' Base address the clients connect to, with the port chosen in the constructor.
    ''' </summary>
    Public ReadOnly Address As String
    Private ReadOnly Host As ServiceHost

    Public Sub New()
        ' Binding a listener to port 0 makes the OS pick a free loopback port; its number is read
        ' and the listener stopped so the service host can open that same port.
        Dim listener As New TcpListener(IPAddress.Loopback, 0)
        listener.Start()
        Address = "http://127.0.0.1:" & CType(listener.LocalEndpoint, IPEndPoint).Port & "/bias"
        listener.Stop()
        ' Runs the service in this process; the host serves one BiasService instance, so every
        ' test in the class shares the same subjects, galleries and kept results.
        Host = BiasService.Program.Start(Address)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' xUnit calls this once, after all tests of the class have run.
        Host.Close()
    End Sub
End Class

''' <summary>
''' xUnit builds one BiasHost for the class but a new instance of this class, with its own client,
''' for each test; because the host's state outlives each test, tests create fresh subjects and use
''' distinct gallery names.
''' </summary>
Public Class BiasClientTests
    Implements IClassFixture(Of BiasHost), IDisposable

    Private ReadOnly Client As BIAS_v1Client

    Public Sub New(host As BiasHost)
        Client = New BIAS_v1Client(New BasicHttpBinding(), New EndpointAddress(host.Address))
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Abort tears the channel down without the graceful close, so disposal does not throw even
        ' when the channel has faulted.
        Client.Abort()
    End Sub

    Private Shared Function Nodes(text As String) As XmlNode()
        ' Biometric types and subtypes carry their value as XML nodes; one text node holds the
        ' plain string, which this file's Text and the service's Text read back by concatenating
        ' InnerText.
        Return {New XmlDocument().CreateTextNode(text)}
    End Function

    ''' <summary>
    ''' FormatOwner and FormatType are 1 and 2 on the record but 3 and 4 in BDB_Info, so a test can
    ''' tell which pair the service reports; the subtype text is the type followed by " subtype".
    ''' </summary>
    Private Shared Function Bir(type As String, ParamArray data As Byte()) As CBEFF_BIR_Type
        Return New CBEFF_BIR_Type With {.FormatOwner = 1, .FormatType = 2, .BIR = New BinaryBIR With {.Binary = data},
            .BIR_Information = New CBEFF_BIR_Type.BIR_InformationType With {.BDB_Info = New BDBInfoType With {
                .Type = New MultipleTypesType With {.Nodes = Nodes(type)}, .Subtype = New SubtypeType With {.Nodes = Nodes(type & " subtype")}, .FormatOwner = 3, .FormatType = 4}}}
    End Function

    Private Shared Function Birs(ParamArray items As CBEFF_BIR_Type()) As BIASBiometricDataType
        Dim list As New CBEFF_BIR_ListType
        list.AddRange(items)
        Return New BIASBiometricDataType With {.BIRList = list}
    End Function

    Private Shared Function Text(nodes As XmlNode()) As String
        ' Unlike the service's Text, this has no guard for Nothing and throws when the node array
        ' is missing.
        Return String.Concat(nodes.Select(Function(n) n.InnerText))
    End Function

    Private Function NewSubject() As BIASIdentity
        ' The returned identity holds only the new SubjectID, so requests built from it send no
        ' biographic or biometric data.
        Return New BIASIdentity With {.SubjectID = Client.CreateSubject(New CreateSubjectRequest()).Identity.SubjectID}
    End Function

    Private Function WithData(subject As BIASIdentity, ParamArray items As CBEFF_BIR_Type()) As BIASIdentity
        ' SetBiometricData replaces the subject's whole BIR list; the same identity is returned so
        ' the call can wrap NewSubject.
        Client.SetBiometricData(New SetBiometricDataRequest With {.Identity = New BIASIdentity With {.SubjectID = subject.SubjectID, .BiometricData = Birs(items)}})
        Return subject
    End Function

    Private Shared Function FaultOf(call_ As Action) As BIASFaultCode
        ' Assert.Throws accepts only exactly FaultException(Of BIASFaultDetail), not a subclass,
        ' and the code is read from the fault's detail.
        Return Assert.Throws(Of FaultException(Of BIASFaultDetail))(call_).Detail.BIASFaultType
    End Function

    Private Shared Function Images(ParamArray data As Byte()()) As InformationType.ImagesType
        Dim list As New InformationType.ImagesType
        ' Each byte array becomes one image; the service matches when some given image's bytes
        ' equal some stored image's bytes exactly, and Images({8, 9}) is one two-byte image.
        list.AddRange(data.Select(Function(d) New Image With {.ImageData = d}))
        Return list
    End Function

    <Fact>
    Public Sub SubjectsAndGalleries()
        Dim first = NewSubject(), second = NewSubject()
        Assert.NotEqual(first.SubjectID, second.SubjectID)
        ' The first add creates gallery G1, and Return is 0.
        Assert.Equal(0UL, Client.AddSubjectToGallery(New AddSubjectToGalleryRequest With {.GalleryID = "G1", .Identity = first}).ResponseStatus.Return)
        ' Succeeds only because first is in G1; no biometric data is sent, so the service reports
        ' no match rather than a fault.
        Client.VerifySubject(New VerifySubjectRequest With {.GalleryID = "G1", .Identity = first})
        Client.DeleteSubjectFromGallery(New DeleteSubjectFromGalleryRequest With {.GalleryID = "G1", .Identity = first})
        ' G1 still exists but no longer holds first, so the fault is UNKNOWN_SUBJECT, not
        ' UNKNOWN_GALLERY.
        Assert.Equal(BIASFaultCode.UNKNOWN_SUBJECT, FaultOf(Sub() Client.VerifySubject(New VerifySubjectRequest With {.GalleryID = "G1", .Identity = first})))
        ' The service looks up the gallery before the subject, so an unknown gallery faults even
        ' for a known subject.
        Assert.Equal(BIASFaultCode.UNKNOWN_GALLERY, FaultOf(Sub() Client.DeleteSubjectFromGallery(New DeleteSubjectFromGalleryRequest With {.GalleryID = "none", .Identity = first})))

        Client.AddSubjectToGallery(New AddSubjectToGalleryRequest With {.GalleryID = "G1", .Identity = second})
        ' Deleting a subject also removes it from every gallery that held it.
        Client.DeleteSubject(New DeleteSubjectRequest With {.Identity = second})
        ' A second delete finds no subject, and the fault message must include the missing ID.
        Dim fault = Assert.Throws(Of FaultException(Of BIASFaultDetail))(Sub() Client.DeleteSubject(New DeleteSubjectRequest With {.Identity = second}))
        Assert.Equal(BIASFaultCode.UNKNOWN_SUBJECT, fault.Detail.BIASFaultType)
        Assert.Contains(second.SubjectID, fault.Detail.BIASFaultMessage)
    End Sub

    <Fact>
    Public Sub BiographicData()
        Dim subject = NewSubject()
        Dim items As New BiographicDataType.BiographicDataItemsType From {New BiographicDataItemType With {.Name = "Height", .Type = "cm", .Value = "180"}}
        Client.SetBiographicData(New SetBiographicDataRequest With {.Identity = New BIASIdentity With {.SubjectID = subject.SubjectID,
            .BiographicData = New BiographicDataType With {.LastName = "Doe", .FirstName = "Jane", .BiographicDataItems = items}}})
        Dim stored = Client.RetrieveBiographicInformation(New RetrieveBiographicInformationRequest With {.Identity = subject}).Identity.BiographicData
        Assert.Equal({"Doe", "Jane", "Height", "cm", "180"}, {stored.LastName, stored.FirstName, stored.BiographicDataItems(0).Name, stored.BiographicDataItems(0).Type, stored.BiographicDataItems(0).Value})

        ' Listing returns each item's name and type but never its value, hence the Nothing
        ' expected below.
        Dim listed = Client.ListBiographicData(New ListBiographicDataRequest With {.Identity = subject}).Identity.BiographicDataElements.BiographicDataItems.Single()
        Assert.Equal({"Height", "cm", Nothing}, {listed.Name, listed.Type, listed.Value})

        ' Update replaces the stored biographic data whole instead of merging, so FirstName,
        ' absent from the update, comes back Nothing.
        Client.UpdateBiographicData(New UpdateBiographicDataRequest With {.Identity = New BIASIdentity With {.SubjectID = subject.SubjectID, .BiographicData = New BiographicDataType With {.LastName = "Roe"}}})
        stored = Client.RetrieveBiographicInformation(New RetrieveBiographicInformationRequest With {.Identity = subject}).Identity.BiographicData
        Assert.Equal("Roe", stored.LastName)
        Assert.Null(stored.FirstName)

        Client.DeleteBiographicData(New DeleteBiographicDataRequest With {.Identity = subject})
        ' The subject still exists but holds no biographic data, which gives NONEXISTANT_DATA
        ' rather than UNKNOWN_SUBJECT.
        Assert.Equal(BIASFaultCode.NONEXISTANT_DATA, FaultOf(Sub() Client.RetrieveBiographicInformation(New RetrieveBiographicInformationRequest With {.Identity = subject})))
    End Sub

    <Fact>
    Public Sub BiometricData()
        Dim subject = WithData(NewSubject(), Bir("Finger", 1, 2))
        ' Merge = True appends to the stored list, so records come back in order: {1, 2}, then
        ' {3}.
        Client.UpdateBiometricData(New UpdateBiometricDataRequest With {.Merge = True, .Identity = New BIASIdentity With {.SubjectID = subject.SubjectID, .BiometricData = Birs(Bir("Face", 3))}})
        Dim all = Client.RetrieveBiometricInformation(New RetrieveBiometricInformationRequest With {.Identity = subject}).Identity.BiometricData.BIRList
        Assert.Equal({New Byte() {1, 2}, New Byte() {3}}, all.Select(Function(b) DirectCast(b.BIR, BinaryBIR).Binary))
        ' A BiometricType filter keeps only records whose type text equals it, here the single
        ' Face record.
        Dim faces = Client.RetrieveBiometricInformation(New RetrieveBiometricInformationRequest With {.Identity = subject, .BiometricType = New MultipleTypesType With {.Nodes = Nodes("Face")}}).Identity.BiometricData.BIRList
        Assert.Equal("Face", Text(faces.Single().BIR_Information.BDB_Info.Type.Nodes))

        ' With IncludeBiometricSubtype the subtype is returned too; "3" and "4" are the BDB_Info
        ' format values, not the record's 1 and 2.
        Dim filter As New ListFilterType With {.BiometricTypeFilters = New ListFilterType.BiometricTypeFiltersType From {New MultipleTypesType With {.Nodes = Nodes("Finger")}}, .IncludeBiometricSubtype = True}
        Dim element = Client.ListBiometricData(New ListBiometricDataRequest With {.Identity = subject, .ListFilter = filter}).Identity.BiometricData.BiometricDataList.Single()
        Assert.Equal({"Finger", "Finger subtype", "3", "4"}, {Text(element.BiometricType.Nodes), Text(element.BiometricSubType.Nodes), element.BDBFormatOwner.ToString(), element.BDBFormatType.ToString()})
        ' Without a filter every typed record is listed, and subtypes are left out.
        Dim unfiltered = Client.ListBiometricData(New ListBiometricDataRequest With {.Identity = subject}).Identity.BiometricData.BiometricDataList
        Assert.Equal(2, unfiltered.Count)

        ' Merge = False clears the stored list before adding, leaving only the Iris record.
        Client.UpdateBiometricData(New UpdateBiometricDataRequest With {.Merge = False, .Identity = New BIASIdentity With {.SubjectID = subject.SubjectID, .BiometricData = Birs(Bir("Iris", 4))}})
        all = Client.RetrieveBiometricInformation(New RetrieveBiometricInformationRequest With {.Identity = subject}).Identity.BiometricData.BIRList
        Assert.Equal(New Byte() {4}, DirectCast(all.Single().BIR, BinaryBIR).Binary)

        Client.DeleteBiometricData(New DeleteBiometricDataRequest With {.Identity = subject})
        Assert.Equal(BIASFaultCode.NONEXISTANT_DATA, FaultOf(Sub() Client.RetrieveBiometricInformation(New RetrieveBiometricInformationRequest With {.Identity = subject})))
    End Sub

    <Fact>
    Public Sub QueryCapabilities()
        Dim subject = WithData(NewSubject(), Bir("Palm", 1))
        Client.AddSubjectToGallery(New AddSubjectToGalleryRequest With {.GalleryID = "Capabilities", .Identity = subject})
        ' The list covers every gallery and every distinct biometric type of all subjects on the
        ' shared host, other tests' included, so only membership is checked.
        Dim capabilities = Client.QueryCapabilities(New QueryCapabilitiesRequest()).CapabilityList
        Assert.Contains(capabilities, Function(c) c.CapabilityName = CapabilityName.Gallery AndAlso c.CapabilityValue = "Capabilities")
        Assert.Contains(capabilities, Function(c) c.CapabilityName = CapabilityName.SupportedBiometric AndAlso c.CapabilityValue = "Palm")
    End Sub

    <Fact>
    Public Sub QualityClassificationAndTransform()
        ' Bytes 0 to 127 are 128 distinct values, which the service scores as 100 * 128 \ 256 =
        ' 50.
        Dim record = Bir("Finger", Enumerable.Range(0, 128).Select(Function(i) CByte(i)).ToArray())
        Dim quality = Client.CheckQuality(New CheckQualityRequest With {.BiometricData = New BIASBiometricDataType With {.BIR = record}}).QualityInfo
        Assert.Equal(50L, quality.QualityScore)
        Assert.False(String.IsNullOrEmpty(quality.AlgorithmVendor))
        ' A URI_BIR is not a BinaryBIR, and CheckQuality rejects it with INVALID_BIR.
        Dim uri As New CBEFF_BIR_Type With {.BIR = New URI_BIR With {.URI = New Uri("http://127.0.0.1/record")}}
        Assert.Equal(BIASFaultCode.INVALID_BIR, FaultOf(Sub() Client.CheckQuality(New CheckQualityRequest With {.BiometricData = New BIASBiometricDataType With {.BIR = uri}})))

        Assert.Equal("Finger", Client.ClassifyBiometricData(New ClassifyBiometricDataRequest With {.BiometricData = New BIASBiometricDataType With {.BIR = record}}).ClassificationData.Classification)

        ' The operation number 7 comes back as FormatType while the binary data stays the same.
        Dim output = Client.TransformBiometricData(New TransformBiometricDataRequest With {.InputBIR = record, .TransformOperation = 7UL}).OutputBIR
        Assert.Equal(7L, output.FormatType)
        Assert.Equal(DirectCast(record.BIR, BinaryBIR).Binary, DirectCast(output.BIR, BinaryBIR).Binary)
    End Sub

    <Fact>
    Public Sub PerformFusion()
        ' The service averages the 0.2 score with the decision counted as 1 for "Match" and 0
        ' otherwise, matching at 0.5 or more: (0.2 + 1) / 2 = 0.6 matches, (0.2 + 0) / 2 = 0.1
        ' does not.
        Dim fuse = Function(decision As String) Client.PerformFusion(New PerformFusionRequest With {.FusionInput = New FusionInformationListType From {
            New FusionInformationType With {.BiometricType = New MultipleTypesType With {.Nodes = Nodes("Finger")}, .AlgorithmOwner = "o", .AlgorithmType = "t", .FusionResult = New FusionScore With {.Score = 0.2F}},
            New FusionInformationType With {.BiometricType = New MultipleTypesType With {.Nodes = Nodes("Face")}, .AlgorithmOwner = "o", .AlgorithmType = "t", .FusionResult = New FusionDecision With {.Decision = decision}}}}).Match
        Assert.True(fuse("Match"))
        Assert.False(fuse("NoMatch"))
    End Sub

    <Fact>
    Public Sub VerifySubject()
        Dim subject = WithData(NewSubject(), Bir("Finger", 1, 2, 3))
        ' The given record must equal the stored one byte for byte: {1, 2, 3} matches with score
        ' 1, while the shorter {1, 2} fails SequenceEqual and scores 0.
        Dim verify = Function(data As Byte()) Client.VerifySubject(New VerifySubjectRequest With {.Identity = New BIASIdentity With {.SubjectID = subject.SubjectID, .BiometricData = Birs(Bir("Finger", data))}})
        Dim match = verify({1, 2, 3}), mismatch = verify({1, 2})
        Assert.Equal({True, False}, {match.Match, mismatch.Match})
        Assert.Equal({1.0F, 0.0F}, {match.Score, mismatch.Score})
    End Sub

    <Fact>
    Public Sub IdentifySubject()
        Dim wanted = WithData(NewSubject(), Bir("Finger", 5, 6))
        Client.SetBiographicData(New SetBiographicDataRequest With {.Identity = New BIASIdentity With {.SubjectID = wanted.SubjectID, .BiographicData = New BiographicDataType With {.LastName = "Wanted"}}})
        Dim other = WithData(NewSubject(), Bir("Finger", 7))
        ' other is added first, so wanted's rank of 1 shows that rank counts matching candidates,
        ' not gallery position.
        For Each subject In {other, wanted}
            Client.AddSubjectToGallery(New AddSubjectToGalleryRequest With {.GalleryID = "Identify", .Identity = subject})
        Next
        ' The probe identity has no SubjectID, which IdentifySubject never looks up; the
        ' candidates are fetched afterwards by token.
        Dim result = Client.IdentifySubject(New IdentifySubjectRequest With {.GalleryID = "Identify", .MaxListSize = 5, .Identity = New BIASIdentity With {.BiometricData = Birs(Bir("Finger", 5, 6))}}).IdentifySubjectResult
        ' Assert.IsType checks the exact type and returns the cast result, whose token is kept.
        Dim token = Assert.IsType(Of TokenResultType)(result).Token
        Dim candidate = Client.GetIdentifySubjectResults(New GetIdentifySubjectResultsRequest With {.Token = token}).CandidateList.Single()
        Assert.Equal(1L, candidate.Rank)
        Assert.Equal("Wanted", candidate.BiographicData.LastName)
        Assert.Equal(New Byte() {5, 6}, DirectCast(candidate.BIRList.Single().BIR, BinaryBIR).Binary)
    End Sub

    <Fact>
    Public Sub EnrollIdentifyVerifyAndRetrieve()
        Dim options As New ProcessingOptionsType
        ' No GUID is given, so the service makes one and also keeps the response under it, which
        ' lets that GUID serve as the token for GetEnrollResults.
        Dim enrolled = Client.Enroll(New EnrollRequest With {.ProcessingOptions = options, .InputData = New InformationType With {.GivenName = "Ann", .Images = Images({8, 9})}}).ReturnData.GUID
        Dim token = New TokenType With {.TokenValue = enrolled, .Expiration = ""}
        Assert.Equal(enrolled, Client.GetEnrollResults(New GetEnrollResultsRequest With {.Token = token}).ReturnData.GUID)

        ' The response GUID is a token for the kept result; expecting exactly the enrolled subject
        ' requires that no other subject on the shared host holds an image with bytes {8, 9}.
        Dim identified = Client.Identify(New IdentifyRequest With {.ProcessingOptions = options, .InputData = New InformationType With {.Images = Images({8, 9})}}).ReturnData.GUID
        Assert.Equal({enrolled}, Client.GetIdentifyResults(New GetIdentifyResultsRequest With {.Token = New TokenType With {.TokenValue = identified, .Expiration = ""}}).ReturnData.Identities)

        Dim subject As New BIASIdentity With {.SubjectID = enrolled}
        ' The one-byte image {8} does not equal the stored {8, 9}, so there is no match.
        Dim verified = Client.Verify(New VerifyRequest With {.ProcessingOptions = options, .Identity = subject, .InputData = New InformationType With {.Images = Images({8})}})
        Assert.False(verified.Match)
        verified = Client.Verify(New VerifyRequest With {.ProcessingOptions = options, .Identity = subject, .InputData = New InformationType With {.Images = Images({8, 9})}})
        ' Verify keeps its response under the returned GUID, and GetVerifyResults copies Match and
        ' Score from it.
        Dim results = Client.GetVerifyResults(New GetVerifyResultsRequest With {.Token = New TokenType With {.TokenValue = verified.ReturnData.GUID, .Expiration = ""}})
        Assert.Equal({True, True}, {verified.Match, results.Match})
        Assert.Equal(1.0F, results.Score)

        Assert.Equal("Ann", Client.RetrieveInformation(New RetrieveInformationRequest With {.ProcessingOptions = options, .Identity = subject}).ReturnData.GivenName)
        ' The enroll token names a kept EnrollResponsePackage, not a VerifyResponsePackage, so the
        ' lookup fails with INVALID_INPUT.
        Assert.Equal(BIASFaultCode.INVALID_INPUT, FaultOf(Sub() Client.GetVerifyResults(New GetVerifyResultsRequest With {.Token = token})))
    End Sub

    <Fact>
    Public Sub ARequestWithoutARequiredMemberFailsBeforeItIsSent()
        ' Nothing is expected to listen at this address, so a network attempt would fail with a
        ' communication error; the test passes only if a SerializationException, or a subclass, is
        ' thrown for the empty request.
        Dim unsent = New BIAS_v1Client(New BasicHttpBinding(), New EndpointAddress("http://127.0.0.1:9/nothing-listens"))
        Assert.ThrowsAny(Of SerializationException)(Sub() unsent.SetBiographicData(New SetBiographicDataRequest()))
        unsent.Abort()
    End Sub

End Class
