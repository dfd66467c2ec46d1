' Stand-in for the maker's input checks in UtilidadesNet.
Namespace Global.UtilidadesNet

    Public Class ComprobacionesNet

        ''' <summary>Keeps only the digits of the text.</summary>
        Public Function textoSoloNumeros(ByVal texto As String) As String
            Return New String(Array.FindAll(texto.ToCharArray(), AddressOf Char.IsDigit))
        End Function

    End Class

End Namespace
