' The README's example: Example.exe <service address> <image.bmp or .wsq>
Module Example

    Sub Main(args As String())
        ' args(0) is the service address and args(1) the image path; with fewer arguments the
        ' program throws IndexOutOfRangeException here or at the Using line.
        Dim client As New BIAS_v1Client(New BasicHttpBinding(), New EndpointAddress(args(0)))
        Dim subject = client.CreateSubject(New CreateSubjectRequest()).Identity
        Logging.Info("Created subject {0}", subject.SubjectID)
        subject.BiographicData = New BiographicDataType With {.FirstName = "Jane", .LastName = "Doe"}
        Logging.Info("SetBiographicData returned {0}", client.SetBiographicData(New SetBiographicDataRequest With {.Identity = subject}).ResponseStatus.Return)
        ' Reads the data back through a new identity that carries only the SubjectID, so the names
        ' logged next come from the service, not from the local subject object.
        Dim stored = client.RetrieveBiographicInformation(New RetrieveBiographicInformationRequest With {.Identity = New BIASIdentity With {.SubjectID = subject.SubjectID}}).Identity.BiographicData
        Logging.Info("Subject {0} is {1} {2}", subject.SubjectID, stored.FirstName, stored.LastName)
        client.Close()

        ' Using disposes the bitmap once its size and depth are logged.
        Using image = Nbis.Shared.LoadFileIntoBitmap(args(1))
            Logging.Info("{0}: {1} x {2} pixels, depth {3}", args(1), image.Width, image.Height, Nbis.Shared.DetermineImageDepth(image))
        End Using
    End Sub

End Module
