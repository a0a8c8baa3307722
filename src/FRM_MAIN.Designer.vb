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
        Me.MNU_DBASE = New System.Windows.Forms.ToolStripMenuItem()
        Me.MNU_EMPRESA = New System.Windows.Forms.ToolStripMenuItem()
        Me.MNU_SALIR = New System.Windows.Forms.ToolStripMenuItem()
        Me.MNU_PRINCIPAL.SuspendLayout()
        Me.SuspendLayout()
        '
        'MNU_PRINCIPAL
        '
        Me.MNU_PRINCIPAL.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MNU_DBASE, Me.MNU_EMPRESA, Me.MNU_SALIR})
        Me.MNU_PRINCIPAL.Location = New System.Drawing.Point(0, 0)
        Me.MNU_PRINCIPAL.Name = "MNU_PRINCIPAL"
        Me.MNU_PRINCIPAL.Size = New System.Drawing.Size(800, 24)
        Me.MNU_PRINCIPAL.TabIndex = 0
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
        'MNU_SALIR
        '
        Me.MNU_SALIR.Name = "MNU_SALIR"
        Me.MNU_SALIR.Text = "Salir"
        '
        'FRM_MAIN
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.PowderBlue
        Me.ClientSize = New System.Drawing.Size(800, 500)
        Me.Controls.Add(Me.MNU_PRINCIPAL)
        Me.MainMenuStrip = Me.MNU_PRINCIPAL
        Me.Name = "FRM_MAIN"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ERP STARTER"
        Me.MNU_PRINCIPAL.ResumeLayout(False)
        Me.MNU_PRINCIPAL.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MNU_PRINCIPAL As System.Windows.Forms.MenuStrip
    Friend WithEvents MNU_DBASE As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MNU_EMPRESA As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MNU_SALIR As System.Windows.Forms.ToolStripMenuItem
End Class
