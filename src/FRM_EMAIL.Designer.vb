<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FRM_EMAIL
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
        Me.CMD_ENVIAR = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel4 = New System.Windows.Forms.ToolStripLabel()
        Me.LBL_ASUNTO = New System.Windows.Forms.Label()
        Me.TXT_ASUNTO = New System.Windows.Forms.TextBox()
        Me.LBL_MENSAJE = New System.Windows.Forms.Label()
        Me.TXT_MENSAJE = New System.Windows.Forms.TextBox()
        Me.TST_BOTONERA.SuspendLayout()
        Me.SuspendLayout()
        '
        'TextBox2
        '
        Me.TextBox2.BackColor = System.Drawing.Color.PowderBlue
        Me.TextBox2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox2.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox2.ForeColor = System.Drawing.Color.DarkGreen
        Me.TextBox2.Location = New System.Drawing.Point(12, 52)
        Me.TextBox2.Multiline = True
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(526, 30)
        Me.TextBox2.TabStop = False
        Me.TextBox2.Text = "Escriba su mensaje para el servicio técnico y pulse Enviar. Nos pondremos en contacto con usted."
        '
        'TST_BOTONERA
        '
        Me.TST_BOTONERA.BackgroundImage = My.Resources.Iconos.button
        Me.TST_BOTONERA.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.TST_BOTONERA.CanOverflow = False
        Me.TST_BOTONERA.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.TST_BOTONERA.ImageScalingSize = New System.Drawing.Size(36, 36)
        Me.TST_BOTONERA.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CMD_SALIR, Me.ToolStripSeparator1, Me.CMD_ENVIAR, Me.ToolStripSeparator2, Me.ToolStripLabel4})
        Me.TST_BOTONERA.Location = New System.Drawing.Point(0, 0)
        Me.TST_BOTONERA.Name = "TST_BOTONERA"
        Me.TST_BOTONERA.Size = New System.Drawing.Size(550, 43)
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
        'CMD_ENVIAR
        '
        Me.CMD_ENVIAR.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.CMD_ENVIAR.Image = My.Resources.Iconos._13_Guardar
        Me.CMD_ENVIAR.Name = "CMD_ENVIAR"
        Me.CMD_ENVIAR.Text = "Enviar"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        '
        'ToolStripLabel4
        '
        Me.ToolStripLabel4.Name = "ToolStripLabel4"
        Me.ToolStripLabel4.Text = "Utilice las opciones del menu"
        '
        'LBL_ASUNTO
        '
        Me.LBL_ASUNTO.AutoSize = True
        Me.LBL_ASUNTO.BackColor = System.Drawing.Color.Transparent
        Me.LBL_ASUNTO.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBL_ASUNTO.ForeColor = System.Drawing.Color.SteelBlue
        Me.LBL_ASUNTO.Location = New System.Drawing.Point(12, 101)
        Me.LBL_ASUNTO.Name = "LBL_ASUNTO"
        Me.LBL_ASUNTO.Text = "Asunto"
        '
        'TXT_ASUNTO
        '
        Me.TXT_ASUNTO.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TXT_ASUNTO.Location = New System.Drawing.Point(15, 120)
        Me.TXT_ASUNTO.Name = "TXT_ASUNTO"
        Me.TXT_ASUNTO.Size = New System.Drawing.Size(520, 20)
        Me.TXT_ASUNTO.TabIndex = 1
        Me.TXT_ASUNTO.MaxLength = 255
        '
        'LBL_MENSAJE
        '
        Me.LBL_MENSAJE.AutoSize = True
        Me.LBL_MENSAJE.BackColor = System.Drawing.Color.Transparent
        Me.LBL_MENSAJE.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBL_MENSAJE.ForeColor = System.Drawing.Color.SteelBlue
        Me.LBL_MENSAJE.Location = New System.Drawing.Point(12, 151)
        Me.LBL_MENSAJE.Name = "LBL_MENSAJE"
        Me.LBL_MENSAJE.Text = "Mensaje"
        '
        'TXT_MENSAJE
        '
        Me.TXT_MENSAJE.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TXT_MENSAJE.Location = New System.Drawing.Point(15, 170)
        Me.TXT_MENSAJE.Name = "TXT_MENSAJE"
        Me.TXT_MENSAJE.Size = New System.Drawing.Size(520, 200)
        Me.TXT_MENSAJE.TabIndex = 3
        Me.TXT_MENSAJE.Multiline = True
        Me.TXT_MENSAJE.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        '
        'FRM_EMAIL
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.PowderBlue
        Me.ClientSize = New System.Drawing.Size(550, 385)
        Me.Controls.Add(Me.TXT_MENSAJE)
        Me.Controls.Add(Me.LBL_MENSAJE)
        Me.Controls.Add(Me.TXT_ASUNTO)
        Me.Controls.Add(Me.LBL_ASUNTO)
        Me.Controls.Add(Me.TextBox2)
        Me.Controls.Add(Me.TST_BOTONERA)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FRM_EMAIL"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Correo electrónico"
        Me.TST_BOTONERA.ResumeLayout(False)
        Me.TST_BOTONERA.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents TST_BOTONERA As System.Windows.Forms.ToolStrip
    Friend WithEvents CMD_SALIR As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CMD_ENVIAR As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripLabel4 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents LBL_ASUNTO As System.Windows.Forms.Label
    Friend WithEvents TXT_ASUNTO As System.Windows.Forms.TextBox
    Friend WithEvents LBL_MENSAJE As System.Windows.Forms.Label
    Friend WithEvents TXT_MENSAJE As System.Windows.Forms.TextBox
End Class
