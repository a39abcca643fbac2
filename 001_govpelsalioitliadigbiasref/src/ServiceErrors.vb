Imports System.Runtime.Serialization

''' <summary>
''' Every error below derives from this class and repeats its namespace, so on the wire the types
''' differ only by Name. It declares no DataMember fields, so each instance serializes as an empty
''' element whose name alone carries the meaning.
''' </summary>
<DataContract(Name:="ServiceError", Namespace:="http://docs.oasis-open.org/bias/ns/bias-1.0/")> _
Public Class ServiceError
End Class

''' <summary>
''' Error types add no members of their own. Each one exists only so its contract name can be told
''' apart, which means that name has to stay stable for existing clients.
''' </summary>
<DataContract(Name:="UnsupportedCapabilityError", Namespace:="http://docs.oasis-open.org/bias/ns/bias-1.0/")> _
Public Class UnsupportedCapabilityError
    Inherits ServiceError

End Class


''' <summary>
''' Name and Namespace together form the contract identity, so a typo in either string yields a
''' different, unrelated element rather than a compile error.
''' </summary>
<DataContract(Name:="BusyError", Namespace:="http://docs.oasis-open.org/bias/ns/bias-1.0/")> _
Public Class BusyError
    Inherits ServiceError

End Class


<DataContract(Name:="NoMatchError", Namespace:="http://docs.oasis-open.org/bias/ns/bias-1.0/")> _
Public Class NoMatchError
    Inherits ServiceError

End Class


<DataContract(Name:="UnsupportedFormatError", Namespace:="http://docs.oasis-open.org/bias/ns/bias-1.0/")> _
Public Class UnsupportedFormatError
    Inherits ServiceError

End Class


<DataContract(Name:="UnsatisfiedQualityCriteriaError", Namespace:="http://docs.oasis-open.org/bias/ns/bias-1.0/")> _
Public Class UnsatisfiedQualityCriteriaError
    Inherits ServiceError

End Class


<DataContract(Name:="BiographicDataSetError", Namespace:="http://docs.oasis-open.org/bias/ns/bias-1.0/")> _
Public Class BiographicDataSetError
    Inherits ServiceError

End Class


<DataContract(Name:="MatchedBiographicDataError", Namespace:="http://docs.oasis-open.org/bias/ns/bias-1.0/")> _
Public Class MatchedBiographicDataError
    Inherits ServiceError

End Class


''' <summary>
''' This is separate from UnsupportedFormatError: the two Names differ, so a client matching on one
''' never receives the other.
''' </summary>
<DataContract(Name:="UnsupportedBiographicFormatError", Namespace:="http://docs.oasis-open.org/bias/ns/bias-1.0/")> _
Public Class UnsupportedBiographicFormatError
    Inherits ServiceError

End Class


<DataContract(Name:="ExtremeFaceError", Namespace:="http://docs.oasis-open.org/bias/ns/bias-1.0/")> _
Public Class ExtremeFaceError
    Inherits ServiceError

End Class


''' <summary>
''' ExtremeFaceError and ExtremePoseAngleError are siblings, not parent and child, so code testing
''' for one type will not match the other.
''' </summary>
<DataContract(Name:="ExtremePoseAngleError", Namespace:="http://docs.oasis-open.org/bias/ns/bias-1.0/")> _
Public Class ExtremePoseAngleError
    Inherits ServiceError

End Class


<DataContract(Name:="UnableToCaptureError", Namespace:="http://docs.oasis-open.org/bias/ns/bias-1.0/")> _
Public Class UnableToCaptureError
    Inherits ServiceError

End Class


<DataContract(Name:="TooManySubjectsError", Namespace:="http://docs.oasis-open.org/bias/ns/bias-1.0/")> _
Public Class TooManySubjectsError
    Inherits ServiceError
End Class


''' <summary>
''' XML names compare case-sensitively, so Name must keep the lower-case m in Nonmatch;
''' NonMatchTypeError would be a different element.
''' </summary>
<DataContract(Name:="NonmatchTypeError", Namespace:="http://docs.oasis-open.org/bias/ns/bias-1.0/")> _
Public Class NonmatchTypeError
    Inherits ServiceError
End Class

''' <summary>
''' The serializer writes Name, not the class name. Renaming this class therefore leaves the wire
''' element as InsufficientQualifiedResultsError.
''' </summary>
<DataContract(Name:="InsufficientQualifiedResultsError", Namespace:="http://docs.oasis-open.org/bias/ns/bias-1.0/")> _
Public Class InsufficientQualifiedResultError
    Inherits ServiceError
End Class

<DataContract(Name:="UserDeniedConsentError", Namespace:="http://docs.oasis-open.org/bias/ns/bias-1.0/")> _
Public Class UserDeniedConsentError
    Inherits ServiceError

End Class


''' <summary>
''' This shares the word Qualified with InsufficientQualifiedResultsError but is a separate
''' contract, inheriting only from ServiceError.
''' </summary>
<DataContract(Name:="QualifiedMatchError", Namespace:="http://docs.oasis-open.org/bias/ns/bias-1.0/")> _
Public Class QualifiedMatchError
    Inherits ServiceError

End Class
