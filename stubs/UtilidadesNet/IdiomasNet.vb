' Stand-in for the maker's translation helper in UtilidadesNet. The configured language is the
' row IDIOMA of GENERAL; its translations are the rows of TRADUCCIONES for that language.
Imports System.Data.OleDb

Namespace Global.UtilidadesNet

    Public Class IdiomasNet

        ''' <summary>Replaces each control text that has a translation in the configured language.</summary>
        Public Sub TraducirFormulario(ByVal conexion As OleDbConnection, ByVal formulario As Control)
            Dim traducciones As New Dictionary(Of String, String)
            Dim filas As DataTableReader = New ConexionNet(conexion).ConsultaBD_DataTableReader("SELECT T.TEXTO, T.TRADUCCION FROM TRADUCCIONES T INNER JOIN GENERAL G ON T.IDIOMA = G.VALOR WHERE G.NOMBRE = ?", "IDIOMA")
            While filas.Read
                traducciones(CStr(filas("TEXTO"))) = CStr(filas("TRADUCCION"))
            End While
            Traducir(formulario, traducciones)
        End Sub

        Private Sub Traducir(ByVal control As Control, ByVal traducciones As Dictionary(Of String, String))
            Dim traduccion As String = Nothing
            If traducciones.TryGetValue(control.Text, traduccion) Then control.Text = traduccion
            For Each hijo As Control In control.Controls
                Traducir(hijo, traducciones)
            Next
        End Sub

    End Class

End Namespace
