Namespace AppMyServices
    ''' <summary>
    ''' Holds the program's one application object, as My.Application does for a plain program.
    ''' </summary>
    Friend Module MyServices
        Private ReadOnly _application As New Licensing.Client.MainApplication

        Friend ReadOnly Property Application As Licensing.Client.MainApplication
            Get
                Return _application
            End Get
        End Property
    End Module
End Namespace
