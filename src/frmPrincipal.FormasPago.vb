' Maintains the payment methods in the FORMAPAGO table. Each row appears as a button on a touch
' panel, and the chosen row's colour, image, card flag, name, screen position and default flag are
' shown for editing. The constructor reads the machine identity, connections and language, and the
' Load handler builds the helpers and shows the starting screen. PantallaInicial returns the form
' to browse mode. Nuevo and Modificar switch it to edit mode, and Cancelar goes back through
' PantallaInicial. SelectedId, SelectedName, ColorValue, ImageName and EditMode are the state
' these methods share.
Imports System.Data.OleDb
Imports UtilidadesNet
Imports System.IO
Partial Public Class frmPrincipal

    'Propiedad Panel
    Private CardFlag As Integer = 0
    ''' <summary>
    ''' Starts empty and is set only by Nuevo and Modificar. PantallaInicial never resets it, so it
    ''' keeps its last value after a cancel.
    ''' </summary>
    Private EditMode As String = ""
    Private ValidationHelper As New ComprobacionesNet

#Region "Inicio Formulario"
    Public Sub New()
        ' Runs first because the helpers created below take DiscoName and ProcessorName.
        ObtenerDisco_Procesador(DiscoName, ProcessorName)
        ' The connection held by this helper is the one the resizer, the colorizer and the helper
        ' built in OnFormLoad all reuse.
        ConnectionHelper = ConexionNet.AbrirConexion

        ' Establezco la Conexio a la BD de la Personalizacion
        MainConnection = ConnectionHelper._conexion

        _resizer = New RedimensionarNet(MainConnection, DiscoName, ProcessorName)
        ' The colorizer is given a key made of the assembly name, a dot, then the form's full type
        ' name, which already includes its namespace.
        _colorizer = New ColorearNet(MainConnection, DiscoName, ProcessorName, System.Reflection.Assembly.GetExecutingAssembly.GetName.Name & "." & Me.GetType.ToString)
        ' PcKey is the disk name followed directly by the processor name, with no separator.
        PcKey = DiscoName & ProcessorName

        AbroConexionInformes()
        DatabaseName = obtenerNombreBD()
        ' Stays "NO" when GENERAL has no IDIOMA row. A null VALOR also gives "NO".
        TranslationLanguage = "NO"
        ' Obtengo el idioma
        Dim consulta As DataTableReader = ConnectionHelper.ConsultaBD_DataTableReader("Select [VALOR] from GENERAL where NOMBRE ='IDIOMA'")
        ' Only the first matching row is read.
        If consulta.Read Then
            TranslationLanguage = IIf(IsDBNull(consulta.Item("VALOR")), "NO", consulta.Item("VALOR"))
        End If

        ' Runs last, so the language and database name are already set when it starts.
        Me.lanzarPrincipal()
    End Sub

#End Region

#Region "Cargar Formulario Principal"
    Private Sub OnFormLoad(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Replaces the helper from the constructor with a new one over the same connection.
        ' UtilityHelper also needs DatabaseName, which the constructor set.
        ConnectionHelper = New ConexionNet(MainConnection)
        UtilityHelper = New Utilidades1Net(ConnectionHelper, DiscoName, ProcessorName, DatabaseName, Application.StartupPath)
        PantallaInicial()
        ' The keypad panel takes the background colour so it blends in.
        PanelTeclado.BackColor = PanelFondo.BackColor
        LineaHorizontal1.ColorLinea = Me.color_barra

    End Sub
#End Region

#Region "Pantalla Inicial"
    Public Sub PantallaInicial()
        limpiarcajas()
        ' Order matters here: cargarformaspago sets SelectedId to the first button's ID, so the
        ' next call always shows the lowest-ID row after each reset.
        cargarformaspago()
        cargardatosformapagoseleccionado()

        bt_aceptar.Visible = False
        bt_cancelar.Visible = False
        cmdeliminar.Visible = True
        cmdmodificar.Visible = True
        cmdnuevo.Visible = True
        bt_salir.Visible = True

        deshabilitardatos()
        colorcajatexto()
        ' Puts the label just to the right of the icon.
        Label2.Left = pic_icono.Left + pic_icono.Width
    End Sub
#End Region

#Region "Color cajatexto"
    Public Sub colorcajatexto()
        txt_nombre.BackColor = color_cajatexto
        txt_posicionpantalla.BackColor = color_cajatexto
    End Sub
#End Region

#Region "Cargar Forma de Pago"
    Public Sub cargarformaspago() 'Cargar formas de pago
        Dim LISTPANEL As New List(Of Object)
        Dim consulta As String = "select * from FORMAPAGO order by ID"
        Dim obj As PanelTactil2017.ObjetoPanel
        Dim datos_formapago As DataTableReader
        datos_formapago = ConnectionHelper.ConsultaBD_DataTableReader(consulta)
        While datos_formapago.Read
            obj = New PanelTactil2017.ObjetoPanel
            obj.Valor = datos_formapago("ID")
            obj.TextoLabel = datos_formapago("NOMBRE")
            obj.AlineacionTextoLabel = ContentAlignment.MiddleCenter
            obj.FuenteLabel = New Font("Microsoft Sans Serif", 10)
            obj.ColorBoton = color_boton
            obj.ColorMarcoBoton = color_marcoboton
            ' COLORF holds an ARGB integer as text, and FromArgb(255, …) forces it opaque. For
            ' example, 16711680 is 0x00FF0000, which has alpha 0, and becomes opaque red. An empty
            ' COLORF keeps the default color_boton.
            If (datos_formapago("COLORF").ToString.Length > 0) Then
                obj.ColorBoton = Color.FromArgb(255, Color.FromArgb(CInt(datos_formapago("COLORF"))))
                obj.ColorLetraBoton = color_letra
            End If

            obj.ModoTamañoImagenPictureBox = PictureBoxSizeMode.StretchImage

            obj.ColorLetraBoton = color_letra
            ' Every button routes its click to objPanel_formapago_Click, which receives the
            ' clicked panel object.
            AddHandler obj.ClickBoton, New PanelTactil2017.ObjetoPanel.ClickBotonEventHandler(AddressOf objPanel_formapago_Click)
            LISTPANEL.Add(obj)
        End While
        PanelTactil_FormaPago.MostrarLista(LISTPANEL)
        PanelTactil_FormaPago.ColorActivado = True
        PanelTactil_FormaPago.ColorLabelAccionPanel = _colorizer.ObtenercolorFondoBoton
        ' With an empty table, SelectedId keeps its previous value.
        If LISTPANEL.Count > 0 Then
            SelectedId = CType(LISTPANEL.Item(0), PanelTactil2017.ObjetoPanel).Valor
        End If
    End Sub
#End Region

#Region "Pulsar Forma de Pago Control propio"
    Public Sub objPanel_formapago_Click(sender As Object, contenedor As PanelTactil2017.ObjetoPanel) Handles objPanel_formapago.ClickBoton
        ' SelectedName is the name shown in the delete confirmation.
        SelectedId = contenedor.Valor
        SelectedName = contenedor.TextoLabel
        cargardatosformapagoseleccionado()
    End Sub
#End Region

#Region "Rellanar los Datos"
    Public Sub cargardatosformapagoseleccionado()
        Dim forma As String

        ' An empty selection falls back to ID 1.
        If SelectedId = "" Then
            SelectedId = 1
        End If
        ' Val turns SelectedId into a number, so text such as "12" gives ID 12 and non-numeric
        ' text gives 0.
        forma = "SELECT * FROM FORMAPAGO WHERE ID = " & Val(SelectedId)
        Dim datos_formapago As DataTableReader
        datos_formapago = ConnectionHelper.ConsultaBD_DataTableReader(forma)
        ' If no row matches, the controls keep whatever limpiarcajas or an earlier load left in
        ' them.
        While datos_formapago.Read

            ' The Tag carries the row's colour, which Save writes back unless another is picked.
            bt_color_formapago.Tag = datos_formapago("COLORF").ToString
            If datos_formapago("COLORF").ToString.Length > 0 Then
                bt_color_formapago.BackColor = Color.FromArgb(255, Color.FromArgb(CInt(datos_formapago("COLORF"))))
                ' ColorValue takes the raw COLORF text in both branches, so it is empty when the
                ' row has no colour.
                ColorValue = bt_color_formapago.Tag
            Else
                bt_color_formapago.BackColor = color_cajatexto
                ColorValue = bt_color_formapago.Tag
            End If

            ' If the named file is missing, the picture keeps whatever image was shown before.
            ' ImageName still takes the name.
            If Not IsDBNull(datos_formapago("RUTAIMAGEN")) Then
                ' An empty RUTAIMAGEN leaves the picture unchanged and sets ImageName to empty.
                If datos_formapago("RUTAIMAGEN").ToString.Length > 0 Then
                    If File.Exists(Application.StartupPath() & "\img\FormaPago\" & datos_formapago("RUTAIMAGEN")) Then
                        ' The image shown before is released, so its file is no longer locked.
                        Dim anterior As Image = pic_foto.Image
                        pic_foto.Image = Image.FromFile(Application.StartupPath() & "\img\FormaPago\" & datos_formapago("RUTAIMAGEN"))
                        If anterior IsNot Nothing Then anterior.Dispose()
                    End If
                End If
                ImageName = datos_formapago("RUTAIMAGEN")
            Else
                ' A null RUTAIMAGEN shows the placeholder image and leaves ImageName as it was.
                If File.Exists(Application.StartupPath() & "\img\FormaPago\_SinImagen.jpg") Then
                    Dim anterior As Image = pic_foto.Image
                    pic_foto.Image = Image.FromFile(Application.StartupPath() & "\img\FormaPago\_SinImagen.jpg")
                    If anterior IsNot Nothing Then anterior.Dispose()
                End If
            End If
            ' Only -1 ticks the card box. Any other value, including 1, leaves it unticked.
            CardFlag = datos_formapago("TARJETA")
            If CardFlag = -1 Then
                chek_tarjeta.Checked = True
            Else
                chek_tarjeta.Checked = False
            End If

            txt_nombre.Text = IIf(IsDBNull(datos_formapago("NOMBRE")), "", datos_formapago("NOMBRE"))
            txt_posicionpantalla.Text = IIf(IsDBNull(datos_formapago("POSICION")), "", datos_formapago("POSICION"))

            ' A null Predeterminado counts as 0. Any non-zero value ticks the default box.
            Dim predeterminado As Integer = IIf(IsDBNull(datos_formapago("Predeterminado")), 0, datos_formapago("Predeterminado"))
            If predeterminado = 0 Then
                chkPred.Checked = False
            Else
                chkPred.Checked = True
            End If
        End While

        txt_nombre.Focus()
        ' When called from PantallaInicial, this highlight is soon overwritten by colorcajatexto.
        ' It lasts only after a button click.
        txt_nombre.BackColor = color_resalto
    End Sub
#End Region

#Region "Boton salir"
    Private Sub OnSalirClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles bt_salir.Click
        ' Clearing _instance before closing means that anything reading it no longer finds this
        ' form.
        _instance = Nothing
        Me.Close()
    End Sub
#End Region

#Region "Limpiar cajas"
    Public Sub limpiarcajas()
        txt_nombre.Text = ""
        txt_posicionpantalla.Text = ""
        chek_tarjeta.Checked = False
        pic_foto.Image = Nothing
        pic_foto.Tag = Nothing
        ' Any failure while loading the placeholder is ignored and leaves the picture empty. On
        ' Error GoTo 0 turns normal error handling back on.
        On Error Resume Next
        If File.Exists(Application.StartupPath & "\img\FormaPago\_SinImagen.jpg") Then
            pic_foto.Image = Image.FromFile(Application.StartupPath & "\img\FormaPago\_SinImagen.jpg")
        End If
        On Error GoTo 0
        bt_color_formapago.BackColor = color_cajatexto
        ' Clearing the Tag means a new record starts with no colour.
        bt_color_formapago.Tag = Nothing
    End Sub
#End Region

#Region "Deshabilitar Datos"
    Public Sub deshabilitardatos()
        txt_nombre.Enabled = False
        txt_posicionpantalla.Enabled = False
        pic_foto.Enabled = False
        bt_color_formapago.Enabled = False
        chek_tarjeta.Enabled = False
        chkPred.Enabled = False
    End Sub
#End Region

#Region "Habilitar Datos"
    Public Sub habilitardatos()
        txt_nombre.Enabled = True
        txt_posicionpantalla.Enabled = True
        pic_foto.Enabled = True
        bt_color_formapago.Enabled = True
        chek_tarjeta.Enabled = True
        chkPred.Enabled = True
    End Sub
#End Region

#Region "Nuevo"
    Private Sub OnNuevoClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdnuevo.Click
        ' False means the table is still under its item limit, so a new record may be added. True
        ' shows the limit notice instead.
        If UtilityHelper.ComprobarLimiteItems("FORMAPAGO") = False Then
            limpiarcajas()
            habilitardatos()

            bt_aceptar.Visible = True
            bt_cancelar.Visible = True
            cmdnuevo.Visible = False
            cmdeliminar.Visible = False
            cmdmodificar.Visible = False
            bt_salir.Visible = False

            ' The accept and cancel buttons take the places of the hidden exit and delete buttons.
            bt_aceptar.Top = bt_salir.Top
            bt_cancelar.Top = cmdeliminar.Top
            bt_cancelar.Left = cmdeliminar.Left
            bt_aceptar.Left = bt_salir.Left
            ' EditMode records whether the edit buttons were entered to add or to modify.
            EditMode = "NUEVO"
            colorcajatexto()
            txt_nombre.Focus()
            txt_nombre.BackColor = color_foco
            chek_tarjeta.ForeColor = Color.Black
        Else
            ' Aviso Limite de Registros
            Dim objAviso As New Avisos.frmAvisoLimite(MainConnection, DiscoName, ProcessorName, _resizer, TranslationLanguage, "FORMAPAGO")
            objAviso.ShowDialog()
        End If
    End Sub
#End Region

#Region "Cancelar"
    Private Sub OnCancelarClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles bt_cancelar.Click
        ' Edits are thrown away by reloading from the database, and the selection returns to the
        ' first button.
        PantallaInicial()
        deshabilitardatos()
    End Sub
#End Region

#Region "Modificar"
    Private Sub OnModificarClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdmodificar.Click
        ' Unlike Nuevo, the boxes are not cleared, so the row already shown is the one being
        ' edited.
        habilitardatos()
        bt_aceptar.Visible = True
        bt_cancelar.Visible = True

        cmdnuevo.Visible = False
        cmdeliminar.Visible = False
        cmdmodificar.Visible = False
        bt_salir.Visible = False

        bt_aceptar.Top = bt_salir.Top
        bt_cancelar.Top = cmdeliminar.Top
        bt_cancelar.Left = cmdeliminar.Left
        bt_aceptar.Left = bt_salir.Left
        EditMode = "MODIFICAR"
        colorcajatexto()

        txt_nombre.Focus()
        chek_tarjeta.ForeColor = Color.Black
    End Sub
#End Region

#Region "Eliminar"
    Private Sub OnEliminarClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdeliminar.Click
        Dim _TipoLicencia As String = UtilityHelper.ObtenerTipoLic
        ' A demo licence blocks deletion completely and shows only the notice.
        If _TipoLicencia = "DEMO" Then
            Dim AvisoModoDemo As New Avisos.frmModCaducado(MainConnection, DiscoName, ProcessorName, _resizer, TranslationLanguage)
            AvisoModoDemo.ShowDialog()
        Else
            Dim respuesta As MsgBoxResult
            ' IDs 1 to 4 are the built-in payment methods and can never be deleted. SelectedId is
            ' a string, so it is compared to 4 as a number.
            If SelectedId > 4 Then
                ' SelectedName changes only when a button is clicked, so the name in this message
                ' is the one from the last click.
                respuesta = MsgBox("¿Desea borrar el posicionamiento " & SelectedName & "?", MsgBoxStyle.OkCancel)
                If respuesta = MsgBoxResult.Ok Then
                    ' The row is deleted by its numeric ID, the same value Val gives for the
                    ' selection query.
                    ConnectionHelper.Delete_BD_Local("FORMAPAGO", "ID = " & Val(SelectedId))
                End If
                PantallaInicial()
            Else
                MsgBox("No se pueden borrar las formas en pago del sistema.", MsgBoxStyle.OkOnly)
            End If
            ' Every outcome ends here. PantallaInicial then sets SelectedId again from the first
            ' button, so the 1 matters only when the table is empty. On the delete path the screen
            ' is rebuilt twice.
            SelectedId = 1
            PantallaInicial()
        End If
    End Sub
#End Region


End Class
