''' <summary>
''' Edits one client record in a modal dialog. Ficha is the entry point: it stores the mode and
''' client ID, loads the province list, clears the inputs, then either fills them through CARGAR or
''' proposes a new code, and finally calls ShowDialog. The Leave and SelectionChangeCommitted
''' handlers keep postal code, province and town in step through CARGAR_POBLACION and the
''' TBL_AUX_POBLACIONES lookups. Saving runs VALIDAR_CONTROLES, then GUARDAR, which builds an INSERT
''' or UPDATE from the same inputs. The grid buttons open child card forms for this client and
''' reload their grid afterwards. SQL_FORM is a scratch string shared by most methods, so its
''' content never carries over between calls.
''' </summary>
Public Class FRM_CLIENTES_DETALLE

#Region "DECLARACIONES"
    ''' <summary>
    ''' Mode set by Ficha: 1 edits an existing client, 2 creates a new one. Delete, save and
    ''' validation all branch on it.
    ''' </summary>
    Dim INT_ACCION As Integer
    ''' <summary>
    ''' ID of the client being edited. It is 0 for a new client, and every child card and grid query
    ''' is filtered by it.
    ''' </summary>
    Dim LID_LOCAL As Long
    ''' <summary>
    ''' Scratch SQL text. Each method that uses it rebuilds it from scratch before running it.
    ''' </summary>
    Dim SQL_FORM As String = ""
    Dim BLN_CARGAR_COMBOS As Boolean = True

    Private Sub CMD_SALIR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CMD_SALIR.Click
        ' Closes the dialog without writing anything, so the ShowDialog call in Ficha returns.
        Me.Dispose()
    End Sub
#End Region

#Region "INICIAR PANTALLA"
    Private Sub FRM_CLIENTES_DETALLE_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        MOD_PANTALLAS.ASIGNAR_COLOR_FORM(Me)

        'PARAMETRIZAR TABS
        ' ACTIVIDAD 1 keeps only the Color tab, and 2 removes only the Color tab. Any other value
        ' keeps all five tabs.
        Select Case MOD_ACCESO_DATOS.LNG_SCALAR("SELECT ACTIVIDAD FROM TBL_DATOS_CONTROL WHERE ACTIVO = -1", "")
            Case 1
                TAB_FICHAS.TabPages.Remove(TP_EXPLORACION)
                TAB_FICHAS.TabPages.Remove(TP_MEDIDAS)
                TAB_FICHAS.TabPages.Remove(TP_PIEL)
                TAB_FICHAS.TabPages.Remove(TabPage4)
            Case 2
                TAB_FICHAS.TabPages.Remove(TP_COLOR)
        End Select
    End Sub

    ''' <summary>
    ''' sACCION picks the mode. LID is only meaningful with mode 1.
    ''' </summary>
    Public Sub Ficha(ByVal sACCION As Integer, Optional ByVal LID As Long = 0)
        INT_ACCION = sACCION
        LID_LOCAL = LID
        'CARGAR COMBOS
        Call CARGAR_COMBOS()

        ' Resets every input, so fields that have no data in the loaded row are shown blank.
        LIMPIAR()

        Select Case sACCION
            Case 1 'CARGAR REGISTRO EXISTENTE
                ' The grids are filled here, before ShowDialog raises Load, so the tab removal in
                ' Load happens after the grids already hold data.
                CARGAR(LID_LOCAL)
                ' The client with ID 1 opens with all inputs, the save and delete buttons and the
                ' tabs disabled, so it can only be viewed. Any other ID opens editable.
                If LID = 1 Then
                    Call ACTIVAR_CONTROLES(False)
                Else
                    Call ACTIVAR_CONTROLES(True)
                End If
            Case 2 'NUEVO
                ' A new client has no ID yet and LID_LOCAL is still 0, so the child card tabs are
                ' locked until the record exists.
                TAB_FICHAS.Enabled = False
                ' Proposes the next code, left-padded to five characters. For example, 42 becomes
                ' "0000042" and then "00042". A value with more than five digits keeps only its
                ' last five.
                TXT_CODIGO.Text = Strings.Right("00000" & MOD_ACCESO_DATOS.OBTENER_ID("TBL_CLIENTES", "CODIGO", False, "").ToString, 5)
                TXT_CODIGO.Enabled = False
                TXT_NOMBRE.Focus()
        End Select

        'ABRE EL FORMULARIO
        Me.ShowDialog()

    End Sub
#End Region

    ''' <summary>
    ''' Switches every editable input and both action buttons together. Ficha uses it to make a
    ''' record read-only or editable.
    ''' </summary>
    Private Sub ACTIVAR_CONTROLES(ByVal BLN_ACTIVADO As Boolean)
        TXT_CODIGO.Enabled = BLN_ACTIVADO
        TXT_DNI.Enabled = BLN_ACTIVADO
        CHK_ENVIAR.Enabled = BLN_ACTIVADO
        TXT_NOMBRE.Enabled = BLN_ACTIVADO
        TXT_APELLIDOS.Enabled = BLN_ACTIVADO
        CMB_SEXO.Enabled = BLN_ACTIVADO
        DTP_FECHA_NACIMIENTO.Enabled = BLN_ACTIVADO
        TXT_DOMICILIO.Enabled = BLN_ACTIVADO
        TXT_CODIGO_POSTAL.Enabled = BLN_ACTIVADO
        CMB_PROVINCIA.Enabled = BLN_ACTIVADO
        CMB_POBLACION.Enabled = BLN_ACTIVADO
        TXT_TELEFONO.Enabled = BLN_ACTIVADO
        TXT_SMS.Enabled = BLN_ACTIVADO
        TXT_EMAIL.Enabled = BLN_ACTIVADO
        TXT_OBSERVACIONES.Enabled = BLN_ACTIVADO
        GRID_COLOR.Enabled = BLN_ACTIVADO
        CMD_ELIMINAR.Enabled = BLN_ACTIVADO
        CMD_GUARDAR.Enabled = BLN_ACTIVADO
        TAB_FICHAS.Enabled = BLN_ACTIVADO
    End Sub

    Private Sub LIMPIAR()
        TXT_CODIGO.Text = ""
        TXT_DNI.Text = ""
        CHK_ENVIAR.Checked = False
        TXT_NOMBRE.Text = ""
        TXT_APELLIDOS.Text = ""
        ' Clears both the selected value and the visible text, so no stale item remains when no
        ' item matches.
        CMB_SEXO.SelectedValue = 0
        CMB_SEXO.Text = ""
        ' Resets the picker to a fixed placeholder date. CARGAR overwrites it only when the row
        ' has a birth date.
        DTP_FECHA_NACIMIENTO.Value = "01/01/1900"
        TXT_DOMICILIO.Text = ""
        TXT_CODIGO_POSTAL.Text = ""
        CMB_PROVINCIA.SelectedValue = 0
        CMB_PROVINCIA.Text = ""
        CMB_POBLACION.SelectedValue = 0
        CMB_POBLACION.Text = ""
        TXT_TELEFONO.Text = ""
        TXT_SMS.Text = ""
        TXT_EMAIL.Text = ""
        TXT_OBSERVACIONES.Text = ""

        ' Only the colour grid is cleared here. The other grids are fully reloaded by CARGAR.
        GRID_COLOR.Rows.Clear()

    End Sub

#Region "CARGAR COMBOS"
    Private Sub CARGAR_COMBOS()
        ' Hands the province query and its PROVINCIA display column and ID value column to
        ' LLENAR_COMBO. The town list is not loaded here; it is filled on demand by province or by
        ' postal code.
        MOD_ACCESO_DATOS.LLENAR_COMBO(CMB_PROVINCIA, "SELECT * FROM TBL_AUX_PROVINCIAS", "PROVINCIA", "ID")
    End Sub

    Private Sub TXT_CODIGO_POSTAL_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TXT_CODIGO_POSTAL.Leave
        ' An empty postal code is allowed and triggers no lookup.
        If TXT_CODIGO_POSTAL.Text = "" Then Exit Sub

        ' KeyPress blocks non-digits only while typing, so pasted text is re-checked here. Four
        ' digits or fewer, or any non-numeric text, are rejected and focus is sent back.
        If Not IsNumeric(TXT_CODIGO_POSTAL.Text) Or TXT_CODIGO_POSTAL.Text.Length < 5 Then
            MsgBox("EL CAMPO CODIGO POSTAL DEBE SER NUMERICO Y DE 5 CIFRAS ", MsgBoxStyle.Exclamation, "ERROR: FALTAN DATOS")
            TXT_CODIGO_POSTAL.Focus()
            Exit Sub
        Else
            ' Takes one town ID with this postal code. CARGAR_POBLACION then lists every town
            ' sharing the code and selects this one.
            Dim lng_poblacion As Long = MOD_ACCESO_DATOS.LNG_SCALAR("SELECT ID FROM TBL_AUX_POBLACIONES WHERE CODIGO_POSTAL = " & MOD_OPERACIONES.SQL_FORMATO(TXT_CODIGO_POSTAL.Text, 6), "")
            Call CARGAR_POBLACION(lng_poblacion)

        End If
    End Sub

    ''' <summary>
    ''' SelectionChangeCommitted fires only on a user choice, not when code sets SelectedValue.
    ''' CARGAR_POBLACION can therefore set the province without this handler replacing its
    ''' postal-code town list.
    ''' </summary>
    Private Sub CMB_PROVINCIA_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles CMB_PROVINCIA.SelectionChangeCommitted
        If CMB_PROVINCIA.SelectedValue Is Nothing Then Exit Sub

        ' Shows each town as "name - postal code" using the Access & concatenation operator, so
        ' towns with equal names stay distinguishable.
        SQL_FORM = "SELECT ID, POBLACION & ' - ' & CODIGO_POSTAL AS POBLACION FROM TBL_AUX_POBLACIONES WHERE ID_PROVINCIA = " & CMB_PROVINCIA.SelectedValue
        MOD_ACCESO_DATOS.LLENAR_COMBO(CMB_POBLACION, SQL_FORM, "POBLACION", "ID")
    End Sub

    ''' <summary>
    ''' When the user picks a town, the province and postal code are taken from that town's row so
    ''' the three fields agree.
    ''' </summary>
    Private Sub CMB_POBLACION_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles CMB_POBLACION.SelectionChangeCommitted
        If CMB_POBLACION.SelectedValue Is Nothing Then Exit Sub

        CMB_PROVINCIA.SelectedValue = CInt(MOD_ACCESO_DATOS.LNG_SCALAR("SELECT ID_PROVINCIA FROM TBL_AUX_POBLACIONES WHERE ID = " & CMB_POBLACION.SelectedValue, ""))
        TXT_CODIGO_POSTAL.Text = MOD_ACCESO_DATOS.STR_SCALAR("SELECT CODIGO_POSTAL FROM TBL_AUX_POBLACIONES WHERE ID = " & CMB_POBLACION.SelectedValue, "")

    End Sub

    ''' <summary>
    ''' The steps must run in this order. The postal code is written first because the town query
    ''' below filters on TXT_CODIGO_POSTAL.Text, and the town list must be filled before the town ID
    ''' can be selected in it.
    ''' </summary>
    Private Sub CARGAR_POBLACION(ByVal LID_POBLACION As Long)
        TXT_CODIGO_POSTAL.Text = MOD_ACCESO_DATOS.STR_SCALAR("SELECT CODIGO_POSTAL FROM TBL_AUX_POBLACIONES WHERE ID = " & LID_POBLACION, "")
        ' Setting the province by code does not raise SelectionChangeCommitted, so the town list
        ' is not reloaded by province here.
        CMB_PROVINCIA.SelectedValue = CInt(MOD_ACCESO_DATOS.LNG_SCALAR("SELECT ID_PROVINCIA FROM TBL_AUX_POBLACIONES WHERE ID = " & LID_POBLACION, ""))

        SQL_FORM = "SELECT ID, POBLACION & ' - ' & CODIGO_POSTAL AS POBLACION FROM TBL_AUX_POBLACIONES WHERE CODIGO_POSTAL = " & MOD_OPERACIONES.SQL_FORMATO(TXT_CODIGO_POSTAL.Text, 6)
        MOD_ACCESO_DATOS.LLENAR_COMBO(CMB_POBLACION, SQL_FORM, "POBLACION", "ID")

        CMB_POBLACION.SelectedValue = CInt(LID_POBLACION)
    End Sub
#End Region

    ''' <summary>
    ''' KeyDown runs before the typed character is added, so the limit reflects the text so far. All
    ''' digits or empty allows 8 characters. Text with any non-digit, such as "X12", allows 15.
    ''' </summary>
    Private Sub TXT_DNI_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TXT_DNI.KeyDown
        If TXT_DNI.Text <> "" And Not IsNumeric(TXT_DNI.Text) Then
            TXT_DNI.MaxLength = 15
        Else
            TXT_DNI.MaxLength = 8
        End If

    End Sub

    Private Sub TXT_DNI_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TXT_DNI.KeyPress
        ' Lets through digits, A to Z, the lowercase ranges "`" to "i" and "p" to "z", Backspace
        ' and ")". Everything else is dropped by setting the character to NullChar.
        If (e.KeyChar < "0"c Or e.KeyChar > "9"c) _
            And (e.KeyChar < "A"c Or e.KeyChar > "Z"c) _
            And (e.KeyChar < "`"c Or e.KeyChar > "i"c) _
            And (e.KeyChar < "p"c Or e.KeyChar > "z"c) _
            And e.KeyChar <> ControlChars.Back _
            And e.KeyChar <> ")"c Then
            e.KeyChar = ControlChars.NullChar
        End If
    End Sub

    Private Sub TXT_DNI_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TXT_DNI.Leave
        ' TRATAR_DNI's result replaces the typed text. An empty field is left untouched.
        If TXT_DNI.Text.Length > 0 Then TXT_DNI.Text = MOD_OPERACIONES.TRATAR_DNI(TXT_DNI.Text)
    End Sub

    Private Sub TXT_CODIGO_POSTAL_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TXT_CODIGO_POSTAL.KeyPress
        ' Only digits and Backspace reach the box. Pasted text bypasses this, which is why Leave
        ' validates again.
        If Not IsNumeric(e.KeyChar) And e.KeyChar <> ControlChars.Back Then e.KeyChar = ControlChars.NullChar
    End Sub

    Private Sub TXT_EMAIL_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TXT_EMAIL.KeyPress
        ' Allows digits, "@" through "Z" (which covers "@" and uppercase letters), lowercase
        ' letters, "-", "." and "_", plus Backspace and Enter. Every other key is dropped.
        If (e.KeyChar >= "0"c And e.KeyChar <= "9"c) _
            Or (e.KeyChar >= "@"c And e.KeyChar <= "Z"c) _
            Or (e.KeyChar >= "a"c And e.KeyChar <= "z"c) _
            Or e.KeyChar = "-"c Or e.KeyChar = "."c Or e.KeyChar = "_"c _
            Or e.KeyChar = ControlChars.Back Or e.KeyChar = ControlChars.Cr Or e.KeyChar = ControlChars.Cr Then
            'pasa
        Else
            e.KeyChar = ControlChars.NullChar
        End If

    End Sub

    Private Sub TXT_EMAIL_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TXT_EMAIL.Leave
        If TXT_EMAIL.Text = "" Then Exit Sub

        ' On a bad address the message is shown and focus is sent back to the field.
        If Not MOD_OPERACIONES.COMPROBAR_MAIL(TXT_EMAIL.Text) Then
            MsgBox("EL CAMPO EMAIL ES INCORRECTO", MsgBoxStyle.OkOnly)
            TXT_EMAIL.Focus()
        End If

    End Sub

    ''' <summary>
    ''' Fills the inputs and all five card grids for one client using a dedicated OleDb connection.
    ''' </summary>
    Private Sub CARGAR(ByVal LID As Long)
        SQL_FORM = "SELECT * FROM TBL_CLIENTES WHERE ID = " & LID

        Dim connection As New System.Data.OleDb.OleDbConnection(STR_CADENA_CONEXION)
        Try
            connection.Open()
            Dim command As New System.Data.OleDb.OleDbCommand(SQL_FORM, connection)
            Dim data_reader As System.Data.OleDb.OleDbDataReader = command.ExecuteReader

            ' If no row has this ID, the loop body never runs and the inputs stay as LIMPIAR left
            ' them.
            While data_reader.Read()
                TXT_CODIGO.Text = STR_FORMATO(data_reader("CODIGO").ToString.Trim, 6, 2)
                TXT_DNI.Text = STR_FORMATO(data_reader("DNI").ToString.Trim, 6, 2)
                ' The text is converted to Boolean. A NULL, which would not convert and would stop
                ' the load halfway, keeps the unchecked box set by LIMPIAR.
                If data_reader("ENVIAR") IsNot DBNull.Value Then CHK_ENVIAR.Checked = data_reader("ENVIAR").ToString.Trim
                TXT_NOMBRE.Text = STR_FORMATO(data_reader("NOMBRE").ToString.Trim, 6, 2)
                TXT_APELLIDOS.Text = STR_FORMATO(data_reader("APELLIDOS").ToString.Trim, 6, 2)
                CMB_SEXO.Text = STR_FILTRO(data_reader("SEXO").ToString.Trim)
                If data_reader("FECHA_NACIMIENTO") IsNot DBNull.Value Then
                    DTP_FECHA_NACIMIENTO.Text = STR_FORMATO(data_reader("FECHA_NACIMIENTO").ToString, 1, 2)
                End If
                TXT_DOMICILIO.Text = STR_FORMATO(data_reader("DOMICILIO").ToString.Trim, 6, 2)
                ' Postal code, province and town are all rebuilt from the stored town ID through
                ' CARGAR_POBLACION. A value CLng cannot convert raises, and the Catch below
                ' reports the load as failed with the later fields left as they were.
                Call CARGAR_POBLACION(CLng(STR_FORMATO(data_reader("ID_POBLACION").ToString.Trim, 7, 2)))
                TXT_TELEFONO.Text = STR_FORMATO(data_reader("TELEFONO").ToString.Trim, 6, 2)
                TXT_SMS.Text = STR_FORMATO(data_reader("MOVIL").ToString.Trim, 6, 2)
                TXT_EMAIL.Text = STR_FORMATO(data_reader("EMAIL").ToString.Trim, 6, 2)
                TXT_OBSERVACIONES.Text = STR_FORMATO(data_reader("OBSERVACIONES").ToString.Trim, 6, 2)
            End While
            data_reader.Close()
            command.Dispose()

            ' The grids are filled after the reader is closed. LID and LID_LOCAL hold the same
            ' value when CARGAR is called from Ficha.
            MOD_ACCESO_DATOS.LLENAR_GRID(GRID_COLOR, "SELECT ID, FECHA, OXI, ANOTACIONES FROM TBL_CLIENTES_COLOR WHERE ELIMINADO = 0 AND ID_CLIENTE =" & LID & " ORDER BY FECHA", True)
            MOD_ACCESO_DATOS.LLENAR_GRID(GRID_EXPLORACION, "SELECT ID, FECHA, PESO_ACTUAL, TRATAMIENTO FROM TBL_CLIENTES_EXPLORACION WHERE ELIMINADO = 0 AND ID_CLIENTE =" & LID & " ORDER BY FECHA", True)
            MOD_ACCESO_DATOS.LLENAR_GRID(GRID_MEDIDAS, "SELECT ID, FECHA, ALTURA FROM TBL_CLIENTES_MEDIDAS WHERE ELIMINADO = 0 AND ID_CLIENTE =" & LID_LOCAL & " ORDER BY FECHA", True)
            MOD_ACCESO_DATOS.LLENAR_GRID(GRID_PIEL, "SELECT ID, FECHA, ANOTACIONES FROM TBL_CLIENTES_DIAGNOSTICO WHERE ELIMINADO = 0 AND ID_CLIENTE =" & LID_LOCAL & " ORDER BY FECHA", True)
            MOD_ACCESO_DATOS.LLENAR_GRID(GRID_LASER, "SELECT ID, FECHA, ZONA, SESION FROM TBL_CLIENTES_LASER WHERE ELIMINADO = 0 AND ID_CLIENTE =" & LID_LOCAL & " ORDER BY FECHA", True)

        Catch ex As Exception
            ' Any failure while reading or filling grids ends up here. Fields already set keep
            ' their values.
            MsgBox("ERROR CARGANDO LOS DATOS", MsgBoxStyle.Exclamation)
        Finally
            ' Runs on success or failure, so the connection is released either way.
            connection.Dispose()
        End Try

    End Sub

    Private Sub CMD_GUARDAR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CMD_GUARDAR.Click
        ' Nothing is written unless validation passes. GUARDAR then closes the form on success.
        If VALIDAR_CONTROLES() = True Then GUARDAR()
    End Sub

    Private Sub CMD_ELIMINAR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CMD_ELIMINAR.Click
        Select Case INT_ACCION
            Case 2
                ' A new, unsaved client has nothing to delete, so the button just closes the
                ' dialog.
                Me.Dispose()
            Case 1
                Select Case MsgBox("SE VA A ELIMINAR EL REGISTRO. ¿ESTA SEGURO?", MsgBoxStyle.YesNoCancel, "REGISTRO: " & LID_LOCAL)
                    Case MsgBoxResult.Yes
                        ' A soft delete: the row stays and is flagged. The duplicate-code check in
                        ' VALIDAR_CONTROLES only looks at unflagged rows, so a deleted client's
                        ' code can be reused.
                        SQL_FORM = "UPDATE TBL_CLIENTES SET ELIMINADO = 1  WHERE ID = " & LID_LOCAL
                        If MOD_ACCESO_DATOS.SQL_QUERY(SQL_FORM) = True Then
                            ' Only Yes reaches this branch. No and Cancel leave the dialog open
                            ' unchanged.
                            Me.Dispose()
                        Else
                            MsgBox("ERROR BORRANDO", MsgBoxStyle.Exclamation)
                        End If
                End Select
        End Select
    End Sub

    Private Sub GUARDAR()
        Select Case INT_ACCION
            Case 2 'NUEVO
                ' Column order here must match the value order appended below, and new rows start
                ' with ELIMINADO 0.
                SQL_FORM = "INSERT INTO TBL_CLIENTES (CODIGO, DNI, ENVIAR, NOMBRE, APELLIDOS, SEXO, FECHA_NACIMIENTO, DOMICILIO, ID_POBLACION,"
                SQL_FORM += " TELEFONO, MOVIL, EMAIL, OBSERVACIONES, ELIMINADO)"
                SQL_FORM += " VALUES ("
                SQL_FORM += MOD_OPERACIONES.SQL_FORMATO(TXT_CODIGO.Text, 6) & ","
                SQL_FORM += MOD_OPERACIONES.SQL_FORMATO(TXT_DNI.Text, 6) & ","
                SQL_FORM += MOD_OPERACIONES.BOOL_FORMATO(CHK_ENVIAR.Checked) & ","
                SQL_FORM += MOD_OPERACIONES.SQL_FORMATO(TXT_NOMBRE.Text, 6) & ","
                SQL_FORM += MOD_OPERACIONES.SQL_FORMATO(TXT_APELLIDOS.Text, 6) & ","
                SQL_FORM += MOD_OPERACIONES.SQL_FORMATO(CMB_SEXO.Text, 6) & ","
                SQL_FORM += MOD_OPERACIONES.SQL_FORMATO(DTP_FECHA_NACIMIENTO.Text, 1) & ","
                SQL_FORM += MOD_OPERACIONES.SQL_FORMATO(TXT_DOMICILIO.Text, 6) & ","
                ' The town is stored by the combo's selected ID, not its text. Postal code and
                ' province are not saved, because CARGAR derives them from this ID.
                SQL_FORM += MOD_OPERACIONES.COMBO_FORMATO(CMB_POBLACION) & ","
                SQL_FORM += MOD_OPERACIONES.SQL_FORMATO(TXT_TELEFONO.Text, 6) & ","
                SQL_FORM += MOD_OPERACIONES.SQL_FORMATO(TXT_SMS.Text, 6) & ","
                SQL_FORM += MOD_OPERACIONES.SQL_FORMATO(TXT_EMAIL.Text, 6) & ","
                SQL_FORM += MOD_OPERACIONES.SQL_FORMATO(TXT_OBSERVACIONES.Text, 6) & ",0)"

            Case 1 'EDITAR
                SQL_FORM = "UPDATE TBL_CLIENTES"
                SQL_FORM += " SET CODIGO = " & MOD_OPERACIONES.SQL_FORMATO(TXT_CODIGO.Text, 6)
                SQL_FORM += ", DNI = " & MOD_OPERACIONES.SQL_FORMATO(TXT_DNI.Text, 6)
                SQL_FORM += " ,ENVIAR = " & MOD_OPERACIONES.BOOL_FORMATO(CHK_ENVIAR.Checked)
                SQL_FORM += " ,NOMBRE = " & MOD_OPERACIONES.SQL_FORMATO(TXT_NOMBRE.Text, 6)
                SQL_FORM += " ,APELLIDOS = " & MOD_OPERACIONES.SQL_FORMATO(TXT_APELLIDOS.Text, 6)
                SQL_FORM += " ,SEXO = " & MOD_OPERACIONES.SQL_FORMATO(CMB_SEXO.Text, 6)
                SQL_FORM += " ,FECHA_NACIMIENTO = " & MOD_OPERACIONES.SQL_FORMATO(DTP_FECHA_NACIMIENTO.Text, 1)
                SQL_FORM += " ,DOMICILIO = " & MOD_OPERACIONES.SQL_FORMATO(TXT_DOMICILIO.Text, 6)
                SQL_FORM += " ,ID_POBLACION = " & MOD_OPERACIONES.COMBO_FORMATO(CMB_POBLACION)
                SQL_FORM += " ,TELEFONO = " & MOD_OPERACIONES.SQL_FORMATO(TXT_TELEFONO.Text, 6)
                SQL_FORM += " ,MOVIL = " & MOD_OPERACIONES.SQL_FORMATO(TXT_SMS.Text, 6)
                SQL_FORM += " ,EMAIL = " & MOD_OPERACIONES.SQL_FORMATO(TXT_EMAIL.Text, 6)
                SQL_FORM += " ,OBSERVACIONES = " & MOD_OPERACIONES.SQL_FORMATO(TXT_OBSERVACIONES.Text, 6)
                ' Only the row of the client being edited is updated.
                SQL_FORM += " WHERE ID = " & LID_LOCAL

        End Select

        ' On failure the dialog stays open with the user's input, so the save can be retried.
        If MOD_ACCESO_DATOS.SQL_QUERY(SQL_FORM) = True Then
            Me.Dispose()
        Else
            MsgBox("ERROR ACTUALIZANDO", MsgBoxStyle.Exclamation)
        End If
    End Sub

    ''' <summary>
    ''' Returns True only when the code is unique (or was replaced with a new one), the name is
    ''' filled in and the email, if any, passes COMPROBAR_MAIL. Each failure shows a message and
    ''' focuses the offending field.
    ''' </summary>
    Private Function VALIDAR_CONTROLES() As Boolean

        If TXT_CODIGO.Text = "" Then
            MsgBox("EL CAMPO CODIGO DE CLIENTE NO PUEDE ESTAR VACÍO ... ", MsgBoxStyle.Exclamation, "ERROR: FALTAN DATOS")
            TXT_CODIGO.Focus()
            Return False
        Else
            ' Pads before the duplicate check, so "7" is compared as "00007", the same form the
            ' INSERT and UPDATE store.
            TXT_CODIGO.Text = Strings.Right("00000" & TXT_CODIGO.Text, 5)

            SQL_FORM = "SELECT ID FROM TBL_CLIENTES WHERE ELIMINADO = 0 AND CODIGO = " & MOD_OPERACIONES.SQL_FORMATO(TXT_CODIGO.Text, 6)
            If INT_ACCION = 1 Then
                ' When editing, the client's own row is excluded so keeping the current code is
                ' not reported as a clash.
                SQL_FORM += " AND ID <> " & LID_LOCAL
            End If
            ' Any ID above 0 means another active client already has this code.
            If MOD_ACCESO_DATOS.LNG_SCALAR(SQL_FORM, "") > 0 Then
                Select Case INT_ACCION
                    Case 1
                        MsgBox("YA EXISTE UN CLIENTE CON ESTE CÓDIGO", MsgBoxStyle.OkOnly)
                        TXT_CODIGO.Focus()
                        Return False
                    Case 2
                        ' In new mode a clash does not stop the save. The code is replaced with a
                        ' freshly generated one and validation continues without checking it
                        ' again.
                        TXT_CODIGO.Text = Strings.Right("00000" & MOD_ACCESO_DATOS.OBTENER_ID("TBL_CLIENTES", "CODIGO", False, "").ToString, 5)
                End Select
            End If
        End If

        If TXT_NOMBRE.Text = "" Then
            MsgBox("EL CAMPO NOMBRE DE CLIENTE NO PUEDE ESTAR VACÍO ... ", MsgBoxStyle.Exclamation, "ERROR: FALTAN DATOS")
            TXT_NOMBRE.Focus()
            Return False
        End If

        If TXT_EMAIL.Text <> "" Then
            ' The email is checked again at save time, so a bad address stops the save even if the
            ' field's Leave check was passed by.
            If Not MOD_OPERACIONES.COMPROBAR_MAIL(TXT_EMAIL.Text) Then
                MsgBox("EL CAMPO EMAIL ES INCORRECTO", MsgBoxStyle.OkOnly)
                TXT_EMAIL.Focus()
                Return False
            End If
        End If

        Return True

    End Function

    Private Sub TXT_CODIGO_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TXT_CODIGO.KeyPress
        ' Same filter as the postal code: digits and Backspace only.
        If Not IsNumeric(e.KeyChar) And e.KeyChar <> ControlChars.Back Then e.KeyChar = ControlChars.NullChar
    End Sub

    Private Sub TXT_CODIGO_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TXT_CODIGO.Leave
        ' Pads to five characters on every exit, so "123" becomes "00123". Empty text becomes
        ' "00000", which passes the empty check in VALIDAR_CONTROLES.
        TXT_CODIGO.Text = Strings.Right("00000" & TXT_CODIGO.Text, 5)
    End Sub

    Private Sub CMD_FICHA_PERSONALIZADA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CMD_FICHA_PERSONALIZADA.Click
        ' Only shows a fixed contact message. No card customisation happens in this form.
        MsgBox("PARA PERSONALIZAR LAS FICHAS DEBE PONERSE EN CONTACTO CON EL PROVEEDOR T:555000000 EMAIL:SOPORTE@PROVEEDOR.EXAMPLE")
    End Sub

#Region "FICHAS DE COLOR"
    Private Sub CMD_COLOR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CMD_COLOR.Click
        ' Mode 2 asks the colour card form for a new card tied to this client. The grid is
        ' reloaded once the call returns, so the new card appears.
        FRM_CLIENTES_COLOR.Ficha(2, LID_LOCAL, 0)
        MOD_ACCESO_DATOS.LLENAR_GRID(GRID_COLOR, "SELECT ID, FECHA, OXI, ANOTACIONES FROM TBL_CLIENTES_COLOR WHERE ELIMINADO = 0 AND ID_CLIENTE =" & LID_LOCAL & " ORDER BY FECHA", True)
    End Sub
#End Region

#Region "FICHAS DE EXPLORACION"
    Private Sub CMD_EXPLORACION_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CMD_EXPLORACION.Click
        ' Same pattern as the colour card: a new card for this client, then a reload of its grid.
        FRM_CLIENTES_EXPLORACION.Ficha(2, LID_LOCAL, 0)
        MOD_ACCESO_DATOS.LLENAR_GRID(GRID_EXPLORACION, "SELECT ID, FECHA, PESO_ACTUAL, TRATAMIENTO FROM TBL_CLIENTES_EXPLORACION WHERE ELIMINADO = 0 AND ID_CLIENTE =" & LID_LOCAL & " ORDER BY FECHA", True)
    End Sub
#End Region

#Region "FICHAS DE MEDIDAS"
    Private Sub CMD_MEDIDAS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CMD_MEDIDAS.Click
        ' New measurements card for this client, followed by a grid reload.
        FRM_CLIENTES_MEDIDAS.Ficha(2, LID_LOCAL, 0)
        MOD_ACCESO_DATOS.LLENAR_GRID(GRID_MEDIDAS, "SELECT ID, FECHA, ALTURA FROM TBL_CLIENTES_MEDIDAS WHERE ELIMINADO = 0 AND ID_CLIENTE =" & LID_LOCAL & " ORDER BY FECHA", True)
    End Sub
#End Region

#Region "FICHAS DE PIEL"
    Private Sub CMD_PIEL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CMD_PIEL.Click
        ' New skin card for this client. Its grid reads TBL_CLIENTES_DIAGNOSTICO.
        FRM_CLIENTES_PIEL.Ficha(2, LID_LOCAL, 0)
        MOD_ACCESO_DATOS.LLENAR_GRID(GRID_PIEL, "SELECT ID, FECHA, ANOTACIONES FROM TBL_CLIENTES_DIAGNOSTICO WHERE ELIMINADO = 0 AND ID_CLIENTE =" & LID_LOCAL & " ORDER BY FECHA", True)
    End Sub
#End Region

#Region "FICHAS DE LASER"
    Private Sub CMD_LASER_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CMD_LASER.Click
        ' New laser card for this client, followed by a grid reload.
        FRM_CLIENTES_LASER.Ficha(2, LID_LOCAL, 0)
        MOD_ACCESO_DATOS.LLENAR_GRID(GRID_LASER, "SELECT ID, FECHA, ZONA, SESION FROM TBL_CLIENTES_LASER WHERE ELIMINADO = 0 AND ID_CLIENTE =" & LID_LOCAL & " ORDER BY FECHA", True)
    End Sub
#End Region

#Region "FICHAS RELACIONADAS"

    Private Sub GRID_COLOR_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GRID_COLOR.DoubleClick
        Try
            ' An empty grid has no row to open, so the double-click is ignored.
            If GRID_COLOR.Rows.Count < 1 Then Exit Sub
            ' Mode 1 opens the card whose ID is in the current row. Any exception, such as having
            ' no current row, is swallowed by the empty Catch and the grid is left as it was.
            FRM_CLIENTES_COLOR.Ficha(1, LID_LOCAL, GRID_COLOR.CurrentRow.Cells.Item("ID").Value)
            MOD_ACCESO_DATOS.LLENAR_GRID(GRID_COLOR, "SELECT ID, FECHA, OXI, ANOTACIONES FROM TBL_CLIENTES_COLOR WHERE ELIMINADO = 0 AND ID_CLIENTE =" & LID_LOCAL & " ORDER BY FECHA", True)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub GRID_EXPLORACION_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GRID_EXPLORACION.DoubleClick
        Try
            If GRID_EXPLORACION.Rows.Count < 1 Then Exit Sub
            ' Same pattern as the colour grid: open the selected card, then reload.
            FRM_CLIENTES_EXPLORACION.Ficha(1, LID_LOCAL, GRID_EXPLORACION.CurrentRow.Cells.Item("ID").Value)
            MOD_ACCESO_DATOS.LLENAR_GRID(GRID_EXPLORACION, "SELECT ID, FECHA, PESO_ACTUAL, TRATAMIENTO FROM TBL_CLIENTES_EXPLORACION WHERE ELIMINADO = 0 AND ID_CLIENTE =" & LID_LOCAL & " ORDER BY FECHA", True)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub GRID_MEDIDAS_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GRID_MEDIDAS.DoubleClick
        Try
            If GRID_MEDIDAS.Rows.Count < 1 Then Exit Sub
            ' Opens the selected measurements card and reloads the grid once the call returns.
            FRM_CLIENTES_MEDIDAS.Ficha(1, LID_LOCAL, GRID_MEDIDAS.CurrentRow.Cells.Item("ID").Value)
            MOD_ACCESO_DATOS.LLENAR_GRID(GRID_MEDIDAS, "SELECT ID, FECHA, ALTURA FROM TBL_CLIENTES_MEDIDAS WHERE ELIMINADO = 0 AND ID_CLIENTE =" & LID_LOCAL & " ORDER BY FECHA", True)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub GRID_PIEL_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GRID_PIEL.DoubleClick
        Try
            If GRID_PIEL.Rows.Count < 1 Then Exit Sub
            ' Opens the selected skin card and reloads the grid from TBL_CLIENTES_DIAGNOSTICO.
            FRM_CLIENTES_PIEL.Ficha(1, LID_LOCAL, GRID_PIEL.CurrentRow.Cells.Item("ID").Value)
            MOD_ACCESO_DATOS.LLENAR_GRID(GRID_PIEL, "SELECT ID, FECHA, ANOTACIONES FROM TBL_CLIENTES_DIAGNOSTICO WHERE ELIMINADO = 0 AND ID_CLIENTE =" & LID_LOCAL & " ORDER BY FECHA", True)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub GRID_LASER_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GRID_LASER.DoubleClick
        Try
            If GRID_LASER.Rows.Count < 1 Then Exit Sub
            ' Opens the selected laser card and reloads the grid. Errors are silently ignored.
            FRM_CLIENTES_LASER.Ficha(1, LID_LOCAL, GRID_LASER.CurrentRow.Cells.Item("ID").Value)
            MOD_ACCESO_DATOS.LLENAR_GRID(GRID_LASER, "SELECT ID, FECHA, ZONA, SESION FROM TBL_CLIENTES_LASER WHERE ELIMINADO = 0 AND ID_CLIENTE =" & LID_LOCAL & " ORDER BY FECHA", True)
        Catch ex As Exception

        End Try
    End Sub
#End Region

    ''' <summary>
    ''' Books a reminder appointment 3, 6 or 12 months from today in the first free slot. Each
    ''' employee's hours are searched in turn, all of employee 1's slots before employee 2's.
    ''' </summary>
    Private Sub CMD_CITA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CMD_CITA.Click

        Dim int_meses As Integer = 0
        If CBO_TIEMPO.Text = "" Then
            MsgBox("DEBE ESCOGER EL TIEMPO DE LA VISITA EN EL DESPLEGABLE")
            Exit Sub
        End If

        Dim int_empleado As Integer
        Dim lng_hora_empleado As Long
        Dim STR_HORA_ACTUAL As String
        Dim int_bucle_hora_empleado As Integer

        ' Only these three exact texts are recognised. Any other text leaves int_meses at 0, and
        ' the method exits with no message.
        Select Case CBO_TIEMPO.Text
            Case "3 meses"
                int_meses = 3
            Case "6 meses"
                int_meses = 6
            Case "1 año"
                int_meses = 12
        End Select

        If int_meses <= 0 Then
            Exit Sub
        End If

        ' Employees are numbered 1 up to the EMPLEADOS count of the active control row. A count of
        ' 0 means no slot is tried.
        For int_empleado = 1 To MOD_ACCESO_DATOS.LNG_SCALAR("SELECT EMPLEADOS FROM TBL_DATOS_CONTROL WHERE ACTIVO = -1", "")

            ' Slot IDs run from 1 up to the highest ID in TBL_DIETARIO_HORAS. Each ID's HORA is
            ' the time tested.
            For int_bucle_hora_empleado = 1 To MOD_ACCESO_DATOS.LNG_SCALAR("SELECT MAX(ID) FROM TBL_DIETARIO_HORAS", "")

                STR_HORA_ACTUAL = MOD_ACCESO_DATOS.STR_SCALAR("SELECT HORA FROM TBL_DIETARIO_HORAS WHERE ID = " & int_bucle_hora_empleado, "")

                SQL_FORM = "SELECT ID FROM TBL_DIETARIO "
                ' DateAdd clamps to the end of the month, so a start day past the target month's
                ' last day lands on that last day.
                SQL_FORM += " WHERE FECHA = " & MOD_OPERACIONES.SQL_FORMATO(DateAdd(DateInterval.Month, int_meses, Today).ToShortDateString, 1)
                SQL_FORM += " AND HORA = " & MOD_OPERACIONES.SQL_FORMATO(STR_HORA_ACTUAL, 5)
                SQL_FORM += " AND EMPLEADO = " & int_empleado

                lng_hora_empleado = MOD_ACCESO_DATOS.LNG_SCALAR(SQL_FORM, "")
                ' A zero result means this employee has nothing booked at this date and hour, so
                ' the slot is free.
                If lng_hora_empleado = 0 Then
                    SQL_FORM = "INSERT INTO TBL_DIETARIO(FECHA,HORA,DESCRIPCION,TIEMPO,EMPLEADO) VALUES ("
                    SQL_FORM += MOD_OPERACIONES.SQL_FORMATO(DateAdd(DateInterval.Month, int_meses, Today).ToShortDateString, 1) & ","
                    SQL_FORM += MOD_OPERACIONES.SQL_FORMATO(STR_HORA_ACTUAL, 5) & ","
                    ' The description is "CITA DE " followed by the client's name from
                    ' CS_CLIENTES. The entry is written with TIEMPO 15 for the current employee.
                    SQL_FORM += MOD_OPERACIONES.SQL_FORMATO("CITA DE " & MOD_ACCESO_DATOS.STR_SCALAR("SELECT NOM FROM CS_CLIENTES WHERE ID = " & LID_LOCAL, ""), 6) & ",15," & int_empleado & ")"
                    If MOD_ACCESO_DATOS.SQL_QUERY(SQL_FORM) = True Then
                        MsgBox("CITA AGENDADA CORRECTAMENTE PARA EL " & DateAdd(DateInterval.Month, int_meses, Today).ToShortDateString & " A LAS: " & STR_HORA_ACTUAL, MsgBoxStyle.OkOnly)
                        ' Stops after the first successful insert, so exactly one appointment is
                        ' created. A failed insert moves on to the next slot, and if every slot is
                        ' taken the method ends without a message.
                        Exit Sub
                    End If
                End If
            Next
        Next

    End Sub

End Class
