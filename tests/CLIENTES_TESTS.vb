''' <summary>
''' Clients from the main window's list: the client's screen, its five sheets and the appointment.
''' </summary>
Public Class CLIENTES_TESTS
    Implements IDisposable

    ''' <summary>
    ''' xUnit builds a new instance of this class for each test, so every test gets its own database
    ''' made from the schema, with the connection string and mail folder pointing at it. Field
    ''' initialisers run before the constructor body, so EMPRESA below already writes into that
    ''' database.
    ''' </summary>
    Private ReadOnly STR_BASE As String = NUEVA_BASE()

    Public Sub New()
        ' The default activity 3 turns on all five client sheets (see
        ' LAS_FICHAS_SIGUEN_LA_ACTIVIDAD_DE_LA_EMPRESA), and the two employees let an appointment
        ' move to employee 2 when employee 1's day is full.
        EMPRESA()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' This also disposes FRM_MAIN, which ARRANCAR leaves open. The My.Forms default instance
        ' is created again the next time a test uses it.
        CERRAR_PANTALLAS()
    End Sub

    ''' <summary>
    ''' Client 2, ANA, in GETAFE (town 3, MADRID), and client 3 with code 00003.
    ''' </summary>
    Private Sub CLIENTES()
        ' The walk-in client in the schema already holds ID 1, so this row gets ID 2. The Jet
        ' literal #03/05/1990# is month/day and is stored as 1990-03-05. ENVIAR -1 is Jet's True.
        Assert.True(SQL_QUERY("INSERT INTO TBL_CLIENTES (CODIGO, DNI, ENVIAR, NOMBRE, APELLIDOS, SEXO, FECHA_NACIMIENTO, DOMICILIO, ID_POBLACION, TELEFONO, MOVIL, EMAIL, OBSERVACIONES) VALUES ('00002', '87654321X', -1, 'ANA', 'PEREZ', 'M', #03/05/1990#, 'C/ SOL 2', 3, '911000000', '600000000', 'ana@correo.example', 'ALERGICA')"))
        ' Holding code 00003 lets the modify test try a duplicate code.
        Assert.True(SQL_QUERY("INSERT INTO TBL_CLIENTES (CODIGO, NOMBRE) VALUES ('00003', 'BEA')"))
    End Sub

    <Fact>
    Public Sub UN_CLIENTE_NUEVO_SE_VALIDA_Y_SE_GUARDA()
        ' End Using runs PANTALLAS.Dispose, which rethrows any failed step and asserts that no
        ' queued step was left unrun.
        Using P As New PANTALLAS
            ARRANCAR(P, STR_BASE)
            My.Forms.FRM_MAIN.MNU_CLIENTES.PerformClick()
            ' The step is queued before the click that opens the screen. CMD_NUEVO's click blocks
            ' inside the modal dialog, and the timer runs this step there. Each MsgBox the step
            ' raises is answered by the fresh timer started just before the step, so the
            ' PerformClick calls below return.
            P.EN(Of FRM_CLIENTES_DETALLE)(Sub(F)
                                              Assert.Equal("00002", F.TXT_CODIGO.Text)
                                              ' With the name empty, the first save only shows the
                                              ' empty-name message, which is the first of the two
                                              ' texts asserted after the click.
                                              F.CMD_GUARDAR.PerformClick()
                                              F.TXT_NOMBRE.Text = "ANA"
                                              F.TXT_EMAIL.Text = "ana@correo"
                                              F.CMD_GUARDAR.PerformClick()
                                              F.TXT_EMAIL.Text = "ana@correo.example"
                                              F.TXT_DNI.Text = "87654321"
                                              ' Setting Text does not raise Leave, so the handler
                                              ' is run by name. It completes the DNI with its
                                              ' letter.
                                              EVENTO(F, "TXT_DNI_Leave")
                                              Assert.Equal("87654321X", F.TXT_DNI.Text)
                                              F.TXT_CODIGO_POSTAL.Text = "08201"
                                              EVENTO(F, "TXT_CODIGO_POSTAL_Leave")
                                              Assert.Equal("BARCELONA", F.CMB_PROVINCIA.Text)
                                              Assert.Equal("SABADELL - 08201", F.CMB_POBLACION.Text)
                                              ' A province lists its towns; a town sets its province and postal code.
                                              F.CMB_PROVINCIA.SelectedValue = 1
                                              EVENTO(F, "CMB_PROVINCIA_SelectionChangeCommitted")
                                              ' In the schema's seed data, province 1 has three
                                              ' towns, and town 3 has postal code 28901.
                                              Assert.Equal(3, F.CMB_POBLACION.Items.Count)
                                              F.CMB_POBLACION.SelectedValue = 3
                                              EVENTO(F, "CMB_POBLACION_SelectionChangeCommitted")
                                              Assert.Equal("28901", F.TXT_CODIGO_POSTAL.Text)
                                              Assert.Equal("MADRID", F.CMB_PROVINCIA.Text)
                                              F.CMB_SEXO.Text = "M"
                                              F.DTP_FECHA_NACIMIENTO.Value = #3/5/1990#
                                              ' This save must close the screen. Otherwise the
                                              ' CMD_NUEVO click would not return until the
                                              ' 20-second guard disposed the dialog, and Dispose
                                              ' would then throw.
                                              F.CMD_GUARDAR.PerformClick()
                                          End Sub)
            My.Forms.FRM_MAIN.CMD_NUEVO.PerformClick()
            Assert.Equal({"EL CAMPO NOMBRE DE CLIENTE NO PUEDE ESTAR VACÍO ...", "EL CAMPO EMAIL ES INCORRECTO"}, P.MENSAJES)
        End Using
        ' JET_A_SQLITE turns each & into ||, while strftime passes through as SQLite's own.
        ' ELIMINADO 0 marks a live row, and ID_POBLACION 3 is the town chosen in the step.
        Assert.Equal("00002|ANA|87654321X|M|05/03/1990|3|0", STR_SCALAR("SELECT CODIGO & '|' & NOMBRE & '|' & DNI & '|' & SEXO & '|' & strftime('%d/%m/%Y', FECHA_NACIMIENTO) & '|' & ID_POBLACION & '|' & ELIMINADO FROM TBL_CLIENTES WHERE ID = 2", ""))
        ' Row 0 of the grid is the walk-in client, so the new client is row 1. The grid must have
        ' been refreshed after the save.
        Assert.Equal("ANA", My.Forms.FRM_MAIN.GRID_LISTADO.Rows(1).Cells("NOMBRE").Value)
    End Sub

    <Fact>
    Public Sub UN_CLIENTE_SE_MODIFICA_Y_SE_ELIMINA()
        ' The clients are inserted before start-up so that the main list loads them.
        CLIENTES()
        Using P As New PANTALLAS
            ARRANCAR(P, STR_BASE)
            My.Forms.FRM_MAIN.MNU_CLIENTES.PerformClick()
            P.EN(Of FRM_CLIENTES_DETALLE)(Sub(F)
                                              ' The expected text assumes a culture with a
                                              ' day-first short date. The -1 in ENVIAR reads back
                                              ' as a checked box.
                                              Assert.Equal("00002|87654321X|True|ANA|PEREZ|M|05/03/1990|C/ SOL 2|28901|MADRID|GETAFE - 28901|911000000|600000000|ana@correo.example|ALERGICA",
                                                           String.Join("|", F.TXT_CODIGO.Text, F.TXT_DNI.Text, F.CHK_ENVIAR.Checked, F.TXT_NOMBRE.Text, F.TXT_APELLIDOS.Text, F.CMB_SEXO.Text, F.DTP_FECHA_NACIMIENTO.Value.ToShortDateString, F.TXT_DOMICILIO.Text,
                                                                       F.TXT_CODIGO_POSTAL.Text, F.CMB_PROVINCIA.Text, F.CMB_POBLACION.Text, F.TXT_TELEFONO.Text, F.TXT_SMS.Text, F.TXT_EMAIL.Text, F.TXT_OBSERVACIONES.Text))
                                              ' Code 00003 belongs to BEA, so this save only shows
                                              ' the duplicate-code message and the screen stays
                                              ' open for the second save.
                                              F.TXT_CODIGO.Text = "00003"
                                              F.CMD_GUARDAR.PerformClick()
                                              F.TXT_CODIGO.Text = "00002"
                                              F.TXT_NOMBRE.Text = "ANA MARIA"
                                              F.CMD_GUARDAR.PerformClick()
                                          End Sub)
            DOBLE_CLIC(My.Forms.FRM_MAIN, My.Forms.FRM_MAIN.GRID_LISTADO, 1)
            Assert.Equal({"YA EXISTE UN CLIENTE CON ESTE CÓDIGO"}, P.MENSAJES)
            Assert.Equal("ANA MARIA", STR_SCALAR("SELECT NOMBRE FROM TBL_CLIENTES WHERE ID = 2", ""))

            ' The delete is a soft delete: the row stays with ELIMINADO 1, is read back as a Long,
            ' and drops out of the list.
            P.EN(Of FRM_CLIENTES_DETALLE)(Sub(F) F.CMD_ELIMINAR.PerformClick())
            DOBLE_CLIC(My.Forms.FRM_MAIN, My.Forms.FRM_MAIN.GRID_LISTADO, 1)
            Assert.Equal(1L, LNG_SCALAR("SELECT ELIMINADO FROM TBL_CLIENTES WHERE ID = 2", ""))
            Assert.Equal({"DE PASO", "BEA"}, My.Forms.FRM_MAIN.GRID_LISTADO.Rows.Cast(Of DataGridViewRow).Select(Function(R) CStr(R.Cells("NOMBRE").Value)))

            ' The walk-in client opens read-only.
            P.EN(Of FRM_CLIENTES_DETALLE)(Sub(F)
                                              Assert.False(F.TXT_NOMBRE.Enabled)
                                              Assert.False(F.CMD_GUARDAR.Enabled)
                                              Assert.False(F.CMD_ELIMINAR.Enabled)
                                              Assert.False(F.TAB_FICHAS.Enabled)
                                              F.CMD_SALIR.PerformClick()
                                          End Sub)
            DOBLE_CLIC(My.Forms.FRM_MAIN, My.Forms.FRM_MAIN.GRID_LISTADO, 0)
        End Using
    End Sub

    <Fact>
    Public Sub UN_CODIGO_OCUPADO_MIENTRAS_SE_DA_DE_ALTA_SE_CAMBIA_POR_EL_SIGUIENTE()
        ' FRM_MAIN is never shown here. Ficha(2, 0) opens the screen for a new client, which
        ' proposes code 00002. The step then takes that code from another session before saving,
        ' so the save must pick the next free code.
        Using P As New PANTALLAS
            P.EN(Of FRM_CLIENTES_DETALLE)(Sub(F)
                                              Assert.True(SQL_QUERY("INSERT INTO TBL_CLIENTES (CODIGO, NOMBRE) VALUES ('00002', 'BEA')"))
                                              F.TXT_NOMBRE.Text = "ANA"
                                              F.CMD_GUARDAR.PerformClick()
                                          End Sub)
            My.Forms.FRM_CLIENTES_DETALLE.Ficha(2, 0)
        End Using
        Assert.Equal("00003", STR_SCALAR("SELECT CODIGO FROM TBL_CLIENTES WHERE NOMBRE = 'ANA'", ""))
    End Sub

    <Theory>
    <InlineData(1, "TP_COLOR")>
    <InlineData(2, "TP_EXPLORACION|TP_MEDIDAS|TP_PIEL|TabPage4")>
    <InlineData(3, "TP_COLOR|TP_EXPLORACION|TP_MEDIDAS|TP_PIEL|TabPage4")>
    Public Sub LAS_FICHAS_SIGUEN_LA_ACTIVIDAD_DE_LA_EMPRESA(ByVal INT_ACTIVIDAD As Integer, ByVal STR_FICHAS As String)
        ' EMPRESA has just inserted the only control row, so this update sets its activity. The
        ' tab named TabPage4 holds the laser sheet, as FICHA_COMPLETA's laser call shows.
        Assert.True(SQL_QUERY("UPDATE TBL_DATOS_CONTROL SET ACTIVIDAD = " & INT_ACTIVIDAD))
        CLIENTES()
        Using P As New PANTALLAS
            P.EN(Of FRM_CLIENTES_DETALLE)(Sub(F)
                                              Assert.Equal(STR_FICHAS, String.Join("|", F.TAB_FICHAS.TabPages.Cast(Of TabPage).Select(Function(T) T.Name)))
                                              F.CMD_SALIR.PerformClick()
                                          End Sub)
            ' Ficha(1, 2) opens client 2, the client whose sheets and appointments the tests below
            ' check.
            My.Forms.FRM_CLIENTES_DETALLE.Ficha(1, 2)
        End Using
    End Sub

    ''' <summary>
    ''' Opens client 2 on the tab of a sheet, runs its new sheet (NUEVA) from the sheet's button, then
    ''' opens it from the grid to check and change it (EDITAR), then to delete it; the grid is checked
    ''' after each.
    ''' </summary>
    Private Function FICHA_COMPLETA(Of T As Form)(ByVal STR_TAB As String, ByVal STR_BOTON As String, ByVal STR_GRID As String, ByVal NUEVA As Action(Of T), ByVal EDITAR As Action(Of T)) As List(Of String)
        ' The sheet screen's steps are queued from inside the detail screen's step, so each one is
        ' at the head of the queue when the following click or double-click opens that screen as a
        ' nested modal dialog. The timer picks the last open screen of the queued type.
        CLIENTES()
        Using P As New PANTALLAS
            P.EN(Of FRM_CLIENTES_DETALLE)(Sub(F)
                                              ' Find with searchAllChildren True also looks inside
                                              ' the tab pages. Single throws if the name is
                                              ' missing or repeated.
                                              Dim GRID As DataGridView = CType(F.Controls.Find(STR_GRID, True).Single, DataGridView)
                                              F.TAB_FICHAS.SelectedTab = F.TAB_FICHAS.TabPages(STR_TAB)
                                              P.EN(Of T)(NUEVA)
                                              CType(F.Controls.Find(STR_BOTON, True).Single, Button).PerformClick()
                                              ' After the edit the grid still has one row, because
                                              ' the row was changed rather than added. After the
                                              ' delete it is empty even though the row remains
                                              ' with ELIMINADO 1.
                                              Assert.Equal(1, GRID.Rows.Count)
                                              P.EN(Of T)(EDITAR)
                                              DOBLE_CLIC(F, GRID, 0)
                                              Assert.Equal(1, GRID.Rows.Count)
                                              P.EN(Of T)(Sub(S) CType(S.Controls.Find("TST_BOTONERA", True).Single, ToolStrip).Items("CMD_ELIMINAR").PerformClick())
                                              DOBLE_CLIC(F, GRID, 0)
                                              Assert.Equal(0, GRID.Rows.Count)
                                              F.CMD_SALIR.PerformClick()
                                          End Sub)
            My.Forms.FRM_CLIENTES_DETALLE.Ficha(1, 2)
            ' The list is returned before End Using, but Dispose still runs afterwards and reports
            ' any failure of a step.
            Return P.MENSAJES
        End Using
    End Function

    <Fact>
    Public Sub LA_FICHA_DE_COLOR_SE_CREA_MODIFICA_Y_ELIMINA()
        FICHA_COMPLETA(Of FRM_CLIENTES_COLOR)("TP_COLOR", "CMD_COLOR", "GRID_COLOR",
            Sub(F)
                ' The VB literal is month/day, so the edit step reads it back day-first in the
                ' short date.
                F.DTP_FECHA.Value = #1/10/2026#
                F.TXT_OXI.Text = "20 VOL"
                F.TXT_ANOTACIONES.Text = "MECHAS"
                F.CMD_GUARDAR.PerformClick()
            End Sub,
            Sub(F)
                Assert.Equal("10/01/2026|20 VOL|MECHAS", String.Join("|", F.DTP_FECHA.Value.ToShortDateString, F.TXT_OXI.Text, F.TXT_ANOTACIONES.Text))
                F.TXT_OXI.Text = "30 VOL"
                F.CMD_GUARDAR.PerformClick()
                ' ID_CLIENTE 2 shows that the sheet belongs to the opened client, and ELIMINADO
                ' stays 0 until the delete step.
                Assert.Equal("30 VOL|2|0", STR_SCALAR("SELECT OXI & '|' & ID_CLIENTE & '|' & ELIMINADO FROM TBL_CLIENTES_COLOR", ""))
            End Sub)
        Assert.Equal(1L, LNG_SCALAR("SELECT ELIMINADO FROM TBL_CLIENTES_COLOR", ""))
    End Sub

    <Fact>
    Public Sub LA_FICHA_DE_EXPLORACION_SE_CREA_MODIFICA_Y_ELIMINA()
        FICHA_COMPLETA(Of FRM_CLIENTES_EXPLORACION)("TP_EXPLORACION", "CMD_EXPLORACION", "GRID_EXPLORACION",
            Sub(F)
                F.DTP_FECHA.Value = #1/10/2026#
                ' Decimals are typed with a comma, as the culture the tests assume expects.
                F.TXT_PESO_ACTUAL.Text = "62,5"
                F.TXT_TRATAMIENTO.Text = "DIETA"
                F.CMD_GUARDAR.PerformClick()
            End Sub,
            Sub(F)
                Assert.Equal("10/01/2026|62,5|DIETA", String.Join("|", F.DTP_FECHA.Value.ToShortDateString, F.TXT_PESO_ACTUAL.Text, F.TXT_TRATAMIENTO.Text))
                F.TXT_TRATAMIENTO.Text = "MASAJE"
                F.CMD_GUARDAR.PerformClick()
                Assert.Equal("MASAJE", STR_SCALAR("SELECT TRATAMIENTO FROM TBL_CLIENTES_EXPLORACION", ""))
            End Sub)
        Assert.Equal(1L, LNG_SCALAR("SELECT ELIMINADO FROM TBL_CLIENTES_EXPLORACION", ""))
    End Sub

    <Fact>
    Public Sub LA_FICHA_DE_MEDIDAS_SE_CREA_MODIFICA_Y_ELIMINA()
        FICHA_COMPLETA(Of FRM_CLIENTES_MEDIDAS)("TP_MEDIDAS", "CMD_MEDIDAS", "GRID_MEDIDAS",
            Sub(F)
                F.TXT_ALTURA.Text = "165"
                F.TXT_CINTURA1.Text = "70,5"
                F.TXT_PESO2.Text = "60"
                F.CMD_GUARDAR.PerformClick()
            End Sub,
            Sub(F)
                ' The screen reformats measures to two decimals: 165 becomes 165,00, 70,5 becomes
                ' 70,50, and an untouched field shows 0,00. In the database, the reals are turned
                ' into text with a point, as 70.5 and 68.0.
                Assert.Equal("165,00|70,50|60,00|0,00", String.Join("|", F.TXT_ALTURA.Text, F.TXT_CINTURA1.Text, F.TXT_PESO2.Text, F.TXT_TORAX1.Text))
                F.TXT_CINTURA2.Text = "68"
                F.CMD_GUARDAR.PerformClick()
                Assert.Equal("70.5|68.0", STR_SCALAR("SELECT CINTURA1 || '|' || CINTURA2 FROM TBL_CLIENTES_MEDIDAS", ""))
            End Sub)
        Assert.Equal(1L, LNG_SCALAR("SELECT ELIMINADO FROM TBL_CLIENTES_MEDIDAS", ""))
    End Sub

    <Fact>
    Public Sub LA_FICHA_DE_PIEL_SE_CREA_MODIFICA_Y_ELIMINA()
        FICHA_COMPLETA(Of FRM_CLIENTES_PIEL)("TP_PIEL", "CMD_PIEL", "GRID_PIEL",
            Sub(F)
                F.CMB_DIAGNOSTICO.Text = "GRASA"
                F.CMB_TASA_LIPIDICA.Text = "ALTA"
                F.CMB_PROBLEMAS.Text = "MANCHAS"
                F.TXT_ANOTACIONES.Text = "BRILLOS"
                F.CMD_GUARDAR.PerformClick()
            End Sub,
            Sub(F)
                Assert.Equal("GRASA|ALTA|MANCHAS|BRILLOS", String.Join("|", F.CMB_DIAGNOSTICO.Text, F.CMB_TASA_LIPIDICA.Text, F.CMB_PROBLEMAS.Text, F.TXT_ANOTACIONES.Text))
                F.CMB_DIAGNOSTICO.Text = "MIXTA"
                F.CMD_GUARDAR.PerformClick()
                ' The combos' choices are stored as numbers; after the edit, MIXTA is 4. CAST
                ' gives the same text whether the column holds integers or reals.
                Assert.Equal("4|3|2", STR_SCALAR("SELECT CAST(DIAGNOSTICO AS INT) || '|' || CAST(TASA_LIPIDICA AS INT) || '|' || CAST(PROBLEMAS AS INT) FROM TBL_CLIENTES_DIAGNOSTICO", ""))
            End Sub)
        Assert.Equal(1L, LNG_SCALAR("SELECT ELIMINADO FROM TBL_CLIENTES_DIAGNOSTICO", ""))
    End Sub

    <Fact>
    Public Sub LA_FICHA_DE_LASER_PIDE_SESION_Y_ZONA()
        ' The first save lacks the session and the second lacks the zone, so only the third save
        ' stores the sheet. The third message comes from the delete step's confirmation, answered
        ' Yes by RESPUESTA.
        Dim MENSAJES As List(Of String) = FICHA_COMPLETA(Of FRM_CLIENTES_LASER)("TabPage4", "CMD_LASER", "GRID_LASER",
            Sub(F)
                F.CMD_GUARDAR.PerformClick()
                F.TXT_SESION.Text = "1"
                F.CMD_GUARDAR.PerformClick()
                F.TXT_ZONA.Text = "PIERNAS"
                F.TXT_JCM2.Text = "12"
                F.CMD_GUARDAR.PerformClick()
            End Sub,
            Sub(F)
                Assert.Equal("1|PIERNAS|12", String.Join("|", F.TXT_SESION.Text, F.TXT_ZONA.Text, F.TXT_JCM2.Text))
                F.TXT_SESION.Text = "2"
                F.CMD_GUARDAR.PerformClick()
                Assert.Equal(2L, LNG_SCALAR("SELECT SESION FROM TBL_CLIENTES_LASER", ""))
            End Sub)
        Assert.Equal({"EL CAMPO SESION NO PUEDE ESTAR VACÍO ...", "EL CAMPO ZONA NO PUEDE ESTAR VACÍO ...", "SE VA A ELIMINAR EL REGISTRO. ¿ESTA SEGURO?"}, MENSAJES)
        Assert.Equal(1L, LNG_SCALAR("SELECT ELIMINADO FROM TBL_CLIENTES_LASER", ""))
    End Sub

    <Fact>
    Public Sub LA_CITA_TOMA_LA_PRIMERA_HORA_LIBRE()
        CLIENTES()
        Using P As New PANTALLAS
            P.EN(Of FRM_CLIENTES_DETALLE)(Sub(F)
                                              ' With no time chosen, the click only shows the
                                              ' first message.
                                              F.CMD_CITA.PerformClick()
                                              ' The repeated "3 meses" lands on the same day,
                                              ' where 09:00 is now taken by employee 1. It gets
                                              ' 09:30, the next time listed, while each later
                                              ' period starts at 09:00.
                                              For Each STR_TIEMPO As String In {"3 meses", "3 meses", "6 meses", "1 año"}
                                                  F.CBO_TIEMPO.Text = STR_TIEMPO
                                                  F.CMD_CITA.PerformClick()
                                              Next
                                              F.CMD_SALIR.PerformClick()
                                          End Sub)
            My.Forms.FRM_CLIENTES_DETALLE.Ficha(1, 2)
            Dim STR_3 As String = DateAdd(DateInterval.Month, 3, Today).ToShortDateString
            Assert.Equal({"DEBE ESCOGER EL TIEMPO DE LA VISITA EN EL DESPLEGABLE",
                          "CITA AGENDADA CORRECTAMENTE PARA EL " & STR_3 & " A LAS: 09:00",
                          "CITA AGENDADA CORRECTAMENTE PARA EL " & STR_3 & " A LAS: 09:30",
                          "CITA AGENDADA CORRECTAMENTE PARA EL " & DateAdd(DateInterval.Month, 6, Today).ToShortDateString & " A LAS: 09:00",
                          "CITA AGENDADA CORRECTAMENTE PARA EL " & DateAdd(DateInterval.Month, 12, Today).ToShortDateString & " A LAS: 09:00"}, P.MENSAJES)
        End Using
        ' Four of the five clicks book an appointment, all for employee 1, under the client's full
        ' name.
        Assert.Equal(4L, LNG_SCALAR("SELECT COUNT(*) FROM TBL_DIETARIO WHERE DESCRIPCION = 'CITA DE ANA PEREZ' AND EMPLEADO = 1", ""))
    End Sub

    <Fact>
    Public Sub LA_CITA_PASA_AL_SIGUIENTE_EMPLEADO_CON_EL_DIA_LLENO()
        CLIENTES()
        Dim STR_FECHA As String = SQL_FORMATO(DateAdd(DateInterval.Month, 3, Today).ToShortDateString, 1)
        ' An entry for employee 1 fills every hour in TBL_DIETARIO_HORAS on the day three months
        ' ahead. The || ':00' adds seconds to each hour, so the booking has to move to employee 2.
        Assert.True(SQL_QUERY("INSERT INTO TBL_DIETARIO (FECHA, HORA, DESCRIPCION, TIEMPO, EMPLEADO) SELECT " & STR_FECHA & ", HORA || ':00', 'OCUPADO', 15, 1 FROM TBL_DIETARIO_HORAS"))
        Using P As New PANTALLAS
            P.EN(Of FRM_CLIENTES_DETALLE)(Sub(F)
                                              F.CBO_TIEMPO.Text = "3 meses"
                                              F.CMD_CITA.PerformClick()
                                              F.CMD_SALIR.PerformClick()
                                          End Sub)
            My.Forms.FRM_CLIENTES_DETALLE.Ficha(1, 2)
        End Using
        ' Employee 2's first free hour is 09:00, stored with seconds.
        Assert.Equal("09:00:00", STR_SCALAR("SELECT HORA FROM TBL_DIETARIO WHERE EMPLEADO = 2", ""))
    End Sub

End Class
