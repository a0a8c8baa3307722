''' <summary>
''' Read-only view of a stored ticket. Ficha loads its header, client name and totals into the text
''' boxes, fills the grid with its lines and then shows the form modally. Actions other than 1 open
''' the form without loading anything.
''' </summary>
Public Class FRM_FACTURAS_DETALLE

    Dim INT_ACCION As Integer
    Dim LID_LOCAL As Long = 0
    Dim SQL_FORM As String = ""

    Private Sub FRM_FACTURAS_DETALLE_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call ASIGNAR_COLOR_FORM(Me)
    End Sub

    Private Sub CMD_SALIR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CMD_SALIR.Click
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' sACCION 1 shows the stored ticket LID, as the TPV does once it has saved it.
    ''' </summary>
    Public Sub Ficha(ByVal sACCION As Integer, Optional ByVal LID As Long = 0)
        INT_ACCION = sACCION
        LID_LOCAL = LID
        Select Case sACCION
            Case 1
                Call CARGAR(LID_LOCAL)
        End Select
        Me.ShowDialog()
    End Sub

    Private Sub CARGAR(ByVal LID As Long)
        ' The LEFT JOINs keep the ticket when its client or totals row is missing; those fields
        ' then come out empty, and the amounts as 0 with two decimals. Jet needs the parentheses
        ' to chain two joins.
        SQL_FORM = "SELECT C.NUMERO, C.FECHA, C.HORA, L.NOM, T.SUMA, T.DTO, T.BASE_IMP, T.IVA, T.TOTAL"
        SQL_FORM &= " FROM (CS_FACTURAS_TICKET C LEFT JOIN CS_CLIENTES L ON C.CLIENTE = L.ID)"
        SQL_FORM &= " LEFT JOIN TBL_FACTURAS_TOTALES T ON C.ID = T.ID_FACTURA WHERE C.ID = ?"
        Dim CN As New OleDb.OleDbConnection(STR_CADENA_CONEXION)
        Try
            CN.Open()
            Dim CMD As New OleDb.OleDbCommand(SQL_FORM, CN)
            CMD.Parameters.AddWithValue("@ID", LID)
            Dim DR As OleDb.OleDbDataReader = CMD.ExecuteReader()
            While DR.Read
                TXT_NUMERO.Text = STR_FORMATO(DR.Item("NUMERO").ToString.Trim, 6, 2)
                ' Date and time share one box: the date as a short date, followed by HORA as the
                ' text it converts to.
                TXT_FECHA.Text = STR_FORMATO(DR.Item("FECHA").ToString, 1, 2) & " " & STR_FORMATO(DR.Item("HORA").ToString.Trim, 6, 2)
                TXT_CLIENTE.Text = STR_FORMATO(DR.Item("NOM").ToString.Trim, 6, 2)
                ' Type 3 with 2 decimals: a SUMA of 12.1 shows as 12,10 € in a culture with a
                ' decimal comma, since the current culture formats the number.
                TXT_SUMA.Text = STR_FORMATO(DR.Item("SUMA").ToString, 3, 2)
                TXT_DTO.Text = STR_FORMATO(DR.Item("DTO").ToString, 3, 2)
                TXT_BASE_IMP.Text = STR_FORMATO(DR.Item("BASE_IMP").ToString, 3, 2)
                TXT_IVA.Text = STR_FORMATO(DR.Item("IVA").ToString, 3, 2)
                TXT_TOTAL.Text = STR_FORMATO(DR.Item("TOTAL").ToString, 3, 2)
            End While
            DR.Close()
            CMD.Dispose()
        Catch ex As Exception
            MsgBox("ERROR CARGANDO LOS DATOS", MsgBoxStyle.Exclamation)
        Finally
            CN.Dispose()
        End Try

        ' Runs even when the header failed to load. It shows only lines not marked deleted,
        ' ordered by ID, with the ID column hidden and LID filling the ? mark.
        LLENAR_GRID(GRID_LINEAS, "SELECT L.ID, L.COD_REFERENCIA AS REFERENCIA, L.DESCRIPCION, L.CANTIDAD, L.PRECIO, I.DESCRIPCION AS IVA, L.DESCUENTO AS DTO, L.EMPLEADO FROM TBL_FACTURAS_LINEAS L LEFT JOIN TBL_AUX_TIPO_IVA I ON L.IVA = I.ID WHERE L.ELIMINADO = 0 AND L.ID_FACTURA = ? ORDER BY L.ID", True, LID)
    End Sub

End Class
