Imports System.IO

''' <summary>
''' The first run and the start: database setting, company, and the way on to the main window.
''' </summary>
Public Class INICIO_TESTS
    Implements IDisposable

    ''' <summary>
    ''' Under xUnit each test runs on its own instance, so every test starts from a newly made
    ''' database whose path is kept here.
    ''' </summary>
    Private ReadOnly STR_BASE As String = NUEVA_BASE()

    ''' <summary>
    ''' Runs after each test and closes the screens it left open, so the next test's start finds no
    ''' leftover forms.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        CERRAR_PANTALLAS()
    End Sub

    <Fact>
    Public Sub PRIMER_ARRANQUE_PIDE_LA_BASE_DE_DATOS_Y_LA_GUARDA()
        ' Clearing the stored path makes the start ask for a database, as on a first run.
        SaveSetting("ERP_STARTER", "GENERAL", "DBASE", "")
        Dim STR_FALSA As String = Path.Combine(Path.GetDirectoryName(STR_BASE), "FALSA.mdb")
        ' A plain text file with a database name cannot be opened, which gives the
        ' connection-failure case.
        File.WriteAllText(STR_FALSA, "NO ES UNA BASE DE DATOS")
        ' Handlers are registered with EN before FRM_MAIN.Show, so each is in place when its form
        ' opens.
        Using P As New PANTALLAS
            P.EN(Of FRM_DBASE)(Sub(F)
                                   F.TXT_INFORMES.Text = Path.GetDirectoryName(STR_BASE)
                                   ' Three saves give three outcomes in order: with only the
                                   ' reports folder set it is refused as unspecified, with the
                                   ' text file it is refused as unreachable, and with the real
                                   ' path it is accepted.
                                   F.CMD_GUARDAR.PerformClick()
                                   F.TXT_BASE_DATOS.Text = STR_FALSA
                                   F.CMD_GUARDAR.PerformClick()
                                   F.TXT_BASE_DATOS.Text = STR_BASE
                                   F.CMD_GUARDAR.PerformClick()
                               End Sub)
            ' Without a company the program goes on to FRM_EMPRESA.
            P.EN(Of FRM_EMPRESA)(Sub(F) F.Dispose())
            My.Forms.FRM_MAIN.Show()
            P.ESPERAR()
            ' Only these two refusals are expected, in this order, so the final save raises no
            ' message.
            Assert.Equal({"NO SE HA ESPECIFICADO NINGUNA BASE DE DATOS ...", "NO SE HA PODIDO CONECTAR CON EL SERVIDOR ..."}, P.MENSAJES)
        End Using
        Assert.Equal(STR_BASE, GetSetting("ERP_STARTER", "GENERAL", "DBASE", ""))
        Assert.Equal(Path.GetDirectoryName(STR_BASE), GetSetting("ERP_STARTER", "GENERAL", "REPORTS", ""))
        ' The accepted path also reaches the live connection string, not just the stored settings.
        Assert.Contains(STR_BASE, STR_CADENA_CONEXION)
    End Sub

    <Fact>
    Public Sub LA_EMPRESA_SE_DA_DE_ALTA_Y_SE_MODIFICA()
        ' The path is already stored, so the start skips FRM_DBASE and, with no company yet, opens
        ' FRM_EMPRESA.
        SaveSetting("ERP_STARTER", "GENERAL", "DBASE", STR_BASE)
        Using P As New PANTALLAS
            P.EN(Of FRM_EMPRESA)(Sub(F)
                                     ' Saving the blank form first gives the name message, the one
                                     ' refusal this test expects.
                                     F.CMD_GUARDAR.PerformClick()
                                     F.TXT_NOMBRE.Text = "PELUQUERIA LOLA"
                                     F.TXT_DNI.Text = "12345678"
                                     ' Leave handlers are raised by hand because setting Text
                                     ' moves no focus; the DNI one adds the check letter, which is
                                     ' why the row holds 12345678Z.
                                     EVENTO(F, "TXT_DNI_Leave")
                                     F.CMB_EMPLEADOS.Text = "3"
                                     F.CMB_ACTIVIDAD.SelectedValue = 2
                                     F.TXT_DOMICILIO.Text = "C/ MAYOR 1"
                                     F.TXT_CODIGO_POSTAL.Text = "28100"
                                     ' The postal code handler fills province and town from the
                                     ' lookup tables.
                                     EVENTO(F, "TXT_CODIGO_POSTAL_Leave")
                                     Assert.Equal("MADRID", F.CMB_PROVINCIA.Text)
                                     Assert.Equal("ALCOBENDAS - 28100", F.CMB_POBLACION.Text)
                                     F.TXT_MOVIL.Text = "600112233"
                                     F.TXT_EMAIL.Text = "lola@peluqueria.example"
                                     F.CMD_GUARDAR.PerformClick()
                                 End Sub)
            My.Forms.FRM_MAIN.Show()
            P.ESPERAR()
            Assert.Equal({"EL CAMPO NOMBRE DE LA EMPRESA NO PUEDE ESTAR VACÍO ..."}, P.MENSAJES)
        End Using
        ' ACTIVIDAD and ID_POBLACION are both 2, and ACTIVO holds Jet's true, -1.
        Assert.Equal("PELUQUERIA LOLA|12345678Z|3|2|C/ MAYOR 1|2|600112233|-1", STR_SCALAR("SELECT NOMBRE & '|' & NIF & '|' & EMPLEADOS & '|' & ACTIVIDAD & '|' & DIRECCION & '|' & ID_POBLACION & '|' & MOVIL & '|' & ACTIVO FROM TBL_DATOS_CONTROL", ""))

        ' The FORMACION mail is sent on its own thread, from the company's address.
        Dim STR_CORREO As String = ERP_STARTER.My.MySettings.Default.SMTP_CARPETA
        Dim FIN As Date = Now.AddSeconds(10)
        ' The folder is polled every 100 ms for up to 10 seconds; Single below then requires
        ' exactly one mail file.
        While Not (Directory.Exists(STR_CORREO) AndAlso Directory.GetFiles(STR_CORREO).Length > 0) AndAlso Now < FIN
            Threading.Thread.Sleep(100)
        End While
        Dim STR_MAIL As String = File.ReadAllText(Directory.GetFiles(STR_CORREO).Single)
        Assert.Contains("Subject: FORMACION", STR_MAIL)
        Assert.Contains("From: lola@peluqueria.example", STR_MAIL)

        ' Empresa in the menu shows the stored company and saves a change.
        Using P As New PANTALLAS
            P.EN(Of FRM_EMPRESA)(Sub(F)
                                     Assert.Equal("PELUQUERIA LOLA", F.TXT_NOMBRE.Text)
                                     ' Activity 2 is shown by its name, so the form reads its
                                     ' lookups back from the stored IDs.
                                     Assert.Equal("ESTETICA", F.CMB_ACTIVIDAD.Text)
                                     Assert.Equal("MADRID", F.CMB_PROVINCIA.Text)
                                     Assert.Equal("ALCOBENDAS - 28100", F.CMB_POBLACION.Text)
                                     F.TXT_GERENTE.Text = "LOLA"
                                     F.CMD_GUARDAR.PerformClick()
                                 End Sub)
            ' The menu opens FRM_EMPRESA on the stored company rather than on a blank one.
            My.Forms.FRM_MAIN.MNU_EMPRESA.PerformClick()
            P.ESPERAR()
        End Using
        Assert.Equal("LOLA", STR_SCALAR("SELECT GERENTE FROM TBL_DATOS_CONTROL WHERE ACTIVO = -1", ""))
        ' Still one row, because saving from the menu updated the company instead of adding
        ' another.
        Assert.Equal(1L, LNG_SCALAR("SELECT COUNT(*) FROM TBL_DATOS_CONTROL", ""))
    End Sub

    <Fact>
    Public Sub UN_SEGUNDO_ARRANQUE_VA_DIRECTO_AL_TPV()
        SaveSetting("ERP_STARTER", "GENERAL", "DBASE", STR_BASE)
        ' With both a path and a company stored, neither setup form should appear.
        EMPRESA()
        Using P As New PANTALLAS
            My.Forms.FRM_MAIN.Show()
            P.ESPERAR()
            Assert.Empty(P.MENSAJES)
        End Using
        Assert.True(My.Forms.FRM_MAIN.Visible)
        Assert.True(My.Forms.FRM_PRINCIPAL.Visible)
        ' The check runs over all open forms, so any FRM_DBASE or FRM_EMPRESA still open fails it.
        Assert.DoesNotContain(Application.OpenForms.Cast(Of Form), Function(F) TypeOf F Is FRM_DBASE OrElse TypeOf F Is FRM_EMPRESA)
    End Sub

End Class
