' Stand-in for the maker's sizing helper in UtilidadesNet: it scales forms to the screen.
Imports System.Data.OleDb

Namespace Global.UtilidadesNet

    Public Class RedimensionarNet

        Public Sub New(ByVal conexion As OleDbConnection, ByVal disco As String, ByVal proc As String)
        End Sub

        ''' <summary>The size to scale a window to: the screen's working area.</summary>
        Public Sub ObtenerDimensiones(ByRef ancho As Double, ByRef alto As Double)
            ancho = Screen.PrimaryScreen.WorkingArea.Width
            alto = Screen.PrimaryScreen.WorkingArea.Height
        End Sub

        ''' <summary>
        ''' Scales the form and every control in it by new size / old size, and their fonts too
        ''' when fuentes is True.
        ''' </summary>
        Public Sub CambiarTamaño(ByVal formulario As Control, ByVal anchoAnterior As Double, ByVal altoAnterior As Double, ByVal anchoNuevo As Double, ByVal altoNuevo As Double, ByVal fuentes As Boolean)
            Dim x As Double = anchoNuevo / anchoAnterior
            Dim y As Double = altoNuevo / altoAnterior
            formulario.Size = New Size(CInt(formulario.Width * x), CInt(formulario.Height * y))
            Escalar(formulario, x, y, fuentes)
        End Sub

        Private Sub Escalar(ByVal contenedor As Control, ByVal x As Double, ByVal y As Double, ByVal fuentes As Boolean)
            For Each control As Control In contenedor.Controls
                ' Children first: a child that inherits its parent's font takes its own scaled
                ' font before the parent's changes, so no font is scaled twice.
                Escalar(control, x, y, fuentes)
                control.SetBounds(CInt(control.Left * x), CInt(control.Top * y), CInt(control.Width * x), CInt(control.Height * y))
                If fuentes Then
                    control.Font = New Font(control.Font.FontFamily, control.Font.Size * CSng(Math.Min(x, y)), control.Font.Style, control.Font.Unit)
                End If
            Next
        End Sub

    End Class

End Namespace
