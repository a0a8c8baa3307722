<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FRM_CLIENTES_COLOR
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.TST_BOTONERA = New System.Windows.Forms.ToolStrip()
        Me.CMD_SALIR = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.CMD_GUARDAR = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.CMD_ELIMINAR = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel4 = New System.Windows.Forms.ToolStripLabel()
        Me.DTP_FECHA = New System.Windows.Forms.DateTimePicker()
        Me.LBL_FECHA = New System.Windows.Forms.Label()
        Me.TXT_OXI = New System.Windows.Forms.TextBox()
        Me.TXT_ANOTACIONES = New System.Windows.Forms.TextBox()
        Me.LBL_OXI = New System.Windows.Forms.Label()
        Me.LBL_ANOTACIONES = New System.Windows.Forms.Label()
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
        Me.TextBox2.Size = New System.Drawing.Size(458, 37)
        Me.TextBox2.TabStop = False
        Me.TextBox2.Text = "Anote los datos del color de su cliente: la fecha, el oxidante empleado y las anotaciones."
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
        Me.TST_BOTONERA.Name = "TST_BOTONERA"
        Me.TST_BOTONERA.Size = New System.Drawing.Size(470, 43)
        '
        'CMD_SALIR
        '
        Me.CMD_SALIR.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.CMD_SALIR.Image = My.Resources.Iconos._37_Salir
        Me.CMD_SALIR.Name = "CMD_SALIR"
        Me.CMD_SALIR.Text = "Salir"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        '
        'CMD_GUARDAR
        '
        Me.CMD_GUARDAR.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.CMD_GUARDAR.Image = My.Resources.Iconos._13_Guardar
        Me.CMD_GUARDAR.Name = "CMD_GUARDAR"
        Me.CMD_GUARDAR.Text = "Guardar"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        '
        'CMD_ELIMINAR
        '
        Me.CMD_ELIMINAR.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.CMD_ELIMINAR.Image = My.Resources.Iconos._12_Eliminar
        Me.CMD_ELIMINAR.Name = "CMD_ELIMINAR"
        Me.CMD_ELIMINAR.Text = "Eliminar"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        '
        'ToolStripLabel4
        '
        Me.ToolStripLabel4.Name = "ToolStripLabel4"
        Me.ToolStripLabel4.Text = "Utilice las opciones del menu"
        '
        'LBL_FECHA
        '
        Me.LBL_FECHA.AutoSize = True
        Me.LBL_FECHA.BackColor = System.Drawing.Color.Transparent
        Me.LBL_FECHA.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBL_FECHA.ForeColor = System.Drawing.Color.SteelBlue
        Me.LBL_FECHA.Location = New System.Drawing.Point(12, 105)
        Me.LBL_FECHA.Name = "LBL_FECHA"
        Me.LBL_FECHA.Text = "Fecha"
        '
        'DTP_FECHA
        '
        Me.DTP_FECHA.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTP_FECHA.Location = New System.Drawing.Point(15, 124)
        Me.DTP_FECHA.Name = "DTP_FECHA"
        Me.DTP_FECHA.Size = New System.Drawing.Size(96, 20)
        Me.DTP_FECHA.TabIndex = 0
        '
        'LBL_OXI
        '
        Me.LBL_OXI.AutoSize = True
        Me.LBL_OXI.BackColor = System.Drawing.Color.Transparent
        Me.LBL_OXI.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBL_OXI.ForeColor = System.Drawing.Color.SteelBlue
        Me.LBL_OXI.Location = New System.Drawing.Point(124, 105)
        Me.LBL_OXI.Name = "LBL_OXI"
        Me.LBL_OXI.Text = "Oxidante"
        '
        'TXT_OXI
        '
        Me.TXT_OXI.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TXT_OXI.Location = New System.Drawing.Point(127, 124)
        Me.TXT_OXI.MaxLength = 50
        Me.TXT_OXI.Name = "TXT_OXI"
        Me.TXT_OXI.Size = New System.Drawing.Size(200, 20)
        Me.TXT_OXI.TabIndex = 1
        '
        'LBL_ANOTACIONES
        '
        Me.LBL_ANOTACIONES.AutoSize = True
        Me.LBL_ANOTACIONES.BackColor = System.Drawing.Color.Transparent
        Me.LBL_ANOTACIONES.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBL_ANOTACIONES.ForeColor = System.Drawing.Color.SteelBlue
        Me.LBL_ANOTACIONES.Location = New System.Drawing.Point(12, 152)
        Me.LBL_ANOTACIONES.Name = "LBL_ANOTACIONES"
        Me.LBL_ANOTACIONES.Text = "Anotaciones"
        '
        'TXT_ANOTACIONES
        '
        Me.TXT_ANOTACIONES.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TXT_ANOTACIONES.Location = New System.Drawing.Point(15, 171)
        Me.TXT_ANOTACIONES.MaxLength = 0
        Me.TXT_ANOTACIONES.Multiline = True
        Me.TXT_ANOTACIONES.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TXT_ANOTACIONES.Name = "TXT_ANOTACIONES"
        Me.TXT_ANOTACIONES.Size = New System.Drawing.Size(440, 150)
        Me.TXT_ANOTACIONES.TabIndex = 2
        '
        'FRM_CLIENTES_COLOR
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.PowderBlue
        Me.ClientSize = New System.Drawing.Size(470, 340)
        Me.Controls.Add(Me.LBL_OXI)
        Me.Controls.Add(Me.TXT_OXI)
        Me.Controls.Add(Me.LBL_ANOTACIONES)
        Me.Controls.Add(Me.TXT_ANOTACIONES)
        Me.Controls.Add(Me.DTP_FECHA)
        Me.Controls.Add(Me.LBL_FECHA)
        Me.Controls.Add(Me.TextBox2)
        Me.Controls.Add(Me.TST_BOTONERA)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FRM_CLIENTES_COLOR"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Clientes color"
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
    Friend WithEvents DTP_FECHA As System.Windows.Forms.DateTimePicker
    Friend WithEvents LBL_FECHA As System.Windows.Forms.Label
    Friend WithEvents TXT_OXI As System.Windows.Forms.TextBox
    Friend WithEvents LBL_OXI As System.Windows.Forms.Label
    Friend WithEvents TXT_ANOTACIONES As System.Windows.Forms.TextBox
    Friend WithEvents LBL_ANOTACIONES As System.Windows.Forms.Label
End Class
