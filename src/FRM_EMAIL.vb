''' <summary>
''' Sends the subject and message typed by the user as a plain-text mail, and closes only when it
''' was sent.
''' </summary>
Public Class FRM_EMAIL

    Private Sub FRM_EMAIL_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call ASIGNAR_COLOR_FORM(Me)
    End Sub

    Private Sub CMD_SALIR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CMD_SALIR.Click
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Sends the message to support, at the address that Solicitar Créditos SMS writes to.
    ''' </summary>
    Private Sub CMD_ENVIAR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CMD_ENVIAR.Click
        ' The empty attachment path adds no file and False sends plain text; any failure, not only
        ' a network one, makes ENVIAR_EMAIL return False.
        If ENVIAR_EMAIL("SOPORTE@EMPRESA.EXAMPLE", TXT_ASUNTO.Text, TXT_MENSAJE.Text, "", False) Then
            MsgBox("SU MENSAJE HA SIDO ENVIADO, EN BREVE NOS PONDREMOS EN CONTACTO CON USTED. GRACIAS")
            Me.Dispose()
        Else
            MsgBox("EL MENSAJE NO SE PUDO ENVIAR. REVISE SU CONEXIÓN A INTERNET")
        End If
    End Sub

End Class
