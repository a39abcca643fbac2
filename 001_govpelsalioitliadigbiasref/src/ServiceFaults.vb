' Defines the fault contracts: an empty ServiceFault base and four derived faults that carry no
' data. Only the contract name tells a client which kind of failure occurred, since a fault body
' holds no detail fields.
Imports System.Runtime.Serialization

<DataContract(Name:="ServiceFault", Namespace:="http://docs.oasis-open.org/bias/ns/bias-1.0/")> _
Public Class ServiceFault
End Class



<DataContract(Name:="InvalidProcessingOptionFault", Namespace:="http://docs.oasis-open.org/bias/ns/bias-1.0/")> _
Public Class InvalidProcessingOptionFault
    Inherits ServiceFault

End Class

<DataContract(Name:="RequestDeniedFault", Namespace:="http://docs.oasis-open.org/bias/ns/bias-1.0/")> _
Public Class RequestDeniedFault
    Inherits ServiceFault


End Class

<DataContract(Name:="RequestTimedOutFault", Namespace:="http://docs.oasis-open.org/bias/ns/bias-1.0/")> _
Public Class RequestTimedOutFault
    Inherits ServiceFault


End Class

<DataContract(Name:="BIASParameterFault", Namespace:="http://docs.oasis-open.org/bias/ns/bias-1.0/")> _
Public Class BIASParameterFault
    Inherits ServiceFault

End Class
