' Stand-in for the maker's colouring helper in UtilidadesNet. It reads this PC's colour scheme
' from the table COLORES of the personalization database and paints forms with it.
Imports System.Data.OleDb

Namespace Global.UtilidadesNet

    Public Class ColorearNet

        Private _letra, _hijo, _resalto, _fondoBoton, _marcoBoton, _textBox, _foco, _barras As Color

        ''' <summary>The scheme is the PC's (disk and processor); the form's key picks none of its own.</summary>
        Public Sub New(ByVal conexion As OleDbConnection, ByVal disco As String, ByVal proc As String, ByVal clave As String)
            Dim esquema As DataTableReader = New ConexionNet(conexion).ConsultaBD_DataTableReader("SELECT * FROM COLORES WHERE DISCO = ? AND PROCESADOR = ?", disco, proc)
            If esquema.Read Then
                _letra = Color.FromArgb(CInt(esquema("LETRA")))
                _hijo = Color.FromArgb(CInt(esquema("HIJO")))
                _resalto = Color.FromArgb(CInt(esquema("RESALTO")))
                _fondoBoton = Color.FromArgb(CInt(esquema("FONDOBOTON")))
                _marcoBoton = Color.FromArgb(CInt(esquema("MARCOBOTON")))
                _textBox = Color.FromArgb(CInt(esquema("TEXTBOX")))
                _foco = Color.FromArgb(CInt(esquema("FOCO")))
                _barras = Color.FromArgb(CInt(esquema("BARRAS")))
            End If
        End Sub

        Public Function Obtenercolorletra() As Color
            Return _letra
        End Function

        Public Function ObtenercolorHijo() As Color
            Return _hijo
        End Function

        Public Function ObtenerColor_Resalto() As Color
            Return _resalto
        End Function

        Public Function ObtenercolorFondoBoton() As Color
            Return _fondoBoton
        End Function

        Public Function ObtenerColor_MarcoBoton() As Color
            Return _marcoBoton
        End Function

        Public Function ObtenercolorTextBox() As Color
            Return _textBox
        End Function

        Public Function ObtenerColor_Foco() As Color
            Return _foco
        End Function

        Public Function ObtenerColor_Barras() As Color
            Return _barras
        End Function

        ''' <summary>
        ''' Paints the form and its panels in the child-form colour, buttons in the button colours,
        ''' text boxes in the text-box colour and all text in the letter colour. User controls keep
        ''' their own colours.
        ''' </summary>
        Public Sub ColorearFormulario(ByVal formulario As Control)
            formulario.BackColor = _hijo
            Colorear(formulario)
        End Sub

        Private Sub Colorear(ByVal contenedor As Control)
            For Each control As Control In contenedor.Controls
                If TypeOf control Is TextBox Then
                    control.BackColor = _textBox
                ElseIf TypeOf control Is Button Then
                    control.BackColor = _fondoBoton
                    DirectCast(control, Button).FlatAppearance.BorderColor = _marcoBoton
                ElseIf TypeOf control Is Panel Then
                    control.BackColor = _hijo
                End If
                If Not TypeOf control Is UserControl Then
                    control.ForeColor = _letra
                    Colorear(control)
                End If
            Next
        End Sub

    End Class

End Namespace
