Public Class FRM_MAIN

    Private Sub FRM_MAIN_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        Call ASIGNAR_COLOR_FORM(Me)
        INICIAR_PROGRAMA()
    End Sub

    ''' <summary>
    ''' Connects to the stored database and opens what the program still needs: FRM_DBASE while no
    ''' working database is set, FRM_EMPRESA while no company is active, and then the work screens.
    ''' FRM_DBASE and FRM_EMPRESA call it again once they have saved.
    ''' </summary>
    Public Sub INICIAR_PROGRAMA()
        STR_DBASE = GetSetting("ERP_STARTER", "GENERAL", "DBASE", "")
        RUTA_REPORTS = GetSetting("ERP_STARTER", "GENERAL", "REPORTS", "")
        STR_CADENA_CONEXION = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & STR_DBASE & ";User ID=Admin;Password="

        ' The next screen opens once the dialog that called has closed: on Mono a dialog opened from
        ' the click of a dialog already disposed does not wait.
        Me.BeginInvoke(New MethodInvoker(AddressOf ABRIR_PANTALLA))
    End Sub

    Private Sub ABRIR_PANTALLA()
        ' A working database has the default VAT type, as FRM_DBASE checks.
        If LNG_SCALAR("SELECT ID FROM TBL_AUX_TIPO_IVA WHERE DEFECTO = -1", "") = 0 Then
            FRM_DBASE.ShowDialog(Me)
        ElseIf LNG_SCALAR("SELECT ID FROM TBL_DATOS_CONTROL WHERE ACTIVO = -1", "") = 0 Then
            FRM_EMPRESA.ShowDialog(Me)
        Else
            FRM_PRINCIPAL.Show()
        End If
        ' Salir on those dialogs ends the program. On Mono that closes this window but ends only the
        ' dialog's message loop, so the program's own loop is ended here.
        If Me.IsDisposed Then
            My.Application.ApplicationContext.MainForm = Nothing
            Application.ExitThread()
        End If
    End Sub

    Private Sub MNU_TPV_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MNU_TPV.Click
        FRM_PRINCIPAL.Show()
        FRM_PRINCIPAL.Activate()
    End Sub

    Private Sub MNU_DBASE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MNU_DBASE.Click
        FRM_DBASE.ShowDialog(Me)
    End Sub

    Private Sub MNU_EMPRESA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MNU_EMPRESA.Click
        FRM_EMPRESA.ShowDialog(Me)
    End Sub

    ''' <summary>
    ''' The list that GRID_LISTADO shows, whose records Nuevo and a double-click open.
    ''' </summary>
    Private STR_LISTADO As String = ""

    Private Sub MNU_LISTADO_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MNU_CLIENTES.Click, MNU_REFERENCIAS.Click, MNU_IMPAGADOS.Click
        STR_LISTADO = CType(sender, ToolStripMenuItem).Text.ToUpper
        CARGAR_LISTADO()
    End Sub

    Private Sub CARGAR_LISTADO()
        Select Case STR_LISTADO
            Case "CLIENTES"
                LLENAR_GRID(GRID_LISTADO, "SELECT ID, CODIGO, NOMBRE, APELLIDOS, DNI, TELEFONO, MOVIL, EMAIL FROM TBL_CLIENTES WHERE ELIMINADO = 0 ORDER BY CODIGO", True)
            Case "REFERENCIAS"
                LLENAR_GRID(GRID_LISTADO, "SELECT ID, CODIGO, DESCRIPCION, MARCA, PVP, STOCK FROM TBL_REFERENCIAS WHERE ELIMINADO = 0 ORDER BY CODIGO", True)
            Case "IMPAGADOS"
                LLENAR_GRID(GRID_LISTADO, "SELECT D.ID, D.FECHA_IMPAGO, C.NOM, D.CONCEPTO, D.CANTIDAD, D.PAGADO FROM TBL_DEUDAS D LEFT JOIN CS_CLIENTES C ON D.ID_CLIENTE = C.ID WHERE D.ELIMINADO = 0 ORDER BY D.FECHA_IMPAGO", True)
        End Select
        CMD_NUEVO.Enabled = True
    End Sub

    ''' <summary>
    ''' Opens a record of the list shown (1 to load it, 2 for a new one) and reloads the list when the
    ''' dialog closes.
    ''' </summary>
    Private Sub ABRIR_FICHA(ByVal sACCION As Integer, ByVal LID As Long)
        Select Case STR_LISTADO
            Case "CLIENTES"
                FRM_CLIENTES_DETALLE.Ficha(sACCION, LID)
            Case "REFERENCIAS"
                FRM_REFERENCIAS_DETALLE.Ficha(sACCION, LID)
            Case "IMPAGADOS"
                FRM_IMPAGADOS_DETALLE.Ficha(sACCION, LID)
        End Select
        CARGAR_LISTADO()
    End Sub

    Private Sub CMD_NUEVO_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CMD_NUEVO.Click
        ABRIR_FICHA(2, 0)
    End Sub

    Private Sub GRID_LISTADO_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GRID_LISTADO.DoubleClick
        If GRID_LISTADO.CurrentRow Is Nothing Then Exit Sub
        ABRIR_FICHA(1, GRID_LISTADO.CurrentRow.Cells.Item("ID").Value)
    End Sub

    Private Sub MNU_ACERCADE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MNU_ACERCADE.Click
        ' FRM_ACERCADE has no Load of its own to take the screens' colour (and their way of closing).
        ASIGNAR_COLOR_FORM(FRM_ACERCADE)
        FRM_ACERCADE.ShowDialog(Me)
    End Sub

    Private Sub MNU_SALIR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MNU_SALIR.Click
        SALIR_APLICACION()
    End Sub

End Class
