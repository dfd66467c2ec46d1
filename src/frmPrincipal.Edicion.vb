' Adds and edits payment methods through the main form, and also handles the photo and colour
' pickers, the license check and the on-screen keyboard. OnSaveClick reads EditMode to choose
' between inserting and updating. It builds the column list from StringTable fragments and the
' form's controls, then writes through ConnectionHelper. The photo path and the colour value reach
' the save step through the Tag of pic_foto and bt_color_formapago. Those Tags are set by
' OnSelectPhotoClick and OnPickColorClick. The on-screen keyboard writes into whichever text box
' last gained focus, which OnTextBoxEnter records in ActiveTextBox. The form is reached through
' the shared Instance property, which keeps a single instance in _instance until the form closes.
Imports UtilidadesNet
Imports System.IO
Imports System.Data.OleDb
Imports Resources

Partial Public Class frmPrincipal

    '**** OBJETOS DEL MÓDULO *****'

#Region "PROPIEDADES"
    ''' <summary>
    ''' Holds the only form built by Instance; it is cleared on FormClosing and when the license
    ''' check fails, so that the next Instance call creates a fresh form.
    ''' </summary>
    Private Shared _instance As frmPrincipal
#End Region

    '-----------------------------INICIO FORMULARIO--------------------------------------------
    ''' <summary>
    ''' OnSaveClick: Graba una nueva forma de pago o la forma de pago modificada
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub OnSaveClick(sender As Object, e As EventArgs) Handles bt_aceptar.Click
        ' sql_str is built by joining StringTable fragments with escaped control values; the
        ' insert branch prefixes the generated code and appends a closing fragment, and the update
        ' branch sends only the field list.
        Dim sql_str As String = ""
        Dim nombre_foto As String = ""
        Dim rutaorg_foto As String = ""
        ' The two branches below are chosen by EditMode matching one of two StringTable entries.
        ' If it matches neither, nothing is written, but the reload steps at the end still run.
        If EditMode = StringTable.ReadString(874) Then
            ' IsNameMissing returns True when the name box is empty, so the insert runs only when
            ' a name was typed.
            If Not IsNameMissing() Then
                'Graba la foto en el directorio destino
                If Not pic_foto.Tag = "" Then
                    ' A failed copy is ignored, so the save still proceeds and stores the file
                    ' name even if the file never reached the destination folder.
                    On Error Resume Next
                    rutaorg_foto = pic_foto.Tag
                    nombre_foto = Path.GetFileName(rutaorg_foto)
                    ' The destination is the startup path plus entry 747 plus the bare file name,
                    ' and only that file name is written to the FOTO field; a photo from another
                    ' folder with the same name overwrites the earlier copy.
                    FileCopy(rutaorg_foto, Application.StartupPath + StringTable.ReadString(747) + nombre_foto)
                    On Error GoTo 0
                Else
                    If File.Exists(Application.StartupPath + StringTable.ReadString(762)) Then
                        ' The previous image is disposed only after the new one is assigned, so
                        ' the picture box never points at a disposed image while the old bitmap's
                        ' resources are released.
                        Dim anterior As Image = pic_foto.Image
                        pic_foto.Image = Image.FromFile(Application.StartupPath + StringTable.ReadString(762))
                        If anterior IsNot Nothing Then anterior.Dispose()
                    End If
                    rutaorg_foto = pic_foto.Tag
                    nombre_foto = Path.GetFileName(rutaorg_foto)
                    nombre_foto = StringTable.ReadString(1166)
                End If
                ' CardFlag is written as a literal 0 or 1 into the card field of the statement.
                If chek_tarjeta.Checked Then
                    CardFlag = 1
                Else
                    CardFlag = 0
                End If
                ColorValue = bt_color_formapago.Tag
                txt_nombre.Text = IIf(IsDBNull(txt_nombre.Text), StringTable.ReadString(814), txt_nombre.Text)
                txt_posicionpantalla.Text = IIf(IsDBNull(txt_posicionpantalla.Text), StringTable.ReadString(814), txt_posicionpantalla.Text)
                ' The code is taken before the insert, so the same value feeds both the code field
                ' and the default-marking update below.
                Dim codigo_generado As Long = ObtenerCodigoFPago()
                'CAMPO CODIGO FORMA PAGO 
                sql_str = StringTable.ReadString(1189) & codigo_generado & StringTable.ReadString(1204)
                'CAMPO DESCRIPCION
                sql_str = sql_str + StringTable.ReadString(1207) + txt_nombre.Text.Replace("'", "''") + StringTable.ReadString(1204)
                'CAMPO POSICIONPANTALLA 
                sql_str = sql_str & StringTable.ReadString(1222) & IIf(txt_posicionpantalla.Text = "", 0, txt_posicionpantalla.Text.Replace("'", "''")) & StringTable.ReadString(1204)
                'CAMPO FOTO 
                sql_str = sql_str + StringTable.ReadString(1241) + nombre_foto.Replace("'", "''") + StringTable.ReadString(1204)
                'CAMPO COLORFONDO
                sql_str = sql_str + StringTable.ReadString(1256) + ColorValue + StringTable.ReadString(1204)
                ' tarjeta
                sql_str = sql_str & StringTable.ReadString(1269) & CardFlag & StringTable.ReadString(1204)
                ' Entry 1286 closes the field list; the update branch omits it and passes its
                ' condition separately.
                sql_str += StringTable.ReadString(1286)
                'INSERCCION EN LA TABLA LOCAL
                ConnectionHelper.Insert_BD_Local(StringTable.ReadString(1040), sql_str, "", False, "")
                ' The first call passes an empty condition, and the second passes the condition
                ' built from entry 1189 and the new code; this order lets the row-specific change
                ' be applied last.
                If chkPred.Checked Then
                    ConnectionHelper.Update_BD_Local(StringTable.ReadString(1305), StringTable.ReadString(1324), "", False, "", False, "", "", "", -1L)
                    ConnectionHelper.Update_BD_Local(StringTable.ReadString(1305), StringTable.ReadString(1351), "", False, StringTable.ReadString(1189) & codigo_generado, False, "", "", "", -1L)
                End If
                ' Hiding accept and cancel and showing the new, modify, delete and exit buttons
                ' returns the form to browse mode after a successful insert.
                bt_aceptar.Visible = False
                bt_cancelar.Visible = False
                cmdnuevo.Visible = True
                cmdeliminar.Visible = True
                cmdmodificar.Visible = True
                bt_salir.Visible = True
            End If
        End If
        ' As in the insert above, nothing is written while the name box is empty.
        If EditMode = StringTable.ReadString(885) AndAlso Not IsNameMissing() Then
            If Not pic_foto.Tag = "" Then
                'Graba la foto en el directorio destino
                On Error Resume Next
                rutaorg_foto = pic_foto.Tag
                nombre_foto = Path.GetFileName(rutaorg_foto)
                FileCopy(rutaorg_foto, Application.StartupPath + StringTable.ReadString(747) + nombre_foto)
                On Error GoTo 0
            Else
                If File.Exists(Application.StartupPath + StringTable.ReadString(762)) Then
                    Dim anterior As Image = pic_foto.Image
                    pic_foto.Image = Image.FromFile(Application.StartupPath + StringTable.ReadString(762))
                    If anterior IsNot Nothing Then anterior.Dispose()
                End If
                rutaorg_foto = pic_foto.Tag
                nombre_foto = Path.GetFileName(rutaorg_foto)
                nombre_foto = StringTable.ReadString(1166)
            End If
            If chek_tarjeta.Checked Then
                CardFlag = 1
            Else
                CardFlag = 0
            End If
            ColorValue = bt_color_formapago.Tag
            txt_nombre.Text = IIf(IsDBNull(txt_nombre.Text), StringTable.ReadString(814), txt_nombre.Text)
            txt_posicionpantalla.Text = IIf(IsDBNull(txt_posicionpantalla.Text), StringTable.ReadString(814), txt_posicionpantalla.Text)
            'CAMPO DESCRIPCION
            sql_str = StringTable.ReadString(1207) + txt_nombre.Text.Replace("'", "''") + StringTable.ReadString(1204)
            'CAMPO POSICIONPANTALLA
            sql_str = sql_str & StringTable.ReadString(1222) & IIf(txt_posicionpantalla.Text = "", 0, txt_posicionpantalla.Text.Replace("'", "''")) & StringTable.ReadString(1204)
            'CAMPO FOTO
            sql_str = sql_str + StringTable.ReadString(1241) + nombre_foto.Replace("'", "''") + StringTable.ReadString(1204)
            'CAMPO COLORFONDO
            sql_str = sql_str + StringTable.ReadString(1256) + ColorValue + StringTable.ReadString(1204)
            'CAMPO FORMA DE PAGO TARJETA
            sql_str = sql_str & StringTable.ReadString(1269) & CardFlag & StringTable.ReadString(1204)
            ' The condition is built from SelectedId, so SelectedId must already hold the code of
            ' the record being edited.
            ConnectionHelper.Update_BD_Local(StringTable.ReadString(1040), sql_str, "", False, StringTable.ReadString(1059) + SelectedId + StringTable.ReadString(814), False, "", "", "", -1L)
            If chkPred.Checked Then
                ConnectionHelper.Update_BD_Local(StringTable.ReadString(1305), StringTable.ReadString(1324), "", False, "", False, "", "", "", -1L)
                ' This uses SelectedId, the code of the edited record, rather than a newly
                ' generated code.
                ConnectionHelper.Update_BD_Local(StringTable.ReadString(1305), StringTable.ReadString(1351), "", False, StringTable.ReadString(1189) + SelectedId, False, "", "", "", -1L)
            End If
            bt_aceptar.Visible = False
            bt_cancelar.Visible = False
            cmdnuevo.Visible = True
            cmdmodificar.Visible = True
            cmdeliminar.Visible = True
            bt_salir.Visible = True
        End If
        ' These reload steps run after every click, including when nothing was saved, so the list
        ' and the detail panel are refreshed from the database either way.
        colorcajatexto()
        txt_nombre.Focus()
        txt_nombre.BackColor = color_resalto
        cargardatosformapagoseleccionado()
        cargarformaspago()
        deshabilitardatos()
    End Sub

    ''' <summary>
    ''' Reads one row from query 1380. If column 1507 is null or not positive, it returns 1.
    ''' Otherwise it returns column 1520 plus one, or 1 when that column is null. For example, 1507
    ''' = 3 and 1520 = 7 gives 8. If no row is read, it also returns 1.
    ''' </summary>
    Public Function ObtenerCodigoFPago() As Long
        Dim numero As Long = 1
        Dim obtener_codigo As DataTableReader = ConnectionHelper.ConsultaBD_DataTableReader(StringTable.ReadString(1380))
        If obtener_codigo.Read Then
            Dim resultado As Long = IIf(IsDBNull(obtener_codigo(StringTable.ReadString(1507))), 0, obtener_codigo(StringTable.ReadString(1507)))
            If resultado > 0 Then
                numero = IIf(IsDBNull(obtener_codigo(StringTable.ReadString(1520))), 1, obtener_codigo(StringTable.ReadString(1520)) + 1)
            End If
        End If
        obtener_codigo.Close()
        Return numero
    End Function

    ''' <summary>
    ''' IsNameMissing: Comprueba si falta el nombre en el textbox
    ''' </summary>
    ''' <returns>Devuelve Falso si hay nombre</returns>
    ''' <remarks></remarks>
    Private Function IsNameMissing() As Boolean
        ' Any non-empty text counts as a name, so a single space passes; when the box is empty,
        ' the message is shown, the box gets focus and the focus colour, and True is returned.
        Dim bl_falta As Boolean
        bl_falta = False
        If txt_nombre.Text.Length > 0 Then
            bl_falta = False
        Else
            MsgBox(StringTable.ReadString(1533), MsgBoxStyle.Information, StringTable.ReadString(1630))
            'MENSAJE DE INFORMACION
            bl_falta = True
            txt_nombre.Focus()
            txt_nombre.BackColor = color_foco
        End If
        Return bl_falta
    End Function

    Private Sub OnSelectPhotoClick(sender As Object, e As EventArgs) Handles pic_foto.Click
        ' The chosen path is kept in the picture box Tag, which OnSaveClick later reads as the
        ' source of the file copy.
        Dim openFD As New OpenFileDialog
        openFD.Title = StringTable.ReadString(1693) + txt_nombre.Text
        openFD.InitialDirectory = Application.StartupPath
        openFD.Filter = StringTable.ReadString(1782)
        openFD.FilterIndex = 1
        openFD.RestoreDirectory = True
        If openFD.ShowDialog() = DialogResult.OK Then
            Dim cadena As String = openFD.FileName
            If cadena.Length > 0 Then
                ' Files over the size limit are refused with a message, and the Tag and image stay
                ' as they were.
                If IsFileSizeAllowed(cadena) Then
                    sender.Tag = cadena
                    sender.Load(cadena)
                Else
                    MsgBox(StringTable.ReadString(1968), MsgBoxStyle.Information, StringTable.ReadString(2192))
                End If
            End If
        End If
    End Sub

    Private Function IsFileSizeAllowed(ByVal cadena As String) As Boolean
        ' FileLen gives the size in bytes, so a file of exactly 75000 bytes is accepted and one of
        ' 75001 is rejected.
        If FileLen(cadena) > 75000 Then Return False
        Return True
    End Function

    Private Sub OnPickColorClick(sender As Object, e As EventArgs) Handles bt_color_formapago.Click
        Dim dialogo_color As New ColorDialog
        If dialogo_color.ShowDialog() = DialogResult.OK Then
            ' The colour is stored as its signed ARGB integer in text, e.g. opaque pure red
            ' (FFFF0000) becomes "-65536"; this string goes into the colour field unquoted.
            Dim cadena As String = CStr(dialogo_color.Color.ToArgb())
            If cadena.Length > 0 Then
                sender.Tag = cadena
                sender.BackColor = dialogo_color.Color
            End If
            ' ColorValue is refreshed from the button Tag so that it matches what OnSaveClick will
            ' read.
            ColorValue = bt_color_formapago.Tag
        End If
    End Sub

    Private Sub OnNameClick(sender As Object, e As EventArgs) Handles txt_nombre.Click
    End Sub

    Private Sub OnPositionClick(sender As Object, e As EventArgs) Handles txt_posicionpantalla.Click, txt_posicionpantalla.Enter
    End Sub

    Private Sub OnNameKeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_nombre.KeyPress
        ' Enter or Tab moves input from the name box to the position box.
        If Asc(e.KeyChar) = Keys.Enter Or Asc(e.KeyChar) = Keys.Tab Then
            txt_posicionpantalla.Focus()
            colorcajatexto()
            txt_posicionpantalla.BackColor = color_foco
        End If
    End Sub

    Private Sub OnNameTextChanged(sender As Object, e As EventArgs) Handles txt_nombre.TextChanged


    End Sub

    ''' <summary>
    ''' Runs once the form is first shown; on an invalid license it shows the expiry notice modally,
    ''' then clears _instance and closes the form, so no editing is possible.
    ''' </summary>
    Private Sub OnLicenseCheck(sender As Object, e As EventArgs) Handles Me.Shown
        If IsLicenseValid() = False Then
            Dim AvisoCaducado As New Avisos.frmModCaducado(MainConnection, DiscoName, ProcessorName, _resizer, TranslationLanguage)
            AvisoCaducado.ShowDialog()
            _instance = Nothing
            Me.Close()
        End If

    End Sub
    Private Function IsLicenseValid() As Boolean
        ' License type "3" skips the date check and always counts as valid; any other type is
        ' passed to ComprobarFechas.
        Dim tipolic As String = UtilityHelper.ObtenerTipoLic()
        Dim resultado As Boolean = True
        If Not tipolic = "3" Then resultado = UtilityHelper.ComprobarFechas(tipolic)
        Return resultado
    End Function

    Private Sub OnTextBoxEnter(sender As Object, e As EventArgs) Handles txt_nombre.GotFocus, txt_posicionpantalla.GotFocus
        ' ActiveTextBox is not cleared on LostFocus, so after a keyboard button takes focus it
        ' still points at the box the user last entered, which is the box EscribirTeclado writes
        ' to.
        ActiveTextBox = DirectCast(sender, TextBox)
        sender.BackColor = _colorizer.ObtenerColor_Foco
        sender.Focus()
    End Sub

    Private Sub OnTextBoxLeave(sender As Object, e As EventArgs) Handles txt_nombre.LostFocus, txt_posicionpantalla.LostFocus
        sender.BackColor = _colorizer.ObtenercolorTextBox
    End Sub
    '----------------------------- TECLADO INTEGRADO --------------------------------------------'
    Private Sub OnKeyboardButtonClick(sender As Object, e As EventArgs) Handles bt_8.Click, Button24.Click, bt_9.Click,
                                                                               Button25.Click, bt_6.Click, Button26.Click,
                                                                               bt_5.Click, Button27.Click, bt_4.Click,
                                                                               Button28.Click, bt_1.Click, bt_2.Click,
                                                                               bt_3.Click, bt_7.Click, Button32.Click,
                                                                               bt_0.Click, Button33.Click, bt_ce.Click,
                                                                               Button11.Click, Button13.Click, Button10.Click,
                                                                               Button14.Click, Button9.Click, Button15.Click,
                                                                               Button16.Click, Button17.Click, Button5.Click,
                                                                               Button2.Click, Button21.Click, Button22.Click,
                                                                               Button34.Click, Button35.Click, Button36.Click,
                                                                               Button23.Click, Button29.Click, Button30.Click,
                                                                               Button31.Click, Button12.Click, Button8.Click,
                                                                               Button7.Click, Button6.Click, Button18.Click,
                                                                               Button19.Click, Button20.Click
        ' Every on-screen key shares this handler, and the clicked button's Tag determines what is
        ' typed.
        EscribirTeclado(sender)
    End Sub

    ''' <summary>
    ''' Types one key into ActiveTextBox. If the whole text is selected it is first cleared, so "12"
    ''' fully selected plus key "3" gives "3". Otherwise the caret moves to the end and the key is
    ''' appended, so "12" plus "3" gives "123". Nothing happens when no box has been focused yet.
    ''' </summary>
    Public Sub EscribirTeclado(tecla As Object)
        Dim codigo_tecla As Integer
        If ActiveTextBox IsNot Nothing Then
            If ActiveTextBox.SelectionLength = ActiveTextBox.Text.Length Then
                ActiveTextBox.Text = ""
            End If
            ActiveTextBox.SelectionStart = ActiveTextBox.Text.Length
            Dim boton As Button = DirectCast(tecla, Button)
            ' Tags longer than one character name special keys: entry 2270 maps to Backspace (8)
            ' and entry 2283 maps to Space (32).
            If boton.Tag.Length > 1 Then
                If boton.Tag = StringTable.ReadString(2270) Then
                    codigo_tecla = Keys.Back ' tecla borrado
                Else
                    If boton.Tag = StringTable.ReadString(2283) Then
                        codigo_tecla = Keys.Space ' tecla espacio
                    End If
                End If
            Else
                Dim letra As Char = boton.Tag
                ' For the box whose name matches entry 2298, the key passes through
                ' textoSoloNumeros before being typed.
                Select Case ActiveTextBox.Name
                    Case StringTable.ReadString(2298)
                        letra = ValidationHelper.textoSoloNumeros(boton.Tag)
                    Case Else
                End Select
                codigo_tecla = Asc(letra)
            End If
            On Error Resume Next
            If Not ActiveTextBox.ReadOnly Then
                ' Backspace removes the last character only when there is text, so it does nothing
                ' on an empty box; read-only boxes are never changed.
                If codigo_tecla = Keys.Back And Len(ActiveTextBox.Text) > 0 Then
                    ActiveTextBox.Text = ActiveTextBox.Text.Substring(0, Len(ActiveTextBox.Text) - 1)
                Else
                    If codigo_tecla <> Keys.Back And codigo_tecla <> Keys.Enter Then
                        ActiveTextBox.Text = ActiveTextBox.Text + Chr(codigo_tecla)
                    End If
                End If
            End If
            On Error GoTo 0
        End If
    End Sub

    ''' <summary>
    ''' Clearing the reference on close makes the next Instance call build a new form instead of
    ''' activating a disposed one.
    ''' </summary>
    Private Sub ClearInstanceOnClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        _instance = Nothing
    End Sub

    '-----------------------------PROPIEDADES DEL FORMULARIO PPAL. --------------------------------------------'
    Public Shared ReadOnly Property Instance(conexion As OleDbConnection, disco As String, proc As String, idiomaTrad As String) As frmPrincipal
        Get
            ' The connection, disk, processor and language arguments are used only when the form
            ' is created; later calls ignore them and just bring the existing form to the front.
            If _instance Is Nothing Then
                _instance = New frmPrincipal(conexion, disco, proc, idiomaTrad)
            Else
                _instance.Activate()
            End If
            Return _instance
        End Get
    End Property

End Class
