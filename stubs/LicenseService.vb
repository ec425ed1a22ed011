' Stand-in for ImpozycjonerLicenseService, the floating-licence server reached by .NET Remoting.
' This server holds no licences: it refuses every request.
Namespace ImpozycjonerLicenseService
    Public Class LicenseServer
        Inherits MarshalByRefObject

        Public Function GetLicense(machineName As String) As FloatingLicense
            Throw New LicenseLimitException(0)
        End Function
    End Class

    Public Class FloatingLicense
        Inherits MarshalByRefObject

        Public Sub Renew()
            Throw New LicenseLimitException(0)
        End Sub

        Public Sub Release()
        End Sub
    End Class

    <Serializable>
    Public Class LicenseLimitException
        Inherits Exception

        Public ReadOnly Property Limit As Integer

        Public Sub New(limit As Integer)
            MyBase.New("Wykorzystano wszystkie licencje (" & limit & ").")
            _Limit = limit
        End Sub

        Protected Sub New(info As Runtime.Serialization.SerializationInfo, context As Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            _Limit = info.GetInt32("Limit")
        End Sub

        Public Overrides Sub GetObjectData(info As Runtime.Serialization.SerializationInfo, context As Runtime.Serialization.StreamingContext)
            MyBase.GetObjectData(info, context)
            info.AddValue("Limit", Limit)
        End Sub
    End Class
End Namespace
