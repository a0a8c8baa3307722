''' <summary>
''' Shows and edits one laser-session row of TBL_CLIENTES_LASER for a client as a modal dialog
''' opened through Ficha, where action 1 loads an existing row by ID and action 2 starts a blank
''' entry. Ficha stores the action, row ID and client ID in form fields, and the save and delete
''' buttons later read them to choose between UPDATE and INSERT and to target the row. Saving runs
''' VALIDAR_LASER and then GUARDAR, which builds SQL text from the controls with SQL_FORMATO and
''' runs it through SQL_QUERY. The form disposes itself when SQL_QUERY returns True. Deleting marks
''' the row with ELIMINADO = 1 through an UPDATE.
''' </summary>
Public Class FRM_CLIENTES_LASER

    ''' <summary>
    ''' Action code set by Ficha, where 1 means modify and 2 means new, and it drives the Select
    ''' Case in GUARDAR and CMD_ELIMINAR_Click.
    ''' </summary>
    Dim INT_ACCION As Integer
    ''' <summary>
    ''' ID of the edited row, used in the WHERE clause of the update and the soft delete, and left
    ''' at Ficha's default of 0 for new entries.
    ''' </summary>
    Dim LID_LOCAL As Long = 0
    ''' <summary>
    ''' Client ID, written into ID_CLIENTE only when inserting.
    ''' </summary>
    Dim LID_CLIENTE As Long = 0
    ''' <summary>
    ''' One SQL buffer reused by CARGAR, GUARDAR and the delete handler.
    ''' </summary>
    Dim SQL_FORM As String = ""

    Private Sub FRM_CLIENTES_LASER_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call ASIGNAR_COLOR_FORM(Me)
    End Sub

    Private Sub CMD_SALIR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CMD_SALIR.Click
        ' Closes the form without saving anything typed.
        Me.Dispose()
    End Sub

    '   Código del procedimiento para gestionar la ficha
    '===================================================================================================
    Public Sub Ficha(ByVal sACCION As Integer, ByVal ID_CLIENTE As Long, Optional ByVal LID As Long = 0)
        ' These fields must be set before CARGAR runs and before any button is pressed, because
        ' both read them.
        INT_ACCION = sACCION
        LID_LOCAL = LID
        LID_CLIENTE = ID_CLIENTE

        ' Clearing first means an edit starts from blank controls that CARGAR then fills from the
        ' row.
        Call LIMPIAR()

        Select Case sACCION
            Case 1  'En acción = Modificar inicializamos formulario con los datos del registro seleccionado
                Call CARGAR(LID_LOCAL)
            Case 2  'En acción = Añadir
                DTP_FECHA.Focus()
        End Select

        '   Mostramos el formulario
        '=============================================
        Me.ShowDialog()

    End Sub
    Private Sub LIMPIAR()

        ' New sessions default to today's date, and an edited row with a NULL FECHA also keeps
        ' today, because the load step skips that column.
        DTP_FECHA.Value = Today
        TXT_SESION.Text = ""
        TXT_ZONA.Text = ""
        TXT_JCM2.Text = ""
        TXT_PASADAS.Text = ""
        TXT_SEGUNDOS.Text = ""
        TXT_HISTORIAL.Text = ""
        TXT_OBSERVACIONES_LASER.Text = ""

    End Sub

    '***************************************************************************************************
    '   PROCEDIMIENTOS DE LA FICHA
    '***************************************************************************************************
    Private Sub CARGAR(ByVal LID As Long)
        '   Procedimiento que carga la ficha para ver o modificar un registro
        '=============================================================================================
        Dim consulta As OleDb.OleDbCommand
        Dim Reader As OleDb.OleDbDataReader

        '   Seleccionamos datos
        '========================================================
        SQL_FORM = "SELECT * FROM TBL_CLIENTES_LASER WHERE ID = " & LID
        ' The connection is disposed in Finally whether loading succeeds or fails.
        Dim AD_Con As New OleDb.OleDbConnection(STR_CADENA_CONEXION)
        Try
            AD_Con.Open()
            consulta = New OleDb.OleDbCommand(SQL_FORM, AD_Con)
            Reader = consulta.ExecuteReader()
            ' If no row matches, the controls stay as LIMPIAR left them and no message appears,
            ' and if several rows matched, the last one read would win.
            While Reader.Read
                If Not Reader.Item("FECHA") Is DBNull.Value Then DTP_FECHA.Text = STR_FORMATO(Reader.Item("FECHA").ToString.Trim, 1, 2)
                TXT_SESION.Text = STR_FORMATO(Reader.Item("SESION").ToString.Trim, 6, 2)
                TXT_ZONA.Text = STR_FORMATO(Reader.Item("ZONA").ToString.Trim, 6, 2)
                TXT_JCM2.Text = STR_FORMATO(Reader.Item("JCM2").ToString.Trim, 6, 2)
                TXT_PASADAS.Text = STR_FORMATO(Reader.Item("PASADAS").ToString.Trim, 6, 2)
                TXT_SEGUNDOS.Text = STR_FORMATO(Reader.Item("SEGUNDOS").ToString.Trim, 6, 2)
                TXT_HISTORIAL.Text = STR_FORMATO(Reader.Item("HISTORIAL").ToString.Trim, 6, 2)
                TXT_OBSERVACIONES_LASER.Text = STR_FORMATO(Reader.Item("OBSERVACIONES").ToString.Trim, 6, 2)

            End While
            Reader.Close()
            consulta.Dispose()

        Catch ex As Exception
            ' Any failure while opening or reading shows one generic message, and the dialog still
            ' opens with whatever was loaded.
            MsgBox("ERROR CARGANDO LOS DATOS", MsgBoxStyle.Exclamation)
        Finally
            AD_Con.Dispose()
        End Try
    End Sub
    Private Sub CMD_GUARDAR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CMD_GUARDAR.Click
        ' If validation fails, the form stays open with focus on the missing field.
        If VALIDAR_LASER() Then
            Call GUARDAR()
        End If

    End Sub
    Private Sub CMD_ELIMINAR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CMD_ELIMINAR.Click
        ' In new mode this button simply discards the entry, and in modify mode it asks for
        ' confirmation and then soft-deletes.
        Select Case INT_ACCION
            Case 2  'Nuevo
                Me.Dispose()
            Case 1  'Modificar
                ' Only Yes proceeds, so No and Cancel leave the form open, and the box title shows
                ' the row ID.
                If MsgBox("SE VA A ELIMINAR EL REGISTRO. ¿ESTA SEGURO?", MsgBoxStyle.YesNoCancel, "REGISTRO: " & LID_LOCAL) = MsgBoxResult.Yes Then
                    SQL_FORM = "UPDATE TBL_CLIENTES_LASER" & _
                            " SET ELIMINADO = 1 " & _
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
    ''' SESION, PASADAS and SEGUNDOS use SQL_FORMATO code 7, the other text fields use 6 and the
    ''' date uses 1, and these three numeric columns are the same boxes that the KeyPress filter
    ''' limits to digits.
    ''' </summary>
    Private Sub GUARDAR()
        '   Inserta o actualiza los datos de un registro
        '=========================================================================================

        Select Case INT_ACCION
            Case 1  'Modificar

                SQL_FORM = "UPDATE TBL_CLIENTES_LASER SET"
                SQL_FORM = SQL_FORM & " FECHA = " & SQL_FORMATO(DTP_FECHA.Text, 1) & ","
                SQL_FORM = SQL_FORM & " SESION = " & SQL_FORMATO(TXT_SESION.Text, 7) & ","
                SQL_FORM = SQL_FORM & " ZONA = " & SQL_FORMATO(TXT_ZONA.Text, 6) & ","
                SQL_FORM = SQL_FORM & " JCM2 = " & SQL_FORMATO(TXT_JCM2.Text, 6) & ","
                SQL_FORM = SQL_FORM & " PASADAS = " & SQL_FORMATO(TXT_PASADAS.Text, 7) & ","
                SQL_FORM = SQL_FORM & " SEGUNDOS = " & SQL_FORMATO(TXT_SEGUNDOS.Text, 7) & ","
                SQL_FORM = SQL_FORM & " HISTORIAL = " & SQL_FORMATO(TXT_HISTORIAL.Text, 6) & ","
                SQL_FORM = SQL_FORM & " OBSERVACIONES = " & SQL_FORMATO(TXT_OBSERVACIONES_LASER.Text, 6)
                SQL_FORM = SQL_FORM & " WHERE ID = " & LID_LOCAL

            Case 2  'Nuevo
                SQL_FORM = " INSERT INTO TBL_CLIENTES_LASER (ID_CLIENTE, FECHA, SESION, ZONA, JCM2, PASADAS, SEGUNDOS, HISTORIAL, OBSERVACIONES) VALUES ("
                ' The client ID is concatenated unformatted, so with LID_CLIENTE = 15 the
                ' statement continues "VALUES (15," followed by the formatted values in
                ' column-list order.
                SQL_FORM = SQL_FORM & LID_CLIENTE & ","
                SQL_FORM = SQL_FORM & SQL_FORMATO(DTP_FECHA.Text, 1) & ","
                SQL_FORM = SQL_FORM & SQL_FORMATO(TXT_SESION.Text, 7) & ","
                SQL_FORM = SQL_FORM & SQL_FORMATO(TXT_ZONA.Text, 6) & ","
                SQL_FORM = SQL_FORM & SQL_FORMATO(TXT_JCM2.Text, 6) & ","
                SQL_FORM = SQL_FORM & SQL_FORMATO(TXT_PASADAS.Text, 7) & ","
                SQL_FORM = SQL_FORM & SQL_FORMATO(TXT_SEGUNDOS.Text, 7) & ","
                SQL_FORM = SQL_FORM & SQL_FORMATO(TXT_HISTORIAL.Text, 6) & ","
                SQL_FORM = SQL_FORM & SQL_FORMATO(TXT_OBSERVACIONES_LASER.Text, 6) & ")"
        End Select
        '   Ejecutamos la consulta a la tabla
        '=============================================================================================
        If SQL_QUERY(SQL_FORM) Then
            ' Disposing ends the modal ShowDialog, so control returns to the code that called
            ' Ficha.
            Me.Dispose()
        Else
            MsgBox("ERROR ACTUALIZANDO", MsgBoxStyle.Exclamation)
        End If

    End Sub

    '***************************************************************************************************
    '   VALIDACIONES
    '***************************************************************************************************
    Private Function VALIDAR_LASER() As Boolean

        ' Only SESION and ZONA are required, and they are checked in order, so only the first
        ' empty field is reported.
        If TXT_SESION.Text = "" Then
            MsgBox("EL CAMPO SESION NO PUEDE ESTAR VACÍO ... ", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "ERROR: FALTAN DATOS")
            TXT_SESION.Focus()
            Return False
        End If

        If TXT_ZONA.Text = "" Then
            MsgBox("EL CAMPO ZONA NO PUEDE ESTAR VACÍO ... ", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "ERROR: FALTAN DATOS")
            TXT_ZONA.Focus()
            Return False
        End If

        Return True

    End Function

    ''' <summary>
    ''' This handler is shared by three boxes, and it lets only digits and backspace through while
    ''' replacing the character of every other key so it is not typed.
    ''' </summary>
    Private Sub TXT_SESION_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TXT_SESION.KeyPress, TXT_PASADAS.KeyPress, TXT_SEGUNDOS.KeyPress
        If Not (IsNumeric(e.KeyChar)) And Not (e.KeyChar = vbBack) Then
            e.KeyChar = ""
        End If
    End Sub


End Class
