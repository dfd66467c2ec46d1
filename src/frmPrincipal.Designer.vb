Partial Class frmPrincipal
    Inherits System.Windows.Forms.Form

    'Requerido por el Diseñador de Windows Forms
    Private Components As System.ComponentModel.IContainer
    Friend WithEvents PanelFondo As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents bt_salir As System.Windows.Forms.Button
    Friend WithEvents cmdeliminar As System.Windows.Forms.Button
    Friend WithEvents cmdnuevo As System.Windows.Forms.Button
    Friend WithEvents bt_cancelar As System.Windows.Forms.Button
    Friend WithEvents cmdmodificar As System.Windows.Forms.Button
    Friend WithEvents bt_aceptar As System.Windows.Forms.Button
    Friend WithEvents PanelTactil_FormaPago As PanelTactil2017.PanelTactil
    Friend WithEvents tmrIdiomas As System.Windows.Forms.Timer
    Friend WithEvents lb_titulopanel As System.Windows.Forms.Label
    Friend WithEvents SeparacionSuperior As System.Windows.Forms.Panel
    Friend WithEvents pic_icono As System.Windows.Forms.PictureBox
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents chkPred As System.Windows.Forms.CheckBox
    Public WithEvents txt_posicionpantalla As System.Windows.Forms.TextBox
    Public WithEvents chek_tarjeta As System.Windows.Forms.CheckBox
    Friend WithEvents lb_posicionpantalla As System.Windows.Forms.Label
    Friend WithEvents lb_nombre As System.Windows.Forms.Label
    Public WithEvents txt_nombre As System.Windows.Forms.TextBox
    Friend WithEvents bt_color_formapago As System.Windows.Forms.Button
    Friend WithEvents lb_diapago As System.Windows.Forms.Label
    Friend WithEvents pic_foto As System.Windows.Forms.PictureBox
    Friend WithEvents lb_diavisita As System.Windows.Forms.Label
    Friend WithEvents LineaHorizontal1 As LineaHorizontal.LineaHorizontal
    Friend WithEvents BotonAyuda1 As BotonAyuda.BotonAyuda
    Friend WithEvents PanelTeclado As System.Windows.Forms.Panel
    Friend WithEvents bt_8 As System.Windows.Forms.Button
    Friend WithEvents Button24 As System.Windows.Forms.Button
    Friend WithEvents bt_9 As System.Windows.Forms.Button
    Friend WithEvents Button25 As System.Windows.Forms.Button
    Friend WithEvents bt_6 As System.Windows.Forms.Button
    Friend WithEvents Button26 As System.Windows.Forms.Button
    Friend WithEvents bt_5 As System.Windows.Forms.Button
    Friend WithEvents Button27 As System.Windows.Forms.Button
    Friend WithEvents bt_4 As System.Windows.Forms.Button
    Friend WithEvents Button28 As System.Windows.Forms.Button
    Friend WithEvents bt_1 As System.Windows.Forms.Button
    Friend WithEvents bt_2 As System.Windows.Forms.Button
    Friend WithEvents bt_3 As System.Windows.Forms.Button
    Friend WithEvents bt_7 As System.Windows.Forms.Button
    Friend WithEvents Button32 As System.Windows.Forms.Button
    Friend WithEvents bt_0 As System.Windows.Forms.Button
    Friend WithEvents Button33 As System.Windows.Forms.Button
    Friend WithEvents bt_ce As System.Windows.Forms.Button
    Friend WithEvents Button11 As System.Windows.Forms.Button
    Friend WithEvents Button13 As System.Windows.Forms.Button
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents Button14 As System.Windows.Forms.Button
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents Button15 As System.Windows.Forms.Button
    Friend WithEvents Button16 As System.Windows.Forms.Button
    Friend WithEvents Button17 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button21 As System.Windows.Forms.Button
    Friend WithEvents Button22 As System.Windows.Forms.Button
    Friend WithEvents Button34 As System.Windows.Forms.Button
    Friend WithEvents Button35 As System.Windows.Forms.Button
    Friend WithEvents Button36 As System.Windows.Forms.Button
    Friend WithEvents Button23 As System.Windows.Forms.Button
    Friend WithEvents Button29 As System.Windows.Forms.Button
    Friend WithEvents Button30 As System.Windows.Forms.Button
    Friend WithEvents Button31 As System.Windows.Forms.Button
    Friend WithEvents Button12 As System.Windows.Forms.Button
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Button18 As System.Windows.Forms.Button
    Friend WithEvents Button19 As System.Windows.Forms.Button
    Friend WithEvents Button20 As System.Windows.Forms.Button

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.Components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPrincipal))
        Me.PanelFondo = New System.Windows.Forms.Panel()
        Me.LineaHorizontal1 = New LineaHorizontal.LineaHorizontal()
        Me.PanelTeclado = New System.Windows.Forms.Panel()
        Me.bt_8 = New System.Windows.Forms.Button()
        Me.Button24 = New System.Windows.Forms.Button()
        Me.bt_9 = New System.Windows.Forms.Button()
        Me.Button25 = New System.Windows.Forms.Button()
        Me.bt_6 = New System.Windows.Forms.Button()
        Me.Button26 = New System.Windows.Forms.Button()
        Me.bt_5 = New System.Windows.Forms.Button()
        Me.Button27 = New System.Windows.Forms.Button()
        Me.bt_4 = New System.Windows.Forms.Button()
        Me.Button28 = New System.Windows.Forms.Button()
        Me.bt_1 = New System.Windows.Forms.Button()
        Me.bt_2 = New System.Windows.Forms.Button()
        Me.bt_3 = New System.Windows.Forms.Button()
        Me.bt_7 = New System.Windows.Forms.Button()
        Me.Button32 = New System.Windows.Forms.Button()
        Me.bt_0 = New System.Windows.Forms.Button()
        Me.Button33 = New System.Windows.Forms.Button()
        Me.bt_ce = New System.Windows.Forms.Button()
        Me.Button11 = New System.Windows.Forms.Button()
        Me.Button13 = New System.Windows.Forms.Button()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.Button14 = New System.Windows.Forms.Button()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.Button15 = New System.Windows.Forms.Button()
        Me.Button16 = New System.Windows.Forms.Button()
        Me.Button17 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button21 = New System.Windows.Forms.Button()
        Me.Button22 = New System.Windows.Forms.Button()
        Me.Button34 = New System.Windows.Forms.Button()
        Me.Button35 = New System.Windows.Forms.Button()
        Me.Button36 = New System.Windows.Forms.Button()
        Me.Button23 = New System.Windows.Forms.Button()
        Me.Button29 = New System.Windows.Forms.Button()
        Me.Button30 = New System.Windows.Forms.Button()
        Me.Button31 = New System.Windows.Forms.Button()
        Me.Button12 = New System.Windows.Forms.Button()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button18 = New System.Windows.Forms.Button()
        Me.Button19 = New System.Windows.Forms.Button()
        Me.Button20 = New System.Windows.Forms.Button()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.BotonAyuda1 = New BotonAyuda.BotonAyuda()
        Me.bt_salir = New System.Windows.Forms.Button()
        Me.cmdeliminar = New System.Windows.Forms.Button()
        Me.cmdnuevo = New System.Windows.Forms.Button()
        Me.bt_cancelar = New System.Windows.Forms.Button()
        Me.cmdmodificar = New System.Windows.Forms.Button()
        Me.bt_aceptar = New System.Windows.Forms.Button()
        Me.PanelTactil_FormaPago = New PanelTactil2017.PanelTactil()
        Me.lb_titulopanel = New System.Windows.Forms.Label()
        Me.SeparacionSuperior = New System.Windows.Forms.Panel()
        Me.pic_icono = New System.Windows.Forms.PictureBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.chkPred = New System.Windows.Forms.CheckBox()
        Me.txt_posicionpantalla = New System.Windows.Forms.TextBox()
        Me.chek_tarjeta = New System.Windows.Forms.CheckBox()
        Me.lb_posicionpantalla = New System.Windows.Forms.Label()
        Me.lb_nombre = New System.Windows.Forms.Label()
        Me.txt_nombre = New System.Windows.Forms.TextBox()
        Me.bt_color_formapago = New System.Windows.Forms.Button()
        Me.lb_diapago = New System.Windows.Forms.Label()
        Me.pic_foto = New System.Windows.Forms.PictureBox()
        Me.lb_diavisita = New System.Windows.Forms.Label()
        Me.tmrIdiomas = New System.Windows.Forms.Timer(Me.Components)
        Me.PanelFondo.SuspendLayout()
        Me.PanelTeclado.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SeparacionSuperior.SuspendLayout()
        CType(Me.pic_icono, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.pic_foto, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelFondo
        '
        Me.PanelFondo.BackColor = System.Drawing.Color.LightGray
        Me.PanelFondo.Controls.Add(Me.LineaHorizontal1)
        Me.PanelFondo.Controls.Add(Me.PanelTeclado)
        Me.PanelFondo.Controls.Add(Me.Panel2)
        Me.PanelFondo.Controls.Add(Me.PanelTactil_FormaPago)
        Me.PanelFondo.Controls.Add(Me.lb_titulopanel)
        Me.PanelFondo.Controls.Add(Me.SeparacionSuperior)
        Me.PanelFondo.Controls.Add(Me.Panel1)
        Me.PanelFondo.Location = New System.Drawing.Point(0, 0)
        Me.PanelFondo.Margin = New System.Windows.Forms.Padding(0)
        Me.PanelFondo.Name = Global.Resources.StringTable.ReadString(3092)
        Me.PanelFondo.Size = New System.Drawing.Size(1024, 768)
        Me.PanelFondo.TabIndex = 0
        '
        'LineaHorizontal1
        '
        Me.LineaHorizontal1.BackColor = System.Drawing.Color.Transparent
        Me.LineaHorizontal1.ColorLinea = System.Drawing.Color.WhiteSmoke
        Me.LineaHorizontal1.Location = New System.Drawing.Point(0, 45)
        Me.LineaHorizontal1.Name = Global.Resources.StringTable.ReadString(3113)
        Me.LineaHorizontal1.Size = New System.Drawing.Size(1024, 1)
        Me.LineaHorizontal1.TabIndex = 363
        '
        'PanelTeclado
        '
        Me.PanelTeclado.Controls.Add(Me.bt_8)
        Me.PanelTeclado.Controls.Add(Me.Button24)
        Me.PanelTeclado.Controls.Add(Me.bt_9)
        Me.PanelTeclado.Controls.Add(Me.Button25)
        Me.PanelTeclado.Controls.Add(Me.bt_6)
        Me.PanelTeclado.Controls.Add(Me.Button26)
        Me.PanelTeclado.Controls.Add(Me.bt_5)
        Me.PanelTeclado.Controls.Add(Me.Button27)
        Me.PanelTeclado.Controls.Add(Me.bt_4)
        Me.PanelTeclado.Controls.Add(Me.Button28)
        Me.PanelTeclado.Controls.Add(Me.bt_1)
        Me.PanelTeclado.Controls.Add(Me.bt_2)
        Me.PanelTeclado.Controls.Add(Me.bt_3)
        Me.PanelTeclado.Controls.Add(Me.bt_7)
        Me.PanelTeclado.Controls.Add(Me.Button32)
        Me.PanelTeclado.Controls.Add(Me.bt_0)
        Me.PanelTeclado.Controls.Add(Me.Button33)
        Me.PanelTeclado.Controls.Add(Me.bt_ce)
        Me.PanelTeclado.Controls.Add(Me.Button11)
        Me.PanelTeclado.Controls.Add(Me.Button13)
        Me.PanelTeclado.Controls.Add(Me.Button10)
        Me.PanelTeclado.Controls.Add(Me.Button14)
        Me.PanelTeclado.Controls.Add(Me.Button9)
        Me.PanelTeclado.Controls.Add(Me.Button15)
        Me.PanelTeclado.Controls.Add(Me.Button16)
        Me.PanelTeclado.Controls.Add(Me.Button17)
        Me.PanelTeclado.Controls.Add(Me.Button5)
        Me.PanelTeclado.Controls.Add(Me.Button2)
        Me.PanelTeclado.Controls.Add(Me.Button21)
        Me.PanelTeclado.Controls.Add(Me.Button22)
        Me.PanelTeclado.Controls.Add(Me.Button34)
        Me.PanelTeclado.Controls.Add(Me.Button35)
        Me.PanelTeclado.Controls.Add(Me.Button36)
        Me.PanelTeclado.Controls.Add(Me.Button23)
        Me.PanelTeclado.Controls.Add(Me.Button29)
        Me.PanelTeclado.Controls.Add(Me.Button30)
        Me.PanelTeclado.Controls.Add(Me.Button31)
        Me.PanelTeclado.Controls.Add(Me.Button12)
        Me.PanelTeclado.Controls.Add(Me.Button8)
        Me.PanelTeclado.Controls.Add(Me.Button7)
        Me.PanelTeclado.Controls.Add(Me.Button6)
        Me.PanelTeclado.Controls.Add(Me.Button18)
        Me.PanelTeclado.Controls.Add(Me.Button19)
        Me.PanelTeclado.Controls.Add(Me.Button20)
        Me.PanelTeclado.Location = New System.Drawing.Point(3, 466)
        Me.PanelTeclado.Name = Global.Resources.StringTable.ReadString(3146)
        Me.PanelTeclado.Size = New System.Drawing.Size(1003, 181)
        Me.PanelTeclado.TabIndex = 362
        '
        'bt_8
        '
        Me.bt_8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_8.Font = New System.Drawing.Font(Global.Resources.StringTable.ReadString(3171), 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_8.Image = CType(resources.GetObject(Global.Resources.StringTable.ReadString(3212)), System.Drawing.Image)
        Me.bt_8.Location = New System.Drawing.Point(822, 1)
        Me.bt_8.Name = Global.Resources.StringTable.ReadString(3233)
        Me.bt_8.Size = New System.Drawing.Size(60, 60)
        Me.bt_8.TabIndex = 263
        Me.bt_8.Tag = Global.Resources.StringTable.ReadString(904)
        Me.bt_8.UseVisualStyleBackColor = True
        '
        'Button24
        '
        Me.Button24.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button24.Font = New System.Drawing.Font(Global.Resources.StringTable.ReadString(3171), 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button24.Location = New System.Drawing.Point(203, 119)
        Me.Button24.Name = Global.Resources.StringTable.ReadString(3242)
        Me.Button24.Size = New System.Drawing.Size(60, 60)
        Me.Button24.TabIndex = 305
        Me.Button24.Tag = Global.Resources.StringTable.ReadString(3259)
        Me.Button24.Text = Global.Resources.StringTable.ReadString(3259)
        Me.Button24.UseVisualStyleBackColor = True
        '
        'bt_9
        '
        Me.bt_9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_9.Font = New System.Drawing.Font(Global.Resources.StringTable.ReadString(3171), 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_9.Image = CType(resources.GetObject(Global.Resources.StringTable.ReadString(3262)), System.Drawing.Image)
        Me.bt_9.Location = New System.Drawing.Point(881, 1)
        Me.bt_9.Name = Global.Resources.StringTable.ReadString(3283)
        Me.bt_9.Size = New System.Drawing.Size(60, 60)
        Me.bt_9.TabIndex = 264
        Me.bt_9.Tag = Global.Resources.StringTable.ReadString(3292)
        Me.bt_9.UseVisualStyleBackColor = True
        '
        'Button25
        '
        Me.Button25.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button25.Font = New System.Drawing.Font(Global.Resources.StringTable.ReadString(3171), 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button25.Location = New System.Drawing.Point(22, 1)
        Me.Button25.Name = Global.Resources.StringTable.ReadString(3295)
        Me.Button25.Size = New System.Drawing.Size(60, 60)
        Me.Button25.TabIndex = 304
        Me.Button25.Tag = Global.Resources.StringTable.ReadString(3312)
        Me.Button25.Text = Global.Resources.StringTable.ReadString(3312)
        Me.Button25.UseVisualStyleBackColor = True
        '
        'bt_6
        '
        Me.bt_6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_6.Font = New System.Drawing.Font(Global.Resources.StringTable.ReadString(3171), 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_6.Image = CType(resources.GetObject(Global.Resources.StringTable.ReadString(3315)), System.Drawing.Image)
        Me.bt_6.Location = New System.Drawing.Point(881, 60)
        Me.bt_6.Name = Global.Resources.StringTable.ReadString(3336)
        Me.bt_6.Size = New System.Drawing.Size(60, 60)
        Me.bt_6.TabIndex = 265
        Me.bt_6.Tag = Global.Resources.StringTable.ReadString(3345)
        Me.bt_6.UseVisualStyleBackColor = True
        '
        'Button26
        '
        Me.Button26.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button26.Font = New System.Drawing.Font(Global.Resources.StringTable.ReadString(3171), 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button26.Location = New System.Drawing.Point(144, 119)
        Me.Button26.Name = Global.Resources.StringTable.ReadString(3348)
        Me.Button26.Size = New System.Drawing.Size(60, 60)
        Me.Button26.TabIndex = 303
        Me.Button26.Tag = Global.Resources.StringTable.ReadString(3365)
        Me.Button26.Text = Global.Resources.StringTable.ReadString(3365)
        Me.Button26.UseVisualStyleBackColor = True
        '
        'bt_5
        '
        Me.bt_5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_5.Font = New System.Drawing.Font(Global.Resources.StringTable.ReadString(3171), 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_5.Image = CType(resources.GetObject(Global.Resources.StringTable.ReadString(3368)), System.Drawing.Image)
        Me.bt_5.Location = New System.Drawing.Point(822, 60)
        Me.bt_5.Name = Global.Resources.StringTable.ReadString(3389)
        Me.bt_5.Size = New System.Drawing.Size(60, 60)
        Me.bt_5.TabIndex = 266
        Me.bt_5.Tag = Global.Resources.StringTable.ReadString(3398)
        Me.bt_5.UseVisualStyleBackColor = True
        '
        'Button27
        '
        Me.Button27.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button27.Font = New System.Drawing.Font(Global.Resources.StringTable.ReadString(3171), 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button27.Location = New System.Drawing.Point(85, 119)
        Me.Button27.Name = Global.Resources.StringTable.ReadString(3401)
        Me.Button27.Size = New System.Drawing.Size(60, 60)
        Me.Button27.TabIndex = 302
        Me.Button27.Tag = Global.Resources.StringTable.ReadString(3418)
        Me.Button27.Text = Global.Resources.StringTable.ReadString(3418)
        Me.Button27.UseVisualStyleBackColor = True
        '
        'bt_4
        '
        Me.bt_4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_4.Font = New System.Drawing.Font(Global.Resources.StringTable.ReadString(3171), 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_4.Image = CType(resources.GetObject(Global.Resources.StringTable.ReadString(3421)), System.Drawing.Image)
        Me.bt_4.Location = New System.Drawing.Point(763, 60)
        Me.bt_4.Name = Global.Resources.StringTable.ReadString(3442)
        Me.bt_4.Size = New System.Drawing.Size(60, 60)
        Me.bt_4.TabIndex = 267
        Me.bt_4.Tag = Global.Resources.StringTable.ReadString(3451)
        Me.bt_4.UseVisualStyleBackColor = True
        '
        'Button28
        '
        Me.Button28.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button28.Font = New System.Drawing.Font(Global.Resources.StringTable.ReadString(3171), 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button28.Location = New System.Drawing.Point(27, 119)
        Me.Button28.Name = Global.Resources.StringTable.ReadString(3454)
        Me.Button28.Size = New System.Drawing.Size(60, 60)
        Me.Button28.TabIndex = 301
        Me.Button28.Tag = Global.Resources.StringTable.ReadString(3471)
        Me.Button28.Text = Global.Resources.StringTable.ReadString(3471)
        Me.Button28.UseVisualStyleBackColor = True
        '
        'bt_1
        '
        Me.bt_1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_1.Font = New System.Drawing.Font(Global.Resources.StringTable.ReadString(3171), 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_1.Image = CType(resources.GetObject(Global.Resources.StringTable.ReadString(3474)), System.Drawing.Image)
        Me.bt_1.Location = New System.Drawing.Point(763, 119)
        Me.bt_1.Name = Global.Resources.StringTable.ReadString(3495)
        Me.bt_1.Size = New System.Drawing.Size(60, 60)
        Me.bt_1.TabIndex = 268
        Me.bt_1.Tag = Global.Resources.StringTable.ReadString(3504)
        Me.bt_1.UseVisualStyleBackColor = True
        '
        'bt_2
        '
        Me.bt_2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_2.Font = New System.Drawing.Font(Global.Resources.StringTable.ReadString(3171), 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_2.Image = CType(resources.GetObject(Global.Resources.StringTable.ReadString(3507)), System.Drawing.Image)
        Me.bt_2.Location = New System.Drawing.Point(822, 119)
        Me.bt_2.Name = Global.Resources.StringTable.ReadString(3528)
        Me.bt_2.Size = New System.Drawing.Size(60, 60)
        Me.bt_2.TabIndex = 269
        Me.bt_2.Tag = Global.Resources.StringTable.ReadString(3537)
        Me.bt_2.UseVisualStyleBackColor = True
        '
        'bt_3
        '
        Me.bt_3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_3.Font = New System.Drawing.Font(Global.Resources.StringTable.ReadString(3171), 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_3.Image = CType(resources.GetObject(Global.Resources.StringTable.ReadString(3540)), System.Drawing.Image)
        Me.bt_3.Location = New System.Drawing.Point(881, 119)
        Me.bt_3.Name = Global.Resources.StringTable.ReadString(3561)
        Me.bt_3.Size = New System.Drawing.Size(60, 60)
        Me.bt_3.TabIndex = 270
        Me.bt_3.Tag = Global.Resources.StringTable.ReadString(3570)
        Me.bt_3.UseVisualStyleBackColor = True
        '
        'bt_7
        '
        Me.bt_7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_7.Font = New System.Drawing.Font(Global.Resources.StringTable.ReadString(3171), 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_7.Image = CType(resources.GetObject(Global.Resources.StringTable.ReadString(3573)), System.Drawing.Image)
        Me.bt_7.Location = New System.Drawing.Point(763, 1)
        Me.bt_7.Name = Global.Resources.StringTable.ReadString(3594)
        Me.bt_7.Size = New System.Drawing.Size(60, 60)
        Me.bt_7.TabIndex = 271
        Me.bt_7.Tag = Global.Resources.StringTable.ReadString(3603)
        Me.bt_7.UseVisualStyleBackColor = True
        '
        'Button32
        '
        Me.Button32.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button32.Font = New System.Drawing.Font(Global.Resources.StringTable.ReadString(3171), 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button32.Location = New System.Drawing.Point(140, 1)
        Me.Button32.Name = Global.Resources.StringTable.ReadString(3606)
        Me.Button32.Size = New System.Drawing.Size(60, 60)
        Me.Button32.TabIndex = 297
        Me.Button32.Tag = Global.Resources.StringTable.ReadString(3623)
        Me.Button32.Text = Global.Resources.StringTable.ReadString(3623)
        Me.Button32.UseVisualStyleBackColor = True
        '
        'bt_0
        '
        Me.bt_0.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_0.Font = New System.Drawing.Font(Global.Resources.StringTable.ReadString(3171), 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_0.Image = CType(resources.GetObject(Global.Resources.StringTable.ReadString(3626)), System.Drawing.Image)
        Me.bt_0.Location = New System.Drawing.Point(940, 1)
        Me.bt_0.Name = Global.Resources.StringTable.ReadString(3647)
        Me.bt_0.Size = New System.Drawing.Size(60, 119)
        Me.bt_0.TabIndex = 272
        Me.bt_0.Tag = Global.Resources.StringTable.ReadString(3656)
        Me.bt_0.UseVisualStyleBackColor = True
        '
        'Button33
        '
        Me.Button33.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button33.Font = New System.Drawing.Font(Global.Resources.StringTable.ReadString(3171), 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button33.Location = New System.Drawing.Point(81, 1)
        Me.Button33.Name = Global.Resources.StringTable.ReadString(3659)
        Me.Button33.Size = New System.Drawing.Size(60, 60)
        Me.Button33.TabIndex = 296
        Me.Button33.Tag = Global.Resources.StringTable.ReadString(3676)
        Me.Button33.Text = Global.Resources.StringTable.ReadString(3676)
        Me.Button33.UseVisualStyleBackColor = True
        '
        'bt_ce
        '
        Me.bt_ce.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_ce.Font = New System.Drawing.Font(Global.Resources.StringTable.ReadString(3171), 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_ce.Location = New System.Drawing.Point(940, 119)
        Me.bt_ce.Name = Global.Resources.StringTable.ReadString(3679)
        Me.bt_ce.Size = New System.Drawing.Size(60, 60)
        Me.bt_ce.TabIndex = 273
        Me.bt_ce.Tag = Global.Resources.StringTable.ReadString(3690)
        Me.bt_ce.Text = Global.Resources.StringTable.ReadString(3690)
        Me.bt_ce.UseVisualStyleBackColor = True
        '
        'Button11
        '
        Me.Button11.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button11.Font = New System.Drawing.Font(Global.Resources.StringTable.ReadString(3171), 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button11.Location = New System.Drawing.Point(435, 1)
        Me.Button11.Name = Global.Resources.StringTable.ReadString(3693)
        Me.Button11.Size = New System.Drawing.Size(60, 60)
        Me.Button11.TabIndex = 274
        Me.Button11.Tag = Global.Resources.StringTable.ReadString(3710)
        Me.Button11.Text = Global.Resources.StringTable.ReadString(3710)
        Me.Button11.UseVisualStyleBackColor = True
        '
        'Button13
        '
        Me.Button13.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button13.Font = New System.Drawing.Font(Global.Resources.StringTable.ReadString(3171), 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button13.Location = New System.Drawing.Point(439, 119)
        Me.Button13.Name = Global.Resources.StringTable.ReadString(3713)
        Me.Button13.Size = New System.Drawing.Size(132, 60)
        Me.Button13.TabIndex = 294
        Me.Button13.Tag = Global.Resources.StringTable.ReadString(2283)
        Me.Button13.Text = Global.Resources.StringTable.ReadString(2283)
        Me.Button13.UseVisualStyleBackColor = True
        '
        'Button10
        '
        Me.Button10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button10.Font = New System.Drawing.Font(Global.Resources.StringTable.ReadString(3171), 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button10.Location = New System.Drawing.Point(494, 1)
        Me.Button10.Name = Global.Resources.StringTable.ReadString(3730)
        Me.Button10.Size = New System.Drawing.Size(60, 60)
        Me.Button10.TabIndex = 275
        Me.Button10.Tag = Global.Resources.StringTable.ReadString(3747)
        Me.Button10.Text = Global.Resources.StringTable.ReadString(3747)
        Me.Button10.UseVisualStyleBackColor = True
        '
        'Button14
        '
        Me.Button14.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button14.Font = New System.Drawing.Font(Global.Resources.StringTable.ReadString(3171), 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button14.Location = New System.Drawing.Point(199, 1)
        Me.Button14.Name = Global.Resources.StringTable.ReadString(3750)
        Me.Button14.Size = New System.Drawing.Size(60, 60)
        Me.Button14.TabIndex = 293
        Me.Button14.Tag = Global.Resources.StringTable.ReadString(3767)
        Me.Button14.Text = Global.Resources.StringTable.ReadString(3767)
        Me.Button14.UseVisualStyleBackColor = True
        '
        'Button9
        '
        Me.Button9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button9.Font = New System.Drawing.Font(Global.Resources.StringTable.ReadString(3171), 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button9.Location = New System.Drawing.Point(612, 1)
        Me.Button9.Name = Global.Resources.StringTable.ReadString(3770)
        Me.Button9.Size = New System.Drawing.Size(141, 60)
        Me.Button9.TabIndex = 276
        Me.Button9.Tag = Global.Resources.StringTable.ReadString(2270)
        Me.Button9.Text = Global.Resources.StringTable.ReadString(2270)
        Me.Button9.UseVisualStyleBackColor = True
        '
        'Button15
        '
        Me.Button15.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button15.Font = New System.Drawing.Font(Global.Resources.StringTable.ReadString(3171), 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button15.Location = New System.Drawing.Point(380, 119)
        Me.Button15.Name = Global.Resources.StringTable.ReadString(3785)
        Me.Button15.Size = New System.Drawing.Size(60, 60)
        Me.Button15.TabIndex = 292
        Me.Button15.Tag = Global.Resources.StringTable.ReadString(3802)
        Me.Button15.Text = Global.Resources.StringTable.ReadString(3802)
        Me.Button15.UseVisualStyleBackColor = True
        '
        'Button16
        '
        Me.Button16.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button16.Font = New System.Drawing.Font(Global.Resources.StringTable.ReadString(3171), 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button16.Location = New System.Drawing.Point(321, 119)
        Me.Button16.Name = Global.Resources.StringTable.ReadString(3805)
        Me.Button16.Size = New System.Drawing.Size(60, 60)
        Me.Button16.TabIndex = 291
        Me.Button16.Tag = Global.Resources.StringTable.ReadString(3822)
        Me.Button16.Text = Global.Resources.StringTable.ReadString(3822)
        Me.Button16.UseVisualStyleBackColor = True
        '
        'Button17
        '
        Me.Button17.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button17.Font = New System.Drawing.Font(Global.Resources.StringTable.ReadString(3171), 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button17.Location = New System.Drawing.Point(262, 119)
        Me.Button17.Name = Global.Resources.StringTable.ReadString(3825)
        Me.Button17.Size = New System.Drawing.Size(60, 60)
        Me.Button17.TabIndex = 290
        Me.Button17.Tag = Global.Resources.StringTable.ReadString(3842)
        Me.Button17.Text = Global.Resources.StringTable.ReadString(3842)
        Me.Button17.UseVisualStyleBackColor = True
        '
        'Button5
        '
        Me.Button5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button5.Font = New System.Drawing.Font(Global.Resources.StringTable.ReadString(3171), 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button5.Location = New System.Drawing.Point(570, 119)
        Me.Button5.Name = Global.Resources.StringTable.ReadString(3845)
        Me.Button5.Size = New System.Drawing.Size(60, 60)
        Me.Button5.TabIndex = 280
        Me.Button5.Tag = Global.Resources.StringTable.ReadString(3860)
        Me.Button5.Text = Global.Resources.StringTable.ReadString(3860)
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.Font = New System.Drawing.Font(Global.Resources.StringTable.ReadString(3171), 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.Location = New System.Drawing.Point(629, 119)
        Me.Button2.Name = Global.Resources.StringTable.ReadString(3863)
        Me.Button2.Size = New System.Drawing.Size(60, 60)
        Me.Button2.TabIndex = 281
        Me.Button2.Tag = Global.Resources.StringTable.ReadString(3878)
        Me.Button2.Text = Global.Resources.StringTable.ReadString(3878)
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button21
        '
        Me.Button21.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button21.Font = New System.Drawing.Font(Global.Resources.StringTable.ReadString(3171), 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button21.Location = New System.Drawing.Point(376, 1)
        Me.Button21.Name = Global.Resources.StringTable.ReadString(3881)
        Me.Button21.Size = New System.Drawing.Size(60, 60)
        Me.Button21.TabIndex = 282
        Me.Button21.Tag = Global.Resources.StringTable.ReadString(3898)
        Me.Button21.Text = Global.Resources.StringTable.ReadString(3898)
        Me.Button21.UseVisualStyleBackColor = True
        '
        'Button22
        '
        Me.Button22.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button22.Font = New System.Drawing.Font(Global.Resources.StringTable.ReadString(3171), 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button22.Location = New System.Drawing.Point(317, 1)
        Me.Button22.Name = Global.Resources.StringTable.ReadString(3901)
        Me.Button22.Size = New System.Drawing.Size(60, 60)
        Me.Button22.TabIndex = 286
        Me.Button22.Tag = Global.Resources.StringTable.ReadString(3918)
        Me.Button22.Text = Global.Resources.StringTable.ReadString(3918)
        Me.Button22.UseVisualStyleBackColor = True
        '
        'Button34
        '
        Me.Button34.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button34.Font = New System.Drawing.Font(Global.Resources.StringTable.ReadString(3171), 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button34.Location = New System.Drawing.Point(688, 60)
        Me.Button34.Name = Global.Resources.StringTable.ReadString(3921)
        Me.Button34.Size = New System.Drawing.Size(65, 119)
        Me.Button34.TabIndex = 283
        Me.Button34.Tag = Global.Resources.StringTable.ReadString(3938)
        Me.Button34.Text = Global.Resources.StringTable.ReadString(3938)
        Me.Button34.UseVisualStyleBackColor = True
        '
        'Button35
        '
        Me.Button35.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button35.Font = New System.Drawing.Font(Global.Resources.StringTable.ReadString(3171), 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button35.Location = New System.Drawing.Point(258, 1)
        Me.Button35.Name = Global.Resources.StringTable.ReadString(3943)
        Me.Button35.Size = New System.Drawing.Size(60, 60)
        Me.Button35.TabIndex = 285
        Me.Button35.Tag = Global.Resources.StringTable.ReadString(3960)
        Me.Button35.Text = Global.Resources.StringTable.ReadString(3960)
        Me.Button35.UseVisualStyleBackColor = True
        '
        'Button36
        '
        Me.Button36.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button36.Font = New System.Drawing.Font(Global.Resources.StringTable.ReadString(3171), 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button36.Location = New System.Drawing.Point(553, 1)
        Me.Button36.Name = Global.Resources.StringTable.ReadString(3963)
        Me.Button36.Size = New System.Drawing.Size(60, 60)
        Me.Button36.TabIndex = 284
        Me.Button36.Tag = Global.Resources.StringTable.ReadString(3980)
        Me.Button36.Text = Global.Resources.StringTable.ReadString(3980)
        Me.Button36.UseVisualStyleBackColor = True
        '
        'Button23
        '
        Me.Button23.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button23.Font = New System.Drawing.Font(Global.Resources.StringTable.ReadString(3171), 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button23.Location = New System.Drawing.Point(216, 60)
        Me.Button23.Name = Global.Resources.StringTable.ReadString(3983)
        Me.Button23.Size = New System.Drawing.Size(60, 60)
        Me.Button23.TabIndex = 306
        Me.Button23.Tag = Global.Resources.StringTable.ReadString(4000)
        Me.Button23.Text = Global.Resources.StringTable.ReadString(4000)
        Me.Button23.UseVisualStyleBackColor = True
        '
        'Button29
        '
        Me.Button29.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button29.Font = New System.Drawing.Font(Global.Resources.StringTable.ReadString(3171), 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button29.Location = New System.Drawing.Point(39, 60)
        Me.Button29.Name = Global.Resources.StringTable.ReadString(4003)
        Me.Button29.Size = New System.Drawing.Size(60, 60)
        Me.Button29.TabIndex = 300
        Me.Button29.Tag = Global.Resources.StringTable.ReadString(4020)
        Me.Button29.Text = Global.Resources.StringTable.ReadString(4020)
        Me.Button29.UseVisualStyleBackColor = True
        '
        'Button30
        '
        Me.Button30.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button30.Font = New System.Drawing.Font(Global.Resources.StringTable.ReadString(3171), 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button30.Location = New System.Drawing.Point(98, 60)
        Me.Button30.Name = Global.Resources.StringTable.ReadString(4023)
        Me.Button30.Size = New System.Drawing.Size(60, 60)
        Me.Button30.TabIndex = 299
        Me.Button30.Tag = Global.Resources.StringTable.ReadString(4040)
        Me.Button30.Text = Global.Resources.StringTable.ReadString(4040)
        Me.Button30.UseVisualStyleBackColor = True
        '
        'Button31
        '
        Me.Button31.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button31.Font = New System.Drawing.Font(Global.Resources.StringTable.ReadString(3171), 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button31.Location = New System.Drawing.Point(157, 60)
        Me.Button31.Name = Global.Resources.StringTable.ReadString(4043)
        Me.Button31.Size = New System.Drawing.Size(60, 60)
        Me.Button31.TabIndex = 298
        Me.Button31.Tag = Global.Resources.StringTable.ReadString(4060)
        Me.Button31.Text = Global.Resources.StringTable.ReadString(4060)
        Me.Button31.UseVisualStyleBackColor = True
        '
        'Button12
        '
        Me.Button12.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button12.Font = New System.Drawing.Font(Global.Resources.StringTable.ReadString(3171), 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button12.Location = New System.Drawing.Point(452, 60)
        Me.Button12.Name = Global.Resources.StringTable.ReadString(4063)
        Me.Button12.Size = New System.Drawing.Size(60, 60)
        Me.Button12.TabIndex = 295
        Me.Button12.Tag = Global.Resources.StringTable.ReadString(4080)
        Me.Button12.Text = Global.Resources.StringTable.ReadString(4080)
        Me.Button12.UseVisualStyleBackColor = True
        '
        'Button8
        '
        Me.Button8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button8.Font = New System.Drawing.Font(Global.Resources.StringTable.ReadString(3171), 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button8.Location = New System.Drawing.Point(570, 60)
        Me.Button8.Name = Global.Resources.StringTable.ReadString(4083)
        Me.Button8.Size = New System.Drawing.Size(60, 60)
        Me.Button8.TabIndex = 277
        Me.Button8.Tag = Global.Resources.StringTable.ReadString(4098)
        Me.Button8.Text = Global.Resources.StringTable.ReadString(4098)
        Me.Button8.UseVisualStyleBackColor = True
        '
        'Button7
        '
        Me.Button7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button7.Font = New System.Drawing.Font(Global.Resources.StringTable.ReadString(3171), 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button7.Location = New System.Drawing.Point(511, 60)
        Me.Button7.Name = Global.Resources.StringTable.ReadString(4101)
        Me.Button7.Size = New System.Drawing.Size(60, 60)
        Me.Button7.TabIndex = 278
        Me.Button7.Tag = Global.Resources.StringTable.ReadString(4116)
        Me.Button7.Text = Global.Resources.StringTable.ReadString(4116)
        Me.Button7.UseVisualStyleBackColor = True
        '
        'Button6
        '
        Me.Button6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button6.Font = New System.Drawing.Font(Global.Resources.StringTable.ReadString(3171), 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button6.Location = New System.Drawing.Point(629, 60)
        Me.Button6.Name = Global.Resources.StringTable.ReadString(4119)
        Me.Button6.Size = New System.Drawing.Size(60, 60)
        Me.Button6.TabIndex = 279
        Me.Button6.Tag = Global.Resources.StringTable.ReadString(4134)
        Me.Button6.Text = Global.Resources.StringTable.ReadString(4134)
        Me.Button6.UseVisualStyleBackColor = True
        '
        'Button18
        '
        Me.Button18.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button18.Font = New System.Drawing.Font(Global.Resources.StringTable.ReadString(3171), 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button18.Location = New System.Drawing.Point(275, 60)
        Me.Button18.Name = Global.Resources.StringTable.ReadString(4137)
        Me.Button18.Size = New System.Drawing.Size(60, 60)
        Me.Button18.TabIndex = 289
        Me.Button18.Tag = Global.Resources.StringTable.ReadString(4154)
        Me.Button18.Text = Global.Resources.StringTable.ReadString(4154)
        Me.Button18.UseVisualStyleBackColor = True
        '
        'Button19
        '
        Me.Button19.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button19.Font = New System.Drawing.Font(Global.Resources.StringTable.ReadString(3171), 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button19.Location = New System.Drawing.Point(334, 60)
        Me.Button19.Name = Global.Resources.StringTable.ReadString(4157)
        Me.Button19.Size = New System.Drawing.Size(60, 60)
        Me.Button19.TabIndex = 288
        Me.Button19.Tag = Global.Resources.StringTable.ReadString(4174)
        Me.Button19.Text = Global.Resources.StringTable.ReadString(4174)
        Me.Button19.UseVisualStyleBackColor = True
        '
        'Button20
        '
        Me.Button20.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button20.Font = New System.Drawing.Font(Global.Resources.StringTable.ReadString(3171), 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button20.Location = New System.Drawing.Point(393, 60)
        Me.Button20.Name = Global.Resources.StringTable.ReadString(4177)
        Me.Button20.Size = New System.Drawing.Size(60, 60)
        Me.Button20.TabIndex = 287
        Me.Button20.Tag = Global.Resources.StringTable.ReadString(4194)
        Me.Button20.Text = Global.Resources.StringTable.ReadString(4194)
        Me.Button20.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Gray
        Me.Panel2.Controls.Add(Me.BotonAyuda1)
        Me.Panel2.Controls.Add(Me.bt_salir)
        Me.Panel2.Controls.Add(Me.cmdeliminar)
        Me.Panel2.Controls.Add(Me.cmdnuevo)
        Me.Panel2.Controls.Add(Me.bt_cancelar)
        Me.Panel2.Controls.Add(Me.cmdmodificar)
        Me.Panel2.Controls.Add(Me.bt_aceptar)
        Me.Panel2.Location = New System.Drawing.Point(0, 655)
        Me.Panel2.Name = Global.Resources.StringTable.ReadString(4197)
        Me.Panel2.Size = New System.Drawing.Size(1039, 70)
        Me.Panel2.TabIndex = 235
        '
        'BotonAyuda1
        '
        Me.BotonAyuda1.Location = New System.Drawing.Point(6, 5)
        Me.BotonAyuda1.Name = Global.Resources.StringTable.ReadString(4210)
        Me.BotonAyuda1.Size = New System.Drawing.Size(122, 60)
        Me.BotonAyuda1.TabIndex = 235
        Me.BotonAyuda1.WebAyuda = Global.Resources.StringTable.ReadString(4233)
        '
        'bt_salir
        '
        Me.bt_salir.Cursor = System.Windows.Forms.Cursors.Hand
        Me.bt_salir.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_salir.Font = New System.Drawing.Font(Global.Resources.StringTable.ReadString(4322), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_salir.ForeColor = System.Drawing.Color.Black
        Me.bt_salir.Image = CType(resources.GetObject(Global.Resources.StringTable.ReadString(4337)), System.Drawing.Image)
        Me.bt_salir.Location = New System.Drawing.Point(785, 5)
        Me.bt_salir.Name = Global.Resources.StringTable.ReadString(4366)
        Me.bt_salir.Size = New System.Drawing.Size(220, 60)
        Me.bt_salir.TabIndex = 38
        Me.bt_salir.Text = Global.Resources.StringTable.ReadString(4383)
        Me.bt_salir.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.bt_salir.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.bt_salir.UseVisualStyleBackColor = True
        '
        'cmdeliminar
        '
        Me.cmdeliminar.BackColor = System.Drawing.Color.NavajoWhite
        Me.cmdeliminar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdeliminar.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.cmdeliminar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdeliminar.Font = New System.Drawing.Font(Global.Resources.StringTable.ReadString(4322), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdeliminar.ForeColor = System.Drawing.Color.Black
        Me.cmdeliminar.Image = CType(resources.GetObject(Global.Resources.StringTable.ReadString(4394)), System.Drawing.Image)
        Me.cmdeliminar.Location = New System.Drawing.Point(566, 5)
        Me.cmdeliminar.Name = Global.Resources.StringTable.ReadString(4429)
        Me.cmdeliminar.Size = New System.Drawing.Size(220, 60)
        Me.cmdeliminar.TabIndex = 234
        Me.cmdeliminar.Text = Global.Resources.StringTable.ReadString(4452)
        Me.cmdeliminar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdeliminar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cmdeliminar.UseVisualStyleBackColor = False
        '
        'cmdnuevo
        '
        Me.cmdnuevo.BackColor = System.Drawing.Color.NavajoWhite
        Me.cmdnuevo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdnuevo.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.cmdnuevo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdnuevo.Font = New System.Drawing.Font(Global.Resources.StringTable.ReadString(4322), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdnuevo.ForeColor = System.Drawing.Color.Black
        Me.cmdnuevo.Image = CType(resources.GetObject(Global.Resources.StringTable.ReadString(4469)), System.Drawing.Image)
        Me.cmdnuevo.Location = New System.Drawing.Point(126, 5)
        Me.cmdnuevo.Name = Global.Resources.StringTable.ReadString(4498)
        Me.cmdnuevo.Size = New System.Drawing.Size(220, 60)
        Me.cmdnuevo.TabIndex = 232
        Me.cmdnuevo.Text = Global.Resources.StringTable.ReadString(4515)
        Me.cmdnuevo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdnuevo.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cmdnuevo.UseVisualStyleBackColor = False
        '
        'bt_cancelar
        '
        Me.bt_cancelar.BackColor = System.Drawing.Color.NavajoWhite
        Me.bt_cancelar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.bt_cancelar.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.bt_cancelar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_cancelar.Font = New System.Drawing.Font(Global.Resources.StringTable.ReadString(4322), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_cancelar.ForeColor = System.Drawing.Color.Black
        Me.bt_cancelar.Image = CType(resources.GetObject(Global.Resources.StringTable.ReadString(4526)), System.Drawing.Image)
        Me.bt_cancelar.Location = New System.Drawing.Point(447, 5)
        Me.bt_cancelar.Name = Global.Resources.StringTable.ReadString(4561)
        Me.bt_cancelar.Size = New System.Drawing.Size(255, 60)
        Me.bt_cancelar.TabIndex = 231
        Me.bt_cancelar.Text = Global.Resources.StringTable.ReadString(4584)
        Me.bt_cancelar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.bt_cancelar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.bt_cancelar.UseVisualStyleBackColor = False
        Me.bt_cancelar.Visible = False
        '
        'cmdmodificar
        '
        Me.cmdmodificar.BackColor = System.Drawing.Color.NavajoWhite
        Me.cmdmodificar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdmodificar.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.cmdmodificar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdmodificar.Font = New System.Drawing.Font(Global.Resources.StringTable.ReadString(4322), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdmodificar.ForeColor = System.Drawing.Color.Black
        Me.cmdmodificar.Image = CType(resources.GetObject(Global.Resources.StringTable.ReadString(4601)), System.Drawing.Image)
        Me.cmdmodificar.Location = New System.Drawing.Point(346, 5)
        Me.cmdmodificar.Name = Global.Resources.StringTable.ReadString(4638)
        Me.cmdmodificar.Size = New System.Drawing.Size(220, 60)
        Me.cmdmodificar.TabIndex = 233
        Me.cmdmodificar.Text = Global.Resources.StringTable.ReadString(4663)
        Me.cmdmodificar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdmodificar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cmdmodificar.UseVisualStyleBackColor = False
        '
        'bt_aceptar
        '
        Me.bt_aceptar.BackColor = System.Drawing.Color.NavajoWhite
        Me.bt_aceptar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.bt_aceptar.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.bt_aceptar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_aceptar.Font = New System.Drawing.Font(Global.Resources.StringTable.ReadString(4322), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_aceptar.ForeColor = System.Drawing.Color.Black
        Me.bt_aceptar.Image = CType(resources.GetObject(Global.Resources.StringTable.ReadString(4682)), System.Drawing.Image)
        Me.bt_aceptar.Location = New System.Drawing.Point(583, 5)
        Me.bt_aceptar.Name = Global.Resources.StringTable.ReadString(4715)
        Me.bt_aceptar.Size = New System.Drawing.Size(255, 60)
        Me.bt_aceptar.TabIndex = 230
        Me.bt_aceptar.Text = Global.Resources.StringTable.ReadString(4736)
        Me.bt_aceptar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.bt_aceptar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.bt_aceptar.UseVisualStyleBackColor = False
        Me.bt_aceptar.Visible = False
        '
        'PanelTactil_FormaPago
        '
        Me.PanelTactil_FormaPago.BackColor = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.PanelTactil_FormaPago.ColorActivado = True
        Me.PanelTactil_FormaPago.ColorFondoPanel = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.PanelTactil_FormaPago.ColorLabelAccionPanel = System.Drawing.Color.White
        Me.PanelTactil_FormaPago.ColorVisible = False
        Me.PanelTactil_FormaPago.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PanelTactil_FormaPago.FlechaDerVisible = True
        Me.PanelTactil_FormaPago.FlechaIzqVisible = True
        Me.PanelTactil_FormaPago.Location = New System.Drawing.Point(23, 69)
        Me.PanelTactil_FormaPago.MovimientoActivado = True
        Me.PanelTactil_FormaPago.MovimientoVisible = True
        Me.PanelTactil_FormaPago.Name = Global.Resources.StringTable.ReadString(4751)
        Me.PanelTactil_FormaPago.NumColumnasPanelInterno = 6
        Me.PanelTactil_FormaPago.NumFilasPanelInterno = 1
        Me.PanelTactil_FormaPago.Size = New System.Drawing.Size(973, 117)
        Me.PanelTactil_FormaPago.TabIndex = 4
        '
        'lb_titulopanel
        '
        Me.lb_titulopanel.AutoSize = True
        Me.lb_titulopanel.BackColor = System.Drawing.Color.Transparent
        Me.lb_titulopanel.Font = New System.Drawing.Font(Global.Resources.StringTable.ReadString(4322), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_titulopanel.Location = New System.Drawing.Point(20, 50)
        Me.lb_titulopanel.Name = Global.Resources.StringTable.ReadString(4794)
        Me.lb_titulopanel.Size = New System.Drawing.Size(112, 16)
        Me.lb_titulopanel.TabIndex = 3
        Me.lb_titulopanel.Text = Global.Resources.StringTable.ReadString(4823)
        '
        'SeparacionSuperior
        '
        Me.SeparacionSuperior.BackColor = System.Drawing.Color.Gray
        Me.SeparacionSuperior.Controls.Add(Me.pic_icono)
        Me.SeparacionSuperior.Controls.Add(Me.Label2)
        Me.SeparacionSuperior.Controls.Add(Me.PictureBox1)
        Me.SeparacionSuperior.Location = New System.Drawing.Point(0, 0)
        Me.SeparacionSuperior.Name = Global.Resources.StringTable.ReadString(4852)
        Me.SeparacionSuperior.Size = New System.Drawing.Size(1024, 45)
        Me.SeparacionSuperior.TabIndex = 0
        '
        'pic_icono
        '
        Me.pic_icono.Image = CType(resources.GetObject(Global.Resources.StringTable.ReadString(4889)), System.Drawing.Image)
        Me.pic_icono.Location = New System.Drawing.Point(12, 8)
        Me.pic_icono.Name = Global.Resources.StringTable.ReadString(4920)
        Me.pic_icono.Size = New System.Drawing.Size(50, 31)
        Me.pic_icono.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.pic_icono.TabIndex = 198
        Me.pic_icono.TabStop = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font(Global.Resources.StringTable.ReadString(4322), 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(57, 10)
        Me.Label2.Name = Global.Resources.StringTable.ReadString(4939)
        Me.Label2.Size = New System.Drawing.Size(203, 29)
        Me.Label2.TabIndex = 197
        Me.Label2.Tag = ""
        Me.Label2.Text = Global.Resources.StringTable.ReadString(4823)
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject(Global.Resources.StringTable.ReadString(4952)), System.Drawing.Image)
        Me.PictureBox1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PictureBox1.Location = New System.Drawing.Point(982, 3)
        Me.PictureBox1.Name = Global.Resources.StringTable.ReadString(4987)
        Me.PictureBox1.Size = New System.Drawing.Size(23, 18)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 20
        Me.PictureBox1.TabStop = False
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.chkPred)
        Me.Panel1.Controls.Add(Me.txt_posicionpantalla)
        Me.Panel1.Controls.Add(Me.chek_tarjeta)
        Me.Panel1.Controls.Add(Me.lb_posicionpantalla)
        Me.Panel1.Controls.Add(Me.lb_nombre)
        Me.Panel1.Controls.Add(Me.txt_nombre)
        Me.Panel1.Controls.Add(Me.bt_color_formapago)
        Me.Panel1.Controls.Add(Me.lb_diapago)
        Me.Panel1.Controls.Add(Me.pic_foto)
        Me.Panel1.Controls.Add(Me.lb_diavisita)
        Me.Panel1.Location = New System.Drawing.Point(240, 194)
        Me.Panel1.Name = Global.Resources.StringTable.ReadString(5010)
        Me.Panel1.Size = New System.Drawing.Size(545, 263)
        Me.Panel1.TabIndex = 98
        '
        'chkPred
        '
        Me.chkPred.AutoSize = True
        Me.chkPred.BackColor = System.Drawing.Color.Transparent
        Me.chkPred.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkPred.Font = New System.Drawing.Font(Global.Resources.StringTable.ReadString(4322), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPred.Location = New System.Drawing.Point(98, 236)
        Me.chkPred.Name = Global.Resources.StringTable.ReadString(5023)
        Me.chkPred.Size = New System.Drawing.Size(273, 18)
        Me.chkPred.TabIndex = 97
        Me.chkPred.Text = Global.Resources.StringTable.ReadString(5038)
        Me.chkPred.UseVisualStyleBackColor = False
        '
        'txt_posicionpantalla
        '
        Me.txt_posicionpantalla.BackColor = System.Drawing.SystemColors.Info
        Me.txt_posicionpantalla.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txt_posicionpantalla.Font = New System.Drawing.Font(Global.Resources.StringTable.ReadString(4322), 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_posicionpantalla.ForeColor = System.Drawing.Color.Black
        Me.txt_posicionpantalla.Location = New System.Drawing.Point(245, 130)
        Me.txt_posicionpantalla.Name = Global.Resources.StringTable.ReadString(2298)
        Me.txt_posicionpantalla.Size = New System.Drawing.Size(75, 33)
        Me.txt_posicionpantalla.TabIndex = 54
        Me.txt_posicionpantalla.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'chek_tarjeta
        '
        Me.chek_tarjeta.AutoSize = True
        Me.chek_tarjeta.BackColor = System.Drawing.Color.Transparent
        Me.chek_tarjeta.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chek_tarjeta.Font = New System.Drawing.Font(Global.Resources.StringTable.ReadString(4322), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chek_tarjeta.Location = New System.Drawing.Point(98, 196)
        Me.chek_tarjeta.Name = Global.Resources.StringTable.ReadString(5117)
        Me.chek_tarjeta.Size = New System.Drawing.Size(268, 18)
        Me.chek_tarjeta.TabIndex = 92
        Me.chek_tarjeta.Text = Global.Resources.StringTable.ReadString(5142)
        Me.chek_tarjeta.UseVisualStyleBackColor = False
        '
        'lb_posicionpantalla
        '
        Me.lb_posicionpantalla.AutoSize = True
        Me.lb_posicionpantalla.BackColor = System.Drawing.Color.Transparent
        Me.lb_posicionpantalla.Font = New System.Drawing.Font(Global.Resources.StringTable.ReadString(4322), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_posicionpantalla.ForeColor = System.Drawing.Color.Black
        Me.lb_posicionpantalla.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lb_posicionpantalla.Location = New System.Drawing.Point(101, 145)
        Me.lb_posicionpantalla.Name = Global.Resources.StringTable.ReadString(5217)
        Me.lb_posicionpantalla.Size = New System.Drawing.Size(138, 14)
        Me.lb_posicionpantalla.TabIndex = 96
        Me.lb_posicionpantalla.Text = Global.Resources.StringTable.ReadString(5256)
        '
        'lb_nombre
        '
        Me.lb_nombre.BackColor = System.Drawing.Color.Transparent
        Me.lb_nombre.Font = New System.Drawing.Font(Global.Resources.StringTable.ReadString(4322), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_nombre.ForeColor = System.Drawing.Color.Black
        Me.lb_nombre.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lb_nombre.Location = New System.Drawing.Point(101, 6)
        Me.lb_nombre.Name = Global.Resources.StringTable.ReadString(5299)
        Me.lb_nombre.Size = New System.Drawing.Size(74, 16)
        Me.lb_nombre.TabIndex = 54
        Me.lb_nombre.Text = Global.Resources.StringTable.ReadString(5318)
        '
        'txt_nombre
        '
        Me.txt_nombre.BackColor = System.Drawing.SystemColors.Info
        Me.txt_nombre.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txt_nombre.Font = New System.Drawing.Font(Global.Resources.StringTable.ReadString(4322), 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_nombre.ForeColor = System.Drawing.Color.Black
        Me.txt_nombre.Location = New System.Drawing.Point(180, 6)
        Me.txt_nombre.Name = Global.Resources.StringTable.ReadString(5333)
        Me.txt_nombre.Size = New System.Drawing.Size(307, 19)
        Me.txt_nombre.TabIndex = 53
        '
        'bt_color_formapago
        '
        Me.bt_color_formapago.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.bt_color_formapago.FlatAppearance.BorderSize = 0
        Me.bt_color_formapago.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_color_formapago.Location = New System.Drawing.Point(206, 51)
        Me.bt_color_formapago.Name = Global.Resources.StringTable.ReadString(5354)
        Me.bt_color_formapago.Size = New System.Drawing.Size(81, 64)
        Me.bt_color_formapago.TabIndex = 91
        Me.bt_color_formapago.UseVisualStyleBackColor = False
        '
        'lb_diapago
        '
        Me.lb_diapago.AutoSize = True
        Me.lb_diapago.BackColor = System.Drawing.Color.Transparent
        Me.lb_diapago.Font = New System.Drawing.Font(Global.Resources.StringTable.ReadString(4322), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_diapago.ForeColor = System.Drawing.Color.Black
        Me.lb_diapago.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lb_diapago.Location = New System.Drawing.Point(344, 80)
        Me.lb_diapago.Name = Global.Resources.StringTable.ReadString(5391)
        Me.lb_diapago.Size = New System.Drawing.Size(40, 14)
        Me.lb_diapago.TabIndex = 93
        Me.lb_diapago.Text = Global.Resources.StringTable.ReadString(5412)
        Me.lb_diapago.Visible = False
        '
        'pic_foto
        '
        Me.pic_foto.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.pic_foto.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pic_foto.Location = New System.Drawing.Point(406, 51)
        Me.pic_foto.Name = Global.Resources.StringTable.ReadString(5423)
        Me.pic_foto.Size = New System.Drawing.Size(76, 64)
        Me.pic_foto.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pic_foto.TabIndex = 95
        Me.pic_foto.TabStop = False
        Me.pic_foto.Visible = False
        '
        'lb_diavisita
        '
        Me.lb_diavisita.AutoSize = True
        Me.lb_diavisita.BackColor = System.Drawing.Color.Transparent
        Me.lb_diavisita.Font = New System.Drawing.Font(Global.Resources.StringTable.ReadString(4322), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_diavisita.ForeColor = System.Drawing.Color.Black
        Me.lb_diavisita.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lb_diavisita.Location = New System.Drawing.Point(101, 80)
        Me.lb_diavisita.Name = Global.Resources.StringTable.ReadString(5440)
        Me.lb_diavisita.Size = New System.Drawing.Size(98, 14)
        Me.lb_diavisita.TabIndex = 94
        Me.lb_diavisita.Text = Global.Resources.StringTable.ReadString(5465)
        '
        'tmrIdiomas
        '
        Me.tmrIdiomas.Interval = 5000
        '
        'frmPrincipal
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1008, 729)
        Me.Controls.Add(Me.PanelFondo)
        Me.Icon = CType(resources.GetObject(Global.Resources.StringTable.ReadString(5494)), System.Drawing.Icon)
        Me.Name = Global.Resources.StringTable.ReadString(5515)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = Global.Resources.StringTable.ReadString(4823)
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.PanelFondo.ResumeLayout(False)
        Me.PanelFondo.PerformLayout()
        Me.PanelTeclado.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.SeparacionSuperior.ResumeLayout(False)
        Me.SeparacionSuperior.PerformLayout()
        CType(Me.pic_icono, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.pic_foto, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
