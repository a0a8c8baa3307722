' Form whose exit button disposes it, closing the window and freeing its controls.
Partial Class FRM_ACERCADE

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub CMD_SALIR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CMD_SALIR.Click
        ' Once disposed, this form instance cannot be shown again; a new one is needed.
        Me.Dispose()
    End Sub

End Class
