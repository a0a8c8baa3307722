' Edits the company record in TBL_DATOS_CONTROL whose ACTIVO flag is -1. On load it fills the
' activity and province lookup combos, then copies that record's fields into the controls if one
' exists. The postal code box and the province and town combos are kept in step: entering a postal
' code or picking a town updates the other two through CARGAR_POBLACION or the town handler.
' Saving validates the controls, then builds an INSERT or an UPDATE depending on whether an active
' record exists. On success it starts a background email send, disposes the form and calls
' FRM_MAIN.INICIAR_PROGRAMA.
Imports System.Data.OleDb
Imports System.Windows.Forms
Public Class FRM_EMPRESA
    ''' <summary>
    ''' Shared scratch buffer for SQL text; CARGAR, GUARDAR, CARGAR_POBLACION and the province
    ''' handler each overwrite it before use.
    ''' </summary>
    Dim SQL_FORM As String = ""
    ''' <summary>
    ''' ID of the active record, with 0 meaning none; it is read again from the table before each
    ''' use rather than trusted from load time.
    ''' </summary>
    Dim LID_LOCAL As Integer = 0
    Private Sub CMD_SALIR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CMD_SALIR.Click
        ' If an active record exists, only this form closes; with none, SALIR_APLICACION is called
        ' instead.
        LID_LOCAL = LNG_SCALAR("SELECT ID FROM TBL_DATOS_CONTROL WHERE ACTIVO = -1", "")
        If LID_LOCAL > 0 Then
            Me.Dispose()
        Else
            Call SALIR_APLICACION()
        End If
    End Sub
    Private Sub FRM_EMPRESA_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Call ASIGNAR_COLOR_FORM(Me)
        ' Combos are filled before CARGAR runs, so the SelectedValue assignments there have items
        ' to match.
        Call CARGAR_COMBOS()
        LID_LOCAL = LNG_SCALAR("SELECT ID FROM TBL_DATOS_CONTROL WHERE ACTIVO = -1", "")
        If LID_LOCAL > 0 Then Call CARGAR(LID_LOCAL)
    End Sub
    Private Sub CARGAR(ByVal LID As Long)
        SQL_FORM = "SELECT * FROM TBL_DATOS_CONTROL WHERE ID = " & LID
        Dim con As New OleDbConnection(STR_CADENA_CONEXION)
        Try
            con.Open()
            Dim cmd As New OleDbCommand(SQL_FORM, con)
            Dim dr As OleDbDataReader = cmd.ExecuteReader
            ' If several rows came back, the last one's values would remain; with no row, the
            ' controls keep their defaults.
            While dr.Read
                Me.TXT_NOMBRE.Text = STR_FORMATO(dr("NOMBRE").ToString.Trim, 6, 2)
                Me.TXT_DNI.Text = STR_FORMATO(dr("NIF").ToString.Trim, 6, 2)
                Me.CMB_EMPLEADOS.Text = STR_FORMATO(dr("EMPLEADOS").ToString.Trim, 7, 2)
                ' CInt throws if STR_FILTRO returns non-numeric text; the Catch then shows the
                ' error, and the fields after this one stay unloaded.
                Me.CMB_ACTIVIDAD.SelectedValue = CInt(STR_FILTRO(dr("ACTIVIDAD").ToString.Trim))
                Me.TXT_GERENTE.Text = STR_FORMATO(dr("GERENTE").ToString.Trim, 6, 2)
                Me.TXT_DOMICILIO.Text = STR_FORMATO(dr("DIRECCION").ToString.Trim, 6, 2)
                ' The formatted string is converted implicitly to the Long parameter of
                ' CARGAR_POBLACION.
                Call CARGAR_POBLACION(STR_FORMATO(dr("ID_POBLACION").ToString.Trim, 7, 2))
                Me.TXT_TELEFONO.Text = STR_FORMATO(dr("TELEFONO").ToString.Trim, 6, 2)
                Me.TXT_MOVIL.Text = STR_FORMATO(dr("MOVIL").ToString.Trim, 6, 2)
                Me.TXT_EMAIL.Text = STR_FORMATO(dr("EMAIL").ToString.Trim, 6, 2)
            End While
            ' The reader and command are closed only on the success path; the connection is
            ' disposed in Finally either way.
            dr.Close()
            cmd.Dispose()
        Catch ex As Exception
            MsgBox("ERROR CARGANDO LOS DATOS", MsgBoxStyle.Exclamation)
        Finally
            con.Dispose()
        End Try
    End Sub
    Private Sub CARGAR_COMBOS()
        LLENAR_COMBO(Me.CMB_ACTIVIDAD, "SELECT * FROM TBL_AUX_ACTIVIDADES", "ACTIVIDAD", "ID")
        LLENAR_COMBO(Me.CMB_PROVINCIA, "SELECT * FROM TBL_AUX_PROVINCIAS", "PROVINCIA", "ID")
    End Sub
    Private Sub TXT_CODIGO_POSTAL_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TXT_CODIGO_POSTAL.Leave
        If Me.TXT_CODIGO_POSTAL.Text = "" Then Exit Sub
        ' Length is only checked as a minimum here: "2800" is rejected, while "28001" goes on to
        ' the lookup.
        If Not IsNumeric(Me.TXT_CODIGO_POSTAL.Text) Or Me.TXT_CODIGO_POSTAL.Text.Length < 5 Then
            MsgBox("EL CAMPO CODIGO POSTAL DEBE SER NUMERICO Y DE 5 CIFRAS ", MsgBoxStyle.Exclamation, "ERROR: FALTAN DATOS")
            Me.TXT_CODIGO_POSTAL.Focus()
            Exit Sub
        End If
        ' Only one town ID is taken even if several towns share the code; CARGAR_POBLACION then
        ' lists every town with that code.
        Dim LID_POBLACION As Long = LNG_SCALAR("SELECT ID FROM TBL_AUX_POBLACIONES WHERE CODIGO_POSTAL = " & SQL_FORMATO(Me.TXT_CODIGO_POSTAL.Text, 6), "")
        Call CARGAR_POBLACION(LID_POBLACION)
    End Sub
    Private Sub CMB_PROVINCIA_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles CMB_PROVINCIA.SelectionChangeCommitted
        If Me.CMB_PROVINCIA.SelectedValue Is Nothing Then Exit Sub
        ' The '&' inside the SQL joins the columns, so each item reads "town - postal code"; the
        ' list is limited to the chosen province.
        SQL_FORM = "SELECT ID, POBLACION & ' - ' & CODIGO_POSTAL AS POBLACION FROM TBL_AUX_POBLACIONES WHERE ID_PROVINCIA = " & Me.CMB_PROVINCIA.SelectedValue
        Call LLENAR_COMBO(Me.CMB_POBLACION, SQL_FORM, "POBLACION", "ID")
    End Sub
    Private Sub CMB_POBLACION_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles CMB_POBLACION.SelectionChangeCommitted
        If Me.CMB_POBLACION.SelectedValue Is Nothing Then Exit Sub
        ' Picking a town pushes its province and postal code back into the other two controls.
        Me.CMB_PROVINCIA.SelectedValue = CInt(LNG_SCALAR("SELECT ID_PROVINCIA FROM TBL_AUX_POBLACIONES WHERE ID = " & Me.CMB_POBLACION.SelectedValue, ""))
        Me.TXT_CODIGO_POSTAL.Text = STR_SCALAR("SELECT CODIGO_POSTAL FROM TBL_AUX_POBLACIONES WHERE ID = " & Me.CMB_POBLACION.SelectedValue, "")
    End Sub
    ''' <summary>
    ''' Order matters: the postal code box is set first because the town list query below reads it,
    ''' and the town is selected only after the list is refilled.
    ''' </summary>
    Private Sub CARGAR_POBLACION(ByVal LID_POBLACION As Long)
        Me.TXT_CODIGO_POSTAL.Text = STR_SCALAR("SELECT CODIGO_POSTAL FROM TBL_AUX_POBLACIONES WHERE ID = " & LID_POBLACION, "")
        Me.CMB_PROVINCIA.SelectedValue = CInt(LNG_SCALAR("SELECT ID_PROVINCIA FROM TBL_AUX_POBLACIONES WHERE ID = " & LID_POBLACION, ""))
        SQL_FORM = "SELECT ID, POBLACION & ' - ' & CODIGO_POSTAL AS POBLACION FROM TBL_AUX_POBLACIONES WHERE CODIGO_POSTAL = " & SQL_FORMATO(Me.TXT_CODIGO_POSTAL.Text, 6)
        Call LLENAR_COMBO(Me.CMB_POBLACION, SQL_FORM, "POBLACION", "ID")
        Me.CMB_POBLACION.SelectedValue = CInt(LID_POBLACION)
    End Sub
    '_____________________________________________________________
    'ACTIVIDADES EVENTO KEYDOWN DEL CONTROL TXT_DNI
    '_____________________________________________________________
    Private Sub TXT_DNI_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TXT_DNI.KeyDown
        ' KeyDown fires before the key is added, so the limit depends on the existing text:
        ' "1234567" gives 8, while "X123" gives 15, and an empty box gives 8.
        If Me.TXT_DNI.Text <> "" And Not IsNumeric(Me.TXT_DNI.Text) Then
            Me.TXT_DNI.MaxLength = 15
        Else
            Me.TXT_DNI.MaxLength = 8
        End If
    End Sub
    '_____________________________________________________________
    'ACTIVIDADES EVENTO KEYPRESS DEL CONTROL TXT_DNI
    '_____________________________________________________________
    Private Sub TXT_DNI_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TXT_DNI.KeyPress
        ' Only keys in these ranges, backspace and ")" are kept; any other key is replaced.
        If Not (e.KeyChar >= "0" And e.KeyChar <= "9") _
         And Not (e.KeyChar >= "A" And e.KeyChar <= "Z") _
         And Not (e.KeyChar >= "`" And e.KeyChar <= "o") _
         And Not (e.KeyChar >= "p" And e.KeyChar <= "z") _
         And Not e.KeyChar = ControlChars.Back _
         And Not e.KeyChar = ")"c Then
            ' Assigning an empty string yields a null character, so the key is not typed as
            ' entered.
            e.KeyChar = ""
        End If
    End Sub
    '_____________________________________________________________
    'ACTIVIDADES EVENTO LEAVE DEL CONTROL TXT_DNI
    '_____________________________________________________________
    Private Sub TXT_DNI_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TXT_DNI.Leave
        If Me.TXT_DNI.Text.Length > 0 Then
            ' TRATAR_DNI is applied only to non-empty input; an empty box is left as is.
            Me.TXT_DNI.Text = TRATAR_DNI(Me.TXT_DNI.Text)
        End If
    End Sub
    '_____________________________________________________________
    'ACTIVIDADES EVENTO KEYPRESS DEL CONTROL TXT_CODIGO_POSTAL
    '_____________________________________________________________
    Private Sub TXT_CODIGO_POSTAL_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TXT_CODIGO_POSTAL.KeyPress
        ' IsNumeric on the single character lets only digits through, plus backspace.
        If Not IsNumeric(e.KeyChar) And Not e.KeyChar = ControlChars.Back Then
            e.KeyChar = ""
        End If
    End Sub
    '_____________________________________________________________
    'EVENTO KEYPRESS DEL CONTROL TXT_EMAIL
    '_____________________________________________________________
    Private Sub TXT_EMAIL_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TXT_EMAIL.KeyPress
        ' The nested tests accept digits, '@' and A–Z, a–z, '-', '.', '_', backspace and Enter;
        ' anything else is blanked.
        If Not (e.KeyChar >= "0" And e.KeyChar <= "9") Then
            If Not (e.KeyChar >= "@" And e.KeyChar <= "Z") Then
                If Not (e.KeyChar >= "a" And e.KeyChar <= "z") Then
                    If Not (e.KeyChar = "-" Or e.KeyChar = "." Or e.KeyChar = "_") Then
                        If Not (e.KeyChar = ControlChars.Back) Then
                            If Not e.KeyChar = ControlChars.Cr Then
                                e.KeyChar = ""
                            End If
                        End If
                    End If
                End If
            End If
        End If
    End Sub
    '_____________________________________________________________
    'EVENTO LEAVE DEL CONTROL TXT_EMAIL
    '_____________________________________________________________
    Private Sub TXT_EMAIL_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TXT_EMAIL.Leave
        If TXT_EMAIL.Text = "" Then Exit Sub
        ' Focus returns to the box on a bad address, but the text is kept for correction.
        If Not COMPROBAR_MAIL(Me.TXT_EMAIL.Text) Then
            MsgBox("EL CAMPO EMAIL ES INCORRECTO")
            Me.TXT_EMAIL.Focus()
        End If
    End Sub
    Private Sub CMD_GUARDAR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CMD_GUARDAR.Click
        ' Nothing is written unless every check in VALIDAR_CONTROLES passes.
        If Not VALIDAR_CONTROLES() Then Exit Sub
        Call GUARDAR()
    End Sub
    Private Sub GUARDAR()
        Dim ENVIO_EMAIL As System.Threading.Thread
        ' The thread is created here but started only after a successful save.
        ENVIO_EMAIL = New Threading.Thread(AddressOf ENVIAR_FORMACION)
        ' Re-reading the active ID decides the branch: 0 builds an INSERT, any other value updates
        ' that row.
        LID_LOCAL = LNG_SCALAR("SELECT ID FROM TBL_DATOS_CONTROL WHERE ACTIVO = -1", "")
        Select Case LID_LOCAL
            Case 0 'Es nuevo registro
                SQL_FORM = "INSERT INTO TBL_DATOS_CONTROL (NOMBRE, NIF, EMPLEADOS, ACTIVIDAD, GERENTE, DIRECCION, ID_POBLACION, TELEFONO, MOVIL, EMAIL, ACTIVO)"
                SQL_FORM = SQL_FORM & " VALUES (" & SQL_FORMATO(Me.TXT_NOMBRE.Text, 6) & ","
                SQL_FORM = SQL_FORM & SQL_FORMATO(Me.TXT_DNI.Text, 6) & ","
                SQL_FORM = SQL_FORM & SQL_FORMATO(Me.CMB_EMPLEADOS.Text, 7) & ","
                SQL_FORM = SQL_FORM & COMBO_FORMATO(Me.CMB_ACTIVIDAD) & ","
                SQL_FORM = SQL_FORM & SQL_FORMATO(Me.TXT_GERENTE.Text, 6) & ","
                SQL_FORM = SQL_FORM & SQL_FORMATO(Me.TXT_DOMICILIO.Text, 6) & ","
                SQL_FORM = SQL_FORM & COMBO_FORMATO(Me.CMB_POBLACION) & ","
                SQL_FORM = SQL_FORM & SQL_FORMATO(Me.TXT_TELEFONO.Text, 6) & ","
                SQL_FORM = SQL_FORM & SQL_FORMATO(Me.TXT_MOVIL.Text, 6) & ","
                ' The new row is written with ACTIVO set to 1 as a literal.
                SQL_FORM = SQL_FORM & SQL_FORMATO(Me.TXT_EMAIL.Text, 6) & ",1)"
            Case Else 'ES ACTUALIZACION
                SQL_FORM = "UPDATE TBL_DATOS_CONTROL SET NOMBRE = " & SQL_FORMATO(Me.TXT_NOMBRE.Text, 6) & ","
                SQL_FORM = SQL_FORM & " NIF = " & SQL_FORMATO(Me.TXT_DNI.Text, 6) & ","
                SQL_FORM = SQL_FORM & " EMPLEADOS = " & SQL_FORMATO(Me.CMB_EMPLEADOS.Text, 7) & ","
                SQL_FORM = SQL_FORM & " ACTIVIDAD = " & COMBO_FORMATO(Me.CMB_ACTIVIDAD) & ","
                SQL_FORM = SQL_FORM & " GERENTE = " & SQL_FORMATO(Me.TXT_GERENTE.Text, 6) & ","
                SQL_FORM = SQL_FORM & " DIRECCION = " & SQL_FORMATO(Me.TXT_DOMICILIO.Text, 6) & ","
                SQL_FORM = SQL_FORM & " ID_POBLACION = " & COMBO_FORMATO(Me.CMB_POBLACION) & ","
                SQL_FORM = SQL_FORM & " TELEFONO = " & SQL_FORMATO(Me.TXT_TELEFONO.Text, 6) & ","
                SQL_FORM = SQL_FORM & " MOVIL = " & SQL_FORMATO(Me.TXT_MOVIL.Text, 6) & ","
                SQL_FORM = SQL_FORM & " EMAIL = " & SQL_FORMATO(Me.TXT_EMAIL.Text, 6)
                SQL_FORM = SQL_FORM & " WHERE ID = " & LID_LOCAL
        End Select
        ' On success, the email thread starts before the form is disposed and the main program is
        ' restarted; on failure the form stays open with its values.
        If SQL_QUERY(SQL_FORM) Then
            ENVIO_EMAIL.Start()
            Me.Dispose()
            FRM_MAIN.INICIAR_PROGRAMA()
        Else
            MsgBox("ERROR ACTUALIZANDO", MsgBoxStyle.Exclamation)
        End If
    End Sub
    Private Sub ENVIAR_FORMACION()
        ' Runs on the thread started in GUARDAR, with fixed arguments, so the send does not hold
        ' up closing the form.
        Call ENVIAR_EMAIL("SOPORTE@EJEMPLO.EXAMPLE", "FORMACION", "", "", False)
    End Sub
    ''' <summary>
    ''' Checks run in order and stop at the first failure, which shows a message, focuses that
    ''' control and returns False. GERENTE, TELEFONO and ACTIVIDAD are not checked.
    ''' </summary>
    Private Function VALIDAR_CONTROLES() As Boolean
        If Me.TXT_NOMBRE.Text = "" Then
            MsgBox("EL CAMPO NOMBRE DE LA EMPRESA NO PUEDE ESTAR VACÍO ... ", MsgBoxStyle.Exclamation)
            Me.TXT_NOMBRE.Focus()
            Return False
        End If
        If Me.TXT_DNI.Text = "" Then
            MsgBox("EL CAMPO DNI/NIF NO PUEDE ESTAR VACÍO ... ", MsgBoxStyle.Exclamation)
            Me.TXT_DNI.Focus()
            Return False
        End If
        If Me.CMB_EMPLEADOS.Text = "" Then
            MsgBox("DEBE INTRODUCIR EL NUMERO DE EMPLEADOS ... ", MsgBoxStyle.Exclamation)
            Me.CMB_EMPLEADOS.Focus()
            Return False
        End If
        If Me.TXT_DOMICILIO.Text = "" Then
            MsgBox("EL CAMPO DOMICILIO NO PUEDE ESTAR VACÍO ... ", MsgBoxStyle.Exclamation)
            Me.TXT_DOMICILIO.Focus()
            Return False
        End If
        ' A COMBO_FORMATO value of 0 is treated as no town chosen.
        If CLng(COMBO_FORMATO(Me.CMB_POBLACION)) = 0 Then
            MsgBox("DEBE INTRODUCIR LA POBLACION ... ", MsgBoxStyle.Exclamation)
            Me.CMB_POBLACION.Focus()
            Return False
        End If
        If Me.TXT_MOVIL.Text = "" Then
            MsgBox("EL CAMPO TELEFONO MOVIL NO PUEDE ESTAR VACÍO ... ", MsgBoxStyle.Exclamation)
            Me.TXT_MOVIL.Focus()
            Return False
        End If
        ' Only the minimum length is tested: "61234567" fails, while nine or more characters pass.
        If Me.TXT_MOVIL.Text.Length < 9 Then
            MsgBox("EL CAMPO MOVIL DEBE CONTENER 9 DIGITOS ... ", MsgBoxStyle.Exclamation)
            Me.TXT_MOVIL.Focus()
            Return False
        End If
        If TXT_EMAIL.Text = "" Then
            MsgBox("EL CAMPO EMAIL NO PUEDE ESTAR VACÍO ... ", MsgBoxStyle.Exclamation)
            Me.TXT_EMAIL.Focus()
            Return False
        End If
        ' Repeats the Leave check, because the email box may never have been entered and left
        ' before saving.
        If Not COMPROBAR_MAIL(Me.TXT_EMAIL.Text) Then
            MsgBox("EL CAMPO EMAIL ES INCORRECTO")
            Me.TXT_EMAIL.Focus()
            Return False
        End If
        Return True
    End Function
End Class
