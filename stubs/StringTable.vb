' Stand-in for the program's missing string table. The real texts are not part of this source
' and stay hidden: GetString decodes nothing and returns the id in square brackets, so the same
' id always gives the same text and different ids give different texts.
Namespace Global
Public NotInheritable Class StringTable

    Public Shared Function GetString(ByVal id As Integer) As String
        Return "[" & id & "]"
    End Function
End Class
End Namespace
