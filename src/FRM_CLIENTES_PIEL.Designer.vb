<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FRM_CLIENTES_PIEL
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
        Me.TextBox2 = New System.Windows.Forms.TextBox
        Me.TST_BOTONERA = New System.Windows.Forms.ToolStrip
        Me.CMD_SALIR = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.CMD_GUARDAR = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.CMD_ELIMINAR = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripLabel4 = New System.Windows.Forms.ToolStripLabel
        Me.TXT_ANOTACIONES = New System.Windows.Forms.TextBox
        Me.CMB_PROBLEMAS = New System.Windows.Forms.ComboBox
        Me.LBL_PROBLEMAS = New System.Windows.Forms.Label
        Me.CMB_TACTO_GROSOR = New System.Windows.Forms.ComboBox
        Me.LBL_TACTOYGROSOR = New System.Windows.Forms.Label
        Me.CMB_TASA_HIDRATACION = New System.Windows.Forms.ComboBox
        Me.LBL_TASA_HIDRATACION = New System.Windows.Forms.Label
        Me.CMB_TASA_LIPIDICA = New System.Windows.Forms.ComboBox
        Me.LBL_TASA_LIPIDICA = New System.Windows.Forms.Label
        Me.CMB_DIAGNOSTICO2 = New System.Windows.Forms.ComboBox
        Me.LBL_DIAGNOSTICO2 = New System.Windows.Forms.Label
        Me.CMB_DIAGNOSTICO = New System.Windows.Forms.ComboBox
        Me.LBL_DIAGNOSTICO = New System.Windows.Forms.Label
        Me.DTP_FECHA = New System.Windows.Forms.DateTimePicker
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.TST_BOTONERA.SuspendLayout()
        Me.SuspendLayout()
        '
        'TextBox2
        '
        Me.TextBox2.BackColor = System.Drawing.Color.PowderBlue
        Me.TextBox2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox2.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox2.ForeColor = System.Drawing.Color.DarkGreen
        Me.TextBox2.Location = New System.Drawing.Point(12, 60)
        Me.TextBox2.Multiline = True
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(470, 32)
        Me.TextBox2.TabIndex = 549
        Me.TextBox2.TabStop = False
        Me.TextBox2.Text = "Anote los datos de la piel de su cliente. Especifique la fecha, escoja entre las o" & _
            "pciones y finalmente rellene las antaciones."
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
        Me.TST_BOTONERA.Size = New System.Drawing.Size(494, 43)
        Me.TST_BOTONERA.TabIndex = 548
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
        'TXT_ANOTACIONES
        '
        Me.TXT_ANOTACIONES.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TXT_ANOTACIONES.Location = New System.Drawing.Point(12, 338)
        Me.TXT_ANOTACIONES.Multiline = True
        Me.TXT_ANOTACIONES.Name = "TXT_ANOTACIONES"
        Me.TXT_ANOTACIONES.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TXT_ANOTACIONES.Size = New System.Drawing.Size(470, 140)
        Me.TXT_ANOTACIONES.TabIndex = 7
        '
        'CMB_PROBLEMAS
        '
        Me.CMB_PROBLEMAS.BackColor = System.Drawing.SystemColors.Window
        Me.CMB_PROBLEMAS.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CMB_PROBLEMAS.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CMB_PROBLEMAS.FormattingEnabled = True
        Me.CMB_PROBLEMAS.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CMB_PROBLEMAS.Location = New System.Drawing.Point(131, 286)
        Me.CMB_PROBLEMAS.Name = "CMB_PROBLEMAS"
        Me.CMB_PROBLEMAS.Size = New System.Drawing.Size(282, 21)
        Me.CMB_PROBLEMAS.TabIndex = 6
        '
        'LBL_PROBLEMAS
        '
        Me.LBL_PROBLEMAS.AutoSize = True
        Me.LBL_PROBLEMAS.BackColor = System.Drawing.Color.Transparent
        Me.LBL_PROBLEMAS.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBL_PROBLEMAS.ForeColor = System.Drawing.Color.SteelBlue
        Me.LBL_PROBLEMAS.Location = New System.Drawing.Point(9, 286)
        Me.LBL_PROBLEMAS.Margin = New System.Windows.Forms.Padding(3)
        Me.LBL_PROBLEMAS.Name = "LBL_PROBLEMAS"
        Me.LBL_PROBLEMAS.Size = New System.Drawing.Size(74, 16)
        Me.LBL_PROBLEMAS.TabIndex = 205
        Me.LBL_PROBLEMAS.Tag = "5"
        Me.LBL_PROBLEMAS.Text = "Problemas"
        '
        'CMB_TACTO_GROSOR
        '
        Me.CMB_TACTO_GROSOR.BackColor = System.Drawing.SystemColors.Window
        Me.CMB_TACTO_GROSOR.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CMB_TACTO_GROSOR.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CMB_TACTO_GROSOR.FormattingEnabled = True
        Me.CMB_TACTO_GROSOR.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CMB_TACTO_GROSOR.Location = New System.Drawing.Point(131, 259)
        Me.CMB_TACTO_GROSOR.Name = "CMB_TACTO_GROSOR"
        Me.CMB_TACTO_GROSOR.Size = New System.Drawing.Size(282, 21)
        Me.CMB_TACTO_GROSOR.TabIndex = 5
        '
        'LBL_TACTOYGROSOR
        '
        Me.LBL_TACTOYGROSOR.AutoSize = True
        Me.LBL_TACTOYGROSOR.BackColor = System.Drawing.Color.Transparent
        Me.LBL_TACTOYGROSOR.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBL_TACTOYGROSOR.ForeColor = System.Drawing.Color.SteelBlue
        Me.LBL_TACTOYGROSOR.Location = New System.Drawing.Point(9, 258)
        Me.LBL_TACTOYGROSOR.Margin = New System.Windows.Forms.Padding(3)
        Me.LBL_TACTOYGROSOR.Name = "LBL_TACTOYGROSOR"
        Me.LBL_TACTOYGROSOR.Size = New System.Drawing.Size(106, 16)
        Me.LBL_TACTOYGROSOR.TabIndex = 205
        Me.LBL_TACTOYGROSOR.Tag = "5"
        Me.LBL_TACTOYGROSOR.Text = "Tacto y grosor"
        '
        'CMB_TASA_HIDRATACION
        '
        Me.CMB_TASA_HIDRATACION.BackColor = System.Drawing.SystemColors.Window
        Me.CMB_TASA_HIDRATACION.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CMB_TASA_HIDRATACION.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CMB_TASA_HIDRATACION.FormattingEnabled = True
        Me.CMB_TASA_HIDRATACION.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CMB_TASA_HIDRATACION.Location = New System.Drawing.Point(131, 232)
        Me.CMB_TASA_HIDRATACION.Name = "CMB_TASA_HIDRATACION"
        Me.CMB_TASA_HIDRATACION.Size = New System.Drawing.Size(282, 21)
        Me.CMB_TASA_HIDRATACION.TabIndex = 4
        '
        'LBL_TASA_HIDRATACION
        '
        Me.LBL_TASA_HIDRATACION.AutoSize = True
        Me.LBL_TASA_HIDRATACION.BackColor = System.Drawing.Color.Transparent
        Me.LBL_TASA_HIDRATACION.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBL_TASA_HIDRATACION.ForeColor = System.Drawing.Color.SteelBlue
        Me.LBL_TASA_HIDRATACION.Location = New System.Drawing.Point(9, 232)
        Me.LBL_TASA_HIDRATACION.Margin = New System.Windows.Forms.Padding(3)
        Me.LBL_TASA_HIDRATACION.Name = "LBL_TASA_HIDRATACION"
        Me.LBL_TASA_HIDRATACION.Size = New System.Drawing.Size(119, 16)
        Me.LBL_TASA_HIDRATACION.TabIndex = 205
        Me.LBL_TASA_HIDRATACION.Tag = "5"
        Me.LBL_TASA_HIDRATACION.Text = "Tasa Hidratación"
        '
        'CMB_TASA_LIPIDICA
        '
        Me.CMB_TASA_LIPIDICA.BackColor = System.Drawing.SystemColors.Window
        Me.CMB_TASA_LIPIDICA.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CMB_TASA_LIPIDICA.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CMB_TASA_LIPIDICA.FormattingEnabled = True
        Me.CMB_TASA_LIPIDICA.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CMB_TASA_LIPIDICA.Location = New System.Drawing.Point(131, 205)
        Me.CMB_TASA_LIPIDICA.Name = "CMB_TASA_LIPIDICA"
        Me.CMB_TASA_LIPIDICA.Size = New System.Drawing.Size(282, 21)
        Me.CMB_TASA_LIPIDICA.TabIndex = 3
        '
        'LBL_TASA_LIPIDICA
        '
        Me.LBL_TASA_LIPIDICA.AutoSize = True
        Me.LBL_TASA_LIPIDICA.BackColor = System.Drawing.Color.Transparent
        Me.LBL_TASA_LIPIDICA.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBL_TASA_LIPIDICA.ForeColor = System.Drawing.Color.SteelBlue
        Me.LBL_TASA_LIPIDICA.Location = New System.Drawing.Point(9, 205)
        Me.LBL_TASA_LIPIDICA.Margin = New System.Windows.Forms.Padding(3)
        Me.LBL_TASA_LIPIDICA.Name = "LBL_TASA_LIPIDICA"
        Me.LBL_TASA_LIPIDICA.Size = New System.Drawing.Size(89, 16)
        Me.LBL_TASA_LIPIDICA.TabIndex = 205
        Me.LBL_TASA_LIPIDICA.Tag = "5"
        Me.LBL_TASA_LIPIDICA.Text = "Tasa lipídica"
        '
        'CMB_DIAGNOSTICO2
        '
        Me.CMB_DIAGNOSTICO2.BackColor = System.Drawing.SystemColors.Window
        Me.CMB_DIAGNOSTICO2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CMB_DIAGNOSTICO2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CMB_DIAGNOSTICO2.FormattingEnabled = True
        Me.CMB_DIAGNOSTICO2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CMB_DIAGNOSTICO2.Location = New System.Drawing.Point(131, 178)
        Me.CMB_DIAGNOSTICO2.Name = "CMB_DIAGNOSTICO2"
        Me.CMB_DIAGNOSTICO2.Size = New System.Drawing.Size(282, 21)
        Me.CMB_DIAGNOSTICO2.TabIndex = 2
        '
        'LBL_DIAGNOSTICO2
        '
        Me.LBL_DIAGNOSTICO2.AutoSize = True
        Me.LBL_DIAGNOSTICO2.BackColor = System.Drawing.Color.Transparent
        Me.LBL_DIAGNOSTICO2.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBL_DIAGNOSTICO2.ForeColor = System.Drawing.Color.SteelBlue
        Me.LBL_DIAGNOSTICO2.Location = New System.Drawing.Point(9, 178)
        Me.LBL_DIAGNOSTICO2.Margin = New System.Windows.Forms.Padding(3)
        Me.LBL_DIAGNOSTICO2.Name = "LBL_DIAGNOSTICO2"
        Me.LBL_DIAGNOSTICO2.Size = New System.Drawing.Size(97, 16)
        Me.LBL_DIAGNOSTICO2.TabIndex = 205
        Me.LBL_DIAGNOSTICO2.Tag = "5"
        Me.LBL_DIAGNOSTICO2.Text = "Diagnostico 2"
        '
        'CMB_DIAGNOSTICO
        '
        Me.CMB_DIAGNOSTICO.BackColor = System.Drawing.SystemColors.Window
        Me.CMB_DIAGNOSTICO.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CMB_DIAGNOSTICO.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CMB_DIAGNOSTICO.FormattingEnabled = True
        Me.CMB_DIAGNOSTICO.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CMB_DIAGNOSTICO.Location = New System.Drawing.Point(131, 151)
        Me.CMB_DIAGNOSTICO.Name = "CMB_DIAGNOSTICO"
        Me.CMB_DIAGNOSTICO.Size = New System.Drawing.Size(282, 21)
        Me.CMB_DIAGNOSTICO.TabIndex = 1
        '
        'LBL_DIAGNOSTICO
        '
        Me.LBL_DIAGNOSTICO.AutoSize = True
        Me.LBL_DIAGNOSTICO.BackColor = System.Drawing.Color.Transparent
        Me.LBL_DIAGNOSTICO.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBL_DIAGNOSTICO.ForeColor = System.Drawing.Color.SteelBlue
        Me.LBL_DIAGNOSTICO.Location = New System.Drawing.Point(9, 151)
        Me.LBL_DIAGNOSTICO.Margin = New System.Windows.Forms.Padding(3)
        Me.LBL_DIAGNOSTICO.Name = "LBL_DIAGNOSTICO"
        Me.LBL_DIAGNOSTICO.Size = New System.Drawing.Size(84, 16)
        Me.LBL_DIAGNOSTICO.TabIndex = 205
        Me.LBL_DIAGNOSTICO.Tag = "5"
        Me.LBL_DIAGNOSTICO.Text = "Diagnostico"
        '
        'DTP_FECHA
        '
        Me.DTP_FECHA.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTP_FECHA.Location = New System.Drawing.Point(63, 107)
        Me.DTP_FECHA.Name = "DTP_FECHA"
        Me.DTP_FECHA.Size = New System.Drawing.Size(103, 20)
        Me.DTP_FECHA.TabIndex = 0
        Me.DTP_FECHA.Value = New Date(1900, 1, 1, 0, 0, 0, 0)
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label18.Location = New System.Drawing.Point(9, 111)
        Me.Label18.Margin = New System.Windows.Forms.Padding(3)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(48, 16)
        Me.Label18.TabIndex = 205
        Me.Label18.Tag = "5"
        Me.Label18.Text = "Fecha"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.BackColor = System.Drawing.Color.Transparent
        Me.Label29.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label29.Location = New System.Drawing.Point(9, 316)
        Me.Label29.Margin = New System.Windows.Forms.Padding(3)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(89, 16)
        Me.Label29.TabIndex = 205
        Me.Label29.Tag = "5"
        Me.Label29.Text = "Anotaciones"
        '
        'FRM_CLIENTES_PIEL
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.PowderBlue
        Me.ClientSize = New System.Drawing.Size(494, 490)
        Me.Controls.Add(Me.Label29)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.LBL_TASA_LIPIDICA)
        Me.Controls.Add(Me.LBL_DIAGNOSTICO2)
        Me.Controls.Add(Me.LBL_DIAGNOSTICO)
        Me.Controls.Add(Me.LBL_TASA_HIDRATACION)
        Me.Controls.Add(Me.LBL_TACTOYGROSOR)
        Me.Controls.Add(Me.LBL_PROBLEMAS)
        Me.Controls.Add(Me.TXT_ANOTACIONES)
        Me.Controls.Add(Me.CMB_PROBLEMAS)
        Me.Controls.Add(Me.CMB_TACTO_GROSOR)
        Me.Controls.Add(Me.CMB_TASA_HIDRATACION)
        Me.Controls.Add(Me.CMB_TASA_LIPIDICA)
        Me.Controls.Add(Me.CMB_DIAGNOSTICO2)
        Me.Controls.Add(Me.CMB_DIAGNOSTICO)
        Me.Controls.Add(Me.DTP_FECHA)
        Me.Controls.Add(Me.TextBox2)
        Me.Controls.Add(Me.TST_BOTONERA)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FRM_CLIENTES_PIEL"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Clientes diagnóstico de piel"
        Me.TST_BOTONERA.ResumeLayout(False)
        Me.TST_BOTONERA.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents TST_BOTONERA As System.Windows.Forms.ToolStrip
    Friend WithEvents CMD_SALIR As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CMD_GUARDAR As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CMD_ELIMINAR As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripLabel4 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents TXT_ANOTACIONES As System.Windows.Forms.TextBox
    Friend WithEvents CMB_PROBLEMAS As System.Windows.Forms.ComboBox
    Friend WithEvents LBL_PROBLEMAS As System.Windows.Forms.Label
    Friend WithEvents CMB_TACTO_GROSOR As System.Windows.Forms.ComboBox
    Friend WithEvents LBL_TACTOYGROSOR As System.Windows.Forms.Label
    Friend WithEvents CMB_TASA_HIDRATACION As System.Windows.Forms.ComboBox
    Friend WithEvents LBL_TASA_HIDRATACION As System.Windows.Forms.Label
    Friend WithEvents CMB_TASA_LIPIDICA As System.Windows.Forms.ComboBox
    Friend WithEvents LBL_TASA_LIPIDICA As System.Windows.Forms.Label
    Friend WithEvents CMB_DIAGNOSTICO2 As System.Windows.Forms.ComboBox
    Friend WithEvents LBL_DIAGNOSTICO2 As System.Windows.Forms.Label
    Friend WithEvents CMB_DIAGNOSTICO As System.Windows.Forms.ComboBox
    Friend WithEvents LBL_DIAGNOSTICO As System.Windows.Forms.Label
    Friend WithEvents DTP_FECHA As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
End Class
