''' <summary>
''' Edits or adds one dated entry of a client, with OXI and notes, in TBL_CLIENTES_COLOR. Ficha
''' stores the action, the client and the record ID in fields, clears the controls, loads the row
''' when editing and then waits in ShowDialog. Guardar and Eliminar read the same fields to choose
''' an UPDATE, an INSERT or a soft delete. They dispose the form when the database call succeeds,
''' which returns control to the caller of Ficha.
''' </summary>
Public Class FRM_CLIENTES_COLOR

    Dim INT_ACCION As Integer
    Dim LID_LOCAL As Long = 0
    Dim LID_CLIENTE As Long = 0
    Dim SQL_FORM As String = ""

    Private Sub FRM_CLIENTES_COLOR_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call ASIGNAR_COLOR_FORM(Me)
    End Sub

    Private Sub CMD_SALIR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CMD_SALIR.Click
        Me.Dispose()
    End Sub

    '   Código del procedimiento para gestionar la ficha
    '===================================================================================================
    Public Sub Ficha(ByVal sACCION As Integer, ByVal ID_CLIENTE As Long, Optional ByVal LID As Long = 0)
        ' sACCION 1 edits record LID and 2 adds one for ID_CLIENTE, so LID keeps its default 0
        ' when adding; any other value shows the cleared form, and Guardar then reports an error.
        INT_ACCION = sACCION
        LID_LOCAL = LID
        LID_CLIENTE = ID_CLIENTE

        Call LIMPIAR()

        Select Case sACCION
            Case 1  'En acción = Modificar inicializamos formulario con los datos del registro seleccionado
                Call CARGAR(LID_LOCAL)
            Case 2  'En acción = Añadir
                DTP_FECHA.Focus()
        End Select

        ' Ficha returns only once Salir, Guardar or Eliminar has disposed the form.
        Me.ShowDialog()

    End Sub

    Private Sub LIMPIAR()
        DTP_FECHA.Value = Today
        TXT_OXI.Text = ""
        TXT_ANOTACIONES.Text = ""
    End Sub

    Private Sub CARGAR(ByVal LID As Long)
        SQL_FORM = "SELECT * FROM TBL_CLIENTES_COLOR WHERE ID = ?"
        Dim AD_Con As New OleDb.OleDbConnection(STR_CADENA_CONEXION)
        Try
            AD_Con.Open()
            Dim consulta As New OleDb.OleDbCommand(SQL_FORM, AD_Con)
            ' OleDb fills ? marks by position, so the name @ID only labels the single value.
            consulta.Parameters.AddWithValue("@ID", LID)
            Dim Reader As OleDb.OleDbDataReader = consulta.ExecuteReader()
            ' If no row matches, the values set by LIMPIAR stay; if several did, the last would be
            ' shown.
            While Reader.Read
                ' A null FECHA keeps today's date; type 1 turns the stored date into the short
                ' date, and type 6 passes OXI and notes through as read.
                If Not Reader.Item("FECHA") Is DBNull.Value Then DTP_FECHA.Text = STR_FORMATO(Reader.Item("FECHA").ToString.Trim, 1, 2)
                TXT_OXI.Text = STR_FORMATO(Reader.Item("OXI").ToString.Trim, 6, 2)
                TXT_ANOTACIONES.Text = STR_FORMATO(Reader.Item("ANOTACIONES").ToString.Trim, 6, 2)
            End While
            Reader.Close()
            consulta.Dispose()
        Catch ex As Exception
            MsgBox("ERROR CARGANDO LOS DATOS", MsgBoxStyle.Exclamation)
        Finally
            AD_Con.Dispose()
        End Try
    End Sub

    Private Sub CMD_GUARDAR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CMD_GUARDAR.Click
        Call GUARDAR()
    End Sub

    Private Sub CMD_ELIMINAR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CMD_ELIMINAR.Click
        Select Case INT_ACCION
            Case 2  'Nuevo
                ' A record not yet saved has nothing to delete, so the form only closes.
                Me.Dispose()
            Case 1  'Modificar
                ' Only Yes goes on; No and Cancel keep the record and the form open.
                If MsgBox("SE VA A ELIMINAR EL REGISTRO. ¿ESTA SEGURO?", MsgBoxStyle.YesNoCancel, "REGISTRO: " & LID_LOCAL) = MsgBoxResult.Yes Then
                    ' The row is only marked ELIMINADO = 1.
                    SQL_FORM = "UPDATE TBL_CLIENTES_COLOR SET ELIMINADO = 1 WHERE ID = ?"
                    If SQL_QUERY(SQL_FORM, LID_LOCAL) Then
                        Me.Dispose()
                    Else
                        MsgBox("ERROR BORRANDO", MsgBoxStyle.Exclamation)
                    End If
                End If
        End Select
    End Sub

    Private Sub GUARDAR()
        Dim BLN_GUARDADO As Boolean
        Select Case INT_ACCION
            Case 1  'Modificar
                SQL_FORM = "UPDATE TBL_CLIENTES_COLOR SET FECHA = ?, OXI = ?, ANOTACIONES = ? WHERE ID = ?"
                ' Values follow the order of the ? marks, with the ID last for the WHERE; .Date
                ' drops the time of day.
                BLN_GUARDADO = SQL_QUERY(SQL_FORM, DTP_FECHA.Value.Date, TXT_OXI.Text, TXT_ANOTACIONES.Text, LID_LOCAL)
            Case 2  'Nuevo
                SQL_FORM = "INSERT INTO TBL_CLIENTES_COLOR (ID_CLIENTE, FECHA, OXI, ANOTACIONES) VALUES (?, ?, ?, ?)"
                BLN_GUARDADO = SQL_QUERY(SQL_FORM, LID_CLIENTE, DTP_FECHA.Value.Date, TXT_OXI.Text, TXT_ANOTACIONES.Text)
        End Select
        If BLN_GUARDADO Then
            Me.Dispose()
        Else
            MsgBox("ERROR ACTUALIZANDO", MsgBoxStyle.Exclamation)
        End If
    End Sub

End Class
