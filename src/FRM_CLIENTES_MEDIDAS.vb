' Shows, creates, edits or flags as deleted one row of body measurements in TBL_CLIENTES_MEDIDAS
' for a given client. Callers open it through Ficha, which stores the mode (1 edits an existing
' row, 2 creates one), the row id and the client id in form-level fields. Ficha then resets the
' controls, loads the row when editing and shows the form modally. The save and delete handlers
' read those same fields to choose between UPDATE and INSERT, or between just closing and marking
' the row as deleted, and send the SQL text they build through SQL_QUERY. STR_FORMATO formats
' values for display on load, SQL_FORMATO formats them for the SQL on save, and one shared
' KeyPress handler limits every measurement box to digits, backspace and a single comma.
#Region "LIBRERIAS"
#End Region

Public Class FRM_CLIENTES_MEDIDAS

#Region "VARIABLES"
    '//////////////VARIABLES LOCALES////////////////////////////////
    Dim INT_ACCION As Integer
    ''' <summary>
    ''' Id of the row being edited. It goes into the WHERE of the load, the update and the deletion
    ''' flag, and into the delete prompt's caption. It stays 0 when Ficha is called without it for a
    ''' new row.
    ''' </summary>
    Dim LID_LOCAL As Long = 0
    ''' <summary>
    ''' Client id from Ficha. It is only written into the ID_CLIENTE column of the INSERT.
    ''' </summary>
    Dim LID_CLIENTE As Long = 0
    ''' <summary>
    ''' Shared buffer for the last SQL text built by CARGAR, GUARDAR or the delete handler. Each of
    ''' them overwrites it before use.
    ''' </summary>
    Dim SQL_FORM As String = ""

#End Region

#Region "EVENTOS"

    ''' <summary>
    ''' Load fires inside the ShowDialog call in Ficha, so it runs after LIMPIAR and CARGAR have
    ''' already filled the controls. Here it only applies the colours.
    ''' </summary>
    Private Sub FRM_CLIENTES_MEDIDAS_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '//////////////ASIGNAR COLOR AL FORMULARIO//////////////////////
        Call MOD_PANTALLAS.ASIGNAR_COLOR_FORM(Me)

    End Sub

    ''' <summary>
    ''' Dispose closes the modal dialog and makes the ShowDialog in Ficha return. Once disposed, the
    ''' instance cannot be shown again, so each new Ficha call needs a fresh form.
    ''' </summary>
    Private Sub CMD_SALIR_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CMD_SALIR.Click
        '//////////////BOTON SALIR DEL FORMULARIO///////////////////////
        Me.Dispose()
    End Sub

#End Region

#Region "RUTINAS"

    ''' <summary>
    ''' Entry point for callers. For example, Ficha(1, 7, 42) loads row 42 for editing, while
    ''' Ficha(2, 7) starts blank with today's date and LID left at 0. The fields are stored before
    ''' anything else because the save and delete handlers read them later, after the dialog is
    ''' already showing.
    ''' </summary>
    Public Sub Ficha(ByVal sACCION As Integer, ByVal ID_CLIENTE As Long, Optional ByVal LID As Long = 0)

        INT_ACCION = sACCION
        LID_LOCAL = LID
        LID_CLIENTE = ID_CLIENTE

        ' Resetting first matters when editing: a NULL date, or an id with no matching row, leaves
        ' these reset values in place.
        LIMPIAR()

        Select Case sACCION
            Case 1
                Call CARGAR(LID_LOCAL)
            Case 2
                ' New-record mode loads nothing and only moves focus to the date picker.
                DTP_FECHA.Focus()
        End Select

        '//////////////MOSTRAR EL FORMULARIO COMO DIALOGO/////////////////
        Me.ShowDialog()

    End Sub

    ''' <summary>
    ''' Puts the date back to today and empties all 25 measurement boxes: ALTURA, twelve boxes
    ''' ending in 1 and twelve ending in 2.
    ''' </summary>
    Private Sub LIMPIAR()
        '//////////////LIMPIAR///////////////////////////////////////
        DTP_FECHA.Value = Today
        TXT_ALTURA.Text = ""
        TXT_TORAX1.Text = ""
        TXT_CINTURA1.Text = ""
        TXT_CADERA1.Text = ""
        TXT_MUSLO_DERECHO1.Text = ""
        TXT_MUSLO_IZQUIERDO1.Text = ""
        TXT_RODILLA_DERECHA1.Text = ""
        TXT_RODILLA_IZQUIERDA1.Text = ""
        TXT_TOBILLO_DERECHO1.Text = ""
        TXT_TOBILLO_IZQUIERDO1.Text = ""
        TXT_BRAZO_DERECHO1.Text = ""
        TXT_BRAZO_IZQUIERDO1.Text = ""
        TXT_PESO1.Text = ""
        TXT_TORAX2.Text = ""
        TXT_CINTURA2.Text = ""
        TXT_CADERA2.Text = ""
        TXT_MUSLO_DERECHO2.Text = ""
        TXT_MUSLO_IZQUIERDO2.Text = ""
        TXT_RODILLA_DERECHA2.Text = ""
        TXT_RODILLA_IZQUIERDA2.Text = ""
        TXT_TOBILLO_DERECHO2.Text = ""
        TXT_TOBILLO_IZQUIERDO2.Text = ""
        TXT_BRAZO_DERECHO2.Text = ""
        TXT_BRAZO_IZQUIERDO2.Text = ""
        TXT_PESO2.Text = ""
    End Sub

#Region "CARGAR"
    ''' <summary>
    ''' Opens its own OleDb connection, builds the SELECT by concatenating the id, and copies each
    ''' returned row into the controls. If more than one row matched, the last one read would be the
    ''' one left on screen. The connection is disposed in Finally whether or not the read succeeds.
    ''' </summary>
    Private Sub CARGAR(ByVal LID As Long)
        '//////////////CARGAR DATOS DEL REGISTRO////////////////////////////
        SQL_FORM = "SELECT * FROM TBL_CLIENTES_MEDIDAS WHERE ID = " & LID
        Dim O_DB_CONEX As New OleDb.OleDbConnection(STR_CADENA_CONEXION)
        Try
            O_DB_CONEX.Open()
            Dim cmd As New OleDb.OleDbCommand(SQL_FORM, O_DB_CONEX)
            Dim rs As OleDb.OleDbDataReader = cmd.ExecuteReader
            Do While (rs.Read())
                ' Only FECHA is checked for DBNull, so a NULL date keeps today's value. For the
                ' other columns, DBNull.ToString gives an empty string, and that empty string is
                ' what reaches STR_FORMATO.
                If Not rs("FECHA") Is DBNull.Value Then
                    ' The same helper receives 1 as its second argument for the date, while every
                    ' measurement below passes 2.
                    DTP_FECHA.Text = STR_FORMATO(rs("FECHA").ToString.Trim, 1, 2)
                End If
                TXT_ALTURA.Text = STR_FORMATO(rs("ALTURA").ToString.Trim, 2, 2)
                TXT_TORAX1.Text = STR_FORMATO(rs("TORAX1").ToString.Trim, 2, 2)
                TXT_CINTURA1.Text = STR_FORMATO(rs("CINTURA1").ToString.Trim, 2, 2)
                TXT_CADERA1.Text = STR_FORMATO(rs("CADERA1").ToString.Trim, 2, 2)
                TXT_MUSLO_DERECHO1.Text = STR_FORMATO(rs("MUSLO_DERECHO1").ToString.Trim, 2, 2)
                TXT_MUSLO_IZQUIERDO1.Text = STR_FORMATO(rs("MUSLO_IZQUIERDO1").ToString.Trim, 2, 2)
                TXT_RODILLA_DERECHA1.Text = STR_FORMATO(rs("RODILLA_DERECHA1").ToString.Trim, 2, 2)
                TXT_RODILLA_IZQUIERDA1.Text = STR_FORMATO(rs("RODILLA_IZQUIERDA1").ToString.Trim, 2, 2)
                TXT_TOBILLO_DERECHO1.Text = STR_FORMATO(rs("TOBILLO_DERECHO1").ToString.Trim, 2, 2)
                TXT_TOBILLO_IZQUIERDO1.Text = STR_FORMATO(rs("TOBILLO_IZQUIERDO1").ToString.Trim, 2, 2)
                TXT_BRAZO_DERECHO1.Text = STR_FORMATO(rs("BRAZO_DERECHO1").ToString.Trim, 2, 2)
                TXT_BRAZO_IZQUIERDO1.Text = STR_FORMATO(rs("BRAZO_IZQUIERDO1").ToString.Trim, 2, 2)
                TXT_PESO1.Text = STR_FORMATO(rs("PESO1").ToString.Trim, 2, 2)
                TXT_TORAX2.Text = STR_FORMATO(rs("TORAX2").ToString.Trim, 2, 2)
                TXT_CINTURA2.Text = STR_FORMATO(rs("CINTURA2").ToString.Trim, 2, 2)
                TXT_CADERA2.Text = STR_FORMATO(rs("CADERA2").ToString.Trim, 2, 2)
                TXT_MUSLO_DERECHO2.Text = STR_FORMATO(rs("MUSLO_DERECHO2").ToString.Trim, 2, 2)
                TXT_MUSLO_IZQUIERDO2.Text = STR_FORMATO(rs("MUSLO_IZQUIERDO2").ToString.Trim, 2, 2)
                TXT_RODILLA_DERECHA2.Text = STR_FORMATO(rs("RODILLA_DERECHA2").ToString.Trim, 2, 2)
                TXT_RODILLA_IZQUIERDA2.Text = STR_FORMATO(rs("RODILLA_IZQUIERDA2").ToString.Trim, 2, 2)
                TXT_TOBILLO_DERECHO2.Text = STR_FORMATO(rs("TOBILLO_DERECHO2").ToString.Trim, 2, 2)
                TXT_TOBILLO_IZQUIERDO2.Text = STR_FORMATO(rs("TOBILLO_IZQUIERDO2").ToString.Trim, 2, 2)
                TXT_BRAZO_DERECHO2.Text = STR_FORMATO(rs("BRAZO_DERECHO2").ToString.Trim, 2, 2)
                TXT_BRAZO_IZQUIERDO2.Text = STR_FORMATO(rs("BRAZO_IZQUIERDO2").ToString.Trim, 2, 2)
                TXT_PESO2.Text = STR_FORMATO(rs("PESO2").ToString.Trim, 2, 2)
            Loop
            rs.Close()
            cmd.Dispose()
        Catch ex As Exception
            ' Any failure lands here, whether opening the connection, running the query or reading
            ' a column name the table lacks. Controls filled before the failure keep their new
            ' values.
            MsgBox("ERROR CARGANDO LOS DATOS", MsgBoxStyle.Exclamation)
        Finally
            O_DB_CONEX.Dispose()
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' GUARDAR itself closes the form when the save succeeds.
    ''' </summary>
    Private Sub CMD_GUARDAR_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CMD_GUARDAR.Click
        '//////////////BOTON GUARDAR//////////////////////////////////////
        GUARDAR()
    End Sub

    ''' <summary>
    ''' What this button does depends on the mode. For a new record it just closes without writing
    ''' anything. When editing, it asks for confirmation and then sets ELIMINADO to 1, so the row
    ''' stays in the table.
    ''' </summary>
    Private Sub CMD_ELIMINAR_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CMD_ELIMINAR.Click
        '//////////////BOTON ELIMINAR/////////////////////////////////////
        Select Case INT_ACCION
            Case 2
                '//////////////NUEVO REGISTRO/////////////////////////////////
                Me.Dispose()
            Case 1
                ' Only Yes proceeds; No or Cancel leave the form open and unchanged.
                If MsgBox("SE VA A ELIMINAR EL REGISTRO. ¿ESTA SEGURO?", MsgBoxStyle.YesNoCancel, "REGISTRO: " & LID_LOCAL) = MsgBoxResult.Yes Then
                    SQL_FORM = "UPDATE TBL_CLIENTES_MEDIDAS SET ELIMINADO = 1  WHERE ID = " & LID_LOCAL
                    ' A False result keeps the form open so the user can try again.
                    If SQL_QUERY(SQL_FORM) Then
                        Me.Dispose()
                    Else
                        MsgBox("ERROR BORRANDO", MsgBoxStyle.Exclamation)
                    End If
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Builds the SQL text from the current controls and runs it. Every box goes through
    ''' SQL_FORMATO, with 1 for the date and 2 for the measurements. Adding a measurement means
    ''' changing LIMPIAR, CARGAR, both branches here and the Handles list of MEDIDAS_KeyPress.
    ''' </summary>
    Private Sub GUARDAR()
        '//////////////GUARDAR//////////////////////////////////////////
        '//////////////MONTAR LA SQL////////////////////////////////////
        Select Case INT_ACCION
            Case 1
                '//////////////ACTUALIZAR EL REGISTRO/////////////////////////
                SQL_FORM = "UPDATE TBL_CLIENTES_MEDIDAS SET"
                ' Each SET item ends with a comma except PESO2, which comes directly before the
                ' WHERE.
                SQL_FORM = SQL_FORM & " FECHA = " & SQL_FORMATO(DTP_FECHA.Text, 1) & ","
                SQL_FORM = SQL_FORM & " ALTURA = " & SQL_FORMATO(TXT_ALTURA.Text, 2) & ","
                SQL_FORM = SQL_FORM & " TORAX1 = " & SQL_FORMATO(TXT_TORAX1.Text, 2) & ","
                SQL_FORM = SQL_FORM & " CINTURA1 = " & SQL_FORMATO(TXT_CINTURA1.Text, 2) & ","
                SQL_FORM = SQL_FORM & " CADERA1 = " & SQL_FORMATO(TXT_CADERA1.Text, 2) & ","
                SQL_FORM = SQL_FORM & " MUSLO_DERECHO1 = " & SQL_FORMATO(TXT_MUSLO_DERECHO1.Text, 2) & ","
                SQL_FORM = SQL_FORM & " MUSLO_IZQUIERDO1 = " & SQL_FORMATO(TXT_MUSLO_IZQUIERDO1.Text, 2) & ","
                SQL_FORM = SQL_FORM & " RODILLA_DERECHA1 = " & SQL_FORMATO(TXT_RODILLA_DERECHA1.Text, 2) & ","
                SQL_FORM = SQL_FORM & " RODILLA_IZQUIERDA1 = " & SQL_FORMATO(TXT_RODILLA_IZQUIERDA1.Text, 2) & ","
                SQL_FORM = SQL_FORM & " TOBILLO_DERECHO1 = " & SQL_FORMATO(TXT_TOBILLO_DERECHO1.Text, 2) & ","
                SQL_FORM = SQL_FORM & " TOBILLO_IZQUIERDO1 = " & SQL_FORMATO(TXT_TOBILLO_IZQUIERDO1.Text, 2) & ","
                SQL_FORM = SQL_FORM & " BRAZO_DERECHO1 = " & SQL_FORMATO(TXT_BRAZO_DERECHO1.Text, 2) & ","
                SQL_FORM = SQL_FORM & " BRAZO_IZQUIERDO1 = " & SQL_FORMATO(TXT_BRAZO_IZQUIERDO1.Text, 2) & ","
                SQL_FORM = SQL_FORM & " PESO1 = " & SQL_FORMATO(TXT_PESO1.Text, 2) & ","
                SQL_FORM = SQL_FORM & " TORAX2 = " & SQL_FORMATO(TXT_TORAX2.Text, 2) & ","
                SQL_FORM = SQL_FORM & " CINTURA2 = " & SQL_FORMATO(TXT_CINTURA2.Text, 2) & ","
                SQL_FORM = SQL_FORM & " CADERA2 = " & SQL_FORMATO(TXT_CADERA2.Text, 2) & ","
                SQL_FORM = SQL_FORM & " MUSLO_DERECHO2 = " & SQL_FORMATO(TXT_MUSLO_DERECHO2.Text, 2) & ","
                SQL_FORM = SQL_FORM & " MUSLO_IZQUIERDO2 = " & SQL_FORMATO(TXT_MUSLO_IZQUIERDO2.Text, 2) & ","
                SQL_FORM = SQL_FORM & " RODILLA_DERECHA2 = " & SQL_FORMATO(TXT_RODILLA_DERECHA2.Text, 2) & ","
                SQL_FORM = SQL_FORM & " RODILLA_IZQUIERDA2 = " & SQL_FORMATO(TXT_RODILLA_IZQUIERDA2.Text, 2) & ","
                SQL_FORM = SQL_FORM & " TOBILLO_DERECHO2 = " & SQL_FORMATO(TXT_TOBILLO_DERECHO2.Text, 2) & ","
                SQL_FORM = SQL_FORM & " TOBILLO_IZQUIERDO2 = " & SQL_FORMATO(TXT_TOBILLO_IZQUIERDO2.Text, 2) & ","
                SQL_FORM = SQL_FORM & " BRAZO_DERECHO2 = " & SQL_FORMATO(TXT_BRAZO_DERECHO2.Text, 2) & ","
                SQL_FORM = SQL_FORM & " BRAZO_IZQUIERDO2 = " & SQL_FORMATO(TXT_BRAZO_IZQUIERDO2.Text, 2) & ","
                SQL_FORM = SQL_FORM & " PESO2 = " & SQL_FORMATO(TXT_PESO2.Text, 2)
                ' Limits the update to the row id passed to Ficha.
                SQL_FORM = SQL_FORM & " WHERE ID = " & LID_LOCAL
            Case 2
                '//////////////NUEVO REGISTRO/////////////////////////////////
                SQL_FORM = " INSERT INTO TBL_CLIENTES_MEDIDAS (ID_CLIENTE, FECHA, ALTURA, TORAX1, CINTURA1, CADERA1, MUSLO_DERECHO1, MUSLO_IZQUIERDO1,"
                SQL_FORM = SQL_FORM & " RODILLA_DERECHA1, RODILLA_IZQUIERDA1, TOBILLO_DERECHO1, TOBILLO_IZQUIERDO1, BRAZO_DERECHO1, BRAZO_IZQUIERDO1, PESO1,"
                SQL_FORM = SQL_FORM & " TORAX2, CINTURA2, CADERA2, MUSLO_DERECHO2, MUSLO_IZQUIERDO2, RODILLA_DERECHA2, RODILLA_IZQUIERDA2, TOBILLO_DERECHO2,"
                SQL_FORM = SQL_FORM & " TOBILLO_IZQUIERDO2, BRAZO_DERECHO2, BRAZO_IZQUIERDO2, PESO2)"
                ' The client id from Ficha is inserted as a bare number.
                SQL_FORM = SQL_FORM & " VALUES (" & LID_CLIENTE & ","
                SQL_FORM = SQL_FORM & SQL_FORMATO(DTP_FECHA.Text, 1) & ","
                SQL_FORM = SQL_FORM & SQL_FORMATO(TXT_ALTURA.Text, 2) & ","
                SQL_FORM = SQL_FORM & SQL_FORMATO(TXT_TORAX1.Text, 2) & ","
                SQL_FORM = SQL_FORM & SQL_FORMATO(TXT_CINTURA1.Text, 2) & ","
                SQL_FORM = SQL_FORM & SQL_FORMATO(TXT_CADERA1.Text, 2) & ","
                SQL_FORM = SQL_FORM & SQL_FORMATO(TXT_MUSLO_DERECHO1.Text, 2) & ","
                SQL_FORM = SQL_FORM & SQL_FORMATO(TXT_MUSLO_IZQUIERDO1.Text, 2) & ","
                SQL_FORM = SQL_FORM & SQL_FORMATO(TXT_RODILLA_DERECHA1.Text, 2) & ","
                SQL_FORM = SQL_FORM & SQL_FORMATO(TXT_RODILLA_IZQUIERDA1.Text, 2) & ","
                SQL_FORM = SQL_FORM & SQL_FORMATO(TXT_TOBILLO_DERECHO1.Text, 2) & ","
                SQL_FORM = SQL_FORM & SQL_FORMATO(TXT_TOBILLO_IZQUIERDO1.Text, 2) & ","
                SQL_FORM = SQL_FORM & SQL_FORMATO(TXT_BRAZO_DERECHO1.Text, 2) & ","
                SQL_FORM = SQL_FORM & SQL_FORMATO(TXT_BRAZO_IZQUIERDO1.Text, 2) & ","
                SQL_FORM = SQL_FORM & SQL_FORMATO(TXT_PESO1.Text, 2) & ","
                SQL_FORM = SQL_FORM & SQL_FORMATO(TXT_TORAX2.Text, 2) & ","
                SQL_FORM = SQL_FORM & SQL_FORMATO(TXT_CINTURA2.Text, 2) & ","
                SQL_FORM = SQL_FORM & SQL_FORMATO(TXT_CADERA2.Text, 2) & ","
                SQL_FORM = SQL_FORM & SQL_FORMATO(TXT_MUSLO_DERECHO2.Text, 2) & ","
                SQL_FORM = SQL_FORM & SQL_FORMATO(TXT_MUSLO_IZQUIERDO2.Text, 2) & ","
                SQL_FORM = SQL_FORM & SQL_FORMATO(TXT_RODILLA_DERECHA2.Text, 2) & ","
                SQL_FORM = SQL_FORM & SQL_FORMATO(TXT_RODILLA_IZQUIERDA2.Text, 2) & ","
                SQL_FORM = SQL_FORM & SQL_FORMATO(TXT_TOBILLO_DERECHO2.Text, 2) & ","
                SQL_FORM = SQL_FORM & SQL_FORMATO(TXT_TOBILLO_IZQUIERDO2.Text, 2) & ","
                SQL_FORM = SQL_FORM & SQL_FORMATO(TXT_BRAZO_DERECHO2.Text, 2) & ","
                SQL_FORM = SQL_FORM & SQL_FORMATO(TXT_BRAZO_IZQUIERDO2.Text, 2) & ","
                ' The closing parenthesis ends the VALUES list.
                SQL_FORM = SQL_FORM & SQL_FORMATO(TXT_PESO2.Text, 2) & ")"
        End Select
        ' On success the dialog closes; on failure it stays open with the entered values intact.
        If SQL_QUERY(SQL_FORM) Then
            Me.Dispose()
        Else
            MsgBox("ERROR ACTUALIZANDO", MsgBoxStyle.Exclamation)
        End If

    End Sub

#End Region

    ''' <summary>
    ''' Shared by all 25 measurement boxes. Setting KeyChar to vbNullChar cancels the keystroke. For
    ''' example, typing 7 passes, while a period or a letter is dropped.
    ''' </summary>
    Private Sub MEDIDAS_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TXT_TORAX1.KeyPress, TXT_PESO1.KeyPress, TXT_MUSLO_IZQUIERDO1.KeyPress, TXT_RODILLA_IZQUIERDA1.KeyPress, TXT_MUSLO_DERECHO1.KeyPress, TXT_TOBILLO_DERECHO1.KeyPress, TXT_CADERA1.KeyPress, TXT_TOBILLO_IZQUIERDO1.KeyPress, TXT_CINTURA1.KeyPress, TXT_BRAZO_DERECHO1.KeyPress, TXT_RODILLA_DERECHA1.KeyPress, TXT_ALTURA.KeyPress, TXT_BRAZO_IZQUIERDO1.KeyPress, TXT_TORAX2.KeyPress, TXT_PESO2.KeyPress, TXT_MUSLO_IZQUIERDO2.KeyPress, TXT_RODILLA_IZQUIERDA2.KeyPress, TXT_MUSLO_DERECHO2.KeyPress, TXT_TOBILLO_DERECHO2.KeyPress, TXT_CADERA2.KeyPress, TXT_TOBILLO_IZQUIERDO2.KeyPress, TXT_CINTURA2.KeyPress, TXT_BRAZO_DERECHO2.KeyPress, TXT_RODILLA_DERECHA2.KeyPress, TXT_BRAZO_IZQUIERDO2.KeyPress
        If IsNumeric(e.KeyChar) = False And e.KeyChar <> ControlChars.Back And e.KeyChar <> "," Then
            ' After this the second check sees vbNullChar rather than a comma, so it does nothing
            ' for the cancelled key.
            e.KeyChar = vbNullChar

        End If
        ' Compares against the box's whole current text, so a box holding 72,5 rejects a second
        ' comma anywhere. This check also applies when the existing comma is inside the selection
        ' being typed over.
        If e.KeyChar = "," AndAlso InStr(CType(sender, TextBox).Text, e.KeyChar) > 0 Then
            e.KeyChar = vbNullChar
        End If
    End Sub

End Class
