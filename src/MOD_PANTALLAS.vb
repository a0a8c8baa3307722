Module MOD_PANTALLAS

    ''' <summary>
    ''' Gives a screen the program's colour; every screen calls it when it loads.
    ''' </summary>
    Public Sub ASIGNAR_COLOR_FORM(ByVal FORMULARIO As Form)
        FORMULARIO.BackColor = Color.PowderBlue
        AddHandler FORMULARIO.HandleDestroyed, AddressOf CERRAR_DIALOGO
    End Sub

    ''' <summary>
    ''' The screens close with Me.Dispose(). On Mono a dialog closed that way leaves the screens below
    ''' it disabled, unless it ends with a DialogResult as Close gives it: that is given here.
    ''' </summary>
    Private Sub CERRAR_DIALOGO(ByVal sender As Object, ByVal e As EventArgs)
        Dim FORMULARIO As Form = CType(sender, Form)
        If FORMULARIO.Modal AndAlso FORMULARIO.DialogResult = DialogResult.None Then FORMULARIO.DialogResult = DialogResult.Cancel
    End Sub

    ''' <summary>
    ''' Closes every screen, which ends the program.
    ''' </summary>
    Public Sub SALIR_APLICACION()
        Application.Exit()
    End Sub

End Module
