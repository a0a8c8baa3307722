''' <summary>
''' Edits one row of TBL_CLIENTES_DIAGNOSTICO in a modal dialog. Callers open it through Ficha,
''' which stores the mode (1 edit, 2 insert) and the IDs in form fields. Ficha then fills the combo
''' boxes from TBL_CLIENTES_COMBOS, clears the inputs and, when editing, loads the row before
''' blocking in ShowDialog. The save and delete buttons build SQL text in SQL_FORM from the mode and
''' those IDs and run it through SQL_QUERY. They dispose the form only when that succeeds, which
''' ends the ShowDialog call.
''' </summary>
Public Class FRM_CLIENTES_PIEL
    ''' <summary>
    ''' Mode set by Ficha: 1 edits the row LID_LOCAL and 2 inserts a new row for LID_CLIENTE. It
    ''' picks the SQL in GUARDAR and what the delete button does.
    ''' </summary>
    Dim INT_ACCION As Integer
    ''' <summary>
    ''' ID of the diagnosis row that is loaded, updated or flagged as deleted; it is 0 when Ficha
    ''' gets no LID.
    ''' </summary>
    Dim LID_LOCAL As Long = 0
    ''' <summary>
    ''' Client ID; only the INSERT in GUARDAR uses it.
    ''' </summary>
    Dim LID_CLIENTE As Long = 0
    ''' <summary>
    ''' Holds the last SQL text built by CARGAR, GUARDAR or the delete handler.
    ''' </summary>
    Dim SQL_FORM As String = ""

    Private Sub CMD_SALIR_Click(sender As System.Object, e As System.EventArgs) Handles CMD_SALIR.Click
        Me.Dispose()
    End Sub

    Private Sub FRM_CLIENTES_PIEL_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ASIGNAR_COLOR_FORM(Me)
    End Sub

    Public Sub Ficha(ByVal sACCION As Integer, ByVal ID_CLIENTE As Long, Optional ByVal LID As Long = 0)
        INT_ACCION = sACCION
        LID_LOCAL = LID
        LID_CLIENTE = ID_CLIENTE
        'LIMPIAMOS
        CARGAR_COMBOS()
        ' Combos are filled before clearing and loading, so the SelectedValue assignments in
        ' LIMPIAR and CARGAR can match items in their lists.
        LIMPIAR()
        Select Case sACCION
            Case Is = 1 '************************** EDICION
                ' LIMPIAR has already run, so if no row has this ID the fields stay blank.
                CARGAR(LID_LOCAL)
            Case Is = 2 '************************** INSERCION
                DTP_FECHA.Focus()
        End Select
        ' Blocks until a handler disposes the form.
        Me.ShowDialog()
    End Sub

    Private Sub CARGAR_COMBOS()
        Dim CADENA As String = "SELECT DISTINCT CONTROL FROM TBL_CLIENTES_COMBOS WHERE FICHA = 'TP_DIAGNOSTICO'"
        Dim CN As New OleDb.OleDbConnection(STR_CADENA_CONEXION)
        Try
            CN.Open()
            Dim COMANDO As New OleDb.OleDbCommand(CADENA, CN)
            Dim reader As OleDb.OleDbDataReader = COMANDO.ExecuteReader()
            ' Each distinct CONTROL value names a combo. Only the form's top-level controls are
            ' searched, so a combo inside a container, or a name with no combo, is skipped.
            ' Example: CONTROL = 'CMB_PROBLEMAS' fills that combo with the NOMBRE/VALOR rows that
            ' share this FICHA and CONTROL.
            While reader.Read()
                For Each CTL As Control In Me.Controls
                    If TypeOf CTL Is ComboBox Then
                        Dim CMB As ComboBox = CTL
                        If CMB.Name = reader("CONTROL").ToString Then
                            ' Quotes are doubled so the name stays inside the SQL string literal.
                            CADENA = "SELECT NOMBRE, VALOR FROM TBL_CLIENTES_COMBOS WHERE FICHA = 'TP_DIAGNOSTICO' AND CONTROL = '" & reader("CONTROL").ToString.Replace("'", "''") & "'"
                            LLENAR_COMBO(CMB, CADENA, "NOMBRE", "VALOR")
                        End If
                    End If
                Next
            End While
            reader.Close()
            COMANDO.Dispose()
        Catch ex As Exception
            ' Any failure from the open onward shows this single message; combos filled before it
            ' keep their items.
            MsgBox("ERROR CARGANDO EL REGISTRO: " & LID_LOCAL, MsgBoxStyle.Exclamation)
        Finally
            CN.Dispose()
        End Try
    End Sub

    Private Sub LIMPIAR()
        DTP_FECHA.Value = Today
        ' Each combo gets value 0 and empty text, the blank state a new record starts from.
        CMB_DIAGNOSTICO.SelectedValue = 0 : CMB_DIAGNOSTICO.Text = ""
        CMB_DIAGNOSTICO2.SelectedValue = 0 : CMB_DIAGNOSTICO2.Text = ""
        CMB_TASA_LIPIDICA.SelectedValue = 0 : CMB_TASA_LIPIDICA.Text = ""
        CMB_TASA_HIDRATACION.SelectedValue = 0 : CMB_TASA_HIDRATACION.Text = ""
        CMB_TACTO_GROSOR.SelectedValue = 0 : CMB_TACTO_GROSOR.Text = ""
        CMB_PROBLEMAS.SelectedValue = 0 : CMB_PROBLEMAS.Text = ""
        TXT_ANOTACIONES.Text = ""
    End Sub

    Private Sub CARGAR(ByVal LID As Long)
        SQL_FORM = "SELECT * FROM TBL_CLIENTES_DIAGNOSTICO WHERE ID = " & LID
        Dim CN As New OleDb.OleDbConnection(STR_CADENA_CONEXION)
        Try
            CN.Open()
            Dim COMANDO As New OleDb.OleDbCommand(SQL_FORM, CN)
            Dim reader As OleDb.OleDbDataReader = COMANDO.ExecuteReader()
            ' If the query returns several rows, the last row's values remain; if it returns none,
            ' LIMPIAR's blanks remain.
            While reader.Read()
                ' ******************* CARGAMOS EL FORMULARIO
                If Not reader("FECHA") Is DBNull.Value Then DTP_FECHA.Text = STR_FORMATO(reader("FECHA").ToString.Trim, 1, 2)
                CMB_DIAGNOSTICO.SelectedValue = DBL_FILTRO(reader("DIAGNOSTICO").ToString.Trim)
                CMB_DIAGNOSTICO2.SelectedValue = DBL_FILTRO(reader("DIAGNOSTICO2").ToString.Trim)
                CMB_TASA_LIPIDICA.SelectedValue = DBL_FILTRO(reader("TASA_LIPIDICA").ToString.Trim)
                CMB_TASA_HIDRATACION.SelectedValue = DBL_FILTRO(reader("TASA_HIDRATACION").ToString.Trim)
                CMB_TACTO_GROSOR.SelectedValue = DBL_FILTRO(reader("TACTO_GROSOR").ToString.Trim)
                CMB_PROBLEMAS.SelectedValue = DBL_FILTRO(reader("PROBLEMAS").ToString.Trim)
                TXT_ANOTACIONES.Text = STR_FORMATO(reader("ANOTACIONES").ToString.Trim, 6, 2)
            End While
            reader.Close()
            COMANDO.Dispose()
        Catch ex As Exception
            MsgBox("ERROR CARGANDO LOS DATOS", MsgBoxStyle.Exclamation)
        Finally
            CN.Dispose()
        End Try
    End Sub

    Private Sub CMD_GUARDAR_Click(sender As System.Object, e As System.EventArgs) Handles CMD_GUARDAR.Click
        GUARDAR()
    End Sub
    Private Sub CMD_ELIMINAR_Click(sender As System.Object, e As System.EventArgs) Handles CMD_ELIMINAR.Click
        Select Case INT_ACCION
            ' A new record has no row yet, so the button just closes the dialog without saving.
            Case Is = 2
                Me.Dispose()
            Case Is = 1
                ' Yes flags the row; No or Cancel leave the form open with nothing changed.
                If MsgBox("SE VA A ELIMINAR EL REGISTRO. ¿ESTA SEGURO?", MsgBoxStyle.YesNoCancel, "REGISTRO: " & LID_LOCAL) = MsgBoxResult.Yes Then
                    ' Soft delete: the row stays in the table with ELIMINADO = 1.
                    SQL_FORM = "UPDATE TBL_CLIENTES_DIAGNOSTICO SET ELIMINADO = 1  WHERE ID = " & LID_LOCAL
                    If SQL_QUERY(SQL_FORM) Then
                        Me.Dispose()
                    Else
                        MsgBox("ERROR BORRANDO", MsgBoxStyle.Exclamation)
                    End If
                End If
        End Select
    End Sub

    Private Sub GUARDAR()
        Select Case INT_ACCION
            Case Is = 1
                ' The update is keyed on LID_LOCAL and rewrites every edited column, including
                ' unchanged ones.
                SQL_FORM = "UPDATE TBL_CLIENTES_DIAGNOSTICO SET"
                SQL_FORM &= " FECHA = " & SQL_FORMATO(DTP_FECHA.Text, 1) & ","
                SQL_FORM &= " DIAGNOSTICO = " & COMBO_FORMATO(CMB_DIAGNOSTICO) & ","
                SQL_FORM &= " DIAGNOSTICO2 = " & COMBO_FORMATO(CMB_DIAGNOSTICO2) & ","
                SQL_FORM &= " TASA_LIPIDICA = " & COMBO_FORMATO(CMB_TASA_LIPIDICA) & ","
                SQL_FORM &= " TASA_HIDRATACION = " & COMBO_FORMATO(CMB_TASA_HIDRATACION) & ","
                SQL_FORM &= " TACTO_GROSOR = " & COMBO_FORMATO(CMB_TACTO_GROSOR) & ","
                SQL_FORM &= " PROBLEMAS = " & COMBO_FORMATO(CMB_PROBLEMAS) & ","
                SQL_FORM &= " ANOTACIONES = " & SQL_FORMATO(TXT_ANOTACIONES.Text, 6)
                SQL_FORM &= " WHERE ID = " & LID_LOCAL

            Case Is = 2
                ' The insert ties the row to LID_CLIENTE; ID and ELIMINADO are not in the column
                ' list.
                SQL_FORM = " INSERT INTO TBL_CLIENTES_DIAGNOSTICO (ID_CLIENTE, FECHA, DIAGNOSTICO, DIAGNOSTICO2, TASA_LIPIDICA, TASA_HIDRATACION, TACTO_GROSOR, PROBLEMAS, ANOTACIONES)"
                SQL_FORM &= " VALUES (" & LID_CLIENTE & ","
                SQL_FORM &= SQL_FORMATO(DTP_FECHA.Text, 1) & ","
                SQL_FORM &= COMBO_FORMATO(CMB_DIAGNOSTICO) & ","
                SQL_FORM &= COMBO_FORMATO(CMB_DIAGNOSTICO2) & ","
                SQL_FORM &= COMBO_FORMATO(CMB_TASA_LIPIDICA) & ","
                SQL_FORM &= COMBO_FORMATO(CMB_TASA_HIDRATACION) & ","
                SQL_FORM &= COMBO_FORMATO(CMB_TACTO_GROSOR) & ","
                SQL_FORM &= COMBO_FORMATO(CMB_PROBLEMAS) & ","
                SQL_FORM &= SQL_FORMATO(TXT_ANOTACIONES.Text, 6) & ")"
        End Select

        ' On failure the form stays open with the user's input, so the save can be retried.
        If SQL_QUERY(SQL_FORM) Then
            Me.Dispose()
        Else
            MsgBox("ERROR ACTUALIZANDO", MsgBoxStyle.Exclamation)
        End If
    End Sub

End Class
