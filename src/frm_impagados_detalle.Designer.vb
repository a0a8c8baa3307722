<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FRM_IMPAGADOS_DETALLE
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FRM_IMPAGADOS_DETALLE))
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.DTP_FECHA = New System.Windows.Forms.DateTimePicker()
        Me.TST_BOTONERA = New System.Windows.Forms.ToolStrip()
        Me.CMD_SALIR = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.CMD_GUARDAR = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.CMD_ELIMINAR = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripLabel4 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.CMB_CLIENTE = New System.Windows.Forms.ComboBox()
        Me.CMD_CLIENTE_NUEVO = New System.Windows.Forms.Button()
        Me.TXT_CONCEPTO = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TXT_IMPORTE = New System.Windows.Forms.TextBox()
        Me.TXT_PAGADO = New System.Windows.Forms.TextBox()
        Me.PNL_TIPO = New System.Windows.Forms.Panel()
        Me.RB_ACUENTA = New System.Windows.Forms.RadioButton()
        Me.RB_DEUDA = New System.Windows.Forms.RadioButton()
        Me.TST_BOTONERA.SuspendLayout()
        Me.PNL_TIPO.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label2.Location = New System.Drawing.Point(18, 97)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(130, 16)
        Me.Label2.TabIndex = 399
        Me.Label2.Text = "Fecha de la deuda"
        '
        'TextBox2
        '
        Me.TextBox2.BackColor = System.Drawing.Color.PowderBlue
        Me.TextBox2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox2.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox2.ForeColor = System.Drawing.Color.DarkGreen
        Me.TextBox2.Location = New System.Drawing.Point(12, 56)
        Me.TextBox2.Multiline = True
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(502, 35)
        Me.TextBox2.TabIndex = 546
        Me.TextBox2.TabStop = False
        Me.TextBox2.Text = "Introduzca los datos de la deuda, Presione sobre guardar para guardar los cambios," & _
            " eliminar para eliminar la deuda y salir para salir de la pantalla."
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label11.Location = New System.Drawing.Point(17, 209)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(71, 16)
        Me.Label11.TabIndex = 566
        Me.Label11.Text = "Concepto"
        '
        'DTP_FECHA
        '
        Me.DTP_FECHA.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTP_FECHA.Location = New System.Drawing.Point(21, 116)
        Me.DTP_FECHA.Name = "DTP_FECHA"
        Me.DTP_FECHA.Size = New System.Drawing.Size(93, 20)
        Me.DTP_FECHA.TabIndex = 0
        Me.DTP_FECHA.Value = New Date(1900, 1, 1, 0, 0, 0, 0)
        '
        'TST_BOTONERA
        '
        Me.TST_BOTONERA.BackgroundImage = My.Resources.Iconos.button
        Me.TST_BOTONERA.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.TST_BOTONERA.CanOverflow = False
        Me.TST_BOTONERA.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.TST_BOTONERA.ImageScalingSize = New System.Drawing.Size(36, 36)
        Me.TST_BOTONERA.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CMD_SALIR, Me.ToolStripSeparator1, Me.CMD_GUARDAR, Me.ToolStripSeparator2, Me.CMD_ELIMINAR, Me.ToolStripLabel4, Me.ToolStripSeparator3})
        Me.TST_BOTONERA.Location = New System.Drawing.Point(0, 0)
        Me.TST_BOTONERA.MaximumSize = New System.Drawing.Size(1024, 46)
        Me.TST_BOTONERA.Name = "TST_BOTONERA"
        Me.TST_BOTONERA.Size = New System.Drawing.Size(526, 43)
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
        'ToolStripLabel4
        '
        Me.ToolStripLabel4.Name = "ToolStripLabel4"
        Me.ToolStripLabel4.Size = New System.Drawing.Size(161, 40)
        Me.ToolStripLabel4.Text = "Utilice las opciones del menu"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 43)
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label6.Location = New System.Drawing.Point(18, 158)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(264, 16)
        Me.Label6.TabIndex = 569
        Me.Label6.Text = "pulsando el botón crear cliente nuevo)"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label3.Location = New System.Drawing.Point(18, 142)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(344, 16)
        Me.Label3.TabIndex = 568
        Me.Label3.Text = "Seleccione el cliente de la lista (si no existe creelo"
        '
        'CMB_CLIENTE
        '
        Me.CMB_CLIENTE.FormattingEnabled = True
        Me.CMB_CLIENTE.Location = New System.Drawing.Point(20, 177)
        Me.CMB_CLIENTE.Name = "CMB_CLIENTE"
        Me.CMB_CLIENTE.Size = New System.Drawing.Size(342, 21)
        Me.CMB_CLIENTE.TabIndex = 1
        '
        'CMD_CLIENTE_NUEVO
        '
        Me.CMD_CLIENTE_NUEVO.BackgroundImage = CType(resources.GetObject("CMD_CLIENTE_NUEVO.BackgroundImage"), System.Drawing.Image)
        Me.CMD_CLIENTE_NUEVO.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CMD_CLIENTE_NUEVO.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CMD_CLIENTE_NUEVO.FlatAppearance.BorderColor = System.Drawing.Color.SteelBlue
        Me.CMD_CLIENTE_NUEVO.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.CMD_CLIENTE_NUEVO.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CMD_CLIENTE_NUEVO.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CMD_CLIENTE_NUEVO.Location = New System.Drawing.Point(379, 169)
        Me.CMD_CLIENTE_NUEVO.Name = "CMD_CLIENTE_NUEVO"
        Me.CMD_CLIENTE_NUEVO.Size = New System.Drawing.Size(136, 30)
        Me.CMD_CLIENTE_NUEVO.TabIndex = 2
        Me.CMD_CLIENTE_NUEVO.TabStop = False
        Me.CMD_CLIENTE_NUEVO.Text = "Crear cliente nuevo"
        Me.CMD_CLIENTE_NUEVO.UseVisualStyleBackColor = True
        '
        'TXT_CONCEPTO
        '
        Me.TXT_CONCEPTO.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TXT_CONCEPTO.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.TXT_CONCEPTO.Location = New System.Drawing.Point(20, 228)
        Me.TXT_CONCEPTO.MaxLength = 0
        Me.TXT_CONCEPTO.Multiline = True
        Me.TXT_CONCEPTO.Name = "TXT_CONCEPTO"
        Me.TXT_CONCEPTO.Size = New System.Drawing.Size(494, 90)
        Me.TXT_CONCEPTO.TabIndex = 3
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label1.Location = New System.Drawing.Point(17, 334)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(59, 16)
        Me.Label1.TabIndex = 572
        Me.Label1.Text = "Importe"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label4.Location = New System.Drawing.Point(125, 334)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(274, 48)
        Me.Label4.TabIndex = 573
        Me.Label4.Text = "Escriba el importe que ya ha abonado " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                       el cl" & _
            "iente. Escriba 0 si" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                       no ha efectuado pago." & _
            ""
        '
        'TXT_IMPORTE
        '
        Me.TXT_IMPORTE.AcceptsTab = True
        Me.TXT_IMPORTE.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TXT_IMPORTE.Location = New System.Drawing.Point(20, 353)
        Me.TXT_IMPORTE.MaxLength = 8
        Me.TXT_IMPORTE.Name = "TXT_IMPORTE"
        Me.TXT_IMPORTE.Size = New System.Drawing.Size(93, 20)
        Me.TXT_IMPORTE.TabIndex = 4
        '
        'TXT_PAGADO
        '
        Me.TXT_PAGADO.AcceptsTab = True
        Me.TXT_PAGADO.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TXT_PAGADO.Location = New System.Drawing.Point(128, 353)
        Me.TXT_PAGADO.MaxLength = 8
        Me.TXT_PAGADO.Name = "TXT_PAGADO"
        Me.TXT_PAGADO.Size = New System.Drawing.Size(93, 20)
        Me.TXT_PAGADO.TabIndex = 5
        '
        'PNL_TIPO
        '
        Me.PNL_TIPO.BackColor = System.Drawing.Color.SteelBlue
        Me.PNL_TIPO.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PNL_TIPO.Controls.Add(Me.RB_ACUENTA)
        Me.PNL_TIPO.Controls.Add(Me.RB_DEUDA)
        Me.PNL_TIPO.ForeColor = System.Drawing.Color.White
        Me.PNL_TIPO.Location = New System.Drawing.Point(415, 334)
        Me.PNL_TIPO.Name = "PNL_TIPO"
        Me.PNL_TIPO.Size = New System.Drawing.Size(99, 74)
        Me.PNL_TIPO.TabIndex = 6
        '
        'RB_ACUENTA
        '
        Me.RB_ACUENTA.AutoSize = True
        Me.RB_ACUENTA.Checked = True
        Me.RB_ACUENTA.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB_ACUENTA.Location = New System.Drawing.Point(12, 38)
        Me.RB_ACUENTA.Name = "RB_ACUENTA"
        Me.RB_ACUENTA.Size = New System.Drawing.Size(68, 18)
        Me.RB_ACUENTA.TabIndex = 1
        Me.RB_ACUENTA.TabStop = True
        Me.RB_ACUENTA.Text = "A cuenta"
        Me.RB_ACUENTA.UseVisualStyleBackColor = True
        '
        'RB_DEUDA
        '
        Me.RB_DEUDA.AutoSize = True
        Me.RB_DEUDA.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB_DEUDA.Location = New System.Drawing.Point(12, 14)
        Me.RB_DEUDA.Name = "RB_DEUDA"
        Me.RB_DEUDA.Size = New System.Drawing.Size(56, 18)
        Me.RB_DEUDA.TabIndex = 0
        Me.RB_DEUDA.Text = "Deuda"
        Me.RB_DEUDA.UseVisualStyleBackColor = True
        '
        'FRM_IMPAGADOS_DETALLE
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.PowderBlue
        Me.ClientSize = New System.Drawing.Size(526, 418)
        Me.ControlBox = False
        Me.Controls.Add(Me.PNL_TIPO)
        Me.Controls.Add(Me.TXT_PAGADO)
        Me.Controls.Add(Me.TXT_IMPORTE)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TXT_CONCEPTO)
        Me.Controls.Add(Me.CMD_CLIENTE_NUEVO)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.CMB_CLIENTE)
        Me.Controls.Add(Me.DTP_FECHA)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.TextBox2)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.TST_BOTONERA)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "FRM_IMPAGADOS_DETALLE"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Añadir o modificar Deuda"
        Me.TST_BOTONERA.ResumeLayout(False)
        Me.TST_BOTONERA.PerformLayout()
        Me.PNL_TIPO.ResumeLayout(False)
        Me.PNL_TIPO.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents CMD_SALIR As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CMD_GUARDAR As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CMD_ELIMINAR As System.Windows.Forms.ToolStripButton
    Friend WithEvents TST_BOTONERA As System.Windows.Forms.ToolStrip
    Friend WithEvents DTP_FECHA As System.Windows.Forms.DateTimePicker
    Friend WithEvents ToolStripLabel4 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents CMB_CLIENTE As System.Windows.Forms.ComboBox
    Friend WithEvents CMD_CLIENTE_NUEVO As System.Windows.Forms.Button
    Friend WithEvents TXT_CONCEPTO As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TXT_IMPORTE As System.Windows.Forms.TextBox
    Friend WithEvents TXT_PAGADO As System.Windows.Forms.TextBox
    Friend WithEvents PNL_TIPO As System.Windows.Forms.Panel
    Friend WithEvents RB_ACUENTA As System.Windows.Forms.RadioButton
    Friend WithEvents RB_DEUDA As System.Windows.Forms.RadioButton
End Class
