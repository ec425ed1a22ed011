Namespace ExportSettings
    ''' <summary>
    ''' Builds the export options text from its four switches, one character each: "1" on, "0" off.
    ''' </summary>
    Public Class OptionsBuilder
        Public Shared Function Create(option1 As Boolean, option2 As Boolean, option3 As Boolean, option4 As Boolean) As String
            Return String.Concat(From o In {option1, option2, option3, option4} Select If(o, "1", "0"))
        End Function
    End Class
End Namespace
