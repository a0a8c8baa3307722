<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FRM_MAIN
    Inherits System.Windows.Forms.Form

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

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.MNU_PRINCIPAL = New System.Windows.Forms.MenuStrip()
        Me.MNU_TPV = New System.Windows.Forms.ToolStripMenuItem()
        Me.MNU_DBASE = New System.Windows.Forms.ToolStripMenuItem()
        Me.MNU_EMPRESA = New System.Windows.Forms.ToolStripMenuItem()
        Me.MNU_CLIENTES = New System.Windows.Forms.ToolStripMenuItem()
        Me.MNU_REFERENCIAS = New System.Windows.Forms.ToolStripMenuItem()
        Me.MNU_IMPAGADOS = New System.Windows.Forms.ToolStripMenuItem()
        Me.MNU_ACERCADE = New System.Windows.Forms.ToolStripMenuItem()
        Me.MNU_SALIR = New System.Windows.Forms.ToolStripMenuItem()
        Me.CMD_NUEVO = New System.Windows.Forms.Button()
        Me.GRID_LISTADO = New System.Windows.Forms.DataGridView()
        Me.MNU_PRINCIPAL.SuspendLayout()
        CType(Me.GRID_LISTADO, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MNU_PRINCIPAL
        '
        Me.MNU_PRINCIPAL.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MNU_TPV, Me.MNU_DBASE, Me.MNU_EMPRESA, Me.MNU_CLIENTES, Me.MNU_REFERENCIAS, Me.MNU_IMPAGADOS, Me.MNU_ACERCADE, Me.MNU_SALIR})
        Me.MNU_PRINCIPAL.Location = New System.Drawing.Point(0, 0)
        Me.MNU_PRINCIPAL.Name = "MNU_PRINCIPAL"
        Me.MNU_PRINCIPAL.Size = New System.Drawing.Size(800, 24)
        Me.MNU_PRINCIPAL.TabIndex = 0
        '
        'MNU_TPV
        '
        Me.MNU_TPV.Name = "MNU_TPV"
        Me.MNU_TPV.Text = "TPV"
        '
        'MNU_DBASE
        '
        Me.MNU_DBASE.Name = "MNU_DBASE"
        Me.MNU_DBASE.Text = "Base de datos"
        '
        'MNU_EMPRESA
        '
        Me.MNU_EMPRESA.Name = "MNU_EMPRESA"
        Me.MNU_EMPRESA.Text = "Empresa"
        '
        'MNU_CLIENTES
        '
        Me.MNU_CLIENTES.Name = "MNU_CLIENTES"
        Me.MNU_CLIENTES.Text = "Clientes"
        '
        'MNU_REFERENCIAS
        '
        Me.MNU_REFERENCIAS.Name = "MNU_REFERENCIAS"
        Me.MNU_REFERENCIAS.Text = "Referencias"
        '
        'MNU_IMPAGADOS
        '
        Me.MNU_IMPAGADOS.Name = "MNU_IMPAGADOS"
        Me.MNU_IMPAGADOS.Text = "Impagados"
        '
        'MNU_ACERCADE
        '
        Me.MNU_ACERCADE.Name = "MNU_ACERCADE"
        Me.MNU_ACERCADE.Text = "Acerca de"
        '
        'MNU_SALIR
        '
        Me.MNU_SALIR.Name = "MNU_SALIR"
        Me.MNU_SALIR.Text = "Salir"
        '
        'CMD_NUEVO
        '
        Me.CMD_NUEVO.Enabled = False
        Me.CMD_NUEVO.Location = New System.Drawing.Point(12, 32)
        Me.CMD_NUEVO.Name = "CMD_NUEVO"
        Me.CMD_NUEVO.Size = New System.Drawing.Size(100, 28)
        Me.CMD_NUEVO.TabIndex = 1
        Me.CMD_NUEVO.Text = "Nuevo"
        Me.CMD_NUEVO.UseVisualStyleBackColor = True
        '
        'GRID_LISTADO
        '
        Me.GRID_LISTADO.AllowUserToAddRows = False
        Me.GRID_LISTADO.AllowUserToDeleteRows = False
        Me.GRID_LISTADO.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GRID_LISTADO.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.GRID_LISTADO.BackgroundColor = System.Drawing.Color.White
        Me.GRID_LISTADO.Location = New System.Drawing.Point(12, 66)
        Me.GRID_LISTADO.MultiSelect = False
        Me.GRID_LISTADO.Name = "GRID_LISTADO"
        Me.GRID_LISTADO.ReadOnly = True
        Me.GRID_LISTADO.RowHeadersVisible = False
        Me.GRID_LISTADO.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GRID_LISTADO.Size = New System.Drawing.Size(776, 422)
        Me.GRID_LISTADO.TabIndex = 2
        '
        'FRM_MAIN
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.PowderBlue
        Me.ClientSize = New System.Drawing.Size(800, 500)
        Me.Controls.Add(Me.GRID_LISTADO)
        Me.Controls.Add(Me.CMD_NUEVO)
        Me.Controls.Add(Me.MNU_PRINCIPAL)
        Me.MainMenuStrip = Me.MNU_PRINCIPAL
        Me.Name = "FRM_MAIN"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ERP STARTER"
        Me.MNU_PRINCIPAL.ResumeLayout(False)
        Me.MNU_PRINCIPAL.PerformLayout()
        CType(Me.GRID_LISTADO, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MNU_PRINCIPAL As System.Windows.Forms.MenuStrip
    Friend WithEvents MNU_TPV As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MNU_DBASE As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MNU_EMPRESA As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MNU_CLIENTES As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MNU_REFERENCIAS As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MNU_IMPAGADOS As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MNU_ACERCADE As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MNU_SALIR As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CMD_NUEVO As System.Windows.Forms.Button
    Friend WithEvents GRID_LISTADO As System.Windows.Forms.DataGridView
End Class
