<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FRM_CLIENTES_DETALLE
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FRM_CLIENTES_DETALLE))
        Me.CHK_ENVIAR = New System.Windows.Forms.CheckBox()
        Me.TXT_CODIGO = New System.Windows.Forms.TextBox()
        Me.DTP_FECHA_NACIMIENTO = New System.Windows.Forms.DateTimePicker()
        Me.TXT_NOMBRE = New System.Windows.Forms.TextBox()
        Me.TXT_APELLIDOS = New System.Windows.Forms.TextBox()
        Me.TXT_DNI = New System.Windows.Forms.TextBox()
        Me.TXT_OBSERVACIONES = New System.Windows.Forms.TextBox()
        Me.CMB_SEXO = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.TXT_EMAIL = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.CMB_POBLACION = New System.Windows.Forms.ComboBox()
        Me.CMB_PROVINCIA = New System.Windows.Forms.ComboBox()
        Me.TXT_SMS = New System.Windows.Forms.MaskedTextBox()
        Me.TXT_TELEFONO = New System.Windows.Forms.MaskedTextBox()
        Me.TXT_CODIGO_POSTAL = New System.Windows.Forms.TextBox()
        Me.TXT_DOMICILIO = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.TST_BOTONERA = New System.Windows.Forms.ToolStrip()
        Me.CMD_SALIR = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.CMD_GUARDAR = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.CMD_ELIMINAR = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel4 = New System.Windows.Forms.ToolStripLabel()
        Me.CMD_FICHA_PERSONALIZADA = New System.Windows.Forms.Button()
        Me.TAB_FICHAS = New TabControl()
        Me.TP_COLOR = New System.Windows.Forms.TabPage()
        Me.CMD_COLOR = New System.Windows.Forms.Button()
        Me.GRID_COLOR = New System.Windows.Forms.DataGridView()
        Me.TP_EXPLORACION = New System.Windows.Forms.TabPage()
        Me.CMD_EXPLORACION = New System.Windows.Forms.Button()
        Me.GRID_EXPLORACION = New System.Windows.Forms.DataGridView()
        Me.TP_MEDIDAS = New System.Windows.Forms.TabPage()
        Me.CMD_MEDIDAS = New System.Windows.Forms.Button()
        Me.GRID_MEDIDAS = New System.Windows.Forms.DataGridView()
        Me.TP_PIEL = New System.Windows.Forms.TabPage()
        Me.CMD_PIEL = New System.Windows.Forms.Button()
        Me.GRID_PIEL = New System.Windows.Forms.DataGridView()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.CMD_LASER = New System.Windows.Forms.Button()
        Me.GRID_LASER = New System.Windows.Forms.DataGridView()
        Me.CMD_CITA = New System.Windows.Forms.Button()
        Me.CBO_TIEMPO = New System.Windows.Forms.ComboBox()
        Me.TST_BOTONERA.SuspendLayout()
        Me.TAB_FICHAS.SuspendLayout()
        Me.TP_COLOR.SuspendLayout()
        CType(Me.GRID_COLOR, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TP_EXPLORACION.SuspendLayout()
        CType(Me.GRID_EXPLORACION, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TP_MEDIDAS.SuspendLayout()
        CType(Me.GRID_MEDIDAS, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TP_PIEL.SuspendLayout()
        CType(Me.GRID_PIEL, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage4.SuspendLayout()
        CType(Me.GRID_LASER, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'CHK_ENVIAR
        '
        Me.CHK_ENVIAR.AutoSize = True
        Me.CHK_ENVIAR.BackColor = System.Drawing.Color.Transparent
        Me.CHK_ENVIAR.Checked = True
        Me.CHK_ENVIAR.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CHK_ENVIAR.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CHK_ENVIAR.ForeColor = System.Drawing.Color.SteelBlue
        Me.CHK_ENVIAR.Location = New System.Drawing.Point(278, 133)
        Me.CHK_ENVIAR.Name = "CHK_ENVIAR"
        Me.CHK_ENVIAR.Size = New System.Drawing.Size(260, 18)
        Me.CHK_ENVIAR.TabIndex = 391
        Me.CHK_ENVIAR.TabStop = False
        Me.CHK_ENVIAR.Text = "Felicitar para su cumpleaños por SMS" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.CHK_ENVIAR.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CHK_ENVIAR.UseVisualStyleBackColor = False
        '
        'TXT_CODIGO
        '
        Me.TXT_CODIGO.AcceptsTab = True
        Me.TXT_CODIGO.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TXT_CODIGO.Location = New System.Drawing.Point(21, 135)
        Me.TXT_CODIGO.MaxLength = 5
        Me.TXT_CODIGO.Name = "TXT_CODIGO"
        Me.TXT_CODIGO.Size = New System.Drawing.Size(119, 20)
        Me.TXT_CODIGO.TabIndex = 0
        '
        'DTP_FECHA_NACIMIENTO
        '
        Me.DTP_FECHA_NACIMIENTO.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTP_FECHA_NACIMIENTO.Location = New System.Drawing.Point(336, 200)
        Me.DTP_FECHA_NACIMIENTO.Name = "DTP_FECHA_NACIMIENTO"
        Me.DTP_FECHA_NACIMIENTO.Size = New System.Drawing.Size(96, 20)
        Me.DTP_FECHA_NACIMIENTO.TabIndex = 5
        Me.DTP_FECHA_NACIMIENTO.Value = New Date(1900, 1, 1, 0, 0, 0, 0)
        '
        'TXT_NOMBRE
        '
        Me.TXT_NOMBRE.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TXT_NOMBRE.Location = New System.Drawing.Point(22, 177)
        Me.TXT_NOMBRE.MaxLength = 50
        Me.TXT_NOMBRE.Name = "TXT_NOMBRE"
        Me.TXT_NOMBRE.Size = New System.Drawing.Size(182, 20)
        Me.TXT_NOMBRE.TabIndex = 2
        '
        'TXT_APELLIDOS
        '
        Me.TXT_APELLIDOS.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TXT_APELLIDOS.Location = New System.Drawing.Point(215, 177)
        Me.TXT_APELLIDOS.MaxLength = 50
        Me.TXT_APELLIDOS.Name = "TXT_APELLIDOS"
        Me.TXT_APELLIDOS.Size = New System.Drawing.Size(323, 20)
        Me.TXT_APELLIDOS.TabIndex = 3
        '
        'TXT_DNI
        '
        Me.TXT_DNI.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TXT_DNI.Location = New System.Drawing.Point(153, 135)
        Me.TXT_DNI.MaxLength = 15
        Me.TXT_DNI.Name = "TXT_DNI"
        Me.TXT_DNI.Size = New System.Drawing.Size(109, 20)
        Me.TXT_DNI.TabIndex = 1
        '
        'TXT_OBSERVACIONES
        '
        Me.TXT_OBSERVACIONES.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TXT_OBSERVACIONES.Location = New System.Drawing.Point(21, 396)
        Me.TXT_OBSERVACIONES.MaxLength = 0
        Me.TXT_OBSERVACIONES.Multiline = True
        Me.TXT_OBSERVACIONES.Name = "TXT_OBSERVACIONES"
        Me.TXT_OBSERVACIONES.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.TXT_OBSERVACIONES.Size = New System.Drawing.Size(517, 83)
        Me.TXT_OBSERVACIONES.TabIndex = 13
        '
        'CMB_SEXO
        '
        Me.CMB_SEXO.FormattingEnabled = True
        Me.CMB_SEXO.Items.AddRange(New Object() {"M", "H"})
        Me.CMB_SEXO.Location = New System.Drawing.Point(66, 208)
        Me.CMB_SEXO.Name = "CMB_SEXO"
        Me.CMB_SEXO.Size = New System.Drawing.Size(106, 21)
        Me.CMB_SEXO.TabIndex = 4
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label1.Location = New System.Drawing.Point(18, 116)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(122, 16)
        Me.Label1.TabIndex = 398
        Me.Label1.Text = "Código de cliente"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label2.Location = New System.Drawing.Point(150, 116)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(104, 16)
        Me.Label2.TabIndex = 399
        Me.Label2.Text = "DNI del cliente"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label3.Location = New System.Drawing.Point(20, 158)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(57, 16)
        Me.Label3.TabIndex = 400
        Me.Label3.Text = "Nombre"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label4.Location = New System.Drawing.Point(212, 158)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(65, 16)
        Me.Label4.TabIndex = 401
        Me.Label4.Text = "Apellidos"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label5.Location = New System.Drawing.Point(185, 212)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(145, 16)
        Me.Label5.TabIndex = 402
        Me.Label5.Text = "Fecha de nacimiento"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label6.Location = New System.Drawing.Point(19, 212)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(40, 16)
        Me.Label6.TabIndex = 403
        Me.Label6.Text = "Sexo"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label13.Location = New System.Drawing.Point(286, 327)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(129, 16)
        Me.Label13.TabIndex = 543
        Me.Label13.Text = "Correo electrónico"
        '
        'TXT_EMAIL
        '
        Me.TXT_EMAIL.BackColor = System.Drawing.SystemColors.Window
        Me.TXT_EMAIL.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TXT_EMAIL.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_EMAIL.Location = New System.Drawing.Point(289, 346)
        Me.TXT_EMAIL.MaxLength = 100
        Me.TXT_EMAIL.Name = "TXT_EMAIL"
        Me.TXT_EMAIL.Size = New System.Drawing.Size(249, 20)
        Me.TXT_EMAIL.TabIndex = 12
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label7.Location = New System.Drawing.Point(150, 327)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(103, 16)
        Me.Label7.TabIndex = 541
        Me.Label7.Text = "Teléfono movil"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label8.Location = New System.Drawing.Point(23, 327)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(65, 16)
        Me.Label8.TabIndex = 540
        Me.Label8.Text = "Teléfono"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label11.Location = New System.Drawing.Point(286, 285)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(70, 16)
        Me.Label11.TabIndex = 539
        Me.Label11.Text = "Población"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label10.Location = New System.Drawing.Point(129, 286)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(67, 16)
        Me.Label10.TabIndex = 538
        Me.Label10.Text = "Provincia"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label9.Location = New System.Drawing.Point(23, 286)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(97, 16)
        Me.Label9.TabIndex = 537
        Me.Label9.Text = "Código postal"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label12.Location = New System.Drawing.Point(20, 244)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(395, 16)
        Me.Label12.TabIndex = 536
        Me.Label12.Text = "Introduzca la dirección del cliente: (ej. c/Pintor 23, 3º 2ª)"
        '
        'CMB_POBLACION
        '
        Me.CMB_POBLACION.FormattingEnabled = True
        Me.CMB_POBLACION.Location = New System.Drawing.Point(289, 303)
        Me.CMB_POBLACION.Name = "CMB_POBLACION"
        Me.CMB_POBLACION.Size = New System.Drawing.Size(249, 21)
        Me.CMB_POBLACION.TabIndex = 9
        '
        'CMB_PROVINCIA
        '
        Me.CMB_PROVINCIA.FormattingEnabled = True
        Me.CMB_PROVINCIA.Location = New System.Drawing.Point(132, 303)
        Me.CMB_PROVINCIA.Name = "CMB_PROVINCIA"
        Me.CMB_PROVINCIA.Size = New System.Drawing.Size(145, 21)
        Me.CMB_PROVINCIA.TabIndex = 8
        '
        'TXT_SMS
        '
        Me.TXT_SMS.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TXT_SMS.Location = New System.Drawing.Point(153, 346)
        Me.TXT_SMS.Mask = "000-000-000"
        Me.TXT_SMS.Name = "TXT_SMS"
        Me.TXT_SMS.Size = New System.Drawing.Size(115, 20)
        Me.TXT_SMS.TabIndex = 11
        Me.TXT_SMS.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'TXT_TELEFONO
        '
        Me.TXT_TELEFONO.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TXT_TELEFONO.Location = New System.Drawing.Point(23, 346)
        Me.TXT_TELEFONO.Mask = "000-000-000"
        Me.TXT_TELEFONO.Name = "TXT_TELEFONO"
        Me.TXT_TELEFONO.Size = New System.Drawing.Size(115, 20)
        Me.TXT_TELEFONO.TabIndex = 10
        Me.TXT_TELEFONO.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'TXT_CODIGO_POSTAL
        '
        Me.TXT_CODIGO_POSTAL.BackColor = System.Drawing.SystemColors.Window
        Me.TXT_CODIGO_POSTAL.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TXT_CODIGO_POSTAL.Location = New System.Drawing.Point(23, 303)
        Me.TXT_CODIGO_POSTAL.MaxLength = 5
        Me.TXT_CODIGO_POSTAL.Name = "TXT_CODIGO_POSTAL"
        Me.TXT_CODIGO_POSTAL.Size = New System.Drawing.Size(97, 20)
        Me.TXT_CODIGO_POSTAL.TabIndex = 7
        '
        'TXT_DOMICILIO
        '
        Me.TXT_DOMICILIO.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TXT_DOMICILIO.Location = New System.Drawing.Point(22, 263)
        Me.TXT_DOMICILIO.MaxLength = 255
        Me.TXT_DOMICILIO.Name = "TXT_DOMICILIO"
        Me.TXT_DOMICILIO.Size = New System.Drawing.Size(516, 20)
        Me.TXT_DOMICILIO.TabIndex = 6
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label14.Location = New System.Drawing.Point(20, 377)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(104, 16)
        Me.Label14.TabIndex = 544
        Me.Label14.Text = "Observaciones"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label15.Location = New System.Drawing.Point(295, 149)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(235, 16)
        Me.Label15.TabIndex = 545
        Me.Label15.Text = "(Es necesario tener créditos SMS)"
        '
        'TextBox2
        '
        Me.TextBox2.BackColor = System.Drawing.Color.PowderBlue
        Me.TextBox2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox2.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox2.ForeColor = System.Drawing.Color.DarkGreen
        Me.TextBox2.Location = New System.Drawing.Point(21, 54)
        Me.TextBox2.Multiline = True
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(857, 33)
        Me.TextBox2.TabIndex = 546
        Me.TextBox2.TabStop = False
        Me.TextBox2.Text = "Introduzca los datos del cliente, Presione sobre guardar para guardar los cambios" & _
    ", eliminar para eliminar el cliente y salir para salir de la pantalla"
        '
        'TST_BOTONERA
        '
        Me.TST_BOTONERA.BackgroundImage = My.Resources.Iconos.button
        Me.TST_BOTONERA.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.TST_BOTONERA.CanOverflow = False
        Me.TST_BOTONERA.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.TST_BOTONERA.ImageScalingSize = New System.Drawing.Size(36, 36)
        Me.TST_BOTONERA.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CMD_SALIR, Me.ToolStripSeparator1, Me.CMD_GUARDAR, Me.ToolStripSeparator2, Me.CMD_ELIMINAR, Me.ToolStripSeparator3, Me.ToolStripLabel4})
        Me.TST_BOTONERA.Location = New System.Drawing.Point(0, 0)
        Me.TST_BOTONERA.MaximumSize = New System.Drawing.Size(1024, 46)
        Me.TST_BOTONERA.Name = "TST_BOTONERA"
        Me.TST_BOTONERA.Size = New System.Drawing.Size(896, 43)
        Me.TST_BOTONERA.TabIndex = 14
        '
        'CMD_SALIR
        '
        Me.CMD_SALIR.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.CMD_SALIR.Image = My.Resources.Iconos._37_Salir
        Me.CMD_SALIR.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.CMD_SALIR.Name = "CMD_SALIR"
        Me.CMD_SALIR.Size = New System.Drawing.Size(69, 40)
        Me.CMD_SALIR.Text = "Salir"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 43)
        '
        'CMD_GUARDAR
        '
        Me.CMD_GUARDAR.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.CMD_GUARDAR.Image = My.Resources.Iconos._13_Guardar
        Me.CMD_GUARDAR.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.CMD_GUARDAR.Name = "CMD_GUARDAR"
        Me.CMD_GUARDAR.Size = New System.Drawing.Size(89, 40)
        Me.CMD_GUARDAR.Text = "Guardar"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 43)
        '
        'CMD_ELIMINAR
        '
        Me.CMD_ELIMINAR.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.CMD_ELIMINAR.Image = My.Resources.Iconos._12_Eliminar
        Me.CMD_ELIMINAR.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.CMD_ELIMINAR.Name = "CMD_ELIMINAR"
        Me.CMD_ELIMINAR.Size = New System.Drawing.Size(90, 40)
        Me.CMD_ELIMINAR.Text = "Eliminar"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 43)
        '
        'ToolStripLabel4
        '
        Me.ToolStripLabel4.Name = "ToolStripLabel4"
        Me.ToolStripLabel4.Size = New System.Drawing.Size(161, 40)
        Me.ToolStripLabel4.Text = "Utilice las opciones del menu"
        '
        'CMD_FICHA_PERSONALIZADA
        '
        Me.CMD_FICHA_PERSONALIZADA.BackgroundImage = CType(resources.GetObject("CMD_FICHA_PERSONALIZADA.BackgroundImage"), System.Drawing.Image)
        Me.CMD_FICHA_PERSONALIZADA.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CMD_FICHA_PERSONALIZADA.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CMD_FICHA_PERSONALIZADA.FlatAppearance.BorderColor = System.Drawing.Color.SteelBlue
        Me.CMD_FICHA_PERSONALIZADA.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.CMD_FICHA_PERSONALIZADA.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CMD_FICHA_PERSONALIZADA.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CMD_FICHA_PERSONALIZADA.Location = New System.Drawing.Point(354, 82)
        Me.CMD_FICHA_PERSONALIZADA.Name = "CMD_FICHA_PERSONALIZADA"
        Me.CMD_FICHA_PERSONALIZADA.Size = New System.Drawing.Size(176, 34)
        Me.CMD_FICHA_PERSONALIZADA.TabIndex = 553
        Me.CMD_FICHA_PERSONALIZADA.TabStop = False
        Me.CMD_FICHA_PERSONALIZADA.Text = "Crear ficha personalizada"
        Me.CMD_FICHA_PERSONALIZADA.UseVisualStyleBackColor = True
        '
        'TAB_FICHAS
        '
        Me.TAB_FICHAS.Controls.Add(Me.TP_COLOR)
        Me.TAB_FICHAS.Controls.Add(Me.TP_EXPLORACION)
        Me.TAB_FICHAS.Controls.Add(Me.TP_MEDIDAS)
        Me.TAB_FICHAS.Controls.Add(Me.TP_PIEL)
        Me.TAB_FICHAS.Controls.Add(Me.TabPage4)
        Me.TAB_FICHAS.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TAB_FICHAS.Location = New System.Drawing.Point(546, 82)
        Me.TAB_FICHAS.Name = "TAB_FICHAS"
        Me.TAB_FICHAS.SelectedIndex = 0
        Me.TAB_FICHAS.Size = New System.Drawing.Size(338, 404)
        Me.TAB_FICHAS.TabIndex = 550
        Me.TAB_FICHAS.TabStop = False
        '
        'TP_COLOR
        '
        Me.TP_COLOR.Controls.Add(Me.CMD_CITA)
        Me.TP_COLOR.Controls.Add(Me.CBO_TIEMPO)
        Me.TP_COLOR.Controls.Add(Me.CMD_COLOR)
        Me.TP_COLOR.Controls.Add(Me.GRID_COLOR)
        Me.TP_COLOR.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TP_COLOR.ForeColor = System.Drawing.Color.SteelBlue
        Me.TP_COLOR.Location = New System.Drawing.Point(4, 25)
        Me.TP_COLOR.Name = "TP_COLOR"
        Me.TP_COLOR.Padding = New System.Windows.Forms.Padding(3)
        Me.TP_COLOR.Size = New System.Drawing.Size(330, 375)
        Me.TP_COLOR.TabIndex = 0
        Me.TP_COLOR.Text = "Color"
        Me.TP_COLOR.UseVisualStyleBackColor = True
        '
        'CMD_COLOR
        '
        Me.CMD_COLOR.BackgroundImage = CType(resources.GetObject("CMD_COLOR.BackgroundImage"), System.Drawing.Image)
        Me.CMD_COLOR.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CMD_COLOR.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CMD_COLOR.FlatAppearance.BorderColor = System.Drawing.Color.SteelBlue
        Me.CMD_COLOR.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.CMD_COLOR.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CMD_COLOR.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CMD_COLOR.Location = New System.Drawing.Point(7, 5)
        Me.CMD_COLOR.Name = "CMD_COLOR"
        Me.CMD_COLOR.Size = New System.Drawing.Size(136, 34)
        Me.CMD_COLOR.TabIndex = 552
        Me.CMD_COLOR.TabStop = False
        Me.CMD_COLOR.Text = "Nueva ficha de color"
        Me.CMD_COLOR.UseVisualStyleBackColor = True
        '
        'GRID_COLOR
        '
        Me.GRID_COLOR.AllowUserToAddRows = False
        Me.GRID_COLOR.AllowUserToDeleteRows = False
        Me.GRID_COLOR.AllowUserToResizeColumns = False
        Me.GRID_COLOR.AllowUserToResizeRows = False
        Me.GRID_COLOR.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GRID_COLOR.Location = New System.Drawing.Point(4, 45)
        Me.GRID_COLOR.Name = "GRID_COLOR"
        Me.GRID_COLOR.ReadOnly = True
        Me.GRID_COLOR.RowHeadersVisible = False
        Me.GRID_COLOR.Size = New System.Drawing.Size(323, 325)
        Me.GRID_COLOR.TabIndex = 551
        '
        'TP_EXPLORACION
        '
        Me.TP_EXPLORACION.Controls.Add(Me.CMD_EXPLORACION)
        Me.TP_EXPLORACION.Controls.Add(Me.GRID_EXPLORACION)
        Me.TP_EXPLORACION.ForeColor = System.Drawing.Color.SteelBlue
        Me.TP_EXPLORACION.Location = New System.Drawing.Point(4, 25)
        Me.TP_EXPLORACION.Name = "TP_EXPLORACION"
        Me.TP_EXPLORACION.Padding = New System.Windows.Forms.Padding(3)
        Me.TP_EXPLORACION.Size = New System.Drawing.Size(330, 375)
        Me.TP_EXPLORACION.TabIndex = 1
        Me.TP_EXPLORACION.Text = "Exploracion"
        Me.TP_EXPLORACION.UseVisualStyleBackColor = True
        '
        'CMD_EXPLORACION
        '
        Me.CMD_EXPLORACION.BackgroundImage = My.Resources.Iconos.button
        Me.CMD_EXPLORACION.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CMD_EXPLORACION.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CMD_EXPLORACION.FlatAppearance.BorderColor = System.Drawing.Color.SteelBlue
        Me.CMD_EXPLORACION.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.CMD_EXPLORACION.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CMD_EXPLORACION.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CMD_EXPLORACION.Location = New System.Drawing.Point(7, 5)
        Me.CMD_EXPLORACION.Name = "CMD_EXPLORACION"
        Me.CMD_EXPLORACION.Size = New System.Drawing.Size(254, 34)
        Me.CMD_EXPLORACION.TabIndex = 554
        Me.CMD_EXPLORACION.TabStop = False
        Me.CMD_EXPLORACION.Text = "Nueva ficha de exploración fisiológica"
        Me.CMD_EXPLORACION.UseVisualStyleBackColor = True
        '
        'GRID_EXPLORACION
        '
        Me.GRID_EXPLORACION.AllowUserToAddRows = False
        Me.GRID_EXPLORACION.AllowUserToDeleteRows = False
        Me.GRID_EXPLORACION.AllowUserToResizeColumns = False
        Me.GRID_EXPLORACION.AllowUserToResizeRows = False
        Me.GRID_EXPLORACION.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GRID_EXPLORACION.Location = New System.Drawing.Point(4, 45)
        Me.GRID_EXPLORACION.Name = "GRID_EXPLORACION"
        Me.GRID_EXPLORACION.ReadOnly = True
        Me.GRID_EXPLORACION.RowHeadersVisible = False
        Me.GRID_EXPLORACION.Size = New System.Drawing.Size(323, 325)
        Me.GRID_EXPLORACION.TabIndex = 553
        '
        'TP_MEDIDAS
        '
        Me.TP_MEDIDAS.Controls.Add(Me.CMD_MEDIDAS)
        Me.TP_MEDIDAS.Controls.Add(Me.GRID_MEDIDAS)
        Me.TP_MEDIDAS.ForeColor = System.Drawing.Color.SteelBlue
        Me.TP_MEDIDAS.Location = New System.Drawing.Point(4, 25)
        Me.TP_MEDIDAS.Name = "TP_MEDIDAS"
        Me.TP_MEDIDAS.Padding = New System.Windows.Forms.Padding(3)
        Me.TP_MEDIDAS.Size = New System.Drawing.Size(330, 375)
        Me.TP_MEDIDAS.TabIndex = 2
        Me.TP_MEDIDAS.Text = "Medidas"
        Me.TP_MEDIDAS.UseVisualStyleBackColor = True
        '
        'CMD_MEDIDAS
        '
        Me.CMD_MEDIDAS.BackgroundImage = My.Resources.Iconos.button
        Me.CMD_MEDIDAS.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CMD_MEDIDAS.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CMD_MEDIDAS.FlatAppearance.BorderColor = System.Drawing.Color.SteelBlue
        Me.CMD_MEDIDAS.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.CMD_MEDIDAS.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CMD_MEDIDAS.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CMD_MEDIDAS.Location = New System.Drawing.Point(7, 5)
        Me.CMD_MEDIDAS.Name = "CMD_MEDIDAS"
        Me.CMD_MEDIDAS.Size = New System.Drawing.Size(184, 34)
        Me.CMD_MEDIDAS.TabIndex = 556
        Me.CMD_MEDIDAS.TabStop = False
        Me.CMD_MEDIDAS.Text = "Nueva ficha de medidas"
        Me.CMD_MEDIDAS.UseVisualStyleBackColor = True
        '
        'GRID_MEDIDAS
        '
        Me.GRID_MEDIDAS.AllowUserToAddRows = False
        Me.GRID_MEDIDAS.AllowUserToDeleteRows = False
        Me.GRID_MEDIDAS.AllowUserToResizeColumns = False
        Me.GRID_MEDIDAS.AllowUserToResizeRows = False
        Me.GRID_MEDIDAS.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GRID_MEDIDAS.Location = New System.Drawing.Point(4, 45)
        Me.GRID_MEDIDAS.Name = "GRID_MEDIDAS"
        Me.GRID_MEDIDAS.ReadOnly = True
        Me.GRID_MEDIDAS.RowHeadersVisible = False
        Me.GRID_MEDIDAS.Size = New System.Drawing.Size(323, 325)
        Me.GRID_MEDIDAS.TabIndex = 555
        '
        'TP_PIEL
        '
        Me.TP_PIEL.Controls.Add(Me.CMD_PIEL)
        Me.TP_PIEL.Controls.Add(Me.GRID_PIEL)
        Me.TP_PIEL.ForeColor = System.Drawing.Color.SteelBlue
        Me.TP_PIEL.Location = New System.Drawing.Point(4, 25)
        Me.TP_PIEL.Name = "TP_PIEL"
        Me.TP_PIEL.Padding = New System.Windows.Forms.Padding(3)
        Me.TP_PIEL.Size = New System.Drawing.Size(330, 375)
        Me.TP_PIEL.TabIndex = 3
        Me.TP_PIEL.Text = "Piel"
        Me.TP_PIEL.UseVisualStyleBackColor = True
        '
        'CMD_PIEL
        '
        Me.CMD_PIEL.BackgroundImage = My.Resources.Iconos.button
        Me.CMD_PIEL.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CMD_PIEL.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CMD_PIEL.FlatAppearance.BorderColor = System.Drawing.Color.SteelBlue
        Me.CMD_PIEL.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.CMD_PIEL.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CMD_PIEL.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CMD_PIEL.Location = New System.Drawing.Point(7, 5)
        Me.CMD_PIEL.Name = "CMD_PIEL"
        Me.CMD_PIEL.Size = New System.Drawing.Size(234, 34)
        Me.CMD_PIEL.TabIndex = 556
        Me.CMD_PIEL.TabStop = False
        Me.CMD_PIEL.Text = "Nueva ficha de diagnóstico de piel"
        Me.CMD_PIEL.UseVisualStyleBackColor = True
        '
        'GRID_PIEL
        '
        Me.GRID_PIEL.AllowUserToAddRows = False
        Me.GRID_PIEL.AllowUserToDeleteRows = False
        Me.GRID_PIEL.AllowUserToResizeColumns = False
        Me.GRID_PIEL.AllowUserToResizeRows = False
        Me.GRID_PIEL.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GRID_PIEL.Location = New System.Drawing.Point(4, 45)
        Me.GRID_PIEL.Name = "GRID_PIEL"
        Me.GRID_PIEL.ReadOnly = True
        Me.GRID_PIEL.RowHeadersVisible = False
        Me.GRID_PIEL.Size = New System.Drawing.Size(323, 325)
        Me.GRID_PIEL.TabIndex = 555
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.CMD_LASER)
        Me.TabPage4.Controls.Add(Me.GRID_LASER)
        Me.TabPage4.ForeColor = System.Drawing.Color.SteelBlue
        Me.TabPage4.Location = New System.Drawing.Point(4, 25)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(330, 375)
        Me.TabPage4.TabIndex = 4
        Me.TabPage4.Text = "Laser"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'CMD_LASER
        '
        Me.CMD_LASER.BackgroundImage = My.Resources.Iconos.button
        Me.CMD_LASER.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CMD_LASER.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CMD_LASER.FlatAppearance.BorderColor = System.Drawing.Color.SteelBlue
        Me.CMD_LASER.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.CMD_LASER.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CMD_LASER.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CMD_LASER.Location = New System.Drawing.Point(7, 5)
        Me.CMD_LASER.Name = "CMD_LASER"
        Me.CMD_LASER.Size = New System.Drawing.Size(152, 34)
        Me.CMD_LASER.TabIndex = 556
        Me.CMD_LASER.TabStop = False
        Me.CMD_LASER.Text = "Nueva ficha de laser"
        Me.CMD_LASER.UseVisualStyleBackColor = True
        '
        'GRID_LASER
        '
        Me.GRID_LASER.AllowUserToAddRows = False
        Me.GRID_LASER.AllowUserToDeleteRows = False
        Me.GRID_LASER.AllowUserToResizeColumns = False
        Me.GRID_LASER.AllowUserToResizeRows = False
        Me.GRID_LASER.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GRID_LASER.Location = New System.Drawing.Point(4, 45)
        Me.GRID_LASER.Name = "GRID_LASER"
        Me.GRID_LASER.ReadOnly = True
        Me.GRID_LASER.RowHeadersVisible = False
        Me.GRID_LASER.Size = New System.Drawing.Size(323, 325)
        Me.GRID_LASER.TabIndex = 555
        '
        'CMD_CITA
        '
        Me.CMD_CITA.BackgroundImage = CType(resources.GetObject("CMD_CITA.BackgroundImage"), System.Drawing.Image)
        Me.CMD_CITA.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CMD_CITA.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CMD_CITA.FlatAppearance.BorderColor = System.Drawing.Color.SteelBlue
        Me.CMD_CITA.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.CMD_CITA.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CMD_CITA.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CMD_CITA.Location = New System.Drawing.Point(249, 6)
        Me.CMD_CITA.Name = "CMD_CITA"
        Me.CMD_CITA.Size = New System.Drawing.Size(75, 34)
        Me.CMD_CITA.TabIndex = 556
        Me.CMD_CITA.TabStop = False
        Me.CMD_CITA.Text = "Crear cita"
        Me.CMD_CITA.UseVisualStyleBackColor = True
        '
        'CBO_TIEMPO
        '
        Me.CBO_TIEMPO.FormattingEnabled = True
        Me.CBO_TIEMPO.Items.AddRange(New Object() {"", "3 meses", "6 meses", "1 año"})
        Me.CBO_TIEMPO.Location = New System.Drawing.Point(149, 7)
        Me.CBO_TIEMPO.Name = "CBO_TIEMPO"
        Me.CBO_TIEMPO.Size = New System.Drawing.Size(94, 22)
        Me.CBO_TIEMPO.TabIndex = 555
        '
        'FRM_CLIENTES_DETALLE
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.PowderBlue
        Me.ClientSize = New System.Drawing.Size(896, 500)
        Me.ControlBox = False
        Me.Controls.Add(Me.CMD_FICHA_PERSONALIZADA)
        Me.Controls.Add(Me.TAB_FICHAS)
        Me.Controls.Add(Me.TextBox2)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.TXT_EMAIL)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.CMB_POBLACION)
        Me.Controls.Add(Me.CMB_PROVINCIA)
        Me.Controls.Add(Me.TXT_SMS)
        Me.Controls.Add(Me.TXT_TELEFONO)
        Me.Controls.Add(Me.TXT_CODIGO_POSTAL)
        Me.Controls.Add(Me.TXT_DOMICILIO)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.CHK_ENVIAR)
        Me.Controls.Add(Me.TXT_CODIGO)
        Me.Controls.Add(Me.DTP_FECHA_NACIMIENTO)
        Me.Controls.Add(Me.TXT_NOMBRE)
        Me.Controls.Add(Me.TXT_APELLIDOS)
        Me.Controls.Add(Me.TXT_DNI)
        Me.Controls.Add(Me.TXT_OBSERVACIONES)
        Me.Controls.Add(Me.CMB_SEXO)
        Me.Controls.Add(Me.TST_BOTONERA)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "FRM_CLIENTES_DETALLE"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Añadir o modificar Cliente"
        Me.TST_BOTONERA.ResumeLayout(False)
        Me.TST_BOTONERA.PerformLayout()
        Me.TAB_FICHAS.ResumeLayout(False)
        Me.TP_COLOR.ResumeLayout(False)
        CType(Me.GRID_COLOR, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TP_EXPLORACION.ResumeLayout(False)
        CType(Me.GRID_EXPLORACION, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TP_MEDIDAS.ResumeLayout(False)
        CType(Me.GRID_MEDIDAS, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TP_PIEL.ResumeLayout(False)
        CType(Me.GRID_PIEL, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage4.ResumeLayout(False)
        CType(Me.GRID_LASER, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TST_BOTONERA As System.Windows.Forms.ToolStrip
    Friend WithEvents CMD_SALIR As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CMD_GUARDAR As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CMD_ELIMINAR As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripLabel4 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents CHK_ENVIAR As System.Windows.Forms.CheckBox
    Friend WithEvents TXT_CODIGO As System.Windows.Forms.TextBox
    Friend WithEvents DTP_FECHA_NACIMIENTO As System.Windows.Forms.DateTimePicker
    Friend WithEvents TXT_NOMBRE As System.Windows.Forms.TextBox
    Friend WithEvents TXT_APELLIDOS As System.Windows.Forms.TextBox
    Friend WithEvents TXT_DNI As System.Windows.Forms.TextBox
    Friend WithEvents TXT_OBSERVACIONES As System.Windows.Forms.TextBox
    Friend WithEvents CMB_SEXO As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents TXT_EMAIL As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents CMB_POBLACION As System.Windows.Forms.ComboBox
    Friend WithEvents CMB_PROVINCIA As System.Windows.Forms.ComboBox
    Friend WithEvents TXT_SMS As System.Windows.Forms.MaskedTextBox
    Friend WithEvents TXT_TELEFONO As System.Windows.Forms.MaskedTextBox
    Friend WithEvents TXT_CODIGO_POSTAL As System.Windows.Forms.TextBox
    Friend WithEvents TXT_DOMICILIO As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TAB_FICHAS As TabControl
    Friend WithEvents TP_COLOR As System.Windows.Forms.TabPage
    Friend WithEvents CMD_COLOR As System.Windows.Forms.Button
    Friend WithEvents GRID_COLOR As System.Windows.Forms.DataGridView
    Friend WithEvents TP_EXPLORACION As System.Windows.Forms.TabPage
    Friend WithEvents TP_MEDIDAS As System.Windows.Forms.TabPage
    Friend WithEvents TP_PIEL As System.Windows.Forms.TabPage
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents CMD_EXPLORACION As System.Windows.Forms.Button
    Friend WithEvents GRID_EXPLORACION As System.Windows.Forms.DataGridView
    Friend WithEvents CMD_MEDIDAS As System.Windows.Forms.Button
    Friend WithEvents GRID_MEDIDAS As System.Windows.Forms.DataGridView
    Friend WithEvents CMD_PIEL As System.Windows.Forms.Button
    Friend WithEvents GRID_PIEL As System.Windows.Forms.DataGridView
    Friend WithEvents CMD_LASER As System.Windows.Forms.Button
    Friend WithEvents GRID_LASER As System.Windows.Forms.DataGridView
    Friend WithEvents CMD_FICHA_PERSONALIZADA As System.Windows.Forms.Button
    Friend WithEvents CMD_CITA As System.Windows.Forms.Button
    Friend WithEvents CBO_TIEMPO As System.Windows.Forms.ComboBox

End Class
