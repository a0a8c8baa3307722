''' <summary>
''' References and unpaid debts from the main window's list, and About.
''' </summary>
Public Class REFERENCIAS_TESTS
    Implements IDisposable

    ''' <summary>
    ''' Each test instance gets a new database, which the constructor fills before starting the
    ''' program.
    ''' </summary>
    Private ReadOnly STR_BASE As String = NUEVA_BASE()
    ''' <summary>
    ''' One PANTALLAS per instance is shared by the constructor's start and the test body, and is
    ''' disposed last in Dispose.
    ''' </summary>
    Private ReadOnly P As New PANTALLAS

    Public Sub New()
        EMPRESA()
        ' CORTE at VAT type 2 and TINTE at type 1 get IDs 1 and 2; the tests below rely on CORTE
        ' being ID 1 and first by code.
        Assert.True(SQL_QUERY("INSERT INTO TBL_REFERENCIAS (CODIGO, DESCRIPCION, DESCRIPCION_CORTA, PRINCIPAL, IVA, MARCA, PVC, PVP, STOCK) VALUES ('CORTE', 'CORTE DE PELO', 'CORTE', -1, 2, 'PELUQUERIA', 1.5, 12.1, 10), ('TINTE', 'TINTE COMPLETO', 'TINTE', -1, 1, 'PELUQUERIA', 5, 25, 10)"))
        ' This client gets ID 2, the value the debt tests select and then find stored.
        Assert.True(SQL_QUERY("INSERT INTO TBL_CLIENTES (CODIGO, NOMBRE, APELLIDOS) VALUES ('00002', 'ANA', 'PEREZ')"))
        ' The start comes after the inserts, so the first screens load these rows.
        ARRANCAR(P, STR_BASE)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        CERRAR_PANTALLAS()
        P.Dispose()
    End Sub

    ''' <summary>
    ''' Clicking a menu item fills FRM_MAIN.GRID_LISTADO with that list; tests then open records
    ''' from it with CMD_NUEVO or a double click.
    ''' </summary>
    Private Sub LISTADO(ByVal MENU As ToolStripMenuItem)
        MENU.PerformClick()
    End Sub

    Private Function COLUMNA(ByVal STR_COLUMNA As String) As String
        ' Joins one column of every listed row with "|" in grid order, so one string checks both
        ' the contents and the sort.
        Return String.Join("|", My.Forms.FRM_MAIN.GRID_LISTADO.Rows.Cast(Of DataGridViewRow).Select(Function(R) Convert.ToString(R.Cells(STR_COLUMNA).Value)))
    End Function

    ''' <summary>
    ''' A ticket line and a quote line of reference 1.
    ''' </summary>
    Private Sub LINEAS()
        Assert.True(SQL_QUERY("INSERT INTO TBL_FACTURAS_LINEAS (ID_FACTURA, ID_REFERENCIA, COD_REFERENCIA, DESCRIPCION) VALUES (1, 1, 'CORTE', 'CORTE DE PELO')"))
        Assert.True(SQL_QUERY("INSERT INTO TBL_PRESUPUESTOS_LINEAS (ID_PRESUPUESTO, ID_REFERENCIA, COD_REFERENCIA, DESCRIPCION) VALUES (1, 1, 'CORTE', 'CORTE DE PELO')"))
    End Sub

    ''' <summary>
    ''' Cross join of the two line tables: with one line in each it gives the ticket line's
    ''' reference ID and code, a bar, then the quote line's; once unlinked, each side reads 0 with
    ''' an empty code.
    ''' </summary>
    Private Function ENLACES() As String
        Return STR_SCALAR("SELECT F.ID_REFERENCIA || F.COD_REFERENCIA || '|' || P.ID_REFERENCIA || P.COD_REFERENCIA FROM TBL_FACTURAS_LINEAS F, TBL_PRESUPUESTOS_LINEAS P", "")
    End Function

    <Fact>
    Public Sub UNA_REFERENCIA_NUEVA_SE_VALIDA_Y_TOMA_LOS_VALORES_POR_DEFECTO()
        LISTADO(My.Forms.FRM_MAIN.MNU_REFERENCIAS)
        ' The handler is registered first, and CMD_NUEVO below opens the blank detail form that
        ' runs it.
        P.EN(Of FRM_REFERENCIAS_DETALLE)(Sub(F)
                                             F.CMD_GUARDAR.PerformClick()
                                             ' The defaults are shown even when the entry is refused.
                                             Assert.Equal("21|SERVICIOS|0", String.Join("|", F.CMB_IVA.Text, F.CMB_MARCA.Text, F.TXT_STOCK.Text))
                                             ' CORTE already exists, so the second save is refused
                                             ' as a duplicate.
                                             F.TXT_CODIGO.Text = "CORTE"
                                             F.CMD_GUARDAR.PerformClick()
                                             F.TXT_CODIGO.Text = "MANI"
                                             ' With a new code but no description the third save
                                             ' is refused; the fourth, with a description and a
                                             ' price of 15, stores the row.
                                             F.TXT_DESCRIPCION.Text = ""
                                             F.CMD_GUARDAR.PerformClick()
                                             F.TXT_DESCRIPCION.Text = "MANICURA"
                                             F.TXT_PRECIO_VENTA.Text = "15"
                                             F.CMD_GUARDAR.PerformClick()
                                         End Sub)
        My.Forms.FRM_MAIN.CMD_NUEVO.PerformClick()
        Assert.Equal({"EL CAMPO CODIGO DE REFERENCIA NO PUEDE ESTAR VACÍO ...", "YA EXISTE UNA REFERENCIA CON ESTE CÓDIGO", "EL CAMPO DESCRIPCION DE REFERENCIA NO PUEDE ESTAR VACÍO ..."}, P.MENSAJES)
        ' Unset fields took the defaults shown earlier: VAT type 1 (shown as 21), SERVICIOS and
        ' stock 0, with PRINCIPAL stored as -1 and PVP read back as 15.0.
        Assert.Equal("MANICURA|-1|1|SERVICIOS|15.0|0|0", STR_SCALAR("SELECT DESCRIPCION || '|' || PRINCIPAL || '|' || IVA || '|' || MARCA || '|' || PVP || '|' || STOCK || '|' || ELIMINADO FROM TBL_REFERENCIAS WHERE CODIGO = 'MANI'", ""))
        ' The list is refreshed after the save and sorted by code, placing MANI between the seeded
        ' rows.
        Assert.Equal("CORTE|MANI|TINTE", COLUMNA("CODIGO"))

        ' The TPV shows it at once.
        Dim TPV As FRM_PRINCIPAL = My.Forms.FRM_PRINCIPAL
        ' No reference used SERVICIOS before, so its family appears only because of the new one.
        Assert.Contains("SERVICIOS", TPV.LW_FAMILIAS.Items.Cast(Of ListViewItem).Select(Function(I) I.Text))
        ' Loads the family's buttons directly, without a click; MANI, alone in SERVICIOS, takes
        ' the first button, and its description becomes the tooltip.
        TPV.CARGAR_BOTONES_ACCESO("SERVICIOS")
        Assert.Equal("MANI", TPV.BTN_ACCESO_1.Text)
        Assert.Equal("MANICURA", TPV.ToolTip1.GetToolTip(TPV.BTN_ACCESO_1))
    End Sub

    <Fact>
    Public Sub UNA_REFERENCIA_SE_MODIFICA_Y_SE_ELIMINA()
        ' The lines are seeded first, so the rename and the delete act on existing links.
        LINEAS()
        LISTADO(My.Forms.FRM_MAIN.MNU_REFERENCIAS)
        P.EN(Of FRM_REFERENCIAS_DETALLE)(Sub(F)
                                             ' Stored values come back formatted: VAT type 2 as
                                             ' 10, PVP 12.1 as 12,10 €, PVC 1.5 as 1,50 €, and
                                             ' PRINCIPAL -1 as a checked box.
                                             Assert.Equal("CORTE|CORTE DE PELO|CORTE|True|10|PELUQUERIA|12,10 €|1,50 €|10", String.Join("|", F.TXT_CODIGO.Text, F.TXT_DESCRIPCION.Text, F.TXT_DESCRIPCION_CORTA.Text, F.CHK_PRINCIPAL.Checked, F.CMB_IVA.Text, F.CMB_MARCA.Text, F.TXT_PRECIO_VENTA.Text, F.TXT_PRECIO_COMPRA.Text, F.TXT_STOCK.Text))
                                             F.TXT_CODIGO.Text = "CORTE1"
                                             F.CMD_GUARDAR.PerformClick()
                                         End Sub)
        ' Row 0 is CORTE, first by code, so the double click opens reference 1.
        DOBLE_CLIC(My.Forms.FRM_MAIN, My.Forms.FRM_MAIN.GRID_LISTADO, 0)
        ' The same description keeps the lines linked, with the new code.
        Assert.Equal("1CORTE1|1CORTE1", ENLACES())

        P.EN(Of FRM_REFERENCIAS_DETALLE)(Sub(F) F.CMD_ELIMINAR.PerformClick())
        DOBLE_CLIC(My.Forms.FRM_MAIN, My.Forms.FRM_MAIN.GRID_LISTADO, 0)
        Assert.Equal({"SE VA A ELIMINAR EL REGISTRO. ¿ESTA SEGURO?"}, P.MENSAJES)
        ' The row is kept and only marked ELIMINADO; both lines lose their link, and the list
        ' drops the row, leaving TINTE alone.
        Assert.Equal(1L, LNG_SCALAR("SELECT ELIMINADO FROM TBL_REFERENCIAS WHERE ID = 1", ""))
        Assert.Equal("0|0", ENLACES())
        Assert.Equal("TINTE", COLUMNA("CODIGO"))
    End Sub

    <Fact>
    Public Sub UNA_DESCRIPCION_CAMBIADA_DESVINCULA_LAS_LINEAS()
        LINEAS()
        P.EN(Of FRM_REFERENCIAS_DETALLE)(Sub(F)
                                             F.TXT_DESCRIPCION.Text = "CORTE CORTO"
                                             F.CMD_GUARDAR.PerformClick()
                                         End Sub)
        ' Ficha opens the detail form directly, without the list, and the registered handler edits
        ' it.
        My.Forms.FRM_REFERENCIAS_DETALLE.Ficha(1, 1)
        ' Only the description changed, yet both lines were unlinked: links survive a new code but
        ' not a new description.
        Assert.Equal("0|0", ENLACES())
        Assert.Equal("CORTE CORTO", STR_SCALAR("SELECT DESCRIPCION FROM TBL_REFERENCIAS WHERE ID = 1", ""))
    End Sub

    <Fact>
    Public Sub UNA_DEUDA_NUEVA_SE_VALIDA_Y_SE_GUARDA()
        ' Opens the unpaid-debt list, and CMD_NUEVO below opens a blank FRM_IMPAGADOS_DETALLE.
        LISTADO(My.Forms.FRM_MAIN.MNU_IMPAGADOS)
        P.EN(Of FRM_IMPAGADOS_DETALLE)(Sub(F)
                                           ' The combo is emptied before the first save so that
                                           ' the client check fires first.
                                           F.CMB_CLIENTE.SelectedIndex = -1
                                           F.CMB_CLIENTE.SelectedIndex = -1
                                           ' Each save fixes one more field, so each step raises
                                           ' one refusal: client, amount, paid, concept, and then
                                           ' 60 paid against 50 owed.
                                           F.CMD_GUARDAR.PerformClick()
                                           F.CMB_CLIENTE.SelectedValue = 2
                                           F.CMD_GUARDAR.PerformClick()
                                           F.TXT_IMPORTE.Text = "50"
                                           F.CMD_GUARDAR.PerformClick()
                                           F.TXT_PAGADO.Text = "60"
                                           F.CMD_GUARDAR.PerformClick()
                                           F.TXT_CONCEPTO.Text = "TINTE SIN PAGAR"
                                           F.CMD_GUARDAR.PerformClick()
                                           ' Paying 20 of 50 with Deuda checked is accepted and
                                           ' stored with DEUDA 2.
                                           F.TXT_PAGADO.Text = "20"
                                           F.RB_DEUDA.Checked = True
                                           F.CMD_GUARDAR.PerformClick()
                                       End Sub)
        My.Forms.FRM_MAIN.CMD_NUEVO.PerformClick()
        Assert.Equal({"DEBE SELECCIONAR EL CLIENTE ANTES DE CONTINUAR", "EL CAMPO IMPORTE NO PUEDE ESTAR VACÍO ...", "EL CAMPO PAGADO NO PUEDE ESTAR VACÍO ...",
                      "EL CAMPO CONCEPTO NO PUEDE ESTAR VACÍO ...", "EL CAMPO PAGADO NO PUEDE SER SUPERIOR A LA DEUDA TOTAL ..."}, P.MENSAJES)
        ' CANTIDAD and PAGADO read back as reals, 50.0 and 20.0.
        Assert.Equal("2|TINTE SIN PAGAR|50.0|20.0|2|0", STR_SCALAR("SELECT ID_CLIENTE || '|' || CONCEPTO || '|' || CANTIDAD || '|' || PAGADO || '|' || DEUDA || '|' || ELIMINADO FROM TBL_DEUDAS", ""))
        ' The list's NOM column joins the client's name and surname.
        Assert.Equal("ANA PEREZ", COLUMNA("NOM"))

        ' A cuenta is stored as 1, and Cliente nuevo lists the client it creates.
        P.EN(Of FRM_IMPAGADOS_DETALLE)(Sub(F)
                                           ' The client form opens from inside the debt form, so
                                           ' its handler is registered within the debt handler,
                                           ' before CMD_CLIENTE_NUEVO.
                                           P.EN(Of FRM_CLIENTES_DETALLE)(Sub(C)
                                                                             C.TXT_NOMBRE.Text = "CARMEN"
                                                                             C.CMD_GUARDAR.PerformClick()
                                                                         End Sub)
                                           F.CMD_CLIENTE_NUEVO.PerformClick()
                                           F.CMB_CLIENTE.Text = "CARMEN"
                                           ' Typing the new client's name selects it; clients 1
                                           ' and 2 already exist, so it got ID 3.
                                           Assert.Equal(3, F.CMB_CLIENTE.SelectedValue)
                                           F.TXT_IMPORTE.Text = "10"
                                           F.TXT_PAGADO.Text = "0"
                                           F.TXT_CONCEPTO.Text = "CREMA"
                                           F.RB_ACUENTA.Checked = True
                                           F.CMD_GUARDAR.PerformClick()
                                       End Sub)
        My.Forms.FRM_MAIN.CMD_NUEVO.PerformClick()
        ' A cuenta is stored as DEUDA 1, where Deuda gave 2.
        Assert.Equal("3|1", STR_SCALAR("SELECT ID_CLIENTE || '|' || DEUDA FROM TBL_DEUDAS WHERE CONCEPTO = 'CREMA'", ""))
    End Sub

    <Fact>
    Public Sub UNA_DEUDA_SE_MODIFICA_Y_SE_ELIMINA()
        ' The Jet date literal is written month first, and the form below must show it day first.
        Assert.True(SQL_QUERY("INSERT INTO TBL_DEUDAS (FECHA_IMPAGO, ID_CLIENTE, CONCEPTO, CANTIDAD, PAGADO, DEUDA) VALUES (#12/01/2026#, 2, 'TINTE', 50, 20, 2)"))
        LISTADO(My.Forms.FRM_MAIN.MNU_IMPAGADOS)
        P.EN(Of FRM_IMPAGADOS_DETALLE)(Sub(F)
                                           ' Amounts are shown as euros, and the stored DEUDA 2
                                           ' checks RB_DEUDA.
                                           Assert.Equal("01/12/2026|ANA PEREZ|TINTE|50,00 €|20,00 €|True", String.Join("|", F.DTP_FECHA.Value.ToShortDateString, F.CMB_CLIENTE.Text, F.TXT_CONCEPTO.Text, F.TXT_IMPORTE.Text, F.TXT_PAGADO.Text, F.RB_DEUDA.Checked))
                                           F.TXT_PAGADO.Text = "50"
                                           ' Paying the full 50 equals the total and is accepted.
                                           F.CMD_GUARDAR.PerformClick()
                                       End Sub)
        DOBLE_CLIC(My.Forms.FRM_MAIN, My.Forms.FRM_MAIN.GRID_LISTADO, 0)
        Assert.Equal(50L, LNG_SCALAR("SELECT PAGADO FROM TBL_DEUDAS", ""))

        P.EN(Of FRM_IMPAGADOS_DETALLE)(Sub(F) F.CMD_ELIMINAR.PerformClick())
        DOBLE_CLIC(My.Forms.FRM_MAIN, My.Forms.FRM_MAIN.GRID_LISTADO, 0)
        ' A soft delete: the row stays, with ELIMINADO 1, but the list comes back empty.
        Assert.Equal(1L, LNG_SCALAR("SELECT ELIMINADO FROM TBL_DEUDAS", ""))
        Assert.Equal(0, My.Forms.FRM_MAIN.GRID_LISTADO.Rows.Count)
    End Sub

    <Fact>
    Public Sub ACERCA_DE_SE_ABRE_Y_SE_CIERRA()
        ' The handler closes About with its exit button as soon as the form opens.
        P.EN(Of FRM_ACERCADE)(Sub(F) F.CMD_SALIR.PerformClick())
        My.Forms.FRM_MAIN.MNU_ACERCADE.PerformClick()
        ' Together these show About came and went: nothing pending in PANTALLAS, FRM_MAIN enabled
        ' again and no FRM_ACERCADE left open.
        Assert.Equal(0, P.PENDIENTES)
        Assert.True(My.Forms.FRM_MAIN.Enabled)
        Assert.DoesNotContain(Application.OpenForms.Cast(Of Form), Function(F) TypeOf F Is FRM_ACERCADE)
    End Sub

End Class
