''' <summary>
''' Edits one row of TBL_DEUDAS. A caller runs Ficha with action 1 to load an existing row by ID for
''' editing, or action 2 to enter a new one, and Ficha then shows the form modally. INT_ACCION and
''' LID_LOCAL are set by Ficha and steer later saving and deleting. LID_TIPO holds the type chosen
''' with the radio buttons and is written to the DEUDA column. Saving validates the controls first,
''' then builds an INSERT or UPDATE string, runs it through SQL_QUERY and disposes the form on
''' success. Deleting sets ELIMINADO = 1 instead of removing the row.
''' </summary>
Public Class FRM_IMPAGADOS_DETALLE

    ''' <summary>
    ''' Mode set by Ficha: 1 edits the row LID_LOCAL, 2 creates a new row; GUARDAR and
    ''' CMD_ELIMINAR_Click branch on it.
    ''' </summary>
    Private INT_ACCION As Integer
    ''' <summary>
    ''' ID of the row being edited; Ficha's default of 0 is used for new rows.
    ''' </summary>
    Private LID_LOCAL As Long
    Private SQL_FORM As String = ""
    ''' <summary>
    ''' 1 when RB_ACUENTA is checked, 2 when RB_DEUDA is; kept in step by LIMPIAR, CARGAR and the
    ''' CheckedChanged handler.
    ''' </summary>
    Private LID_TIPO As Long = 1

    Private Sub CMD_SALIR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CMD_SALIR.Click
        ' Disposing closes the dialog, so ShowDialog in Ficha returns to its caller.
        Me.Dispose()
    End Sub

    Private Sub FRM_IMPAGADOS_DETALLE_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ASIGNAR_COLOR_FORM(Me)
    End Sub

    ''' <summary>
    ''' Order matters: the combo is filled before LIMPIAR so its default client value can match an
    ''' item, and LIMPIAR runs before CARGAR so loaded values overwrite the defaults.
    ''' </summary>
    Public Sub Ficha(ByVal sACCION As Integer, Optional ByVal LID As Long = 0)
        Me.INT_ACCION = sACCION
        Me.LID_LOCAL = LID
        LLENAR_COMBO(Me.CMB_CLIENTE, "SELECT * FROM CS_CLIENTES ORDER BY NOM", "NOM", "ID")
        LIMPIAR()
        Select Case sACCION
            Case 1
                CARGAR(LID_LOCAL)
            Case 2
                Me.DTP_FECHA.Focus()
        End Select

        ' Blocks the caller until the form is disposed by one of the buttons.
        Me.ShowDialog()

    End Sub

    Private Sub LIMPIAR()
        DTP_FECHA.Value = Today
        ' Preselects the client whose ID is 1, if the combo holds one.
        CMB_CLIENTE.SelectedValue = 1
        TXT_CONCEPTO.Text = ""
        TXT_IMPORTE.Text = ""
        TXT_PAGADO.Text = ""
        RB_ACUENTA.Checked = True
        ' Set explicitly because checking an already checked button raises no CheckedChanged
        ' event.
        LID_TIPO = 1
    End Sub

    ''' <summary>
    ''' If no row matches, the loop never runs and the defaults from LIMPIAR stay. Any error only
    ''' shows a message, and the connection is disposed in Finally either way.
    ''' </summary>
    Private Sub CARGAR(ByVal LID As Long)

        'comienza la consulta de acceso a los datos
        SQL_FORM = "SELECT * FROM TBL_DEUDAS WHERE ID = " & LID


        Dim cnConn As New OleDb.OleDbConnection(STR_CADENA_CONEXION)
        Try
            cnConn.Open()
            Dim ddReader As OleDb.OleDbDataReader
            Dim cmCommand As New OleDb.OleDbCommand(SQL_FORM, cnConn)
            ddReader = cmCommand.ExecuteReader

            Do While ddReader.Read
                '1. fecha
                If ddReader("FECHA_IMPAGO") IsNot DBNull.Value Then
                    ' A null date leaves today's date from LIMPIAR in place.
                    DTP_FECHA.Text = STR_FORMATO(ddReader("FECHA_IMPAGO").ToString, 1, 2)
                End If
                '2. cliente
                CMB_CLIENTE.SelectedValue = CInt(DBL_FILTRO(ddReader("ID_CLIENTE").ToString.Trim))
                '3. concepto
                TXT_CONCEPTO.Text = STR_FORMATO(ddReader("CONCEPTO").ToString, 6, 2)
                '4. importe
                TXT_IMPORTE.Text = STR_FORMATO(ddReader("CANTIDAD").ToString, 3, 2)
                '5. pagado
                TXT_PAGADO.Text = STR_FORMATO(ddReader("PAGADO").ToString, 3, 2)
                '6. tipo
                LID_TIPO = ddReader("DEUDA").ToString
                ' DEUDA is read as text and converted to a number on assignment. Checking a radio
                ' button also runs PNL_TIPO_CheckedChanged. Any value other than 1 or 2 keeps the
                ' loaded LID_TIPO but leaves RB_ACUENTA checked.
                Select Case LID_TIPO
                    Case 1
                        RB_ACUENTA.Checked = True
                    Case 2
                        RB_DEUDA.Checked = True

                End Select


            Loop
            ddReader.Close()
            cmCommand.Dispose()
        Catch ex As Exception
            MsgBox("ERROR CARGANDO LOS DATOS", MsgBoxStyle.Exclamation)
        Finally
            cnConn.Dispose()
        End Try
    End Sub

    Private Sub CMD_GUARDAR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CMD_GUARDAR.Click
        ' Nothing is written unless every check in VALIDAR_CONTROLES passes.
        If VALIDAR_CONTROLES() Then
            GUARDAR()
        End If
    End Sub

    Private Sub CMD_ELIMINAR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CMD_ELIMINAR.Click
        ' For a new record the button only closes the form without touching the database. For an
        ' existing one, only Yes goes on; No and Cancel do nothing.
        Select Case INT_ACCION
            Case 2
                Me.Dispose()
            Case 1
                If MsgBox("SE VA A ELIMINAR EL REGISTRO. ¿ESTA SEGURO?", MsgBoxStyle.YesNoCancel, "REGISTRO: " & LID_LOCAL) = MsgBoxResult.Yes Then
                    ' Marks the row as deleted instead of removing it.
                    SQL_FORM = "UPDATE TBL_DEUDAS SET ELIMINADO = 1 " & _
                                " WHERE ID = " & LID_LOCAL
                    If SQL_QUERY(SQL_FORM) Then
                        Me.Dispose()
                    Else
                        MsgBox("ERROR BORRANDO", MsgBoxStyle.Exclamation)
                    End If
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Both branches write the same six columns in the same order. New rows always get ELIMINADO =
    ''' 0.
    ''' </summary>
    Private Sub GUARDAR()
        Select Case INT_ACCION
            Case 2
                SQL_FORM = "INSERT INTO TBL_DEUDAS (FECHA_IMPAGO, ID_CLIENTE, CONCEPTO, CANTIDAD, PAGADO, DEUDA, ELIMINADO)"
                SQL_FORM = SQL_FORM & " VALUES ("
                SQL_FORM = SQL_FORM & SQL_FORMATO(Me.DTP_FECHA.Text, 1) & ","
                SQL_FORM = SQL_FORM & COMBO_FORMATO(Me.CMB_CLIENTE) & ","
                SQL_FORM = SQL_FORM & SQL_FORMATO(Me.TXT_CONCEPTO.Text, 6) & ","
                SQL_FORM = SQL_FORM & SQL_FORMATO(Me.TXT_IMPORTE.Text, 2) & ","
                SQL_FORM = SQL_FORM & SQL_FORMATO(Me.TXT_PAGADO.Text, 2) & ","
                SQL_FORM = SQL_FORM & LID_TIPO & ",0)"
            Case 1
                SQL_FORM = "UPDATE TBL_DEUDAS"
                SQL_FORM = SQL_FORM & " SET FECHA_IMPAGO = " & SQL_FORMATO(Me.DTP_FECHA.Text, 1) & ","
                SQL_FORM = SQL_FORM & " ID_CLIENTE = " & COMBO_FORMATO(Me.CMB_CLIENTE) & ","
                SQL_FORM = SQL_FORM & " CONCEPTO = " & SQL_FORMATO(Me.TXT_CONCEPTO.Text, 6) & ","
                SQL_FORM = SQL_FORM & " CANTIDAD = " & SQL_FORMATO(Me.TXT_IMPORTE.Text, 2) & ","
                SQL_FORM = SQL_FORM & " PAGADO = " & SQL_FORMATO(Me.TXT_PAGADO.Text, 2) & ","
                SQL_FORM = SQL_FORM & " DEUDA = " & LID_TIPO
                SQL_FORM = SQL_FORM & " WHERE ID = " & LID_LOCAL
        End Select
        ' The form closes only when SQL_QUERY reports success. On failure it stays open with the
        ' entered data.
        If SQL_QUERY(SQL_FORM) Then
            Me.Dispose()
        Else
            MsgBox("ERROR ACTUALIZANDO", MsgBoxStyle.Exclamation)
        End If
    End Sub

    ''' <summary>
    ''' Checks run in order. The first failure shows a message, moves focus to the field at fault
    ''' and returns False.
    ''' </summary>
    Private Function VALIDAR_CONTROLES() As Boolean
        'EL CAMPO CLIENTE NO PUEDE ESTAR VACIO
        If COMBO_FORMATO(CMB_CLIENTE) = 0 Then
            MsgBox("DEBE SELECCIONAR EL CLIENTE ANTES DE CONTINUAR")
            Me.CMB_CLIENTE.Focus()
            Return False
        End If
        'EL CAMPO IMPORTE NO PUEDE QUEDAR VACIO
        If Me.TXT_IMPORTE.Text = "" Then
            MsgBox("EL CAMPO IMPORTE NO PUEDE ESTAR VACÍO ... ", MsgBoxStyle.Exclamation, "ERROR: FALTAN DATOS")
            Me.TXT_IMPORTE.Focus()
            Return False
        End If
        'EL CAMPO PAGADO NO PUEDE QUEDAR VACIO
        If Me.TXT_PAGADO.Text = "" Then
            MsgBox("EL CAMPO PAGADO NO PUEDE ESTAR VACÍO ... ", MsgBoxStyle.Exclamation, "ERROR: FALTAN DATOS")
            Me.TXT_PAGADO.Focus()
            Return False
        End If
        'EL CAMPO CONCEPTO NO PUEDE QUEDAR VACIO
        If Me.TXT_CONCEPTO.Text = "" Then
            MsgBox("EL CAMPO CONCEPTO NO PUEDE ESTAR VACÍO ... ", MsgBoxStyle.Exclamation, "ERROR: FALTAN DATOS")
            Me.TXT_CONCEPTO.Focus()
            Return False
        End If
        'EL CAMPO PAGADO NO PUEDE SER SUPERIOR A LA DEUDA TOTAL
        If CDbl(STR_FORMATO(Me.TXT_PAGADO.Text, 2, 2)) > CDbl(STR_FORMATO(Me.TXT_IMPORTE.Text, 2, 2)) Then
            MsgBox("EL CAMPO PAGADO NO PUEDE SER SUPERIOR A LA DEUDA TOTAL ... ", MsgBoxStyle.Exclamation, "ERROR: FALTAN DATOS")
            Me.TXT_PAGADO.Focus()
            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' Allows digits, backspace and a comma as the decimal separator. Setting KeyChar to NullChar
    ''' discards the keystroke. For example, with "12,5" already typed, a second comma is found by
    ''' InStr at position 3 and dropped.
    ''' </summary>
    Private Sub TXT_IMPORTE_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TXT_IMPORTE.KeyPress
        'PERMITE INSERTAR SOLO NÚMEROS
        If Not IsNumeric(e.KeyChar) And e.KeyChar <> ControlChars.Back And Not (e.KeyChar = ",") Then
            e.KeyChar = ControlChars.NullChar
        End If
        'PERMITE SOLO INSERTAR UNA COMA EN CADA CANTIDAD
        If (e.KeyChar = ",") Then
            If InStr(Me.TXT_IMPORTE.Text, e.KeyChar) > 0 Then
                e.KeyChar = ControlChars.NullChar
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same input rules as TXT_IMPORTE_KeyPress.
    ''' </summary>
    Private Sub TXT_PAGADO_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TXT_PAGADO.KeyPress
        'PERMITE INSERTAR SOLO NÚMEROS
        If Not IsNumeric(e.KeyChar) And e.KeyChar <> ControlChars.Back And Not (e.KeyChar = ",") Then
            e.KeyChar = ControlChars.NullChar
        End If
        'PERMITE SOLO INSERTAR UNA COMA EN CADA CANTIDAD
        If (e.KeyChar = ",") Then
            If InStr(Me.TXT_PAGADO.Text, e.KeyChar) > 0 Then
                e.KeyChar = ControlChars.NullChar
            End If
        End If
    End Sub

    ''' <summary>
    ''' Both buttons share this handler, which fires for the one being unchecked as well as the one
    ''' being checked. Testing both states leaves LID_TIPO matching whichever ends up checked.
    ''' </summary>
    Private Sub PNL_TIPO_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RB_DEUDA.CheckedChanged, RB_ACUENTA.CheckedChanged
        If RB_DEUDA.Checked Then
            LID_TIPO = 2
        ElseIf RB_ACUENTA.Checked Then
            LID_TIPO = 1
        End If
    End Sub

    Private Sub CMD_CLIENTE_NUEVO_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CMD_CLIENTE_NUEVO.Click
        FRM_CLIENTES_DETALLE.Ficha(2, 0)
        ' The combo is refilled after Ficha returns, so a newly added client can be picked.
        LLENAR_COMBO(Me.CMB_CLIENTE, "SELECT * FROM CS_CLIENTES ORDER BY NOM", "NOM", "ID")
    End Sub

End Class
