' Stand-in for the maker's notice forms (Avisos): a modal notice with a message and a button that
' closes it, scaled from a 1024 x 768 screen to this one with the RedimensionarNet it is handed.
Imports UtilidadesNet

Namespace Global.Avisos

    Public Class Aviso
        Inherits Form

        Public Sub New(ByVal redimensionar As RedimensionarNet, ByVal mensaje As String)
            Dim texto As New Label() With {.Text = mensaje, .Dock = DockStyle.Fill, .TextAlign = ContentAlignment.MiddleCenter}
            Dim aceptar As New Button() With {.Text = "Aceptar", .Dock = DockStyle.Bottom, .Height = 40, .DialogResult = DialogResult.OK}
            Controls.AddRange(New Control() {texto, aceptar})
            AcceptButton = aceptar
            FormBorderStyle = FormBorderStyle.FixedDialog
            StartPosition = FormStartPosition.CenterScreen
            Size = New Size(400, 200)
            Dim ancho, alto As Double
            redimensionar.ObtenerDimensiones(ancho, alto)
            redimensionar.CambiarTamaño(Me, 1024, 768, ancho, alto, True)
        End Sub

    End Class

    ''' <summary>The licence has expired.</summary>
    Public Class frmModCaducado
        Inherits Aviso

        Public Sub New(ByVal conexion As System.Data.OleDb.OleDbConnection, ByVal disco As String, ByVal proc As String, ByVal redimensionar As RedimensionarNet, ByVal idioma As String)
            MyBase.New(redimensionar, "La licencia ha caducado.")
        End Sub

    End Class

    ''' <summary>The licence's record limit is reached for a table.</summary>
    Public Class frmAvisoLimite
        Inherits Aviso

        Public Sub New(ByVal conexion As System.Data.OleDb.OleDbConnection, ByVal disco As String, ByVal proc As String, ByVal redimensionar As RedimensionarNet, ByVal idioma As String, ByVal tabla As String)
            MyBase.New(redimensionar, "Se ha alcanzado el límite de registros de la licencia en " & tabla & ".")
        End Sub

    End Class

End Namespace
