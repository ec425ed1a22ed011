Imports System.ComponentModel

Namespace DEi0D7wPEaP5oxWPsf5
    ''' <summary>
    ''' The program's own licence provider, consulted by LicenseManager.Validate in Main. It grants
    ''' MainApplication its runtime licence and nothing else; the licence and trial checks of the
    ''' start-up handle an unlicensed program themselves.
    ''' </summary>
    Public Class LicenseKeyProvider
        Inherits LicenseProvider

        Public Overrides Function GetLicense(context As LicenseContext, type As Type, instance As Object, allowExceptions As Boolean) As License
            If type Is GetType(Licensing.Client.MainApplication) AndAlso context.UsageMode = LicenseUsageMode.Runtime Then Return New RuntimeLicense(type.FullName)
            Return Nothing
        End Function

        Private Class RuntimeLicense
            Inherits License

            Private ReadOnly _key As String

            Public Sub New(key As String)
                _key = key
            End Sub

            Public Overrides ReadOnly Property LicenseKey As String
                Get
                    Return _key
                End Get
            End Property

            Public Overrides Sub Dispose()
            End Sub
        End Class
    End Class
End Namespace
