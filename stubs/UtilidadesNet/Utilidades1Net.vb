' Stand-in for the maker's licence library. No licence can be had here and the licence stays in
' force, so it always refuses: the licence type is DEMO, the dates are never valid and the record
' limit is always reached. No setting, date or key changes that.
Namespace Global.UtilidadesNet

    Public Class Utilidades1Net

        Public Sub New(ByVal conexion As ConexionNet, ByVal disco As String, ByVal proc As String, ByVal nombreBD As String, ByVal ruta As String)
        End Sub

        Public Function ObtenerTipoLic() As String
            Return "DEMO"
        End Function

        Public Function ComprobarFechas(ByVal tipoLicencia As String) As Boolean
            Return False
        End Function

        ''' <summary>True: the licence's record limit for the table is reached.</summary>
        Public Function ComprobarLimiteItems(ByVal tabla As String) As Boolean
            Return True
        End Function

    End Class

End Namespace
