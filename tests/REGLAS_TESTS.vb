''' <summary>
''' The rules that the screens rest on: formats, checks, and the database stand-in's reading of Jet's
''' SQL.
''' </summary>
Public Class REGLAS_TESTS

    Public Sub New()
        ' Called only for its effect; the returned path is not kept, and the tests below query the
        ' new database it leaves in place.
        NUEVA_BASE()
    End Sub

    <Theory>
    <InlineData("15/12/2026", 1, "#12/15/2026#")>
    <InlineData("", 1, "NULL")>
    <InlineData("12,10 €", 2, "12.1")>
    <InlineData("10:30", 5, "#10:30:00#")>
    <InlineData("D'ANGELO", 6, "'D''ANGELO'")>
    <InlineData("21", 7, "21")>
    <InlineData("", 7, "0")>
    Public Sub SQL_FORMATO_ESCRIBE_CADA_TIPO_COMO_JET(ByVal STR_VALOR As String, ByVal INT_TIPO As Integer, ByVal STR_SQL As String)
        ' Each row traces one conversion: a day-first date becomes a month-first #...# literal, an
        ' empty date NULL, a euro amount with a comma a decimal with a dot, a time a #hh:mm:ss#
        ' literal, text is quoted with inner quotes doubled, and an empty whole number becomes 0.
        Assert.Equal(STR_SQL, SQL_FORMATO(STR_VALOR, INT_TIPO))
    End Sub

    <Theory>
    <InlineData("15/12/2026 0:00:00", 1, "15/12/2026")>
    <InlineData("2,5", 2, "2,50")>
    <InlineData("24,2", 3, "24,20 €")>
    <InlineData("PELO", 6, "PELO")>
    <InlineData("10", 7, "10")>
    <InlineData("", 3, "0,00 €")>
    Public Sub STR_FORMATO_MUESTRA_CADA_TIPO(ByVal STR_VALOR As String, ByVal INT_TIPO As Integer, ByVal STR_TEXTO As String)
        ' The display direction: dates lose their time, decimals get two places with a comma, the
        ' euro type adds the sign, and an empty euro value shows as 0,00 €.
        Assert.Equal(STR_TEXTO, STR_FORMATO(STR_VALOR, INT_TIPO, 2))
    End Sub

    <Fact>
    Public Sub TRATAR_DNI_PONE_LA_LETRA_SOLO_A_OCHO_CIFRAS()
        ' Eight digits get their check letter, even all zeros; a value starting with a letter is
        ' only upper-cased and keeps its own last letter.
        Assert.Equal("12345678Z", TRATAR_DNI("12345678"))
        Assert.Equal("00000000T", TRATAR_DNI("00000000"))
        Assert.Equal("X1234567L", TRATAR_DNI("x1234567l"))
    End Sub

    <Fact>
    Public Sub COMPROBAR_MAIL_ACEPTA_SOLO_DIRECCIONES()
        ' The domain needs a dot and the address must have no space.
        Assert.True(COMPROBAR_MAIL("lola.garcia@peluqueria.example"))
        Assert.False(COMPROBAR_MAIL("lola@peluqueria"))
        Assert.False(COMPROBAR_MAIL("lola peluqueria.example"))
    End Sub

    <Fact>
    Public Sub OBTENER_ID_DA_EL_QUE_RECIBE_EL_SIGUIENTE_ALTA()
        ' The new database holds one client, so the next code is 2; the ID given is the one the
        ' next insert really gets, and an empty table starts at 1.
        Assert.Equal(2L, OBTENER_ID("TBL_CLIENTES", "CODIGO", False, ""))
        Dim LNG_ID As Long = OBTENER_ID("TBL_CLIENTES", "ID", False, "")
        Assert.True(SQL_QUERY("INSERT INTO TBL_CLIENTES (CODIGO, NOMBRE) VALUES ('00002', 'ANA')"))
        Assert.Equal(LNG_ID, LNG_SCALAR("SELECT ID FROM TBL_CLIENTES WHERE NOMBRE = 'ANA'", ""))
        Assert.Equal(1L, OBTENER_ID("TBL_FACTURAS_CABECERAS", "ID", False, ""))
    End Sub

    <Fact>
    Public Sub SIN_FILA_LOS_ESCALARES_DAN_CERO_Y_VACIO()
        Assert.Equal(0L, LNG_SCALAR("SELECT ID FROM TBL_CLIENTES WHERE ID = 99", ""))
        Assert.Equal("", STR_SCALAR("SELECT NOMBRE FROM TBL_CLIENTES WHERE ID = 99", ""))
        ' A missing row gives 0 or an empty string, and a failing statement returns False instead
        ' of throwing.
        Assert.False(SQL_QUERY("UPDATE TBL_NO_EXISTE SET A = 1"))
    End Sub

    <Fact>
    Public Sub EL_SQL_DE_JET_SE_LEE_EN_SQLITE()
        ' TOP n in a subquery and at the end, & between texts and not inside quotes, UCASE, True.
        Assert.Equal(2L, LNG_SCALAR("SELECT COUNT(*) FROM (SELECT TOP 2 ID FROM TBL_AUX_TIPO_IVA ORDER BY ID DESC) A", ""))
        ' 4 is the highest ID in the VAT table, while TOP 2 in the subquery keeps two rows.
        Assert.Equal(4L, LNG_SCALAR("SELECT TOP 1 ID FROM TBL_AUX_TIPO_IVA ORDER BY ID DESC", ""))
        ' The & outside quotes joins fields, while the & and the doubled quotes inside the literal
        ' come back as plain text.
        Assert.Equal("ALCOBENDAS - 28100 & 'X'", STR_SCALAR("SELECT POBLACION & ' - ' & CODIGO_POSTAL & ' & ''X''' FROM TBL_AUX_POBLACIONES WHERE ID = 2", ""))
        Assert.Equal("ABC", STR_SCALAR("SELECT UCASE('abc')", ""))
        ' BOOL_FORMATO(True) matches the default VAT row, ID 1.
        Assert.Equal(1L, LNG_SCALAR("SELECT ID FROM TBL_AUX_TIPO_IVA WHERE DEFECTO = " & BOOL_FORMATO(True), ""))

        ' #date# and #time# literals are stored and found again; dates come back as dates.
        Assert.True(SQL_QUERY("INSERT INTO TBL_DIETARIO (FECHA, HORA, DESCRIPCION) VALUES (" & SQL_FORMATO("15/12/2026", 1) & "," & SQL_FORMATO("09:30", 5) & ",'CITA')"))
        Assert.Equal("CITA", STR_SCALAR("SELECT DESCRIPCION FROM TBL_DIETARIO WHERE FECHA = #12/15/2026# AND HORA = #09:30:00#", ""))
        ' The stored date comes back in a form that STR_FORMATO turns into day-first text.
        Assert.Equal("15/12/2026", STR_FORMATO(STR_SCALAR("SELECT FECHA FROM TBL_DIETARIO", ""), 1, 2))

        ' A True written as 1 into a Yes/No field reads back as Jet's -1.
        Assert.True(SQL_QUERY("INSERT INTO TBL_DATOS_CONTROL (NOMBRE, ACTIVO) VALUES ('X', 1)"))
        Assert.Equal(1L, LNG_SCALAR("SELECT ID FROM TBL_DATOS_CONTROL WHERE ACTIVO = -1", ""))
    End Sub

    <Fact>
    Public Sub LOS_NUMEROS_ENTEROS_LLEGAN_COMO_LOS_DE_JET()
        ' Jet gives whole numbers as Integer, so a combo of IDs is selected with one.
        Dim CMB As New ComboBox
        Using F As New Form
            ' The combo sits on a shown form so its data binding gets a BindingContext; without
            ' one, SelectedValue does not select.
            F.Controls.Add(CMB)
            F.Show()
            LLENAR_COMBO(CMB, "SELECT * FROM TBL_AUX_PROVINCIAS", "PROVINCIA", "ID")
            ' An Integer 2 selects the row, and the value comes back as Integer, not Long.
            CMB.SelectedValue = 2
            Assert.Equal("BARCELONA", CMB.Text)
            Assert.IsType(Of Integer)(CMB.SelectedValue)
            Assert.Equal("2", COMBO_FORMATO(CMB))
        End Using
    End Sub

    <Fact>
    Public Sub UNA_BASE_QUE_NO_EXISTE_NO_SE_CREA()
        ' The connection points at a file that does not exist, so the query gives 0 and no file is
        ' created.
        STR_CADENA_CONEXION = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=/tmp/NO_EXISTE_ERPSTARTER.mdb;User ID=Admin;Password="
        Assert.Equal(0L, LNG_SCALAR("SELECT ID FROM TBL_AUX_TIPO_IVA WHERE DEFECTO = -1", ""))
        Assert.False(IO.File.Exists("/tmp/NO_EXISTE_ERPSTARTER.mdb"))
    End Sub

End Class
