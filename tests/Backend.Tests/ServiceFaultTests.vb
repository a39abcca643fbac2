Imports System.IO
Imports System.Runtime.Serialization
Imports System.Xml
Imports gov.pelsalio.itl.iad.ig.bias.ref
Imports Xunit

Public Class ServiceFaultTests

    <Fact>
    Public Sub EachFaultTravelsUnderItsOwnName()
        ' The derived fault types are listed as known types, so faults declared as the base
        ' ServiceFault can be written and read back.
        Dim serializer As New DataContractSerializer(GetType(ServiceFault), {GetType(RequestDeniedFault), GetType(InvalidProcessingOptionFault)})
        For Each fault As ServiceFault In {New RequestDeniedFault(), New InvalidProcessingOptionFault()}
            Dim stream As New MemoryStream()
            serializer.WriteObject(stream, fault)
            stream.Position = 0
            Dim document As New XmlDocument()
            document.Load(stream)
            ' The root element's xsi:type attribute names the derived type, possibly with a
            ' namespace prefix; splitting on the colon keeps only the local name.
            Assert.Equal(fault.GetType().Name, document.DocumentElement.GetAttribute("type", "http://www.w3.org/2001/XMLSchema-instance").Split(":"c).Last())
            stream.Position = 0
            ' Reading the rewound stream checks that the round trip returns the derived type and
            ' not the base.
            Assert.IsType(fault.GetType(), serializer.ReadObject(stream))
        Next
    End Sub

End Class
