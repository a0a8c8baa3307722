''' <summary>
''' Shows a modal dialog to add, edit or soft-delete one row of TBL_REFERENCIAS. Callers go through
''' Ficha, which stores the mode and record ID in fields, fills the combos, clears the boxes, loads
''' the row when editing and then blocks in ShowDialog. Saving runs VALIDAR_CONTROLES and then
''' GUARDAR, which builds one INSERT or UPDATE string in SQL_FORM; edits and deletes then rewrite
''' the links held by invoice and budget lines. After a successful save or delete the main form's
''' lists are reloaded and the dialog disposes itself, which ends the ShowDialog call.
''' </summary>
Public Class FRM_REFERENCIAS_DETALLE
    ''' <summary>
    ''' INT_ACCION holds the mode Ficha was given, 1 to edit and 2 to add, and the delete, save and
    ''' validation code all branch on it; LID_LOCAL is the ID being edited and stays 0 when adding.
    ''' </summary>
    Private INT_ACCION As Integer, LID_LOCAL As Long
    ''' <summary>
    ''' Shared buffer for the SQL text each method builds; it is overwritten before every use, so
    ''' its content only means something between being set and being run.
    ''' </summary>
    Dim SQL_FORM As String = ""
    Dim BLN_CARGAR_COMBOS As Boolean = True
    '=======================================================================
    '============================== OPERACIONES GENERALES ==================
    '=======================================================================
    Private Sub CMD_SALIR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CMD_SALIR.Click
        ' Disposing the form closes the modal dialog, so Ficha returns without saving anything.
        Me.Dispose()
    End Sub
    Private Sub FRM_REFERENCIAS_DETALLE_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ASIGNAR_COLOR_FORM(Me)
    End Sub
    Public Sub Ficha(ByVal sACCION As Integer, Optional ByVal LID As Long = 0)
        INT_ACCION = sACCION
        LID_LOCAL = LID
        ' Combos are filled first so the SelectedValue set by LIMPIAR and CARGAR can match an
        ' item; LIMPIAR runs before CARGAR so an ID with no row still opens blank rather than
        ' keeping earlier values.
        CARGAR_COMBOS()
        LIMPIAR()
        Select Case sACCION
            Case 1  'MODIFICAR
                CARGAR(LID_LOCAL)
            Case 2  'AÑADIR
                TXT_CODIGO.Focus()
        End Select
        ' ShowDialog blocks here until one of the handlers disposes the form.
        Me.ShowDialog()
    End Sub
    '=======================================================================
    Private Sub LIMPIAR()
        TXT_CODIGO.Text = ""
        TXT_DESCRIPCION.Text = ""
        TXT_DESCRIPCION_CORTA.Text = ""
        ' New references start marked as principal; CARGAR overwrites this only when the stored
        ' value is not NULL.
        CHK_PRINCIPAL.Checked = True
        ' Setting both the value 0 and an empty text leaves the combo with no visible choice;
        ' VALIDAR_CONTROLES later treats IVA 0 as unset and fills in the default.
        CMB_IVA.SelectedValue = 0
        CMB_IVA.Text = ""
        CMB_MARCA.SelectedValue = 0
        CMB_MARCA.Text = ""
        TXT_PRECIO_COMPRA.Text = ""
        TXT_PRECIO_VENTA.Text = ""
        TXT_STOCK.Text = ""
    End Sub
    Private Sub CARGAR_COMBOS()
        LLENAR_COMBO(CMB_IVA, "SELECT * FROM TBL_AUX_TIPO_IVA", "DESCRIPCION", "ID")
        ' Brands come from the distinct MARCA values of references not deleted, using the text as
        ' both display and value, so the list only suggests brands already in use and a new one
        ' can be typed.
        LLENAR_COMBO(CMB_MARCA, "SELECT DISTINCT MARCA FROM TBL_REFERENCIAS WHERE ELIMINADO = 0", "MARCA", "MARCA")
    End Sub
    '=======================================================================
    Private Sub CARGAR(ByVal LID As Long)
        ' The ID is a Long concatenated into the query; if no row matches, the loop never runs and
        ' the boxes keep the values LIMPIAR set.
        SQL_FORM = "SELECT * FROM TBL_REFERENCIAS WHERE ID = " & LID
        Dim CN As New OleDb.OleDbConnection(STR_CADENA_CONEXION)
        Try
            CN.Open()
            Dim CMD As New OleDb.OleDbCommand(SQL_FORM, CN)
            Dim DR As OleDb.OleDbDataReader
            DR = CMD.ExecuteReader()
            While DR.Read
                TXT_CODIGO.Text = STR_FORMATO(DR.Item("CODIGO").ToString.Trim, 6, 2)
                TXT_DESCRIPCION.Text = STR_FORMATO(DR.Item("DESCRIPCION").ToString.Trim, 6, 2)
                TXT_DESCRIPCION_CORTA.Text = STR_FORMATO(DR.Item("DESCRIPCION_CORTA").ToString.Trim, 6, 2)
                ' A NULL, which would not convert and would stop the load halfway, keeps the box
                ' as LIMPIAR set it.
                If DR.Item("PRINCIPAL") IsNot DBNull.Value Then CHK_PRINCIPAL.Checked = DR.Item("PRINCIPAL").ToString.Trim
                ' IVA is chosen by value so the combo shows the matching DESCRIPCION from
                ' TBL_AUX_TIPO_IVA.
                CMB_IVA.SelectedValue = CInt(DBL_FILTRO(DR.Item("IVA").ToString.Trim))
                ' Brand is set as text, not by value, so a brand that is not in the combo list
                ' still appears.
                CMB_MARCA.Text = STR_FILTRO(DR.Item("MARCA").ToString.Trim)
                TXT_PRECIO_COMPRA.Text = STR_FORMATO(DR.Item("PVC").ToString.Trim, 3, 2)
                TXT_PRECIO_VENTA.Text = STR_FORMATO(DR.Item("PVP").ToString.Trim, 3, 2)
                TXT_STOCK.Text = STR_FORMATO(DR.Item("STOCK").ToString.Trim, 7, 2)
            End While
            DR.Close()
            CMD.Dispose()
        Catch ex As Exception
            ' Any failure opening or reading only shows a message; the dialog still opens with
            ' whatever fields were filled before the error.
            MsgBox("ERROR CARGANDO LOS DATOS", MsgBoxStyle.Exclamation)
        Finally
            ' Disposing the connection in Finally closes it whether the read worked or not.
            CN.Dispose()
        End Try
    End Sub
    '=======================================================================
    Private Sub CMD_GUARDAR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CMD_GUARDAR.Click
        ' GUARDAR runs only if validation passes; otherwise the dialog stays open with focus on
        ' the offending box.
        If VALIDAR_CONTROLES() Then
            GUARDAR()
        End If
    End Sub
    '=======================================================================
    Private Sub CMD_ELIMINAR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CMD_ELIMINAR.Click
        ' In add mode this button works as cancel and just closes; in edit mode it asks first, and
        ' only Yes goes on, while No and Cancel do nothing.
        Select Case INT_ACCION
            Case 2
                Me.Dispose()
            Case 1
                If MsgBox("SE VA A ELIMINAR EL REGISTRO. ¿ESTA SEGURO?", MsgBoxStyle.YesNoCancel, "REGISTRO: " & LID_LOCAL) = MsgBoxResult.Yes Then
                    ' The reference is only flagged ELIMINADO = 1, not removed, so the brand combo
                    ' query and the code check in VALIDAR_CONTROLES stop seeing it.
                    SQL_FORM = "UPDATE TBL_REFERENCIAS SET ELIMINADO = 1  WHERE ID = " & LID_LOCAL
                    If SQL_QUERY(SQL_FORM) Then
                        ' Invoice lines and then budget lines pointing at this ID are detached by
                        ' setting the ID to 0 and the code to blank. Each step runs only after the
                        ' previous one reports success; a failure shows its message, leaves
                        ' earlier updates applied and keeps the dialog open.
                        SQL_FORM = "UPDATE TBL_FACTURAS_LINEAS SET ID_REFERENCIA = 0, COD_REFERENCIA = '' WHERE ID_REFERENCIA = " & LID_LOCAL
                        If SQL_QUERY(SQL_FORM) Then
                            SQL_FORM = "UPDATE TBL_PRESUPUESTOS_LINEAS SET ID_REFERENCIA = 0, COD_REFERENCIA = '' WHERE ID_REFERENCIA = " & LID_LOCAL
                            If SQL_QUERY(SQL_FORM) Then
                                ' The main form's lines grid is cleared and its reference, family
                                ' and shortcut lists reloaded so the deleted reference no longer
                                ' shows there.
                                FRM_PRINCIPAL.GRID_LINEAS.Rows.Clear()
                                FRM_PRINCIPAL.RECARGAR_REFERENCIAS()
                                FRM_PRINCIPAL.CARGAR_FAMILIAS()
                                FRM_PRINCIPAL.CARGAR_BOTONES_ACCESO("")
                                Me.Dispose()
                            Else
                                MsgBox("ERROR ACTUALIZANDO LOS PRESUPUESTOS")
                            End If
                        Else
                            MsgBox("ERROR ACTUALIZANDO LAS FACTURAS")
                        End If
                    Else
                        MsgBox("ERROR BORRANDO LA REFERENCIA", MsgBoxStyle.Exclamation)
                    End If
                End If
        End Select
    End Sub
    '===================================================================================================
    '==================================== REALIZAR OPERACIONES  ========================================
    '===================================================================================================
    Private Sub GUARDAR()
        Dim BOOL_CAMBIO As Boolean = False
        Select Case INT_ACCION
            Case 2          'AÑADIR
                ' The new row is written with ELIMINADO = 0 so the queries that filter on it see
                ' it at once.
                SQL_FORM = "INSERT INTO TBL_REFERENCIAS (CODIGO, DESCRIPCION, DESCRIPCION_CORTA, PRINCIPAL, IVA, MARCA, PVC, PVP, STOCK, ELIMINADO)"
                SQL_FORM = SQL_FORM & " VALUES ("
                SQL_FORM = SQL_FORM & SQL_FORMATO(TXT_CODIGO.Text, 6) & ","
                SQL_FORM = SQL_FORM & SQL_FORMATO(TXT_DESCRIPCION.Text, 6) & ","
                SQL_FORM = SQL_FORM & SQL_FORMATO(TXT_DESCRIPCION_CORTA.Text, 6) & ","
                SQL_FORM = SQL_FORM & BOOL_FORMATO(CHK_PRINCIPAL.Checked) & ","
                SQL_FORM = SQL_FORM & COMBO_FORMATO(CMB_IVA) & ","
                SQL_FORM = SQL_FORM & SQL_FORMATO(CMB_MARCA.Text, 6) & ","
                SQL_FORM = SQL_FORM & SQL_FORMATO(TXT_PRECIO_COMPRA.Text, 2) & ","
                SQL_FORM = SQL_FORM & SQL_FORMATO(TXT_PRECIO_VENTA.Text, 2) & ","
                SQL_FORM = SQL_FORM & SQL_FORMATO(TXT_STOCK.Text, 7) & ",0)"
            Case 1          'MODIFICAR
                ' The stored description is read before the UPDATE runs, so it is the old value,
                ' and it is compared with the box text after the same STR_FORMATO call CARGAR
                ' used; changing TORNILLO to TUERCA sets BOOL_CAMBIO, while changing only the code
                ' does not.
                If STR_SCALAR("SELECT DESCRIPCION FROM TBL_REFERENCIAS WHERE ID = " & LID_LOCAL, "") <> STR_FORMATO(TXT_DESCRIPCION.Text, 6, 2) Then
                    BOOL_CAMBIO = True
                End If
                SQL_FORM = "UPDATE TBL_REFERENCIAS"
                SQL_FORM = SQL_FORM & " SET CODIGO = " & SQL_FORMATO(TXT_CODIGO.Text, 6)
                SQL_FORM = SQL_FORM & ", DESCRIPCION = " & SQL_FORMATO(TXT_DESCRIPCION.Text, 6)
                SQL_FORM = SQL_FORM & ", DESCRIPCION_CORTA = " & SQL_FORMATO(TXT_DESCRIPCION_CORTA.Text, 6)
                SQL_FORM = SQL_FORM & ", PRINCIPAL = " & BOOL_FORMATO(CHK_PRINCIPAL.Checked)
                SQL_FORM = SQL_FORM & " ,IVA = " & COMBO_FORMATO(CMB_IVA)
                SQL_FORM = SQL_FORM & " ,MARCA = " & SQL_FORMATO(CMB_MARCA.Text, 6)
                SQL_FORM = SQL_FORM & " ,PVC = " & SQL_FORMATO(TXT_PRECIO_COMPRA.Text, 2)
                SQL_FORM = SQL_FORM & " ,PVP = " & SQL_FORMATO(TXT_PRECIO_VENTA.Text, 2)
                SQL_FORM = SQL_FORM & " ,STOCK = " & SQL_FORMATO(TXT_STOCK.Text, 7)
                SQL_FORM = SQL_FORM & " WHERE ID = " & LID_LOCAL
        End Select
        ' Follow-up updates run only when the main statement succeeded; their own failures just
        ' show a message, and the dialog still refreshes the main form and closes.
        If SQL_QUERY(SQL_FORM) Then
            If INT_ACCION = 1 Then
                ' A new description detaches the invoice and budget lines from this reference;
                ' with the same description the lines keep the link and only get the current code
                ' copied into COD_REFERENCIA, which keeps them in step when the code was edited.
                If BOOL_CAMBIO Then
                    SQL_FORM = "UPDATE TBL_FACTURAS_LINEAS SET ID_REFERENCIA = 0, COD_REFERENCIA = '' WHERE ID_REFERENCIA = " & LID_LOCAL
                    If SQL_QUERY(SQL_FORM) Then
                        SQL_FORM = "UPDATE TBL_PRESUPUESTOS_LINEAS SET ID_REFERENCIA = 0, COD_REFERENCIA = '' WHERE ID_REFERENCIA = " & LID_LOCAL
                        If Not SQL_QUERY(SQL_FORM) Then
                            MsgBox("ERROR ACTUALIZANDO LOS PRESUPUESTOS")
                        End If
                    Else
                        MsgBox("ERROR ACTUALIZANDO LAS FACTURAS")
                    End If
                Else
                    SQL_FORM = "UPDATE TBL_FACTURAS_LINEAS SET COD_REFERENCIA = " & SQL_FORMATO(TXT_CODIGO.Text, 6) & " WHERE ID_REFERENCIA = " & LID_LOCAL
                    If SQL_QUERY(SQL_FORM) Then
                        SQL_FORM = "UPDATE TBL_PRESUPUESTOS_LINEAS SET COD_REFERENCIA = " & SQL_FORMATO(TXT_CODIGO.Text, 6) & " WHERE ID_REFERENCIA = " & LID_LOCAL
                        If Not SQL_QUERY(SQL_FORM) Then
                            MsgBox("ERROR ACTUALIZANDO LOS PRESUPUESTOS")
                        End If
                    Else
                        MsgBox("ERROR ACTUALIZANDO LAS FACTURAS")
                    End If
                End If
                ' The lines grid is cleared only after an edit, the case in which line rows were
                ' rewritten above.
                FRM_PRINCIPAL.GRID_LINEAS.Rows.Clear()
            End If
            FRM_PRINCIPAL.RECARGAR_REFERENCIAS()
            FRM_PRINCIPAL.CARGAR_FAMILIAS()
            FRM_PRINCIPAL.CARGAR_BOTONES_ACCESO("")
            Me.Dispose()
        Else
            MsgBox("ERROR ACTUALIZANDO", MsgBoxStyle.Exclamation)
        End If
    End Sub
    '================================================================================================
    '================================ FUNCIONES DE VALIDACION =====================================
    '================================================================================================
    Private Function VALIDAR_CONTROLES() As Boolean
        ' Missing IVA, brand and stock are filled with defaults before any check, so they stay in
        ' the boxes even if a later check fails; the IVA default is the TBL_AUX_TIPO_IVA row whose
        ' DEFECTO is -1.
        If COMBO_FORMATO(CMB_IVA) = 0 Then
            CMB_IVA.SelectedValue = CInt(LNG_SCALAR("SELECT ID FROM TBL_AUX_TIPO_IVA WHERE DEFECTO = -1", ""))
        End If
        If CMB_MARCA.Text = "" Then
            CMB_MARCA.Text = "SERVICIOS"
        End If
        If TXT_STOCK.Text = "" Then
            TXT_STOCK.Text = "0"
        End If
        If TXT_CODIGO.Text = "" Then
            MsgBox("EL CAMPO CODIGO DE REFERENCIA NO PUEDE ESTAR VACÍO ... ", MsgBoxStyle.Exclamation, "ERROR: FALTAN DATOS")
            TXT_CODIGO.Focus()
            Return False
        End If
        ' The code must be unique among references not deleted; when editing, the row's own ID is
        ' excluded so saving it with its code unchanged does not clash, and codes of deleted
        ' references can be reused.
        SQL_FORM = "SELECT ID FROM TBL_REFERENCIAS WHERE ELIMINADO = 0 AND CODIGO = " & SQL_FORMATO(TXT_CODIGO.Text, 6)
        If INT_ACCION = 1 Then
            SQL_FORM = SQL_FORM & " AND ID <> " & LID_LOCAL
        End If
        If LNG_SCALAR(SQL_FORM, "") > 0 Then
            MsgBox("YA EXISTE UNA REFERENCIA CON ESTE CÓDIGO")
            TXT_CODIGO.Focus()
            Return False
        End If
        ' Description is checked last, so an empty or duplicate code is reported first.
        If TXT_DESCRIPCION.Text = "" Then
            MsgBox("EL CAMPO DESCRIPCION DE REFERENCIA NO PUEDE ESTAR VACÍO ... ", MsgBoxStyle.Exclamation, "ERROR: FALTAN DATOS")
            TXT_DESCRIPCION.Focus()
            Return False
        End If
        Return True
    End Function
    Private Sub TXT_PRECIO_VENTA_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TXT_PRECIO_VENTA.KeyPress
        ' Only digits, backspace and the comma pass; any other key is replaced before it reaches
        ' the box.
        If Not IsNumeric(e.KeyChar) And Not e.KeyChar = Microsoft.VisualBasic.ChrW(Keys.Back) And Not e.KeyChar = "," Then
            e.KeyChar = ""
        End If
        If e.KeyChar = "," Then
            ' A comma is refused when the text already has one, so the price takes at most one
            ' decimal separator: with 12,5 in the box another comma leaves 12,5.
            If InStr(TXT_PRECIO_VENTA.Text, e.KeyChar) > 0 Then
                e.KeyChar = ""
            End If
        End If
    End Sub
    Private Sub TXT_PRECIO_COMPRA_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TXT_PRECIO_COMPRA.KeyPress
        ' Same filter as the sale price: digits, backspace and a single comma.
        If Not IsNumeric(e.KeyChar) And Not e.KeyChar = Microsoft.VisualBasic.ChrW(Keys.Back) And Not e.KeyChar = "," Then
            e.KeyChar = ""
        End If
        If e.KeyChar = "," Then
            If InStr(TXT_PRECIO_COMPRA.Text, e.KeyChar) > 0 Then
                e.KeyChar = ""
            End If
        End If
    End Sub
    Private Sub TXT_STOCK_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TXT_STOCK.KeyPress
        ' Stock accepts no comma, so only whole numbers can be typed.
        If Not IsNumeric(e.KeyChar) And Not e.KeyChar = Microsoft.VisualBasic.ChrW(Keys.Back) Then
            e.KeyChar = ""
        End If
    End Sub
End Class
