Imports FormaPago

''' <summary>Listing, selecting, adding, changing, saving and deleting payment methods.</summary>
Public Class FormasDePagoTests

    ''' <summary>
    ''' The browse state that every flow here must end in: all four browse buttons set visible,
    ''' Accept and Cancel hidden, and none of the five edit fields enabled.
    ''' </summary>
    Private Shared Sub AssertModoConsulta(ByVal ventana As frmPrincipal)
        Assert.True(Visible(ventana.cmdnuevo) AndAlso Visible(ventana.cmdmodificar) AndAlso Visible(ventana.cmdeliminar) AndAlso Visible(ventana.bt_salir))
        Assert.False(Visible(ventana.bt_aceptar) OrElse Visible(ventana.bt_cancelar))
        Assert.False(ventana.txt_nombre.Enabled OrElse ventana.txt_posicionpantalla.Enabled OrElse ventana.bt_color_formapago.Enabled OrElse ventana.chek_tarjeta.Enabled OrElse ventana.chkPred.Enabled)
    End Sub

    ''' <summary>The window with the second method, TARJETA, selected and Modify pressed.</summary>
    Private Shared Function ModificandoTarjeta() As frmPrincipal
        Dim ventana = Iniciar()
        ' Objetos returns the buttons in id order, so index 1 is the second row, TARJETA.
        Pulsar(Objetos(ventana)(1))
        Pulsar(ventana.cmdmodificar)
        Return ventana
    End Function

    <Fact>
    Public Sub Lista_UnBotonPorFilaEnOrdenDeIdConSuColorYLaPrimeraMostrada()
        Dim ventana = Iniciar()
        Dim botones = Objetos(ventana)

        ' Ids come back 1 to 6 in panel order, so an index into Objetos is the id minus one; index
        ' 4, id 5, is a row with a stored colour, while index 0 has none.
        Assert.Equal({1L, 2L, 3L, 4L, 5L, 6L}, botones.Select(Function(o) CLng(o.Valor)))
        Assert.Equal(Color.FromArgb(-13726889), botones(4).ColorBoton)
        ' Without COLORF the button keeps the scheme's button colour.
        Assert.Equal(Color.FromArgb(-3613456), botones(0).ColorBoton)
        ' After Load the first method is already shown: EFECTIVO at position 1, marked as default,
        ' with the window still in browse mode.
        Assert.Equal("EFECTIVO", ventana.txt_nombre.Text)
        Assert.Equal("1", ventana.txt_posicionpantalla.Text)
        Assert.True(ventana.chkPred.Checked)
        AssertModoConsulta(ventana)
    End Sub

    <Fact>
    Public Sub Seleccion_MuestraLosDatosDeLaFormaPulsada()
        Dim ventana = Iniciar()
        Dim botones = Objetos(ventana)

        ' Pressing a row fills every field from that row; TARJETA has no stored colour, so the
        ' colour field shows the text-box colour, and the name box takes the highlight colour.
        Pulsar(botones(1))
        Assert.Equal("TARJETA", ventana.txt_nombre.Text)
        Assert.Equal("2", ventana.txt_posicionpantalla.Text)
        Assert.True(ventana.chek_tarjeta.Checked)
        Assert.False(ventana.chkPred.Checked)
        Assert.Equal(ColorTextBox, ventana.bt_color_formapago.BackColor)
        Assert.Equal(ColorResalto, ventana.txt_nombre.BackColor)

        ' A second press replaces the earlier values: the card flag clears and row 5's stored
        ' colour appears on the colour field.
        Pulsar(botones(4))
        Assert.Equal("TRANSFERENCIA", ventana.txt_nombre.Text)
        Assert.False(ventana.chek_tarjeta.Checked)
        Assert.Equal(Color.FromArgb(-13726889), ventana.bt_color_formapago.BackColor)
    End Sub

    <Fact>
    Public Sub Nuevo_ElLimiteDeLaLicenciaAvisaYNoCambiaNada()
        Dim ventana = Iniciar()

        ' The licence helper always reports its record limit as reached, so New stops at the limit
        ' notice and the form stays as it was.
        Dim aviso = Responder(Sub() Pulsar(ventana.cmdnuevo))

        Assert.IsType(Of Avisos.frmAvisoLimite)(aviso)
        Assert.Equal("EFECTIVO", ventana.txt_nombre.Text)
        AssertModoConsulta(ventana)
    End Sub

    <Fact>
    Public Sub Modificar_HabilitaLosCamposYCambiaLosBotones()
        Dim ventana = ModificandoTarjeta()

        ' Modify enables all five fields and keeps the selected method's data in them.
        Assert.True(ventana.txt_nombre.Enabled AndAlso ventana.txt_posicionpantalla.Enabled AndAlso ventana.bt_color_formapago.Enabled AndAlso ventana.chek_tarjeta.Enabled AndAlso ventana.chkPred.Enabled)
        Assert.Equal("TARJETA", ventana.txt_nombre.Text)
        Assert.True(Visible(ventana.bt_aceptar) AndAlso Visible(ventana.bt_cancelar))
        Assert.False(Visible(ventana.cmdnuevo) OrElse Visible(ventana.cmdmodificar) OrElse Visible(ventana.cmdeliminar) OrElse Visible(ventana.bt_salir))
        ' Accept and Cancel are moved onto the spots of Exit and Delete, not only made visible.
        Assert.Equal(ventana.bt_salir.Location, ventana.bt_aceptar.Location)
        Assert.Equal(ventana.cmdeliminar.Location, ventana.bt_cancelar.Location)
    End Sub

    <Fact>
    Public Sub Cancelar_VuelveALaConsultaConLaPrimeraForma()
        Dim ventana = ModificandoTarjeta()

        Pulsar(ventana.bt_cancelar)

        ' Cancel drops the edit and reloads from the first method, not from the one that was
        ' selected.
        Assert.Equal("EFECTIVO", ventana.txt_nombre.Text)
        AssertModoConsulta(ventana)
    End Sub

    <Fact>
    Public Sub Aceptar_NoGrabaYRecargaLaFormaSeleccionada()
        Dim ventana = ModificandoTarjeta()
        ventana.txt_nombre.Text = "OTRA"

        Pulsar(ventana.bt_aceptar)

        ' The field and the panel label both still read TARJETA after Accept, so the edited name
        ' is not written, and the form is back in browse mode on the same method.
        Assert.Equal("TARJETA", ventana.txt_nombre.Text)
        Assert.False(ventana.txt_nombre.Enabled)
        Assert.Equal("TARJETA", Objetos(ventana)(1).TextoLabel)
    End Sub

    <Fact>
    Public Sub Eliminar_LicenciaDemoAvisaYNoBorra()
        Dim ventana = Iniciar()
        ' The sixth method is selected, so any deletion would leave fewer than six rows.
        Pulsar(Objetos(ventana)(5))

        Dim aviso = Responder(Sub() Pulsar(ventana.cmdeliminar))

        Assert.IsType(Of Avisos.frmModCaducado)(aviso)
        ' A fresh window reads the rows again, so six buttons there show that nothing was deleted.
        Assert.Equal(6, Objetos(Iniciar()).Count)
    End Sub

    <Fact>
    Public Sub Color_ElegidoConAceptarPintaElBotonYGuardaSuArgb()
        Dim ventana = Iniciar()
        Pulsar(ventana.cmdmodificar)

        ' The colour dialog is answered by clicking its OK button; with no colour picked it
        ' returns black.
        Dim dialogo = Responder(Sub() Pulsar(ventana.bt_color_formapago),
                                Sub(formulario) formulario.Controls.OfType(Of Button)().First(Function(b) b.Text = "OK").PerformClick())

        Assert.NotNull(dialogo)
        Assert.Equal(Color.Black.ToArgb(), ventana.bt_color_formapago.BackColor.ToArgb())
        ' The picked colour is kept in the button's Tag as its ARGB integer written as text.
        Assert.Equal(CStr(Color.Black.ToArgb()), ventana.bt_color_formapago.Tag)
    End Sub

End Class
