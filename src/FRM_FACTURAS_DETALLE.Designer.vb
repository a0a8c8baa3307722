<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FRM_FACTURAS_DETALLE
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
        Me.ToolStripLabel4 = New System.Windows.Forms.ToolStripLabel()
        Me.LBL_NUMERO = New System.Windows.Forms.Label()
        Me.TXT_NUMERO = New System.Windows.Forms.TextBox()
        Me.LBL_FECHA = New System.Windows.Forms.Label()
        Me.TXT_FECHA = New System.Windows.Forms.TextBox()
        Me.LBL_CLIENTE = New System.Windows.Forms.Label()
        Me.TXT_CLIENTE = New System.Windows.Forms.TextBox()
        Me.GRID_LINEAS = New System.Windows.Forms.DataGridView()
        Me.LBL_SUMA = New System.Windows.Forms.Label()
        Me.TXT_SUMA = New System.Windows.Forms.TextBox()
        Me.LBL_DTO = New System.Windows.Forms.Label()
        Me.TXT_DTO = New System.Windows.Forms.TextBox()
        Me.LBL_BASE_IMP = New System.Windows.Forms.Label()
        Me.TXT_BASE_IMP = New System.Windows.Forms.TextBox()
        Me.LBL_IVA = New System.Windows.Forms.Label()
        Me.TXT_IVA = New System.Windows.Forms.TextBox()
        Me.LBL_TOTAL = New System.Windows.Forms.Label()
        Me.TXT_TOTAL = New System.Windows.Forms.TextBox()
        CType(Me.GRID_LINEAS, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.TextBox2.Size = New System.Drawing.Size(646, 30)
        Me.TextBox2.TabStop = False
        Me.TextBox2.Text = "Este es el ticket archivado: su número, la fecha, el cliente, las líneas y los totales."
        '
        'TST_BOTONERA
        '
        Me.TST_BOTONERA.BackgroundImage = My.Resources.Iconos.button
        Me.TST_BOTONERA.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.TST_BOTONERA.CanOverflow = False
        Me.TST_BOTONERA.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.TST_BOTONERA.ImageScalingSize = New System.Drawing.Size(36, 36)
        Me.TST_BOTONERA.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CMD_SALIR, Me.ToolStripSeparator1, Me.ToolStripLabel4})
        Me.TST_BOTONERA.Location = New System.Drawing.Point(0, 0)
        Me.TST_BOTONERA.Name = "TST_BOTONERA"
        Me.TST_BOTONERA.Size = New System.Drawing.Size(670, 43)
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
        'ToolStripLabel4
        '
        Me.ToolStripLabel4.Name = "ToolStripLabel4"
        Me.ToolStripLabel4.Text = "Utilice las opciones del menu"
        '
        'LBL_NUMERO
        '
        Me.LBL_NUMERO.AutoSize = True
        Me.LBL_NUMERO.BackColor = System.Drawing.Color.Transparent
        Me.LBL_NUMERO.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBL_NUMERO.ForeColor = System.Drawing.Color.SteelBlue
        Me.LBL_NUMERO.Location = New System.Drawing.Point(12, 101)
        Me.LBL_NUMERO.Name = "LBL_NUMERO"
        Me.LBL_NUMERO.Text = "Número"
        '
        'TXT_NUMERO
        '
        Me.TXT_NUMERO.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TXT_NUMERO.Location = New System.Drawing.Point(15, 120)
        Me.TXT_NUMERO.Name = "TXT_NUMERO"
        Me.TXT_NUMERO.Size = New System.Drawing.Size(120, 20)
        Me.TXT_NUMERO.TabIndex = 1
        Me.TXT_NUMERO.ReadOnly = True
        '
        'LBL_FECHA
        '
        Me.LBL_FECHA.AutoSize = True
        Me.LBL_FECHA.BackColor = System.Drawing.Color.Transparent
        Me.LBL_FECHA.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBL_FECHA.ForeColor = System.Drawing.Color.SteelBlue
        Me.LBL_FECHA.Location = New System.Drawing.Point(147, 101)
        Me.LBL_FECHA.Name = "LBL_FECHA"
        Me.LBL_FECHA.Text = "Fecha"
        '
        'TXT_FECHA
        '
        Me.TXT_FECHA.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TXT_FECHA.Location = New System.Drawing.Point(150, 120)
        Me.TXT_FECHA.Name = "TXT_FECHA"
        Me.TXT_FECHA.Size = New System.Drawing.Size(140, 20)
        Me.TXT_FECHA.TabIndex = 3
        Me.TXT_FECHA.ReadOnly = True
        '
        'LBL_CLIENTE
        '
        Me.LBL_CLIENTE.AutoSize = True
        Me.LBL_CLIENTE.BackColor = System.Drawing.Color.Transparent
        Me.LBL_CLIENTE.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBL_CLIENTE.ForeColor = System.Drawing.Color.SteelBlue
        Me.LBL_CLIENTE.Location = New System.Drawing.Point(302, 101)
        Me.LBL_CLIENTE.Name = "LBL_CLIENTE"
        Me.LBL_CLIENTE.Text = "Cliente"
        '
        'TXT_CLIENTE
        '
        Me.TXT_CLIENTE.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TXT_CLIENTE.Location = New System.Drawing.Point(305, 120)
        Me.TXT_CLIENTE.Name = "TXT_CLIENTE"
        Me.TXT_CLIENTE.Size = New System.Drawing.Size(350, 20)
        Me.TXT_CLIENTE.TabIndex = 5
        Me.TXT_CLIENTE.ReadOnly = True
        '
        'GRID_LINEAS
        '
        Me.GRID_LINEAS.Location = New System.Drawing.Point(15, 160)
        Me.GRID_LINEAS.Name = "GRID_LINEAS"
        Me.GRID_LINEAS.Size = New System.Drawing.Size(640, 220)
        Me.GRID_LINEAS.TabIndex = 6
        Me.GRID_LINEAS.AllowUserToAddRows = False
        Me.GRID_LINEAS.AllowUserToDeleteRows = False
        Me.GRID_LINEAS.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.GRID_LINEAS.BackgroundColor = System.Drawing.Color.White
        Me.GRID_LINEAS.ReadOnly = True
        Me.GRID_LINEAS.RowHeadersVisible = False
        '
        'LBL_SUMA
        '
        Me.LBL_SUMA.AutoSize = True
        Me.LBL_SUMA.BackColor = System.Drawing.Color.Transparent
        Me.LBL_SUMA.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBL_SUMA.ForeColor = System.Drawing.Color.SteelBlue
        Me.LBL_SUMA.Location = New System.Drawing.Point(12, 391)
        Me.LBL_SUMA.Name = "LBL_SUMA"
        Me.LBL_SUMA.Text = "Suma"
        '
        'TXT_SUMA
        '
        Me.TXT_SUMA.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TXT_SUMA.Location = New System.Drawing.Point(15, 410)
        Me.TXT_SUMA.Name = "TXT_SUMA"
        Me.TXT_SUMA.Size = New System.Drawing.Size(115, 20)
        Me.TXT_SUMA.TabIndex = 8
        Me.TXT_SUMA.ReadOnly = True
        Me.TXT_SUMA.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LBL_DTO
        '
        Me.LBL_DTO.AutoSize = True
        Me.LBL_DTO.BackColor = System.Drawing.Color.Transparent
        Me.LBL_DTO.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBL_DTO.ForeColor = System.Drawing.Color.SteelBlue
        Me.LBL_DTO.Location = New System.Drawing.Point(142, 391)
        Me.LBL_DTO.Name = "LBL_DTO"
        Me.LBL_DTO.Text = "Descuento"
        '
        'TXT_DTO
        '
        Me.TXT_DTO.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TXT_DTO.Location = New System.Drawing.Point(145, 410)
        Me.TXT_DTO.Name = "TXT_DTO"
        Me.TXT_DTO.Size = New System.Drawing.Size(115, 20)
        Me.TXT_DTO.TabIndex = 10
        Me.TXT_DTO.ReadOnly = True
        Me.TXT_DTO.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LBL_BASE_IMP
        '
        Me.LBL_BASE_IMP.AutoSize = True
        Me.LBL_BASE_IMP.BackColor = System.Drawing.Color.Transparent
        Me.LBL_BASE_IMP.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBL_BASE_IMP.ForeColor = System.Drawing.Color.SteelBlue
        Me.LBL_BASE_IMP.Location = New System.Drawing.Point(272, 391)
        Me.LBL_BASE_IMP.Name = "LBL_BASE_IMP"
        Me.LBL_BASE_IMP.Text = "Base imponible"
        '
        'TXT_BASE_IMP
        '
        Me.TXT_BASE_IMP.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TXT_BASE_IMP.Location = New System.Drawing.Point(275, 410)
        Me.TXT_BASE_IMP.Name = "TXT_BASE_IMP"
        Me.TXT_BASE_IMP.Size = New System.Drawing.Size(115, 20)
        Me.TXT_BASE_IMP.TabIndex = 12
        Me.TXT_BASE_IMP.ReadOnly = True
        Me.TXT_BASE_IMP.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LBL_IVA
        '
        Me.LBL_IVA.AutoSize = True
        Me.LBL_IVA.BackColor = System.Drawing.Color.Transparent
        Me.LBL_IVA.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBL_IVA.ForeColor = System.Drawing.Color.SteelBlue
        Me.LBL_IVA.Location = New System.Drawing.Point(402, 391)
        Me.LBL_IVA.Name = "LBL_IVA"
        Me.LBL_IVA.Text = "IVA"
        '
        'TXT_IVA
        '
        Me.TXT_IVA.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TXT_IVA.Location = New System.Drawing.Point(405, 410)
        Me.TXT_IVA.Name = "TXT_IVA"
        Me.TXT_IVA.Size = New System.Drawing.Size(115, 20)
        Me.TXT_IVA.TabIndex = 14
        Me.TXT_IVA.ReadOnly = True
        Me.TXT_IVA.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LBL_TOTAL
        '
        Me.LBL_TOTAL.AutoSize = True
        Me.LBL_TOTAL.BackColor = System.Drawing.Color.Transparent
        Me.LBL_TOTAL.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBL_TOTAL.ForeColor = System.Drawing.Color.SteelBlue
        Me.LBL_TOTAL.Location = New System.Drawing.Point(532, 391)
        Me.LBL_TOTAL.Name = "LBL_TOTAL"
        Me.LBL_TOTAL.Text = "Total"
        '
        'TXT_TOTAL
        '
        Me.TXT_TOTAL.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TXT_TOTAL.Location = New System.Drawing.Point(535, 410)
        Me.TXT_TOTAL.Name = "TXT_TOTAL"
        Me.TXT_TOTAL.Size = New System.Drawing.Size(115, 20)
        Me.TXT_TOTAL.TabIndex = 16
        Me.TXT_TOTAL.ReadOnly = True
        Me.TXT_TOTAL.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'FRM_FACTURAS_DETALLE
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.PowderBlue
        Me.ClientSize = New System.Drawing.Size(670, 445)
        Me.Controls.Add(Me.TXT_TOTAL)
        Me.Controls.Add(Me.LBL_TOTAL)
        Me.Controls.Add(Me.TXT_IVA)
        Me.Controls.Add(Me.LBL_IVA)
        Me.Controls.Add(Me.TXT_BASE_IMP)
        Me.Controls.Add(Me.LBL_BASE_IMP)
        Me.Controls.Add(Me.TXT_DTO)
        Me.Controls.Add(Me.LBL_DTO)
        Me.Controls.Add(Me.TXT_SUMA)
        Me.Controls.Add(Me.LBL_SUMA)
        Me.Controls.Add(Me.GRID_LINEAS)
        Me.Controls.Add(Me.TXT_CLIENTE)
        Me.Controls.Add(Me.LBL_CLIENTE)
        Me.Controls.Add(Me.TXT_FECHA)
        Me.Controls.Add(Me.LBL_FECHA)
        Me.Controls.Add(Me.TXT_NUMERO)
        Me.Controls.Add(Me.LBL_NUMERO)
        Me.Controls.Add(Me.TextBox2)
        Me.Controls.Add(Me.TST_BOTONERA)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FRM_FACTURAS_DETALLE"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Ticket"
        CType(Me.GRID_LINEAS, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TST_BOTONERA.ResumeLayout(False)
        Me.TST_BOTONERA.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents TST_BOTONERA As System.Windows.Forms.ToolStrip
    Friend WithEvents CMD_SALIR As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripLabel4 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents LBL_NUMERO As System.Windows.Forms.Label
    Friend WithEvents TXT_NUMERO As System.Windows.Forms.TextBox
    Friend WithEvents LBL_FECHA As System.Windows.Forms.Label
    Friend WithEvents TXT_FECHA As System.Windows.Forms.TextBox
    Friend WithEvents LBL_CLIENTE As System.Windows.Forms.Label
    Friend WithEvents TXT_CLIENTE As System.Windows.Forms.TextBox
    Friend WithEvents GRID_LINEAS As System.Windows.Forms.DataGridView
    Friend WithEvents LBL_SUMA As System.Windows.Forms.Label
    Friend WithEvents TXT_SUMA As System.Windows.Forms.TextBox
    Friend WithEvents LBL_DTO As System.Windows.Forms.Label
    Friend WithEvents TXT_DTO As System.Windows.Forms.TextBox
    Friend WithEvents LBL_BASE_IMP As System.Windows.Forms.Label
    Friend WithEvents TXT_BASE_IMP As System.Windows.Forms.TextBox
    Friend WithEvents LBL_IVA As System.Windows.Forms.Label
    Friend WithEvents TXT_IVA As System.Windows.Forms.TextBox
    Friend WithEvents LBL_TOTAL As System.Windows.Forms.Label
    Friend WithEvents TXT_TOTAL As System.Windows.Forms.TextBox
End Class
