' Stand-in for the build's hidden-string table. It decodes nothing: each offset gives back a
' placeholder made from that offset, so the same offset always gives the same text.
Namespace Global.Resources

    Public NotInheritable Class StringTable

        Public Shared Function ReadString(ByVal offset As Integer) As String
            Return "[" & offset & "]"
        End Function

    End Class

End Namespace
