Imports System.IO

''' <summary>
''' The TPV: families and buttons, lines and totals, tickets and quotes, and its support buttons.
''' </summary>
Public Class TPV_TESTS
    Implements IDisposable

    ''' <summary>
    ''' Each test instance gets a new database, and the drawer folder is placed beside it.
    ''' </summary>
    Private ReadOnly STR_BASE As String = NUEVA_BASE()
    Private ReadOnly P As New PANTALLAS
    ''' <summary>
    ''' The TPV form, taken once ARRANCAR has started the program.
    ''' </summary>
    Private ReadOnly F As FRM_PRINCIPAL

    Public Sub New()
        EMPRESA()
        ' CHAMPU is not a main reference, so it never gets a button.
        Assert.True(SQL_QUERY("INSERT INTO TBL_REFERENCIAS (CODIGO, DESCRIPCION, DESCRIPCION_CORTA, PRINCIPAL, IVA, MARCA, PVC, PVP, STOCK) VALUES ('CORTE', 'CORTE DE PELO', 'CORTE', -1, 1, 'PELUQUERIA', 0, 12.1, 10), ('TINTE', 'TINTE COMPLETO', 'TINTE', -1, 1, 'PELUQUERIA', 5, 25, 10), ('CREMA', 'CREMA HIDRATANTE', '', -1, 2, 'COSMETICA', 4, 8.5, 5), ('CHAMPU', 'CHAMPU SUAVE', 'CHAMPU', 0, 1, 'PELUQUERIA', 2, 6, 20), ('REGALO', 'MUESTRA DE REGALO', 'REGALO', -1, 1, 'COSMETICA', 0, 0, 50)"))
        ' Set before the start, so the drawer output of a saved ticket lands beside this test's
        ' database.
        ERP_STARTER.My.MySettings.Default.CAJON_CARPETA = Path.Combine(Path.GetDirectoryName(STR_BASE), "CAJON")
        ARRANCAR(P, STR_BASE)
        F = My.Forms.FRM_PRINCIPAL
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        CERRAR_PANTALLAS()
        P.Dispose()
    End Sub

    Private Sub FAMILIA(ByVal STR_FAMILIA As String)
        ' Focuses the named family and raises its Click handler by hand, since setting FocusedItem
        ' fires nothing; Single throws if the family is not listed.
        F.LW_FAMILIAS.FocusedItem = F.LW_FAMILIAS.Items.Cast(Of ListViewItem).Single(Function(I) I.Text = STR_FAMILIA)
        EVENTO(F, "LW_FAMILIAS_Click")
    End Sub

    Private Function BOTON(ByVal STR_TEXTO As String) As Button
        ' The TPV has 20 access buttons, BTN_ACCESO_1 to 20, on TabPage2; Single fails unless
        ' exactly one has the caption.
        Return Enumerable.Range(1, 20).Select(Function(I) CType(F.TabPage2.Controls("BTN_ACCESO_" & I), Button)).Single(Function(B) B.Text = STR_TEXTO)
    End Function

    Private Function BOTONES() As String
        ' Captions in slot order with empty ones skipped, so unused slots and picture buttons do
        ' not show.
        Return String.Join("|", Enumerable.Range(1, 20).Select(Function(I) F.TabPage2.Controls("BTN_ACCESO_" & I).Text).Where(Function(T) T <> ""))
    End Function

    ''' <summary>
    ''' Types a value into a cell of the grid and ends the edit, as a user does.
    ''' </summary>
    Private Sub ESCRIBIR(ByVal INT_FILA As Integer, ByVal STR_COLUMNA As String, ByVal STR_VALOR As String)
        ' BeginEdit(True) selects the cell's text so the new value replaces it; EndEdit commits
        ' and runs the grid's handlers, and ESPERAR lets queued work finish before the checks.
        F.GRID_LINEAS.CurrentCell = F.GRID_LINEAS.Item(STR_COLUMNA, INT_FILA)
        F.GRID_LINEAS.BeginEdit(True)
        F.GRID_LINEAS.EditingControl.Text = STR_VALOR
        F.GRID_LINEAS.EndEdit()
        P.ESPERAR()
    End Sub

    Private Function LINEA(ByVal INT_FILA As Integer) As String
        ' Skip(1) leaves out the first cell; the rest read ID, code, name, quantity, price, VAT,
        ' discount and employee.
        Return String.Join("|", F.GRID_LINEAS.Rows(INT_FILA).Cells.Cast(Of DataGridViewCell).Skip(1).Select(Function(C) Convert.ToString(C.Value)))
    End Function

    Private Function TOTALES() As String
        Return String.Join("|", F.TXT_SUMA.Text, F.TXT_DTO.Text, F.TXT_BASE_IMP.Text, F.TXT_IVA.Text, F.TXT_TOTAL.Text)
    End Function

    <Fact>
    Public Sub LAS_FAMILIAS_Y_LOS_BOTONES_MUESTRAN_LAS_REFERENCIAS()
        ' FRECUENTES is put first and the rest sorted by name here, so the check does not rest on
        ' the list's own order.
        Assert.Equal({"FRECUENTES", "COSMETICA", "PELUQUERIA"}, F.LW_FAMILIAS.Items.Cast(Of ListViewItem).Select(Function(I) I.Text).OrderBy(Function(T) T <> "FRECUENTES").ThenBy(Function(T) T))
        ' No family is selected yet, so every button is empty.
        Assert.Equal("", BOTONES())

        FAMILIA("PELUQUERIA")
        ' CHAMPU is PELUQUERIA too but not a main reference, so only two buttons show.
        Assert.Equal("CORTE|TINTE", BOTONES())
        Assert.Equal("TINTE COMPLETO", F.ToolTip1.GetToolTip(BOTON("TINTE")))
        FAMILIA("COSMETICA")
        ' CREMA shows its code although its short description is empty, and REGALO shows although
        ' its price is 0.
        Assert.Equal("CREMA|REGALO", BOTONES())

        ' The most sold main references, by name.
        Assert.True(SQL_QUERY("INSERT INTO TBL_FACTURAS_CABECERAS (NUMERO, CLIENTE, TIPO) VALUES ('00000001', 1, 2)"))
        ' One sale each of CREMA (ID 3), TINTE (ID 2) and CHAMPU (ID 4); CHAMPU is not main and is
        ' left out.
        Assert.True(SQL_QUERY("INSERT INTO TBL_FACTURAS_LINEAS (ID_FACTURA, ID_REFERENCIA, CANTIDAD) VALUES (1, 3, 1), (1, 2, 1), (1, 4, 1)"))
        FAMILIA("FRECUENTES")
        Assert.Equal("CREMA|TINTE", BOTONES())

        ' A picture in BOTONES takes the place of the caption.
        Dim STR_BOTONES As String = Path.Combine(Application.StartupPath, "BOTONES")
        ' The folder sits under Application.StartupPath and is removed in Finally, so later tests
        ' see plain captions again.
        Directory.CreateDirectory(STR_BOTONES)
        Using IMAGEN As New Bitmap(30, 20)
            IMAGEN.Save(Path.Combine(STR_BOTONES, "TINTE.jpg"), Imaging.ImageFormat.Jpeg)
        End Using
        Try
            FAMILIA("PELUQUERIA")
            Assert.Equal("CORTE", BOTONES())
            ' TINTE's caption is gone, and its second slot carries the 30x20 picture.
            Assert.Equal(New Size(30, 20), F.BTN_ACCESO_2.BackgroundImage.Size)
        Finally
            Directory.Delete(STR_BOTONES, True)
        End Try
    End Sub

    <Fact>
    Public Sub LAS_LINEAS_SE_LLENAN_Y_CALCULAN_LOS_TOTALES()
        FAMILIA("PELUQUERIA")
        ' With no client selected, the first click is refused.
        F.CMB_CLIENTE.SelectedIndex = -1
        BOTON("CORTE").PerformClick()
        Assert.Equal({"SELECCIONE EL CLIENTE ANTES DE CONTINUAR"}, P.MENSAJES)
        ' CMD_CLIENTE selects the walk-in client, DE PASO.
        F.CMD_CLIENTE.PerformClick()
        F.CMB_EMPLEADO.Text = "2"
        BOTON("CORTE").PerformClick()
        ' Quantity 1, VAT 21 from type 1, no discount, and employee 2 from the combo.
        Assert.Equal("1|CORTE|CORTE DE PELO|1|12,10 €|21|0|2", LINEA(0))

        ESCRIBIR(0, "cantidad", "2")
        ESCRIBIR(0, "dto", "10")
        ' Prices include VAT: 2 x 12,10 = 24,20, less 10% (2,42) leaves a total of 21,78; the base
        ' is 21,78 / 1,21 = 18,00, and the VAT is 3,78.
        Assert.Equal("24,20 €|2,42 €|18,00 €|3,78 €|21,78 €", TOTALES())

        ' A code typed in a new line fills it, whatever the case of either, with its own price and VAT
        ' after a button's line; an unknown one is cleared. MASC is not in the cell's list, so typing it
        ' is not taken for a pick.
        Assert.True(SQL_QUERY("INSERT INTO TBL_REFERENCIAS (CODIGO, DESCRIPCION, PRINCIPAL, IVA, PVP) VALUES ('MASC', 'MASCARILLA', 0, 2, 9)"))
        ' ID 6 because five references were inserted before it.
        ESCRIBIR(1, "Referencia", "masc")
        Assert.Equal("6|masc|MASCARILLA|1|9,00 €|10|0|1", LINEA(1))
        ' 21,78 + 9,00 = 30,78.
        Assert.Equal("30,78 €", F.TXT_TOTAL.Text)
        ESCRIBIR(2, "Referencia", "TINTE")
        Assert.Equal("2|TINTE|TINTE COMPLETO|1|25,00 €|21|0|1", LINEA(2))
        ESCRIBIR(2, "Referencia", "NADA")
        ' NADA matches no reference, so the code cell is emptied.
        Assert.Equal("", F.GRID_LINEAS.Item("Referencia", 2).Value)

        ' Picking from the list fills a line.
        F.GRID_LINEAS.CurrentCell = F.GRID_LINEAS.Item("Referencia", 3)
        F.GRID_LINEAS.BeginEdit(True)
        ' Setting SelectedItem on the editing combo stands for a choice from the drop-down.
        CType(F.GRID_LINEAS.EditingControl, ComboBox).SelectedItem = "CREMA"
        F.GRID_LINEAS.EndEdit()
        P.ESPERAR()
        Assert.Equal("3|CREMA|CREMA HIDRATANTE|1|8,50 €|10|0|1", LINEA(3))
    End Sub

    <Theory>
    <InlineData("cantidad", "", "7a,-", "7")>
    <InlineData("dto", "1", "5%,", "5")>
    <InlineData("Precio", "", ",1-,2,", "1,2")>
    <InlineData("Precio", "", "-3", "-3")>
    Public Sub CADA_COLUMNA_ADMITE_SUS_TECLAS(ByVal STR_COLUMNA As String, ByVal STR_TEXTO As String, ByVal STR_TECLAS As String, ByVal STR_QUEDA As String)
        ' A line must exist before a cell can be edited, so a client and a CORTE line come first.
        F.CMD_CLIENTE.PerformClick()
        FAMILIA("PELUQUERIA")
        BOTON("CORTE").PerformClick()
        F.GRID_LINEAS.CurrentCell = F.GRID_LINEAS.Item(STR_COLUMNA, 0)
        F.GRID_LINEAS.BeginEdit(True)
        ' These columns edit in a TextBox; their key checks sit in the form's private
        ' VALIDAR_KEYPRESS, called here by reflection.
        Dim TXT As TextBox = CType(F.GRID_LINEAS.EditingControl, TextBox)
        TXT.Text = STR_TEXTO
        For Each C As Char In STR_TECLAS
            Dim TECLA As New KeyPressEventArgs(C)
            F.GetType.GetMethod("VALIDAR_KEYPRESS", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(F, New Object() {TXT, TECLA})
            ' A refused key comes back with KeyChar set to Chr(0); accepted keys are appended here
            ' because the call types nothing. For Precio, ",1-,2," leaves 1,2: a leading comma, a
            ' minus after a digit and a second comma are refused, while a minus on empty text is
            ' kept.
            If TECLA.KeyChar <> Chr(0) Then TXT.Text &= TECLA.KeyChar
        Next
        Assert.Equal(STR_TEXTO & STR_QUEDA, TXT.Text)
        ' CancelEdit drops the typed text, so the line is left as it was.
        F.GRID_LINEAS.CancelEdit()
    End Sub

    <Fact>
    Public Sub FACTURAR_RECHAZA_LO_INCOMPLETO()
        F.CMB_CLIENTE.SelectedIndex = -1
        ' Each Facturar below is refused with one message: no client, no lines, a sum of 0, a zero
        ' price, a blank name, and a missing employee.
        F.CMD_FACTURAR.PerformClick()
        F.CMD_CLIENTE.PerformClick()
        F.CMD_FACTURAR.PerformClick()
        FAMILIA("COSMETICA")
        BOTON("REGALO").PerformClick()
        ' REGALO alone costs 0, so the sum is 0; adding CREMA gives a sum but keeps REGALO's zero
        ' price.
        F.CMD_FACTURAR.PerformClick()
        BOTON("CREMA").PerformClick()
        F.CMD_FACTURAR.PerformClick()
        ESCRIBIR(0, "Nombre", "")
        F.CMD_FACTURAR.PerformClick()
        ESCRIBIR(0, "Nombre", "MUESTRA")
        ESCRIBIR(0, "Precio", "1")
        ' The employee cell is cleared directly, without the editor.
        F.GRID_LINEAS.Item("empleado", 0).Value = ""
        F.CMD_FACTURAR.PerformClick()

        ' Prices below zero: a base of 0 with a sum (11 at 10% and -12,10 at 21%), then a total of 0
        ' with a base (22 less 50% at 10% and -11 at 21%).
        F.CMD_LIMPIAR.PerformClick()
        ' The family is still COSMETICA after Limpiar, so CREMA's button is found before
        ' switching.
        BOTON("CREMA").PerformClick()
        FAMILIA("PELUQUERIA")
        BOTON("CORTE").PerformClick()
        ESCRIBIR(0, "Precio", "11")
        ESCRIBIR(1, "Precio", "-12,1")
        ' 11 at 10% has a base of 10 and -12,10 at 21% a base of -10, so the base is 0 while the
        ' sum is -1,10.
        F.CMD_FACTURAR.PerformClick()
        ESCRIBIR(0, "Precio", "22")
        ESCRIBIR(0, "dto", "50")
        ESCRIBIR(1, "Precio", "-11")
        ' 22 less 50% is 11, with a base of 10, and -11 has a base of about -9,09: the base is not
        ' 0, but the total is 11 - 11 = 0.
        F.CMD_FACTURAR.PerformClick()
        Assert.Equal({"EL CAMPO CLIENTE NO PUEDE ESTAR VACÍO ...",
                      "DEBE INTRODUCIR LINEAS EN LA FACTURA PARA PODER GUARDARLA...",
                      "LA SUMA DE LAS LINEAS NO PUEDE VALER 0...",
                      "SE HAN ENCONTRADO LINEAS CON EL PRECIO DE LA REFERENCIA A 0, DEBE CORREGIRLAS ANTES DE GUARDAR...",
                      "SE HAN ENCONTRADO LINEAS CON LA DESCRIPCION DE LA REFERENCIA EN BLANCO, DEBE CORREGIRLAS ANTES DE GUARDAR...",
                      "SE HAN ENCONTRADO LINEAS SIN EMPLEADO ASIGNADO, DEBE CORREGIRLAS ANTES DE GUARDAR...",
                      "LA SUMA DE LA BASE IMPONIBLE DE LAS LINEAS NO PUEDE VALER 0...",
                      "LA SUMA DEL TOTAL LAS LINEAS NO PUEDE VALER 0..."}, P.MENSAJES)
        ' None of the refused attempts stored anything.
        Assert.Equal(0L, LNG_SCALAR("SELECT COUNT(*) FROM TBL_FACTURAS_CABECERAS", ""))
    End Sub

    <Fact>
    Public Sub UN_TICKET_SE_ARCHIVA_DESCUENTA_STOCK_Y_ABRE_EL_CAJON()
        F.CMD_CLIENTE.PerformClick()
        FAMILIA("PELUQUERIA")
        BOTON("CORTE").PerformClick()
        ' Two clicks make two lines of one unit each, not one line of two.
        BOTON("CORTE").PerformClick()
        BOTON("TINTE").PerformClick()
        P.EN(Of FRM_FACTURAS_DETALLE)(Sub(D)
                                          ' 12,10 + 12,10 + 25,00 = 49,20, all at 21%, so the base
                                          ' is 49,20 / 1,21 = 40,66 and the VAT 8,54; the number
                                          ' has eight digits.
                                          Assert.Equal("00000001|DE PASO|3|49,20 €|40,66 €|8,54 €", String.Join("|", D.TXT_NUMERO.Text, D.TXT_CLIENTE.Text, D.GRID_LINEAS.Rows.Count, D.TXT_TOTAL.Text, D.TXT_BASE_IMP.Text, D.TXT_IVA.Text))
                                          D.CMD_SALIR.PerformClick()
                                      End Sub)
        F.CMD_FACTURAR.PerformClick()
        ' PENDIENTES at 0 shows the detail form opened and its handler ran.
        Assert.Equal(0, P.PENDIENTES)
        ' TIPO 2 and client 1, the walk-in client.
        Assert.Equal("00000001|2|1", STR_SCALAR("SELECT NUMERO || '|' || TIPO || '|' || CLIENTE FROM TBL_FACTURAS_CABECERAS", ""))
        Assert.Equal("49.2|40.66|8.54", STR_SCALAR("SELECT SUMA || '|' || BASE_IMP || '|' || IVA FROM TBL_FACTURAS_TOTALES WHERE ID_FACTURA = 1", ""))
        Assert.Equal("1|CORTE|1|12.1|1|0|1", STR_SCALAR("SELECT ID_REFERENCIA || '|' || COD_REFERENCIA || '|' || CANTIDAD || '|' || PRECIO || '|' || IVA || '|' || DESCUENTO || '|' || EMPLEADO FROM TBL_FACTURAS_LINEAS WHERE ID = 1", ""))
        ' Stock drops by the units sold: CORTE 10 to 8 and TINTE 10 to 9, while CREMA stays at 5.
        Assert.Equal("8|9|5", STR_SCALAR("SELECT GROUP_CONCAT(STOCK, '|') FROM (SELECT STOCK FROM TBL_REFERENCIAS WHERE ID <= 3 ORDER BY ID)", ""))
        ' The POS400 file in the folder set in the constructor must hold exactly these five bytes.
        Assert.Equal({27, 112, 0, 25, 250}, File.ReadAllBytes(Path.Combine(ERP_STARTER.My.MySettings.Default.CAJON_CARPETA, "POS400")).Select(Function(B) CInt(B)))
        ' After the save the grid is back to its single new row, and the total is blank.
        Assert.Equal(1, F.GRID_LINEAS.RowCount)
        Assert.Equal("", F.TXT_TOTAL.Text)

        ' The next ticket takes the next number.
        BOTON("TINTE").PerformClick()
        P.EN(Of FRM_FACTURAS_DETALLE)(Sub(D) D.CMD_SALIR.PerformClick())
        F.CMD_FACTURAR.PerformClick()
        ' Numbering continues from the previous ticket.
        Assert.Equal("00000002", STR_SCALAR("SELECT NUMERO FROM TBL_FACTURAS_CABECERAS WHERE ID = 2", ""))
    End Sub

    <Fact>
    Public Sub UN_PRESUPUESTO_SE_ARCHIVA_CON_SU_NUMERO_Y_VENCIMIENTO()
        ' A ticket numbered 00000007 exists, yet the quote starts at 00000001, so quotes are
        ' numbered apart from tickets.
        Assert.True(SQL_QUERY("INSERT INTO TBL_FACTURAS_CABECERAS (NUMERO, CLIENTE, TIPO) VALUES ('00000007', 1, 2)"))
        F.CMD_CLIENTE.PerformClick()
        FAMILIA("PELUQUERIA")
        BOTON("TINTE").PerformClick()
        P.EN(Of FRM_PRESUPUESTOS_DETALLE)(Sub(D)
                                              ' The expiry is 15 days after today.
                                              Assert.Equal("00000001|" & Today.AddDays(15).ToShortDateString & "|DE PASO|1|25,00 €", String.Join("|", D.TXT_NUMERO.Text, D.TXT_FECHA_VTO.Text, D.TXT_CLIENTE.Text, D.GRID_LINEAS.Rows.Count, D.TXT_TOTAL.Text))
                                              D.CMD_SALIR.PerformClick()
                                          End Sub)
        F.CMD_PRESUPUESTO.PerformClick()
        Assert.Equal(0, P.PENDIENTES)
        Assert.Equal("00000001|1", STR_SCALAR("SELECT NUMERO || '|' || CLIENTE FROM TBL_PRESUPUESTOS_CABECERAS", ""))
        Assert.Equal("TINTE", STR_SCALAR("SELECT COD_REFERENCIA FROM TBL_PRESUPUESTOS_LINEAS WHERE ID_PRESUPUESTO = 1", ""))
        ' A quote takes no stock, so TINTE stays at 10.
        Assert.Equal(10L, LNG_SCALAR("SELECT STOCK FROM TBL_REFERENCIAS WHERE CODIGO = 'TINTE'", ""))
        Assert.Equal(1, F.GRID_LINEAS.RowCount)
    End Sub

    <Fact>
    Public Sub CLIENTE_NUEVO_DE_PASO_Y_LIMPIAR()
        ' Registered before CMD_CLIENTE_NUEVO opens the client form.
        P.EN(Of FRM_CLIENTES_DETALLE)(Sub(C)
                                          C.TXT_NOMBRE.Text = "CARMEN"
                                          C.CMD_GUARDAR.PerformClick()
                                      End Sub)
        F.CMD_CLIENTE_NUEVO.PerformClick()
        ' The new client is selected on return, and CMD_CLIENTE then switches back to the walk-in
        ' client.
        Assert.Equal("CARMEN", F.CMB_CLIENTE.Text)
        F.CMD_CLIENTE.PerformClick()
        Assert.Equal("DE PASO", F.CMB_CLIENTE.Text)
        FAMILIA("PELUQUERIA")
        BOTON("CORTE").PerformClick()
        F.CMD_LIMPIAR.PerformClick()
        Assert.Equal(1, F.GRID_LINEAS.RowCount)
        ' Limpiar empties the lines and all five totals.
        Assert.Equal("||||", TOTALES())
    End Sub

    <Fact>
    Public Sub LOS_BOTONES_DE_SOPORTE_ESCRIBEN_Y_ARRANCAN_EL_SOPORTE()
        ' The mail form's handler fills the subject and the message, then sends.
        P.EN(Of FRM_EMAIL)(Sub(E)
                               E.TXT_ASUNTO.Text = "CONSULTA"
                               E.TXT_MENSAJE.Text = "NO IMPRIME"
                               E.CMD_ENVIAR.PerformClick()
                           End Sub)
        F.CMD_EMAIL.PerformClick()
        ' Créditos sends its own mail with no form; each of the two actions ends with one message.
        F.CMD_CREDITOS.PerformClick()
        Assert.Equal(2, P.MENSAJES.Count)
        Assert.StartsWith("SU MENSAJE HA SIDO ENVIADO", P.MENSAJES(0))
        Assert.StartsWith("SU SOLICITUD HA SIDO TRAMITADA", P.MENSAJES(1))
        ' Mail is written as files into SMTP_CARPETA, so both mails are found by their headers.
        Dim CORREOS As String() = Directory.GetFiles(ERP_STARTER.My.MySettings.Default.SMTP_CARPETA).Select(Function(C) File.ReadAllText(C)).ToArray
        Assert.Contains(CORREOS, Function(C) C.Contains("To: SOPORTE@EMPRESA.EXAMPLE") AndAlso C.Contains("Subject: CONSULTA") AndAlso C.Contains("NO IMPRIME"))
        Assert.Contains(CORREOS, Function(C) C.Contains("To: SOPORTE@EMPRESA.EXAMPLE") AndAlso C.Contains("Subject: CREDITOS SMS"))

        Dim STR_LOG As String = Path.Combine(Application.StartupPath, "SOPORTE.LOG")
        ' Deleted first so the poll below sees only this run's log.
        File.Delete(STR_LOG)
        Assert.True(F.CMD_CONTROL_REMOTO.Enabled)
        F.CMD_CONTROL_REMOTO.PerformClick()
        Dim FIN As Date = Now.AddSeconds(15)
        ' The support program runs outside the test and writes its log later, so the file is
        ' polled for up to 15 seconds.
        While Not File.Exists(STR_LOG) AndAlso Now < FIN
            Threading.Thread.Sleep(100)
        End While
        ' Any other mono process whose /proc command line names SOPORTE.EXE is killed so it does
        ' not outlive the test; read or kill errors are ignored.
        For Each SOPORTE As Process In Process.GetProcesses.Where(Function(X) X.ProcessName.StartsWith("mono")).Where(Function(X) X.Id <> Process.GetCurrentProcess.Id)
            Try
                If File.ReadAllText("/proc/" & SOPORTE.Id & "/cmdline").Contains("SOPORTE.EXE") Then SOPORTE.Kill()
            Catch ex As Exception
            End Try
        Next
        Assert.StartsWith("SOPORTE REMOTO INICIADO", File.ReadAllText(STR_LOG))
    End Sub

    <Fact>
    Public Sub SALIR_CIERRA_EL_PROGRAMA()
        F.CMD_SALIR.PerformClick()
        P.ESPERAR()
        ' Disposed or hidden both count as closed.
        Assert.True(F.IsDisposed OrElse Not F.Visible)
        Assert.False(My.Forms.FRM_MAIN.Visible)
    End Sub

End Class
