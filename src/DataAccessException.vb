' Declares a sealed, serializable exception type for data access errors, offering the usual
' constructors, including the protected serialization one that rebuilds the exception when it is
' deserialized.
Option Explicit On

<Serializable> Public NotInheritable Class DataAccessException
    Inherits System.Exception
    Public Sub New()
        MyBase.New()
    End Sub
    Public Sub New(ByVal message As String)
        MyBase.New(message)
    End Sub
    Public Sub New(ByVal message As String, ByVal inner As System.Exception)
        MyBase.New(message, inner)
    End Sub
    Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context)
    End Sub
End Class
