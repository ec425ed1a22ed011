' Stand-in for the program's hidden string table (the strings it hides are not decoded here).
' It holds no table: every id gives the token "S" & id.
Namespace StringResources
    Public Class StringTable
        Public Shared Function GetString(id As Integer) As String
            Return "S" & id
        End Function

        Public Shared Function Lookup(id As Integer) As String
            Return GetString(id)
        End Function
    End Class
End Namespace
