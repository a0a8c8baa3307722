<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FRM_CLIENTES_LASER
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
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
        Me.TXT_OBSERVACIONES_LASER = New System.Windows.Forms.TextBox
        Me.TXT_HISTORIAL = New System.Windows.Forms.TextBox
        Me.TXT_SEGUNDOS = New System.Windows.Forms.TextBox
        Me.TXT_PASADAS = New System.Windows.Forms.TextBox
        Me.TXT_JCM2 = New System.Windows.Forms.TextBox
        Me.TXT_SESION = New System.Windows.Forms.TextBox
        Me.TXT_ZONA = New System.Windows.Forms.TextBox
        Me.DTP_FECHA = New System.Windows.Forms.DateTimePicker
        Me.Label148 = New System.Windows.Forms.Label
        Me.Label141 = New System.Windows.Forms.Label
        Me.Label147 = New System.Windows.Forms.Label
        Me.Label143 = New System.Windows.Forms.Label
        Me.Label145 = New System.Windows.Forms.Label
        Me.Label146 = New System.Windows.Forms.Label
        Me.Label142 = New System.Windows.Forms.Label
        Me.Label144 = New System.Windows.Forms.Label
        Me.TST_BOTONERA.SuspendLayout()
        Me.SuspendLayout()
        '
        'TextBox2
        '
        Me.TextBox2.BackColor = System.Drawing.Color.PowderBlue
        Me.TextBox2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox2.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox2.ForeColor = System.Drawing.Color.DarkGreen
        Me.TextBox2.Location = New System.Drawing.Point(12, 62)
        Me.TextBox2.Multiline = True
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(617, 37)
        Me.TextBox2.TabIndex = 549
        Me.TextBox2.TabStop = False
        Me.TextBox2.Text = "Anote los datos de las sesiones dedepilación laser de su cliente. Especifique la " & _
            "fecha, los datos, el las observaciones y finalmente el historial médico de su cli" & _
            "ente."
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
        Me.TST_BOTONERA.Size = New System.Drawing.Size(629, 43)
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
        'TXT_OBSERVACIONES_LASER
        '
        Me.TXT_OBSERVACIONES_LASER.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TXT_OBSERVACIONES_LASER.Location = New System.Drawing.Point(15, 227)
        Me.TXT_OBSERVACIONES_LASER.MaxLength = 0
        Me.TXT_OBSERVACIONES_LASER.Multiline = True
        Me.TXT_OBSERVACIONES_LASER.Name = "TXT_OBSERVACIONES_LASER"
        Me.TXT_OBSERVACIONES_LASER.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TXT_OBSERVACIONES_LASER.Size = New System.Drawing.Size(289, 196)
        Me.TXT_OBSERVACIONES_LASER.TabIndex = 6
        '
        'TXT_HISTORIAL
        '
        Me.TXT_HISTORIAL.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TXT_HISTORIAL.Location = New System.Drawing.Point(327, 227)
        Me.TXT_HISTORIAL.MaxLength = 0
        Me.TXT_HISTORIAL.Multiline = True
        Me.TXT_HISTORIAL.Name = "TXT_HISTORIAL"
        Me.TXT_HISTORIAL.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TXT_HISTORIAL.Size = New System.Drawing.Size(290, 196)
        Me.TXT_HISTORIAL.TabIndex = 7
        '
        'TXT_SEGUNDOS
        '
        Me.TXT_SEGUNDOS.AcceptsTab = True
        Me.TXT_SEGUNDOS.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TXT_SEGUNDOS.Location = New System.Drawing.Point(226, 171)
        Me.TXT_SEGUNDOS.MaxLength = 4
        Me.TXT_SEGUNDOS.Name = "TXT_SEGUNDOS"
        Me.TXT_SEGUNDOS.Size = New System.Drawing.Size(69, 20)
        Me.TXT_SEGUNDOS.TabIndex = 5
        '
        'TXT_PASADAS
        '
        Me.TXT_PASADAS.AcceptsTab = True
        Me.TXT_PASADAS.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TXT_PASADAS.Location = New System.Drawing.Point(127, 171)
        Me.TXT_PASADAS.MaxLength = 4
        Me.TXT_PASADAS.Name = "TXT_PASADAS"
        Me.TXT_PASADAS.Size = New System.Drawing.Size(82, 20)
        Me.TXT_PASADAS.TabIndex = 4
        '
        'TXT_JCM2
        '
        Me.TXT_JCM2.AcceptsTab = True
        Me.TXT_JCM2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TXT_JCM2.Location = New System.Drawing.Point(15, 171)
        Me.TXT_JCM2.MaxLength = 20
        Me.TXT_JCM2.Name = "TXT_JCM2"
        Me.TXT_JCM2.Size = New System.Drawing.Size(96, 20)
        Me.TXT_JCM2.TabIndex = 3
        '
        'TXT_SESION
        '
        Me.TXT_SESION.AcceptsTab = True
        Me.TXT_SESION.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TXT_SESION.Location = New System.Drawing.Point(127, 124)
        Me.TXT_SESION.MaxLength = 4
        Me.TXT_SESION.Name = "TXT_SESION"
        Me.TXT_SESION.Size = New System.Drawing.Size(82, 20)
        Me.TXT_SESION.TabIndex = 1
        '
        'TXT_ZONA
        '
        Me.TXT_ZONA.AcceptsTab = True
        Me.TXT_ZONA.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TXT_ZONA.Location = New System.Drawing.Point(226, 124)
        Me.TXT_ZONA.MaxLength = 255
        Me.TXT_ZONA.Name = "TXT_ZONA"
        Me.TXT_ZONA.Size = New System.Drawing.Size(391, 20)
        Me.TXT_ZONA.TabIndex = 2
        '
        'DTP_FECHA
        '
        Me.DTP_FECHA.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTP_FECHA.Location = New System.Drawing.Point(15, 124)
        Me.DTP_FECHA.Name = "DTP_FECHA"
        Me.DTP_FECHA.Size = New System.Drawing.Size(96, 20)
        Me.DTP_FECHA.TabIndex = 0
        Me.DTP_FECHA.Value = New Date(1900, 1, 1, 0, 0, 0, 0)
        '
        'Label148
        '
        Me.Label148.AutoSize = True
        Me.Label148.BackColor = System.Drawing.Color.Transparent
        Me.Label148.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label148.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label148.Location = New System.Drawing.Point(223, 152)
        Me.Label148.Margin = New System.Windows.Forms.Padding(3)
        Me.Label148.Name = "Label148"
        Me.Label148.Size = New System.Drawing.Size(72, 16)
        Me.Label148.TabIndex = 563
        Me.Label148.Tag = "5"
        Me.Label148.Text = "Segundos"
        '
        'Label141
        '
        Me.Label141.AutoSize = True
        Me.Label141.BackColor = System.Drawing.Color.Transparent
        Me.Label141.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label141.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label141.Location = New System.Drawing.Point(223, 105)
        Me.Label141.Margin = New System.Windows.Forms.Padding(3)
        Me.Label141.Name = "Label141"
        Me.Label141.Size = New System.Drawing.Size(100, 16)
        Me.Label141.TabIndex = 562
        Me.Label141.Tag = "5"
        Me.Label141.Text = "Zona a Tratar"
        '
        'Label147
        '
        Me.Label147.AutoSize = True
        Me.Label147.BackColor = System.Drawing.Color.Transparent
        Me.Label147.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label147.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label147.Location = New System.Drawing.Point(124, 152)
        Me.Label147.Margin = New System.Windows.Forms.Padding(3)
        Me.Label147.Name = "Label147"
        Me.Label147.Size = New System.Drawing.Size(62, 16)
        Me.Label147.TabIndex = 565
        Me.Label147.Tag = "5"
        Me.Label147.Text = "Pasadas"
        '
        'Label143
        '
        Me.Label143.AutoSize = True
        Me.Label143.BackColor = System.Drawing.Color.Transparent
        Me.Label143.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label143.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label143.Location = New System.Drawing.Point(12, 205)
        Me.Label143.Margin = New System.Windows.Forms.Padding(3)
        Me.Label143.Name = "Label143"
        Me.Label143.Size = New System.Drawing.Size(104, 16)
        Me.Label143.TabIndex = 564
        Me.Label143.Tag = "5"
        Me.Label143.Text = "Observaciones"
        '
        'Label145
        '
        Me.Label145.AutoSize = True
        Me.Label145.BackColor = System.Drawing.Color.Transparent
        Me.Label145.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label145.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label145.Location = New System.Drawing.Point(124, 105)
        Me.Label145.Margin = New System.Windows.Forms.Padding(3)
        Me.Label145.Name = "Label145"
        Me.Label145.Size = New System.Drawing.Size(51, 16)
        Me.Label145.TabIndex = 559
        Me.Label145.Tag = "5"
        Me.Label145.Text = "Sesión"
        '
        'Label146
        '
        Me.Label146.AutoSize = True
        Me.Label146.BackColor = System.Drawing.Color.Transparent
        Me.Label146.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label146.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label146.Location = New System.Drawing.Point(12, 152)
        Me.Label146.Margin = New System.Windows.Forms.Padding(3)
        Me.Label146.Name = "Label146"
        Me.Label146.Size = New System.Drawing.Size(47, 16)
        Me.Label146.TabIndex = 558
        Me.Label146.Tag = "5"
        Me.Label146.Text = "J/cm2"
        '
        'Label142
        '
        Me.Label142.AutoSize = True
        Me.Label142.BackColor = System.Drawing.Color.Transparent
        Me.Label142.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label142.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label142.Location = New System.Drawing.Point(324, 205)
        Me.Label142.Margin = New System.Windows.Forms.Padding(3)
        Me.Label142.Name = "Label142"
        Me.Label142.Size = New System.Drawing.Size(184, 16)
        Me.Label142.TabIndex = 561
        Me.Label142.Tag = "5"
        Me.Label142.Text = "Historial médico del cliente"
        '
        'Label144
        '
        Me.Label144.AutoSize = True
        Me.Label144.BackColor = System.Drawing.Color.Transparent
        Me.Label144.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label144.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label144.Location = New System.Drawing.Point(12, 105)
        Me.Label144.Margin = New System.Windows.Forms.Padding(3)
        Me.Label144.Name = "Label144"
        Me.Label144.Size = New System.Drawing.Size(48, 16)
        Me.Label144.TabIndex = 560
        Me.Label144.Tag = "5"
        Me.Label144.Text = "Fecha"
        '
        'FRM_CLIENTES_LASER
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.PowderBlue
        Me.ClientSize = New System.Drawing.Size(629, 435)
        Me.Controls.Add(Me.Label148)
        Me.Controls.Add(Me.Label141)
        Me.Controls.Add(Me.Label147)
        Me.Controls.Add(Me.Label143)
        Me.Controls.Add(Me.Label145)
        Me.Controls.Add(Me.Label146)
        Me.Controls.Add(Me.Label142)
        Me.Controls.Add(Me.Label144)
        Me.Controls.Add(Me.TXT_OBSERVACIONES_LASER)
        Me.Controls.Add(Me.TXT_HISTORIAL)
        Me.Controls.Add(Me.TXT_SEGUNDOS)
        Me.Controls.Add(Me.TXT_PASADAS)
        Me.Controls.Add(Me.TXT_JCM2)
        Me.Controls.Add(Me.TXT_SESION)
        Me.Controls.Add(Me.TXT_ZONA)
        Me.Controls.Add(Me.DTP_FECHA)
        Me.Controls.Add(Me.TextBox2)
        Me.Controls.Add(Me.TST_BOTONERA)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FRM_CLIENTES_LASER"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Clientes Laser"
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
    Friend WithEvents TXT_OBSERVACIONES_LASER As System.Windows.Forms.TextBox
    Friend WithEvents TXT_HISTORIAL As System.Windows.Forms.TextBox
    Friend WithEvents TXT_SEGUNDOS As System.Windows.Forms.TextBox
    Friend WithEvents TXT_PASADAS As System.Windows.Forms.TextBox
    Friend WithEvents TXT_JCM2 As System.Windows.Forms.TextBox
    Friend WithEvents TXT_SESION As System.Windows.Forms.TextBox
    Friend WithEvents TXT_ZONA As System.Windows.Forms.TextBox
    Friend WithEvents DTP_FECHA As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label148 As System.Windows.Forms.Label
    Friend WithEvents Label141 As System.Windows.Forms.Label
    Friend WithEvents Label147 As System.Windows.Forms.Label
    Friend WithEvents Label143 As System.Windows.Forms.Label
    Friend WithEvents Label145 As System.Windows.Forms.Label
    Friend WithEvents Label146 As System.Windows.Forms.Label
    Friend WithEvents Label142 As System.Windows.Forms.Label
    Friend WithEvents Label144 As System.Windows.Forms.Label
End Class
