' Builds and prepares the main form, and manages its database connections and its resizing.
' lanzarPrincipal creates the controls, colours them, scales them, translates them and caches the
' palette colours. SavedWidth and SavedHeight are shared state: ResizeBegin records the size
' before a drag, and ResizeEnd scales from that size to the new one and records the result. The
' other members open OleDb connections: one to the reports database in the startup folder, one to
' a file the user picks, and one that reads the disk and processor values.
Option Strict Off
Imports System.Data.OleDb
Imports UtilidadesNet

Partial Public Class frmPrincipal

    Public Sub lanzarPrincipal()

        InitializeComponent()

        _colorizer.ColorearFormulario(Me)

        ' Fills the two fields by reference; the next call uses them with the form's current size
        ' to scale the form once at start-up.
        _resizer.ObtenerDimensiones(SavedWidth, SavedHeight)

        _resizer.CambiarTamaño(Me, Me.Width, Me.Height, SavedWidth, SavedHeight, True)

        ' From here on these two fields hold the form's width and height, not the screen's.
        ' ResizeEnd reads them back as the size before the drag.
        Me.SavedWidth = Me.Width
        Me.SavedHeight = Me.Height

        ApplyTranslation()

        ' Caches the colorizer's palette in fields, so later code reads plain fields rather than
        ' calling the colorizer again.
        DefaultForeColor = _colorizer.Obtenercolorletra
        color_padre = _colorizer.ObtenercolorHijo
        color_resalto = _colorizer.ObtenerColor_Resalto
        color_boton = _colorizer.ObtenercolorFondoBoton
        color_marcoboton = _colorizer.ObtenerColor_MarcoBoton
        color_hijo = _colorizer.ObtenercolorHijo
        color_letra = _colorizer.Obtenercolorletra
        color_cajatexto = _colorizer.ObtenercolorTextBox
        color_foco = _colorizer.ObtenerColor_Foco
        color_barra = _colorizer.ObtenerColor_Barras
    End Sub


    Private Sub ApplyTranslation()

        ' The form is left as built when the language is Español; otherwise the translator reads
        ' its texts through MainConnection, so MainConnection must already be set here.
        If TranslationLanguage <> RecursosTextosGenericos.Español Then
            _translator = New IdiomasNet()
            _translator.TraducirFormulario(MainConnection, Me)
        End If

    End Sub

    Public Sub AbroConexionInformes()

        ' The string is the provider text, then the startup folder, then the reports file name;
        ' the connection is only created here and is not opened.
        Dim strconexion As String = RecursosTextos.Proveedor & Application.StartupPath & RecursosTextos.BD_GEN_INFORMES

        ReportsConnection = New OleDbConnection(strconexion)


    End Sub

    Private Sub SelectDatabaseFile()

        Dim dialogo_abrir As New OpenFileDialog()

        dialogo_abrir.Title = RecursosTextos.Abrir_base
        dialogo_abrir.InitialDirectory = RecursosTextos.directorio_bases
        dialogo_abrir.Filter = RecursosTextos.Filtro
        ' FilterIndex counts from 1, so this preselects the second filter in Filtro.
        dialogo_abrir.FilterIndex = 2
        dialogo_abrir.RestoreDirectory = True
        If dialogo_abrir.ShowDialog = Windows.Forms.DialogResult.OK Then
            Try
                Dim fichero As String = dialogo_abrir.FileName

                If fichero.Length > 0 Then

                    'todo ok
                    Dim strconexion As String = RecursosTextos.Proveedor & fichero

                    ' The connection replaces MainConnection only after Open succeeds.
                    Dim conexion As New OleDbConnection(strconexion)

                    Try
                        conexion.Open()
                        MainConnection = conexion
                    Catch ex As Exception
                        ' If Open fails, the message is shown and MainConnection keeps the
                        ' database it had.
                        MessageBox.Show(RecursosMensajes.Mensaje + ex.Message)
                    End Try

                End If

            Catch ex As Exception
                MessageBox.Show(RecursosMensajes.Mensaje + ex.Message)
            End Try

        Else
            'cancelado el dialogo para abrir archivo
        End If

    End Sub


    Public Function obtenerNombreBD() As String

        Dim nombreBD As String = ""

        ' Keeps the file name up to its first dot, in upper case. For example, "ventas.copia.mdb"
        ' gives "VENTAS". MainConnection must already be set, as both constructors do.
        nombreBD = Split(System.IO.Path.GetFileName(MainConnection.DataSource), ".")(0)
        Return UCase(nombreBD)

    End Function

    Public Sub ObtenerDisco_Procesador(ByRef disco As String, ByRef procesador As String)

        disco = ""
        procesador = ""
        ' Only the first row of the DATOS_PC query is read; with no rows, both outputs stay empty.
        Dim conexion_disco As String = RecursosTextos.Proveedor_BD_Generales

        Dim rs As DataTableReader

        Dim con_disco As OleDbConnection

        con_disco = New OleDbConnection(conexion_disco)
        con_disco.Open()

        Try
            'Creamos la conexion a la base de datos
            Dim conc As ConexionNet = New ConexionNet(con_disco)

            rs = conc.ConsultaBD_DataTableReader(RecursosTextos.DATOS_PC)

            If rs.Read Then
                disco = rs(RecursosTextos.DISCO)
                procesador = rs(RecursosTextos.PROCESADOR)

            End If

        Finally
            ' Runs whether or not the query or the reads throw, so the connection is not left
            ' open.
            con_disco.Close()
        End Try


    End Sub

    Private Sub SaveFormSize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ResizeBegin

        Me.SavedWidth = Me.Width
        Me.SavedHeight = Me.Height
    End Sub

    Private Sub ResizeForm(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ResizeEnd

        ' The form is put back to its pre-drag size so the resizer can scale every control from
        ' old to new. For example, a drag from 800x600 to 1000x750 restores 800x600, then scales
        ' to 1000x750 and saves that size.
        Dim anchoactual As Double = Me.Width
        Dim altoactual As Double = Me.Height
        Me.Width = Me.SavedWidth
        Me.Height = Me.SavedHeight

        _resizer.CambiarTamaño(Me, Me.SavedWidth, Me.SavedHeight, anchoactual, altoactual, True)
        Me.SavedWidth = Me.Width
        Me.SavedHeight = Me.Height
    End Sub

    Private Sub OnFormResize(sender As Object, e As EventArgs) Handles Me.Resize


    End Sub

    Private Sub StopLanguageTimer(sender As Object, e As EventArgs) Handles tmrIdiomas.Tick
        ' Disabling the timer on its first tick makes it fire once each time it is enabled.
        tmrIdiomas.Enabled = False

    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso Components IsNot Nothing Then
                Components.Dispose()
            End If
        Finally
            ' The base Dispose is in Finally, so it runs even if disposing Components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
