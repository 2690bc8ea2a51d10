Partial Class frmPrincipal
    Inherits System.Windows.Forms.Form

    'Nota: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPrincipal))
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.PanelFondo = New System.Windows.Forms.Panel()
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
        Me.Lb_situacion = New System.Windows.Forms.Label()
        Me.Panel_productosincluidos = New System.Windows.Forms.Panel()
        Me.PanelTactil_productos = New PanelTactil2017.PanelTactil()
        Me.lb_stoproductos = New System.Windows.Forms.Label()
        Me.bt_anadir_productos = New System.Windows.Forms.Button()
        Me.lb_texto_familia = New System.Windows.Forms.Label()
        Me.Panel_lista_producto = New System.Windows.Forms.Panel()
        Me.ct_buscar_n = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.bt_salir1 = New System.Windows.Forms.Button()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.grid_productos = New System.Windows.Forms.DataGridView()
        Me.Panel_datos_subfamilia = New System.Windows.Forms.Panel()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.cb_familias = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lb_tipofamilia = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Check_mostrarcaja_si = New System.Windows.Forms.CheckBox()
        Me.txt_nombresubfamilia = New System.Windows.Forms.TextBox()
        Me.lb_nif = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txt_posicionpantalla = New System.Windows.Forms.TextBox()
        Me.txt_descripcionnumerica = New System.Windows.Forms.TextBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.picimagensubfamilia = New System.Windows.Forms.PictureBox()
        Me.bt_colorsubfamilia = New System.Windows.Forms.Button()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.PanelTactil_subfamilias = New PanelTactil2017.PanelTactil()
        Me.SeparacionInferior = New System.Windows.Forms.Panel()
        Me.LineaHorizontal2 = New LineaHorizontal.LineaHorizontal()
        Me.cmdnuevo = New System.Windows.Forms.Button()
        Me.cmdmodificar = New System.Windows.Forms.Button()
        Me.cmdeliminar = New System.Windows.Forms.Button()
        Me.bt_cancelar = New System.Windows.Forms.Button()
        Me.bt_aceptar = New System.Windows.Forms.Button()
        Me.bt_salir = New System.Windows.Forms.Button()
        Me.SeparacionSuperior = New System.Windows.Forms.Panel()
        Me.LineaHorizontal3 = New LineaHorizontal.LineaHorizontal()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.LineaHorizontal1 = New LineaHorizontal.LineaHorizontal()
        Me.pic_icono = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.lb_titulosubfamilias = New System.Windows.Forms.Label()
        Me.tmrIdiomas = New System.Windows.Forms.Timer(Me.components)
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.BotonAyuda1 = New BotonAyuda.BotonAyuda()
        Me.PanelFondo.SuspendLayout()
        Me.PanelTeclado.SuspendLayout()
        Me.Panel_productosincluidos.SuspendLayout()
        Me.Panel_lista_producto.SuspendLayout()
        CType(Me.grid_productos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_datos_subfamilia.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picimagensubfamilia, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SeparacionInferior.SuspendLayout()
        Me.SeparacionSuperior.SuspendLayout()
        CType(Me.pic_icono, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelFondo
        '
        Me.PanelFondo.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PanelFondo.Controls.Add(Me.PanelTeclado)
        Me.PanelFondo.Controls.Add(Me.Lb_situacion)
        Me.PanelFondo.Controls.Add(Me.Panel_productosincluidos)
        Me.PanelFondo.Controls.Add(Me.Panel_lista_producto)
        Me.PanelFondo.Controls.Add(Me.Panel_datos_subfamilia)
        Me.PanelFondo.Controls.Add(Me.PanelTactil_subfamilias)
        Me.PanelFondo.Controls.Add(Me.SeparacionInferior)
        Me.PanelFondo.Controls.Add(Me.SeparacionSuperior)
        Me.PanelFondo.Location = New System.Drawing.Point(0, 0)
        Me.PanelFondo.Name = "PanelFondo"
        Me.PanelFondo.Size = New System.Drawing.Size(1024, 768)
        Me.PanelFondo.TabIndex = 0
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
        Me.PanelTeclado.Controls.Add(Me.bt_1)
        Me.PanelTeclado.Location = New System.Drawing.Point(1, 482)
        Me.PanelTeclado.Name = "PanelTeclado"
        Me.PanelTeclado.Size = New System.Drawing.Size(1022, 181)
        Me.PanelTeclado.TabIndex = 362
        '
        'bt_8
        '
        Me.bt_8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_8.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_8.Image = CType(resources.GetObject("bt_8.Image"), System.Drawing.Image)
        Me.bt_8.Location = New System.Drawing.Point(822, 1)
        Me.bt_8.Name = "bt_8"
        Me.bt_8.Size = New System.Drawing.Size(60, 60)
        Me.bt_8.TabIndex = 263
        Me.bt_8.Tag = "C6"
        Me.bt_8.UseVisualStyleBackColor = True
        '
        'Button24
        '
        Me.Button24.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button24.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button24.Location = New System.Drawing.Point(203, 119)
        Me.Button24.Name = "Button24"
        Me.Button24.Size = New System.Drawing.Size(60, 60)
        Me.Button24.TabIndex = 305
        Me.Button24.Tag = " "
        Me.Button24.Text = " "
        Me.Button24.UseVisualStyleBackColor = True
        '
        'bt_9
        '
        Me.bt_9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_9.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_9.Image = CType(resources.GetObject("bt_9.Image"), System.Drawing.Image)
        Me.bt_9.Location = New System.Drawing.Point(881, 1)
        Me.bt_9.Name = "bt_9"
        Me.bt_9.Size = New System.Drawing.Size(60, 60)
        Me.bt_9.TabIndex = 264
        Me.bt_9.Tag = "C7"
        Me.bt_9.UseVisualStyleBackColor = True
        '
        'Button25
        '
        Me.Button25.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button25.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button25.Location = New System.Drawing.Point(22, 1)
        Me.Button25.Name = "Button25"
        Me.Button25.Size = New System.Drawing.Size(60, 60)
        Me.Button25.TabIndex = 304
        Me.Button25.Tag = "<"
        Me.Button25.Text = "<"
        Me.Button25.UseVisualStyleBackColor = True
        '
        'bt_6
        '
        Me.bt_6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_6.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_6.Image = CType(resources.GetObject("bt_6.Image"), System.Drawing.Image)
        Me.bt_6.Location = New System.Drawing.Point(881, 60)
        Me.bt_6.Name = "bt_6"
        Me.bt_6.Size = New System.Drawing.Size(60, 60)
        Me.bt_6.TabIndex = 265
        Me.bt_6.Tag = "C4"
        Me.bt_6.UseVisualStyleBackColor = True
        '
        'Button26
        '
        Me.Button26.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button26.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button26.Location = New System.Drawing.Point(144, 119)
        Me.Button26.Name = "Button26"
        Me.Button26.Size = New System.Drawing.Size(60, 60)
        Me.Button26.TabIndex = 303
        Me.Button26.Tag = "ñ"
        Me.Button26.Text = "ñ"
        Me.Button26.UseVisualStyleBackColor = True
        '
        'bt_5
        '
        Me.bt_5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_5.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_5.Image = CType(resources.GetObject("bt_5.Image"), System.Drawing.Image)
        Me.bt_5.Location = New System.Drawing.Point(822, 60)
        Me.bt_5.Name = "bt_5"
        Me.bt_5.Size = New System.Drawing.Size(60, 60)
        Me.bt_5.TabIndex = 266
        Me.bt_5.Tag = "C5"
        Me.bt_5.UseVisualStyleBackColor = True
        '
        'Button27
        '
        Me.Button27.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button27.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button27.Location = New System.Drawing.Point(85, 119)
        Me.Button27.Name = "Button27"
        Me.Button27.Size = New System.Drawing.Size(60, 60)
        Me.Button27.TabIndex = 302
        Me.Button27.Tag = "-"
        Me.Button27.Text = "-"
        Me.Button27.UseVisualStyleBackColor = True
        '
        'bt_4
        '
        Me.bt_4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_4.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_4.Image = CType(resources.GetObject("bt_4.Image"), System.Drawing.Image)
        Me.bt_4.Location = New System.Drawing.Point(763, 60)
        Me.bt_4.Name = "bt_4"
        Me.bt_4.Size = New System.Drawing.Size(60, 60)
        Me.bt_4.TabIndex = 267
        Me.bt_4.Tag = "C3"
        Me.bt_4.UseVisualStyleBackColor = True
        '
        'Button28
        '
        Me.Button28.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button28.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button28.Location = New System.Drawing.Point(27, 119)
        Me.Button28.Name = "Button28"
        Me.Button28.Size = New System.Drawing.Size(60, 60)
        Me.Button28.TabIndex = 301
        Me.Button28.Tag = "; <"
        Me.Button28.Text = "; <"
        Me.Button28.UseVisualStyleBackColor = True
        '
        'bt_1
        '
        Me.bt_1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_1.Image = CType(resources.GetObject("bt_1.Image"), System.Drawing.Image)
        Me.bt_1.Location = New System.Drawing.Point(763, 119)
        Me.bt_1.Name = "bt_1"
        Me.bt_1.Size = New System.Drawing.Size(60, 60)
        Me.bt_1.TabIndex = 268
        Me.bt_1.Tag = "C0"
        Me.bt_1.UseVisualStyleBackColor = True
        '
        'bt_2
        '
        Me.bt_2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_2.Image = CType(resources.GetObject("bt_2.Image"), System.Drawing.Image)
        Me.bt_2.Location = New System.Drawing.Point(822, 119)
        Me.bt_2.Name = "bt_2"
        Me.bt_2.Size = New System.Drawing.Size(60, 60)
        Me.bt_2.TabIndex = 269
        Me.bt_2.Tag = "C1"
        Me.bt_2.UseVisualStyleBackColor = True
        '
        'bt_3
        '
        Me.bt_3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_3.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_3.Image = CType(resources.GetObject("bt_3.Image"), System.Drawing.Image)
        Me.bt_3.Location = New System.Drawing.Point(881, 119)
        Me.bt_3.Name = "bt_3"
        Me.bt_3.Size = New System.Drawing.Size(60, 60)
        Me.bt_3.TabIndex = 270
        Me.bt_3.Tag = "C2"
        Me.bt_3.UseVisualStyleBackColor = True
        '
        'bt_7
        '
        Me.bt_7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_7.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_7.Image = CType(resources.GetObject("bt_7.Image"), System.Drawing.Image)
        Me.bt_7.Location = New System.Drawing.Point(763, 1)
        Me.bt_7.Name = "bt_7"
        Me.bt_7.Size = New System.Drawing.Size(60, 60)
        Me.bt_7.TabIndex = 271
        Me.bt_7.Tag = "C8"
        Me.bt_7.UseVisualStyleBackColor = True
        '
        'Button32
        '
        Me.Button32.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button32.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button32.Location = New System.Drawing.Point(140, 1)
        Me.Button32.Name = "Button32"
        Me.Button32.Size = New System.Drawing.Size(60, 60)
        Me.Button32.TabIndex = 297
        Me.Button32.Tag = ")"
        Me.Button32.Text = ")"
        Me.Button32.UseVisualStyleBackColor = True
        '
        'bt_0
        '
        Me.bt_0.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_0.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_0.Image = CType(resources.GetObject("bt_0.Image"), System.Drawing.Image)
        Me.bt_0.Location = New System.Drawing.Point(940, 1)
        Me.bt_0.Name = "bt_0"
        Me.bt_0.Size = New System.Drawing.Size(60, 119)
        Me.bt_0.TabIndex = 272
        Me.bt_0.Tag = "ENT"
        Me.bt_0.UseVisualStyleBackColor = True
        '
        'Button33
        '
        Me.Button33.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button33.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button33.Location = New System.Drawing.Point(81, 1)
        Me.Button33.Name = "Button33"
        Me.Button33.Size = New System.Drawing.Size(60, 60)
        Me.Button33.TabIndex = 296
        Me.Button33.Tag = "*"
        Me.Button33.Text = "*"
        Me.Button33.UseVisualStyleBackColor = True
        '
        'bt_ce
        '
        Me.bt_ce.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_ce.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_ce.Location = New System.Drawing.Point(940, 119)
        Me.bt_ce.Name = "bt_ce"
        Me.bt_ce.Size = New System.Drawing.Size(60, 60)
        Me.bt_ce.TabIndex = 273
        Me.bt_ce.Tag = "borrar"
        Me.bt_ce.Text = " BORR"
        Me.bt_ce.UseVisualStyleBackColor = True
        '
        'Button11
        '
        Me.Button11.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button11.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button11.Location = New System.Drawing.Point(435, 1)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(60, 60)
        Me.Button11.TabIndex = 274
        Me.Button11.Tag = "."
        Me.Button11.Text = "."
        Me.Button11.UseVisualStyleBackColor = True
        '
        'Button13
        '
        Me.Button13.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button13.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button13.Location = New System.Drawing.Point(439, 119)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(132, 60)
        Me.Button13.TabIndex = 294
        Me.Button13.Tag = "espacio"
        Me.Button13.Text = "ESPACIO"
        Me.Button13.UseVisualStyleBackColor = True
        '
        'Button10
        '
        Me.Button10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button10.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button10.Location = New System.Drawing.Point(494, 1)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(60, 60)
        Me.Button10.TabIndex = 275
        Me.Button10.Tag = "DEL"
        Me.Button10.Text = "DEL"
        Me.Button10.UseVisualStyleBackColor = True
        '
        'Button14
        '
        Me.Button14.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button14.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button14.Location = New System.Drawing.Point(199, 1)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(60, 60)
        Me.Button14.TabIndex = 293
        Me.Button14.Tag = "ñ"
        Me.Button14.Text = "ñ"
        Me.Button14.UseVisualStyleBackColor = True
        '
        'Button9
        '
        Me.Button9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button9.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button9.Location = New System.Drawing.Point(612, 1)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(141, 60)
        Me.Button9.TabIndex = 276
        Me.Button9.Tag = "BACK"
        Me.Button9.Text = "BACK"
        Me.Button9.UseVisualStyleBackColor = True
        '
        'Button15
        '
        Me.Button15.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button15.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button15.Location = New System.Drawing.Point(380, 119)
        Me.Button15.Name = "Button15"
        Me.Button15.Size = New System.Drawing.Size(60, 60)
        Me.Button15.TabIndex = 292
        Me.Button15.Tag = "!"
        Me.Button15.Text = "!"
        Me.Button15.UseVisualStyleBackColor = True
        '
        'Button16
        '
        Me.Button16.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button16.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button16.Location = New System.Drawing.Point(321, 119)
        Me.Button16.Name = "Button16"
        Me.Button16.Size = New System.Drawing.Size(60, 60)
        Me.Button16.TabIndex = 291
        Me.Button16.Tag = " "
        Me.Button16.Text = " "
        Me.Button16.UseVisualStyleBackColor = True
        '
        'Button17
        '
        Me.Button17.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button17.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button17.Location = New System.Drawing.Point(262, 119)
        Me.Button17.Name = "Button17"
        Me.Button17.Size = New System.Drawing.Size(60, 60)
        Me.Button17.TabIndex = 290
        Me.Button17.Tag = "[ "
        Me.Button17.Text = "[ "
        Me.Button17.UseVisualStyleBackColor = True
        '
        'Button5
        '
        Me.Button5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button5.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button5.Location = New System.Drawing.Point(570, 119)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(60, 60)
        Me.Button5.TabIndex = 280
        Me.Button5.Tag = "X"
        Me.Button5.Text = "X"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.Location = New System.Drawing.Point(629, 119)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(60, 60)
        Me.Button2.TabIndex = 281
        Me.Button2.Tag = "V"
        Me.Button2.Text = "V"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button21
        '
        Me.Button21.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button21.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button21.Location = New System.Drawing.Point(376, 1)
        Me.Button21.Name = "Button21"
        Me.Button21.Size = New System.Drawing.Size(60, 60)
        Me.Button21.TabIndex = 282
        Me.Button21.Tag = "("
        Me.Button21.Text = "("
        Me.Button21.UseVisualStyleBackColor = True
        '
        'Button22
        '
        Me.Button22.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button22.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button22.Location = New System.Drawing.Point(317, 1)
        Me.Button22.Name = "Button22"
        Me.Button22.Size = New System.Drawing.Size(60, 60)
        Me.Button22.TabIndex = 286
        Me.Button22.Tag = " "
        Me.Button22.Text = " "
        Me.Button22.UseVisualStyleBackColor = True
        '
        'Button34
        '
        Me.Button34.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button34.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button34.Location = New System.Drawing.Point(688, 60)
        Me.Button34.Name = "Button34"
        Me.Button34.Size = New System.Drawing.Size(65, 119)
        Me.Button34.TabIndex = 283
        Me.Button34.Tag = "}"
        Me.Button34.Text = "}"
        Me.Button34.UseVisualStyleBackColor = True
        '
        'Button35
        '
        Me.Button35.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button35.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button35.Location = New System.Drawing.Point(258, 1)
        Me.Button35.Name = "Button35"
        Me.Button35.Size = New System.Drawing.Size(60, 60)
        Me.Button35.TabIndex = 285
        Me.Button35.Tag = "^"
        Me.Button35.Text = "^"
        Me.Button35.UseVisualStyleBackColor = True
        '
        'Button36
        '
        Me.Button36.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button36.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button36.Location = New System.Drawing.Point(553, 1)
        Me.Button36.Name = "Button36"
        Me.Button36.Size = New System.Drawing.Size(60, 60)
        Me.Button36.TabIndex = 284
        Me.Button36.Tag = "%"
        Me.Button36.Text = "%"
        Me.Button36.UseVisualStyleBackColor = True
        '
        'Button23
        '
        Me.Button23.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button23.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button23.Location = New System.Drawing.Point(216, 60)
        Me.Button23.Name = "Button23"
        Me.Button23.Size = New System.Drawing.Size(60, 60)
        Me.Button23.TabIndex = 306
        Me.Button23.Tag = "^"
        Me.Button23.Text = "^"
        Me.Button23.UseVisualStyleBackColor = True
        '
        'Button29
        '
        Me.Button29.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button29.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button29.Location = New System.Drawing.Point(39, 60)
        Me.Button29.Name = "Button29"
        Me.Button29.Size = New System.Drawing.Size(60, 60)
        Me.Button29.TabIndex = 300
        Me.Button29.Tag = "AC"
        Me.Button29.Text = "AC"
        Me.Button29.UseVisualStyleBackColor = True
        '
        'Button30
        '
        Me.Button30.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button30.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button30.Location = New System.Drawing.Point(98, 60)
        Me.Button30.Name = "Button30"
        Me.Button30.Size = New System.Drawing.Size(60, 60)
        Me.Button30.TabIndex = 299
        Me.Button30.Tag = "AV.PAG"
        Me.Button30.Text = "AV.PAG"
        Me.Button30.UseVisualStyleBackColor = True
        '
        'Button31
        '
        Me.Button31.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button31.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button31.Location = New System.Drawing.Point(157, 60)
        Me.Button31.Name = "Button31"
        Me.Button31.Size = New System.Drawing.Size(60, 60)
        Me.Button31.TabIndex = 298
        Me.Button31.Tag = "RE.PAG"
        Me.Button31.Text = "RE.PAG"
        Me.Button31.UseVisualStyleBackColor = True
        '
        'Button12
        '
        Me.Button12.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button12.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button12.Location = New System.Drawing.Point(452, 60)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(60, 60)
        Me.Button12.TabIndex = 295
        Me.Button12.Tag = "ñ"
        Me.Button12.Text = "ñ"
        Me.Button12.UseVisualStyleBackColor = True
        '
        'Button8
        '
        Me.Button8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button8.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button8.Location = New System.Drawing.Point(570, 60)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(60, 60)
        Me.Button8.TabIndex = 277
        Me.Button8.Tag = "9"
        Me.Button8.Text = "9"
        Me.Button8.UseVisualStyleBackColor = True
        '
        'Button7
        '
        Me.Button7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button7.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button7.Location = New System.Drawing.Point(511, 60)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(60, 60)
        Me.Button7.TabIndex = 278
        Me.Button7.Tag = "8"
        Me.Button7.Text = "8"
        Me.Button7.UseVisualStyleBackColor = True
        '
        'Button6
        '
        Me.Button6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button6.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button6.Location = New System.Drawing.Point(629, 60)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(60, 60)
        Me.Button6.TabIndex = 279
        Me.Button6.Tag = "7"
        Me.Button6.Text = "7"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'Button18
        '
        Me.Button18.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button18.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button18.Location = New System.Drawing.Point(275, 60)
        Me.Button18.Name = "Button18"
        Me.Button18.Size = New System.Drawing.Size(60, 60)
        Me.Button18.TabIndex = 289
        Me.Button18.Tag = "H"
        Me.Button18.Text = "H"
        Me.Button18.UseVisualStyleBackColor = True
        '
        'Button19
        '
        Me.Button19.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button19.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button19.Location = New System.Drawing.Point(334, 60)
        Me.Button19.Name = "Button19"
        Me.Button19.Size = New System.Drawing.Size(60, 60)
        Me.Button19.TabIndex = 288
        Me.Button19.Tag = "R"
        Me.Button19.Text = "R"
        Me.Button19.UseVisualStyleBackColor = True
        '
        'Button20
        '
        Me.Button20.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button20.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button20.Location = New System.Drawing.Point(393, 60)
        Me.Button20.Name = "Button20"
        Me.Button20.Size = New System.Drawing.Size(60, 60)
        Me.Button20.TabIndex = 287
        Me.Button20.Tag = "E"
        Me.Button20.Text = "E"
        Me.Button20.UseVisualStyleBackColor = True
        '
        'Lb_situacion
        '
        Me.Lb_situacion.AutoSize = True
        Me.Lb_situacion.Location = New System.Drawing.Point(508, 158)
        Me.Lb_situacion.Name = "Lb_situacion"
        Me.Lb_situacion.Size = New System.Drawing.Size(89, 13)
        Me.Lb_situacion.TabIndex = 243
        Me.Lb_situacion.Text = "Situacion pantalla"
        Me.Lb_situacion.Visible = False
        '
        'Panel_productosincluidos
        '
        Me.Panel_productosincluidos.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Panel_productosincluidos.Controls.Add(Me.PanelTactil_productos)
        Me.Panel_productosincluidos.Controls.Add(Me.lb_stoproductos)
        Me.Panel_productosincluidos.Controls.Add(Me.bt_anadir_productos)
        Me.Panel_productosincluidos.Controls.Add(Me.lb_texto_familia)
        Me.Panel_productosincluidos.Location = New System.Drawing.Point(680, 143)
        Me.Panel_productosincluidos.Name = "Panel_productosincluidos"
        Me.Panel_productosincluidos.Size = New System.Drawing.Size(500, 327)
        Me.Panel_productosincluidos.TabIndex = 242
        Me.Panel_productosincluidos.Visible = False
        '
        'PanelTactil_productos
        '
        Me.PanelTactil_productos.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PanelTactil_productos.ColorActivado = True
        Me.PanelTactil_productos.ColorFondoPanel = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PanelTactil_productos.ColorLabelAccionPanel = System.Drawing.Color.White
        Me.PanelTactil_productos.ColorVisible = True
        Me.PanelTactil_productos.FlechaDerVisible = True
        Me.PanelTactil_productos.FlechaIzqVisible = True
        Me.PanelTactil_productos.Location = New System.Drawing.Point(1, 40)
        Me.PanelTactil_productos.MovimientoActivado = True
        Me.PanelTactil_productos.MovimientoVisible = True
        Me.PanelTactil_productos.Name = "PanelTactil_productos"
        Me.PanelTactil_productos.NumColumnasPanelInterno = 5
        Me.PanelTactil_productos.NumFilasPanelInterno = 4
        Me.PanelTactil_productos.Size = New System.Drawing.Size(490, 270)
        Me.PanelTactil_productos.TabIndex = 250
        '
        'lb_stoproductos
        '
        Me.lb_stoproductos.AutoSize = True
        Me.lb_stoproductos.Location = New System.Drawing.Point(5, 36)
        Me.lb_stoproductos.Name = "lb_stoproductos"
        Me.lb_stoproductos.Size = New System.Drawing.Size(112, 13)
        Me.lb_stoproductos.TabIndex = 249
        Me.lb_stoproductos.Text = "No hay productos"
        Me.lb_stoproductos.Visible = False
        '
        'bt_anadir_productos
        '
        Me.bt_anadir_productos.BackColor = System.Drawing.Color.Tomato
        Me.bt_anadir_productos.Cursor = System.Windows.Forms.Cursors.Hand
        Me.bt_anadir_productos.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.bt_anadir_productos.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_anadir_productos.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_anadir_productos.ForeColor = System.Drawing.Color.Black
        Me.bt_anadir_productos.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_anadir_productos.Location = New System.Drawing.Point(1, 0)
        Me.bt_anadir_productos.Name = "bt_anadir_productos"
        Me.bt_anadir_productos.Size = New System.Drawing.Size(490, 34)
        Me.bt_anadir_productos.TabIndex = 205
        Me.bt_anadir_productos.Text = "Añadir Productos"
        Me.bt_anadir_productos.UseVisualStyleBackColor = False
        '
        'lb_texto_familia
        '
        Me.lb_texto_familia.AutoSize = True
        Me.lb_texto_familia.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_texto_familia.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lb_texto_familia.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lb_texto_familia.Location = New System.Drawing.Point(115, 467)
        Me.lb_texto_familia.Name = "lb_texto_familia"
        Me.lb_texto_familia.Size = New System.Drawing.Size(12, 14)
        Me.lb_texto_familia.TabIndex = 245
        Me.lb_texto_familia.Text = "V"
        '
        'Panel_lista_producto
        '
        Me.Panel_lista_producto.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Panel_lista_producto.Controls.Add(Me.ct_buscar_n)
        Me.Panel_lista_producto.Controls.Add(Me.Label3)
        Me.Panel_lista_producto.Controls.Add(Me.bt_salir1)
        Me.Panel_lista_producto.Controls.Add(Me.Label15)
        Me.Panel_lista_producto.Controls.Add(Me.Label14)
        Me.Panel_lista_producto.Controls.Add(Me.Label13)
        Me.Panel_lista_producto.Controls.Add(Me.grid_productos)
        Me.Panel_lista_producto.Location = New System.Drawing.Point(530, 154)
        Me.Panel_lista_producto.Name = "Panel_lista_producto"
        Me.Panel_lista_producto.Size = New System.Drawing.Size(500, 326)
        Me.Panel_lista_producto.TabIndex = 241
        Me.Panel_lista_producto.Visible = False
        '
        'ct_buscar_n
        '
        Me.ct_buscar_n.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ct_buscar_n.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.ct_buscar_n.Location = New System.Drawing.Point(139, 243)
        Me.ct_buscar_n.MaxLength = 50
        Me.ct_buscar_n.Name = "ct_buscar_n"
        Me.ct_buscar_n.Size = New System.Drawing.Size(211, 20)
        Me.ct_buscar_n.TabIndex = 238
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.Label3.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.Label3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label3.Location = New System.Drawing.Point(12, 246)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(121, 14)
        Me.Label3.TabIndex = 237
        Me.Label3.Text = "Escriba para buscar:"
        '
        'bt_salir1
        '
        Me.bt_salir1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.bt_salir1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_salir1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_salir1.ForeColor = System.Drawing.Color.Black
        Me.bt_salir1.Image = CType(resources.GetObject("bt_salir1.Image"), System.Drawing.Image)
        Me.bt_salir1.Location = New System.Drawing.Point(0, 265)
        Me.bt_salir1.Name = "bt_salir1"
        Me.bt_salir1.Size = New System.Drawing.Size(498, 58)
        Me.bt_salir1.TabIndex = 236
        Me.bt_salir1.Text = "Salir"
        Me.bt_salir1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.bt_salir1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.bt_salir1.UseVisualStyleBackColor = True
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label15.Location = New System.Drawing.Point(2, 4)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(75, 13)
        Me.Label15.TabIndex = 200
        Me.Label15.Text = "Busqueda ::"
        Me.Label15.Visible = False
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(3, 31)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(279, 12)
        Me.Label14.TabIndex = 199
        Me.Label14.Text = "Si no tiene stock selecciones en que subfamilia quiere añadir el producto."
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(183, 4)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(165, 18)
        Me.Label13.TabIndex = 198
        Me.Label13.Text = "Lanzar proceso de ::"
        '
        'grid_productos
        '
        Me.grid_productos.AllowUserToDeleteRows = False
        Me.grid_productos.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle13.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle13.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle13.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle13.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle13.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grid_productos.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle13
        Me.grid_productos.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle14.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle14.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle14.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle14.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle14.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.grid_productos.DefaultCellStyle = DataGridViewCellStyle14
        Me.grid_productos.EnableHeadersVisualStyles = False
        Me.grid_productos.Location = New System.Drawing.Point(2, 46)
        Me.grid_productos.Name = "grid_productos"
        Me.grid_productos.ReadOnly = True
        Me.grid_productos.RowHeadersVisible = False
        Me.grid_productos.Size = New System.Drawing.Size(498, 196)
        Me.grid_productos.TabIndex = 0
        '
        'Panel_datos_subfamilia
        '
        Me.Panel_datos_subfamilia.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Panel_datos_subfamilia.Controls.Add(Me.PictureBox2)
        Me.Panel_datos_subfamilia.Controls.Add(Me.cb_familias)
        Me.Panel_datos_subfamilia.Controls.Add(Me.Label4)
        Me.Panel_datos_subfamilia.Controls.Add(Me.lb_tipofamilia)
        Me.Panel_datos_subfamilia.Controls.Add(Me.Label1)
        Me.Panel_datos_subfamilia.Controls.Add(Me.Label6)
        Me.Panel_datos_subfamilia.Controls.Add(Me.Check_mostrarcaja_si)
        Me.Panel_datos_subfamilia.Controls.Add(Me.txt_nombresubfamilia)
        Me.Panel_datos_subfamilia.Controls.Add(Me.lb_nif)
        Me.Panel_datos_subfamilia.Controls.Add(Me.GroupBox1)
        Me.Panel_datos_subfamilia.Controls.Add(Me.GroupBox2)
        Me.Panel_datos_subfamilia.Location = New System.Drawing.Point(0, 154)
        Me.Panel_datos_subfamilia.Name = "Panel_datos_subfamilia"
        Me.Panel_datos_subfamilia.Size = New System.Drawing.Size(502, 326)
        Me.Panel_datos_subfamilia.TabIndex = 230
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.InitialImage = CType(resources.GetObject("PictureBox2.InitialImage"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(14, 153)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(15, 15)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 367
        Me.PictureBox2.TabStop = False
        Me.PictureBox2.Tag = ""
        Me.PictureBox2.Visible = False
        '
        'cb_familias
        '
        Me.cb_familias.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cb_familias.FormattingEnabled = True
        Me.cb_familias.Location = New System.Drawing.Point(311, 278)
        Me.cb_familias.Name = "cb_familias"
        Me.cb_familias.Size = New System.Drawing.Size(183, 24)
        Me.cb_familias.TabIndex = 6
        Me.cb_familias.Visible = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label4.Location = New System.Drawing.Point(25, 284)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(172, 14)
        Me.Label4.TabIndex = 245
        Me.Label4.Text = "Pertenece al grupo "
        '
        'lb_tipofamilia
        '
        Me.lb_tipofamilia.AutoSize = True
        Me.lb_tipofamilia.BackColor = System.Drawing.Color.Transparent
        Me.lb_tipofamilia.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_tipofamilia.Location = New System.Drawing.Point(203, 276)
        Me.lb_tipofamilia.Name = "lb_tipofamilia"
        Me.lb_tipofamilia.Size = New System.Drawing.Size(102, 29)
        Me.lb_tipofamilia.TabIndex = 244
        Me.lb_tipofamilia.Text = "GRUPO"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(351, 10)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(82, 13)
        Me.Label1.TabIndex = 195
        Me.Label1.Text = "Imagen Familia"
        Me.Label1.Visible = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(65, 6)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(175, 18)
        Me.Label6.TabIndex = 218
        Me.Label6.Text = "Nombre de la Familia"
        '
        'Check_mostrarcaja_si
        '
        Me.Check_mostrarcaja_si.AutoSize = True
        Me.Check_mostrarcaja_si.BackColor = System.Drawing.Color.Transparent
        Me.Check_mostrarcaja_si.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Check_mostrarcaja_si.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Check_mostrarcaja_si.Location = New System.Drawing.Point(34, 153)
        Me.Check_mostrarcaja_si.Name = "Check_mostrarcaja_si"
        Me.Check_mostrarcaja_si.Size = New System.Drawing.Size(173, 22)
        Me.Check_mostrarcaja_si.TabIndex = 4
        Me.Check_mostrarcaja_si.Text = "Tiene stock"
        Me.Check_mostrarcaja_si.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Check_mostrarcaja_si.UseVisualStyleBackColor = False
        '
        'txt_nombresubfamilia
        '
        Me.txt_nombresubfamilia.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txt_nombresubfamilia.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_nombresubfamilia.ForeColor = System.Drawing.Color.Black
        Me.txt_nombresubfamilia.Location = New System.Drawing.Point(94, 57)
        Me.txt_nombresubfamilia.Name = "txt_nombresubfamilia"
        Me.txt_nombresubfamilia.Size = New System.Drawing.Size(242, 24)
        Me.txt_nombresubfamilia.TabIndex = 1
        '
        'lb_nif
        '
        Me.lb_nif.AutoSize = True
        Me.lb_nif.BackColor = System.Drawing.Color.Transparent
        Me.lb_nif.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.lb_nif.ForeColor = System.Drawing.Color.Black
        Me.lb_nif.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lb_nif.Location = New System.Drawing.Point(31, 68)
        Me.lb_nif.Name = "lb_nif"
        Me.lb_nif.Size = New System.Drawing.Size(52, 13)
        Me.lb_nif.TabIndex = 229
        Me.lb_nif.Text = "Nombre"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.PictureBox5)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.txt_posicionpantalla)
        Me.GroupBox1.Controls.Add(Me.txt_descripcionnumerica)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 87)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(486, 54)
        Me.GroupBox1.TabIndex = 246
        Me.GroupBox1.TabStop = False
        '
        'PictureBox5
        '
        Me.PictureBox5.Image = CType(resources.GetObject("PictureBox5.Image"), System.Drawing.Image)
        Me.PictureBox5.InitialImage = CType(resources.GetObject("PictureBox5.InitialImage"), System.Drawing.Image)
        Me.PictureBox5.Location = New System.Drawing.Point(6, 24)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(15, 15)
        Me.PictureBox5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox5.TabIndex = 367
        Me.PictureBox5.TabStop = False
        Me.PictureBox5.Tag = ""
        Me.PictureBox5.Visible = False
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label9.Location = New System.Drawing.Point(253, 24)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(120, 13)
        Me.Label9.TabIndex = 234
        Me.Label9.Text = "Posicion en pantalla"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label7.Location = New System.Drawing.Point(23, 24)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(131, 13)
        Me.Label7.TabIndex = 231
        Me.Label7.Text = "Descripcion numerica"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txt_posicionpantalla
        '
        Me.txt_posicionpantalla.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txt_posicionpantalla.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_posicionpantalla.ForeColor = System.Drawing.Color.Black
        Me.txt_posicionpantalla.Location = New System.Drawing.Point(379, 15)
        Me.txt_posicionpantalla.Name = "txt_posicionpantalla"
        Me.txt_posicionpantalla.Size = New System.Drawing.Size(75, 33)
        Me.txt_posicionpantalla.TabIndex = 3
        Me.txt_posicionpantalla.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_descripcionnumerica
        '
        Me.txt_descripcionnumerica.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txt_descripcionnumerica.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_descripcionnumerica.ForeColor = System.Drawing.Color.Black
        Me.txt_descripcionnumerica.Location = New System.Drawing.Point(158, 15)
        Me.txt_descripcionnumerica.Name = "txt_descripcionnumerica"
        Me.txt_descripcionnumerica.Size = New System.Drawing.Size(74, 33)
        Me.txt_descripcionnumerica.TabIndex = 2
        Me.txt_descripcionnumerica.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.PictureBox4)
        Me.GroupBox2.Controls.Add(Me.PictureBox3)
        Me.GroupBox2.Controls.Add(Me.picimagensubfamilia)
        Me.GroupBox2.Controls.Add(Me.bt_colorsubfamilia)
        Me.GroupBox2.Controls.Add(Me.Label11)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Location = New System.Drawing.Point(8, 176)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(486, 79)
        Me.GroupBox2.TabIndex = 247
        Me.GroupBox2.TabStop = False
        '
        'PictureBox4
        '
        Me.PictureBox4.Image = CType(resources.GetObject("PictureBox4.Image"), System.Drawing.Image)
        Me.PictureBox4.InitialImage = CType(resources.GetObject("PictureBox4.InitialImage"), System.Drawing.Image)
        Me.PictureBox4.Location = New System.Drawing.Point(285, 36)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(15, 15)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox4.TabIndex = 369
        Me.PictureBox4.TabStop = False
        Me.PictureBox4.Tag = ""
        Me.PictureBox4.Visible = False
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.InitialImage = CType(resources.GetObject("PictureBox3.InitialImage"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(57, 34)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(15, 15)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox3.TabIndex = 368
        Me.PictureBox3.TabStop = False
        Me.PictureBox3.Tag = ""
        Me.PictureBox3.Visible = False
        '
        'picimagensubfamilia
        '
        Me.picimagensubfamilia.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.picimagensubfamilia.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picimagensubfamilia.Location = New System.Drawing.Point(360, 10)
        Me.picimagensubfamilia.Name = "picimagensubfamilia"
        Me.picimagensubfamilia.Size = New System.Drawing.Size(78, 63)
        Me.picimagensubfamilia.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picimagensubfamilia.TabIndex = 238
        Me.picimagensubfamilia.TabStop = False
        '
        'bt_colorsubfamilia
        '
        Me.bt_colorsubfamilia.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_colorsubfamilia.Location = New System.Drawing.Point(113, 11)
        Me.bt_colorsubfamilia.Name = "bt_colorsubfamilia"
        Me.bt_colorsubfamilia.Size = New System.Drawing.Size(75, 63)
        Me.bt_colorsubfamilia.TabIndex = 5
        Me.bt_colorsubfamilia.UseVisualStyleBackColor = True
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label11.Location = New System.Drawing.Point(306, 38)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(51, 13)
        Me.Label11.TabIndex = 236
        Me.Label11.Text = "Imagen"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label8.Location = New System.Drawing.Point(71, 36)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(38, 13)
        Me.Label8.TabIndex = 232
        Me.Label8.Text = "Color"
        '
        'PanelTactil_subfamilias
        '
        Me.PanelTactil_subfamilias.BackColor = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.PanelTactil_subfamilias.ColorActivado = True
        Me.PanelTactil_subfamilias.ColorFondoPanel = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.PanelTactil_subfamilias.ColorLabelAccionPanel = System.Drawing.Color.White
        Me.PanelTactil_subfamilias.ColorVisible = True
        Me.PanelTactil_subfamilias.FlechaDerVisible = True
        Me.PanelTactil_subfamilias.FlechaIzqVisible = True
        Me.PanelTactil_subfamilias.Location = New System.Drawing.Point(3, 57)
        Me.PanelTactil_subfamilias.MovimientoActivado = True
        Me.PanelTactil_subfamilias.MovimientoVisible = True
        Me.PanelTactil_subfamilias.Name = "PanelTactil_subfamilias"
        Me.PanelTactil_subfamilias.NumColumnasPanelInterno = 10
        Me.PanelTactil_subfamilias.NumFilasPanelInterno = 1
        Me.PanelTactil_subfamilias.Size = New System.Drawing.Size(1004, 91)
        Me.PanelTactil_subfamilias.TabIndex = 2
        '
        'SeparacionInferior
        '
        Me.SeparacionInferior.BackColor = System.Drawing.Color.Transparent
        Me.SeparacionInferior.Controls.Add(Me.BotonAyuda1)
        Me.SeparacionInferior.Controls.Add(Me.LineaHorizontal2)
        Me.SeparacionInferior.Controls.Add(Me.cmdnuevo)
        Me.SeparacionInferior.Controls.Add(Me.cmdmodificar)
        Me.SeparacionInferior.Controls.Add(Me.cmdeliminar)
        Me.SeparacionInferior.Controls.Add(Me.bt_cancelar)
        Me.SeparacionInferior.Controls.Add(Me.bt_salir)
        Me.SeparacionInferior.Controls.Add(Me.bt_aceptar)
        Me.SeparacionInferior.Location = New System.Drawing.Point(0, 661)
        Me.SeparacionInferior.Name = "SeparacionInferior"
        Me.SeparacionInferior.Size = New System.Drawing.Size(1038, 70)
        Me.SeparacionInferior.TabIndex = 1
        '
        'LineaHorizontal2
        '
        Me.LineaHorizontal2.BackColor = System.Drawing.Color.Transparent
        Me.LineaHorizontal2.ColorLinea = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer))
        Me.LineaHorizontal2.Location = New System.Drawing.Point(0, 0)
        Me.LineaHorizontal2.Margin = New System.Windows.Forms.Padding(6, 4, 6, 4)
        Me.LineaHorizontal2.Name = "LineaHorizontal2"
        Me.LineaHorizontal2.Size = New System.Drawing.Size(1024, 1)
        Me.LineaHorizontal2.TabIndex = 244
        Me.LineaHorizontal2.Visible = False
        '
        'cmdnuevo
        '
        Me.cmdnuevo.BackColor = System.Drawing.Color.NavajoWhite
        Me.cmdnuevo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdnuevo.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.cmdnuevo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdnuevo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdnuevo.ForeColor = System.Drawing.Color.Black
        Me.cmdnuevo.Image = CType(resources.GetObject("cmdnuevo.Image"), System.Drawing.Image)
        Me.cmdnuevo.Location = New System.Drawing.Point(125, 5)
        Me.cmdnuevo.Name = "cmdnuevo"
        Me.cmdnuevo.Size = New System.Drawing.Size(220, 60)
        Me.cmdnuevo.TabIndex = 238
        Me.cmdnuevo.Text = "CREAR SUBFAMILIA"
        Me.cmdnuevo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdnuevo.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cmdnuevo.UseVisualStyleBackColor = False
        '
        'cmdmodificar
        '
        Me.cmdmodificar.BackColor = System.Drawing.Color.NavajoWhite
        Me.cmdmodificar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdmodificar.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.cmdmodificar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdmodificar.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdmodificar.ForeColor = System.Drawing.Color.Black
        Me.cmdmodificar.Image = CType(resources.GetObject("cmdmodificar.Image"), System.Drawing.Image)
        Me.cmdmodificar.Location = New System.Drawing.Point(344, 5)
        Me.cmdmodificar.Name = "cmdmodificar"
        Me.cmdmodificar.Size = New System.Drawing.Size(220, 60)
        Me.cmdmodificar.TabIndex = 239
        Me.cmdmodificar.Text = "MODIFICAR SUBFAMILIA"
        Me.cmdmodificar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdmodificar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cmdmodificar.UseVisualStyleBackColor = False
        '
        'cmdeliminar
        '
        Me.cmdeliminar.BackColor = System.Drawing.Color.NavajoWhite
        Me.cmdeliminar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdeliminar.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.cmdeliminar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdeliminar.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdeliminar.ForeColor = System.Drawing.Color.Black
        Me.cmdeliminar.Image = CType(resources.GetObject("cmdeliminar.Image"), System.Drawing.Image)
        Me.cmdeliminar.Location = New System.Drawing.Point(562, 5)
        Me.cmdeliminar.Name = "cmdeliminar"
        Me.cmdeliminar.Size = New System.Drawing.Size(220, 60)
        Me.cmdeliminar.TabIndex = 240
        Me.cmdeliminar.Text = "ELIMINAR SUBFAMILIA"
        Me.cmdeliminar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdeliminar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cmdeliminar.UseVisualStyleBackColor = False
        '
        'bt_cancelar
        '
        Me.bt_cancelar.BackColor = System.Drawing.Color.NavajoWhite
        Me.bt_cancelar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.bt_cancelar.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.bt_cancelar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_cancelar.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_cancelar.ForeColor = System.Drawing.Color.Black
        Me.bt_cancelar.Image = CType(resources.GetObject("bt_cancelar.Image"), System.Drawing.Image)
        Me.bt_cancelar.Location = New System.Drawing.Point(486, 5)
        Me.bt_cancelar.Name = "bt_cancelar"
        Me.bt_cancelar.Size = New System.Drawing.Size(255, 60)
        Me.bt_cancelar.TabIndex = 237
        Me.bt_cancelar.Text = "Cancelar Cambios"
        Me.bt_cancelar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.bt_cancelar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.bt_cancelar.UseVisualStyleBackColor = False
        Me.bt_cancelar.Visible = False
        '
        'bt_aceptar
        '
        Me.bt_aceptar.BackColor = System.Drawing.Color.NavajoWhite
        Me.bt_aceptar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.bt_aceptar.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.bt_aceptar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_aceptar.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_aceptar.ForeColor = System.Drawing.Color.Black
        Me.bt_aceptar.Image = CType(resources.GetObject("bt_aceptar.Image"), System.Drawing.Image)
        Me.bt_aceptar.Location = New System.Drawing.Point(741, 5)
        Me.bt_aceptar.Name = "bt_aceptar"
        Me.bt_aceptar.Size = New System.Drawing.Size(255, 60)
        Me.bt_aceptar.TabIndex = 236
        Me.bt_aceptar.Text = "Aceptar Cambios"
        Me.bt_aceptar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.bt_aceptar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.bt_aceptar.UseVisualStyleBackColor = False
        Me.bt_aceptar.Visible = False
        '
        'bt_salir
        '
        Me.bt_salir.Cursor = System.Windows.Forms.Cursors.Hand
        Me.bt_salir.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_salir.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_salir.ForeColor = System.Drawing.Color.Black
        Me.bt_salir.Image = CType(resources.GetObject("bt_salir.Image"), System.Drawing.Image)
        Me.bt_salir.Location = New System.Drawing.Point(782, 5)
        Me.bt_salir.Name = "bt_salir"
        Me.bt_salir.Size = New System.Drawing.Size(220, 60)
        Me.bt_salir.TabIndex = 235
        Me.bt_salir.Text = "Salir"
        Me.bt_salir.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.bt_salir.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.bt_salir.UseVisualStyleBackColor = True
        '
        'SeparacionSuperior
        '
        Me.SeparacionSuperior.BackColor = System.Drawing.Color.Transparent
        Me.SeparacionSuperior.Controls.Add(Me.LineaHorizontal3)
        Me.SeparacionSuperior.Controls.Add(Me.Label2)
        Me.SeparacionSuperior.Controls.Add(Me.LineaHorizontal1)
        Me.SeparacionSuperior.Controls.Add(Me.pic_icono)
        Me.SeparacionSuperior.Controls.Add(Me.PictureBox1)
        Me.SeparacionSuperior.Controls.Add(Me.lb_titulosubfamilias)
        Me.SeparacionSuperior.Location = New System.Drawing.Point(0, 0)
        Me.SeparacionSuperior.Name = "SeparacionSuperior"
        Me.SeparacionSuperior.Size = New System.Drawing.Size(1024, 56)
        Me.SeparacionSuperior.TabIndex = 0
        '
        'LineaHorizontal3
        '
        Me.LineaHorizontal3.BackColor = System.Drawing.Color.Transparent
        Me.LineaHorizontal3.ColorLinea = System.Drawing.Color.Black
        Me.LineaHorizontal3.Location = New System.Drawing.Point(0, 55)
        Me.LineaHorizontal3.Name = "LineaHorizontal3"
        Me.LineaHorizontal3.Size = New System.Drawing.Size(1024, 1)
        Me.LineaHorizontal3.TabIndex = 246
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(52, 23)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(154, 29)
        Me.Label2.TabIndex = 199
        Me.Label2.Tag = ""
        Me.Label2.Text = "SUBFAMILIAS"
        '
        'LineaHorizontal1
        '
        Me.LineaHorizontal1.BackColor = System.Drawing.Color.Transparent
        Me.LineaHorizontal1.ColorLinea = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer))
        Me.LineaHorizontal1.Location = New System.Drawing.Point(0, 89)
        Me.LineaHorizontal1.Margin = New System.Windows.Forms.Padding(6, 4, 6, 4)
        Me.LineaHorizontal1.Name = "LineaHorizontal1"
        Me.LineaHorizontal1.Size = New System.Drawing.Size(1024, 1)
        Me.LineaHorizontal1.TabIndex = 245
        Me.LineaHorizontal1.Visible = False
        '
        'pic_icono
        '
        Me.pic_icono.Image = CType(resources.GetObject("pic_icono.Image"), System.Drawing.Image)
        Me.pic_icono.Location = New System.Drawing.Point(5, 3)
        Me.pic_icono.Name = "pic_icono"
        Me.pic_icono.Size = New System.Drawing.Size(50, 50)
        Me.pic_icono.TabIndex = 200
        Me.pic_icono.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PictureBox1.Location = New System.Drawing.Point(982, 3)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(23, 18)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 20
        Me.PictureBox1.TabStop = False
        '
        'lb_titulosubfamilias
        '
        Me.lb_titulosubfamilias.AutoSize = True
        Me.lb_titulosubfamilias.BackColor = System.Drawing.Color.Transparent
        Me.lb_titulosubfamilias.Location = New System.Drawing.Point(282, 36)
        Me.lb_titulosubfamilias.Name = "lb_titulosubfamilias"
        Me.lb_titulosubfamilias.Size = New System.Drawing.Size(114, 13)
        Me.lb_titulosubfamilias.TabIndex = 3
        Me.lb_titulosubfamilias.Text = "Lista de subfamilias("
        Me.lb_titulosubfamilias.Visible = False
        '
        'tmrIdiomas
        '
        Me.tmrIdiomas.Interval = 5000
        '
        'BotonAyuda1
        '
        Me.BotonAyuda1.Location = New System.Drawing.Point(17, 5)
        Me.BotonAyuda1.Name = "BotonAyuda1"
        Me.BotonAyuda1.Size = New System.Drawing.Size(109, 60)
        Me.BotonAyuda1.TabIndex = 245
        Me.BotonAyuda1.WebAyuda = "familias/subfamilias.html"
        '
        'frmPrincipal
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1008, 729)
        Me.Controls.Add(Me.PanelFondo)
        Me.Name = "frmPrincipal"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "SUBFAMILIAS"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.PanelFondo.ResumeLayout(False)
        Me.PanelFondo.PerformLayout()
        Me.PanelTeclado.ResumeLayout(False)
        Me.Panel_productosincluidos.ResumeLayout(False)
        Me.Panel_productosincluidos.PerformLayout()
        Me.Panel_lista_producto.ResumeLayout(False)
        Me.Panel_lista_producto.PerformLayout()
        CType(Me.grid_productos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_datos_subfamilia.ResumeLayout(False)
        Me.Panel_datos_subfamilia.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picimagensubfamilia, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SeparacionInferior.ResumeLayout(False)
        Me.SeparacionSuperior.ResumeLayout(False)
        Me.SeparacionSuperior.PerformLayout()
        CType(Me.pic_icono, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
