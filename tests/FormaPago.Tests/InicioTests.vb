Imports FormaPago
Imports UtilidadesNet

''' <summary>The standalone and hosted starts, the licence check on Shown, and Exit.</summary>
Public Class InicioTests

    ''' <summary>
    ''' The six seeded names in id order, shared by the standalone and hosted starts.
    ''' </summary>
    Private Shared ReadOnly Nombres As String() = {"EFECTIVO", "TARJETA", "CHEQUE", "VALE", "TRANSFERENCIA", "AMERICAN EXPRESS"}

    Private Shared Function Alojada() As frmPrincipal
        ' Hosted start: the host hands over its open connection, this PC's disk and processor ids
        ' and the language, and Instance gives the same window back while it is open.
        Return frmPrincipal.Instance(ConexionNet.AbrirConexion()._conexion, Disco, Procesador, "Español")
    End Function

    <Fact>
    Public Sub InicioAutonomo_LeeElPcYListaLasFormasDePago()
        Dim ventana = Iniciar()

        Assert.Equal(Nombres, Objetos(ventana).Select(Function(o) o.TextoLabel))
        ' The colour scheme is this PC's, found by the disk and processor read from DATOS_PC.
        Assert.Equal(Color.FromArgb(-12821886), ventana.LineaHorizontal1.ColorLinea)
    End Sub

    <Fact>
    Public Sub InicioAutonomo_ElIdiomaEsElDeGeneralAunqueHayaRutaBase()
        ' A base path is set in GENERAL before starting, so the language check below shows that
        ' the path is not taken as the language.
        Dim general As New Mono.Data.Sqlite.SqliteCommand("UPDATE GENERAL SET VALOR = ? WHERE NOMBRE = ?", ConexionNet.AbrirConexion()._conexion.Sqlite)
        general.Parameters.Add(New Mono.Data.Sqlite.SqliteParameter() With {.Value = "C:\FormaPago"})
        general.Parameters.Add(New Mono.Data.Sqlite.SqliteParameter() With {.Value = "RUTABASE"})
        general.ExecuteNonQuery()

        Dim ventana = Iniciar()

        ' The language handed to the notices and the translation is IDIOMA's, not the path.
        Assert.Equal("Español", GetType(frmPrincipal).GetField("TranslationLanguage", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(ventana))
    End Sub

    <Fact>
    Public Sub Inicio_PintaConElEsquemaDelPcYEscalaALaPantalla()
        Dim ventana = Iniciar()

        ' Load scales the window to the primary screen's working area, the size ObtenerDimensiones
        ' reports.
        Assert.Equal(Screen.PrimaryScreen.WorkingArea.Width, ventana.Width)
        Assert.Equal(Screen.PrimaryScreen.WorkingArea.Height, ventana.Height)
        Assert.Equal(Color.FromArgb(-1249035), ventana.PanelFondo.BackColor)
        ' The keyboard panel takes the background panel's colour, whatever that colour is.
        Assert.Equal(ventana.PanelFondo.BackColor, ventana.PanelTeclado.BackColor)
        Assert.Equal(ColorTextBox, ventana.txt_nombre.BackColor)
        Assert.Equal(ColorTextBox, ventana.txt_posicionpantalla.BackColor)
    End Sub

    <Fact>
    Public Sub InicioAlojado_ListaLasFormasYDaLaMismaVentanaMientrasEstaAbierta()
        Dim ventana = Alojada()
        ' The window is never shown, so Load is raised by hand to list the methods.
        Lanzar(ventana, "OnLoad", EventArgs.Empty)

        Assert.Equal(Nombres, Objetos(ventana).Select(Function(o) o.TextoLabel))
        Assert.Same(ventana, Alojada())
        ' Exit closes the shared window, so later tests get a new one.
        Pulsar(ventana.bt_salir)
    End Sub

    <Fact>
    Public Sub Licencia_AlMostrarseAvisaDeLaCaducidadYCierraLaVentana()
        Dim ventana = Alojada()

        ' Showing runs the licence check; with a DEMO licence whose dates are never valid the
        ' expiry notice opens, and once it closes the window is disposed.
        Dim aviso = Responder(Sub() ventana.Show())

        Assert.IsType(Of Avisos.frmModCaducado)(aviso)
        Assert.True(ventana.IsDisposed)
        ' A disposed window is not handed out again: Instance builds a new one, which is closed
        ' here so the next test starts fresh.
        Dim nueva = Alojada()
        Assert.NotSame(ventana, nueva)
        Pulsar(nueva.bt_salir)
    End Sub

    <Fact>
    Public Sub Salir_CierraLaVentanaYLaSiguienteEsNueva()
        Dim ventana = Alojada()
        Lanzar(ventana, "OnLoad", EventArgs.Empty)

        Pulsar(ventana.bt_salir)

        Assert.True(ventana.IsDisposed)
        Dim nueva = Alojada()
        Assert.NotSame(ventana, nueva)
        Pulsar(nueva.bt_salir)
    End Sub

End Class
