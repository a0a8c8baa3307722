' A till screen that builds a sale as lines in GRID_LINEAS and saves it as a ticket or a quote. On
' load it fills the reference, VAT, customer and employee lists, clears the sale, lists product
' families and fills twenty quick-access buttons. A line comes from a button click, or from a
' reference code typed or picked in the grid; its price and VAT come from TBL_REFERENCIAS, and
' each edit ends with CALCULAR_TOTALES refreshing the five totals boxes. Saving runs
' VALIDAR_CONTROLES, then writes header, totals and lines under one ID kept in LID_LOCAL, which
' the detail form then opens. Grid columns are read by position: 0 line ID, 1 reference ID, 2
' code, 3 description, 4 quantity, 5 price, 6 VAT description, 7 discount, 8 employee.
Option Explicit On
Imports System.IO
Imports System.Data.OleDb

Public Class FRM_PRINCIPAL


    ''' <summary>
    ''' Every resize sets the border back to None, so the form stays borderless whatever size it
    ''' takes.
    ''' </summary>
    Private Sub FRM_PRINCIPAL_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize

        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None

    End Sub
    ''' <summary>
    ''' CARGAR_COMBOS has to run before LIMPIAR, because LIMPIAR selects customer 1 in CMB_CLIENTE
    ''' and CARGAR_COMBOS is what binds that combo.
    ''' </summary>
    Private Sub FRM_PRINCIPAL_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        TXT_USUARIO.Text = OBTENER_SERIAL()

        ' The remote-support button is enabled only when SOPORTE.EXE sits in the application
        ' folder. The click handler checks for the file again before starting it.
        CMD_CONTROL_REMOTO.Enabled = File.Exists(Application.StartupPath + "\SOPORTE.EXE")

        CARGAR_COMBOS()
        LIMPIAR()

        ' The family list has to be loaded before the buttons. Called with no family,
        ' CARGAR_BOTONES_ACCESO shows the most-sold references, the same as picking the FRECUENTES
        ' item.
        CARGAR_FAMILIAS()
        CARGAR_BOTONES_ACCESO()

        ' Only the TPV tab is shown. The messages page is dropped from the tab control, once the TPV
        ' tab is selected: on Mono the tab selected next to a removed one stays hidden.
        TabControl1.SelectedTab = TabPage2
        TabControl1.TabPages.Remove(TP_MENSAJES)

    End Sub
    Private Sub CMD_SALIR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CMD_SALIR.Click

        SALIR_APLICACION()

    End Sub
    Private Sub CMD_EMAIL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CMD_EMAIL.Click

        FRM_EMAIL.ShowDialog()

    End Sub
    Private Sub CMD_CREDITOS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CMD_CREDITOS.Click

        ' The button stays disabled while ENVIAR_EMAIL runs and is enabled again whatever the
        ' result. The boolean it returns decides which of the two messages is shown.
        CMD_CREDITOS.Enabled = False

        If ENVIAR_EMAIL("SOPORTE@EMPRESA.EXAMPLE", "CREDITOS SMS", "", "", False) Then

            MsgBox("SU SOLICITUD HA SIDO TRAMITADA, EN BREVE UN RESPONSABLE DEL AREA TECNICA DE SMS SE PONDRA EN CONTACTO CON USTED PARA TRAMITAR SU PETICION. GRACIAS")

        Else

            MsgBox("LA PETICION NO SE PUDO TRAMITAR. REVISE SU CONEXIÓN A INTERNET")

        End If

        CMD_CREDITOS.Enabled = True

    End Sub
    ''' <summary>
    ''' Any exception raised while starting the support program is swallowed, and nothing is shown
    ''' to the user.
    ''' </summary>
    Private Sub CMD_CONTROL_REMOTO_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CMD_CONTROL_REMOTO.Click

        Try

            If File.Exists(Application.StartupPath + "\SOPORTE.EXE") Then

                Process.Start(Application.StartupPath + "\SOPORTE.EXE")

            End If

        Catch ex As Exception

        End Try

    End Sub

    ' CARGAR BOTONES
    Sub CARGAR_BOTONES_ACCESO(Optional ByVal STR_FAMILIA As String = "")

        ' Resets all twenty quick-access buttons, then fills them in order from one query of up to
        ' 20 references: the most sold, or those of the given family. Buttons with no row keep the
        ' blank state, and their empty Tag makes BTN_ACCESO_Click ignore them.
        Dim STR_SQL As String
        Dim CN_DATOS As New OleDbConnection(STR_CADENA_CONEXION)
        Dim I As Integer
        ' Holds the button being filled for the current row. Each row replaces it with one of the
        ' BTN_ACCESO buttons.
        Dim objnewbutton As New Button

        Try
            ' Botones vacíos para limpiar al asignar
            ' --------------------------------------------------------------------------
            STR_SQL = ""
            I = 1

            ' Each button gets back its numbered default picture, with no text, tag or tooltip.
            ' Without this, a family with fewer references would leave the previous family's
            ' entries on the remaining buttons.
            BTN_ACCESO_1.BackgroundImage = My.Resources.Botones._1
            BTN_ACCESO_1.Text = ""
            BTN_ACCESO_1.Tag = ""
            ToolTip1.SetToolTip(BTN_ACCESO_1, "")

            BTN_ACCESO_2.BackgroundImage = My.Resources.Botones._2
            BTN_ACCESO_2.Text = ""
            BTN_ACCESO_2.Tag = ""
            ToolTip1.SetToolTip(BTN_ACCESO_2, "")

            BTN_ACCESO_3.BackgroundImage = My.Resources.Botones._3
            BTN_ACCESO_3.Text = ""
            BTN_ACCESO_3.Tag = ""
            ToolTip1.SetToolTip(BTN_ACCESO_3, "")

            BTN_ACCESO_4.BackgroundImage = My.Resources.Botones._4
            BTN_ACCESO_4.Text = ""
            BTN_ACCESO_4.Tag = ""
            ToolTip1.SetToolTip(BTN_ACCESO_4, "")

            BTN_ACCESO_5.BackgroundImage = My.Resources.Botones._5
            BTN_ACCESO_5.Text = ""
            BTN_ACCESO_5.Tag = ""
            ToolTip1.SetToolTip(BTN_ACCESO_5, "")

            BTN_ACCESO_6.BackgroundImage = My.Resources.Botones._6
            BTN_ACCESO_6.Text = ""
            BTN_ACCESO_6.Tag = ""
            ToolTip1.SetToolTip(BTN_ACCESO_6, "")

            BTN_ACCESO_7.BackgroundImage = My.Resources.Botones._7
            BTN_ACCESO_7.Text = ""
            BTN_ACCESO_7.Tag = ""
            ToolTip1.SetToolTip(BTN_ACCESO_7, "")

            BTN_ACCESO_8.BackgroundImage = My.Resources.Botones._8
            BTN_ACCESO_8.Text = ""
            BTN_ACCESO_8.Tag = ""
            ToolTip1.SetToolTip(BTN_ACCESO_8, "")

            BTN_ACCESO_9.BackgroundImage = My.Resources.Botones._9
            BTN_ACCESO_9.Text = ""
            BTN_ACCESO_9.Tag = ""
            ToolTip1.SetToolTip(BTN_ACCESO_9, "")

            BTN_ACCESO_10.BackgroundImage = My.Resources.Botones._10
            BTN_ACCESO_10.Text = ""
            BTN_ACCESO_10.Tag = ""
            ToolTip1.SetToolTip(BTN_ACCESO_10, "")

            BTN_ACCESO_11.BackgroundImage = My.Resources.Botones._11
            BTN_ACCESO_11.Text = ""
            BTN_ACCESO_11.Tag = ""
            ToolTip1.SetToolTip(BTN_ACCESO_11, "")

            BTN_ACCESO_12.BackgroundImage = My.Resources.Botones._12
            BTN_ACCESO_12.Text = ""
            BTN_ACCESO_12.Tag = ""
            ToolTip1.SetToolTip(BTN_ACCESO_12, "")

            BTN_ACCESO_13.BackgroundImage = My.Resources.Botones._13
            BTN_ACCESO_13.Text = ""
            BTN_ACCESO_13.Tag = ""
            ToolTip1.SetToolTip(BTN_ACCESO_13, "")

            BTN_ACCESO_14.BackgroundImage = My.Resources.Botones._14
            BTN_ACCESO_14.Text = ""
            BTN_ACCESO_14.Tag = ""
            ToolTip1.SetToolTip(BTN_ACCESO_14, "")

            BTN_ACCESO_15.BackgroundImage = My.Resources.Botones._15
            BTN_ACCESO_15.Text = ""
            BTN_ACCESO_15.Tag = ""
            ToolTip1.SetToolTip(BTN_ACCESO_15, "")

            BTN_ACCESO_16.BackgroundImage = My.Resources.Botones._16
            BTN_ACCESO_16.Text = ""
            BTN_ACCESO_16.Tag = ""
            ToolTip1.SetToolTip(BTN_ACCESO_16, "")

            BTN_ACCESO_17.BackgroundImage = My.Resources.Botones._17
            BTN_ACCESO_17.Text = ""
            BTN_ACCESO_17.Tag = ""
            ToolTip1.SetToolTip(BTN_ACCESO_17, "")

            BTN_ACCESO_18.BackgroundImage = My.Resources.Botones._18
            BTN_ACCESO_18.Text = ""
            BTN_ACCESO_18.Tag = ""
            ToolTip1.SetToolTip(BTN_ACCESO_18, "")

            BTN_ACCESO_19.BackgroundImage = My.Resources.Botones._19
            BTN_ACCESO_19.Text = ""
            BTN_ACCESO_19.Tag = ""
            ToolTip1.SetToolTip(BTN_ACCESO_19, "")

            BTN_ACCESO_20.BackgroundImage = My.Resources.Botones._20
            BTN_ACCESO_20.Text = ""
            BTN_ACCESO_20.Tag = ""
            ToolTip1.SetToolTip(BTN_ACCESO_20, "")

            ' Cargar botones de la familia
            ' --------------------------------------------------------------------------
            CN_DATOS.Open()

            ' FRECUENTES is the first item CARGAR_FAMILIAS adds. An empty family is the default
            ' used at load.
            If STR_FAMILIA = "FRECUENTES" Or STR_FAMILIA = "" Then

                ' Si no se ha seleccionado una familia son los más frecuentes
                ' ..........................................................................
                STR_SQL = "SELECT A.ID, A.CODIGO, A.NOMBRE"
                ' The inner query counts invoice lines per reference, keeps the 20 most counted,
                ' and names each one by its short description, or by its code when that is empty.
                ' The outer query then sorts those 20 by name, so the buttons appear
                ' alphabetically rather than by sales.
                STR_SQL &= " FROM (SELECT TOP 20 B.ID_REFERENCIA AS ID, C.CODIGO, IIF(C.DESCRIPCION_CORTA<>'',C.DESCRIPCION_CORTA,C.CODIGO) AS NOMBRE, COUNT(*) AS CUENTA"
                STR_SQL &= " FROM TBL_FACTURAS_CABECERAS A "
                STR_SQL &= " LEFT JOIN (TBL_FACTURAS_LINEAS B "
                STR_SQL &= " LEFT JOIN TBL_REFERENCIAS C ON B.ID_REFERENCIA = C.ID) ON A.ID = B.ID_FACTURA"
                ' Filtering on columns of B and C drops rows where the left joins found no line or
                ' no reference. It also keeps only main references, and only lines and invoices
                ' that are not deleted.
                STR_SQL &= " WHERE C.PRINCIPAL = -1 AND C.ELIMINADO = 0 AND B.ELIMINADO = 0 AND A.ELIMINADO = 0"
                STR_SQL &= " GROUP BY B.ID_REFERENCIA, C.CODIGO, IIF(C.DESCRIPCION_CORTA<>'',C.DESCRIPCION_CORTA,C.CODIGO)"
                STR_SQL &= " ORDER BY COUNT(*) DESC) A"
                STR_SQL &= " ORDER BY A.NOMBRE"

            Else

                ' A family is matched on MARCA. The family name goes through SQL_FORMATO mode 6,
                ' the same way other text values are built into queries in this form, and up to 20
                ' references are listed by display name.
                STR_SQL = "SELECT TOP 20 ID, CODIGO, IIF(DESCRIPCION_CORTA <> '',DESCRIPCION_CORTA,CODIGO) AS NOMBRE"
                STR_SQL &= " FROM TBL_REFERENCIAS A "
                STR_SQL &= " WHERE ELIMINADO = 0 AND PRINCIPAL = -1 AND MARCA = " & SQL_FORMATO(STR_FAMILIA, 6)
                STR_SQL &= " ORDER BY IIF(DESCRIPCION_CORTA <> '',DESCRIPCION_CORTA,CODIGO)"

            End If

            Dim CMD_COMANDO As New OleDbCommand(STR_SQL, CN_DATOS)
            Dim RS_DATOS As OleDbDataReader = CMD_COMANDO.ExecuteReader

            While RS_DATOS.Read
                Select Case I
                    Case 1
                        objnewbutton = BTN_ACCESO_1
                    Case 2
                        objnewbutton = BTN_ACCESO_2
                    Case 3
                        objnewbutton = BTN_ACCESO_3
                    Case 4
                        objnewbutton = BTN_ACCESO_4
                    Case 5
                        objnewbutton = BTN_ACCESO_5
                    Case 6
                        objnewbutton = BTN_ACCESO_6
                    Case 7
                        objnewbutton = BTN_ACCESO_7
                    Case 8
                        objnewbutton = BTN_ACCESO_8
                    Case 9
                        objnewbutton = BTN_ACCESO_9
                    Case 10
                        objnewbutton = BTN_ACCESO_10
                    Case 11
                        objnewbutton = BTN_ACCESO_11
                    Case 12
                        objnewbutton = BTN_ACCESO_12
                    Case 13
                        objnewbutton = BTN_ACCESO_13
                    Case 14
                        objnewbutton = BTN_ACCESO_14
                    Case 15
                        objnewbutton = BTN_ACCESO_15
                    Case 16
                        objnewbutton = BTN_ACCESO_16
                    Case 17
                        objnewbutton = BTN_ACCESO_17
                    Case 18
                        objnewbutton = BTN_ACCESO_18
                    Case 19
                        objnewbutton = BTN_ACCESO_19
                    Case 20
                        objnewbutton = BTN_ACCESO_20
                End Select

                I += 1

                ' Tag stores the reference ID as text. BTN_ACCESO_Click reads it back to build the
                ' line.
                objnewbutton.Tag = RS_DATOS.Item("ID").ToString
                objnewbutton.FlatAppearance.BorderSize = 1
                ' The tooltip shows the full description, which costs one extra query per button.
                ToolTip1.SetToolTip(objnewbutton, STR_SCALAR("SELECT DESCRIPCION FROM TBL_REFERENCIAS WHERE ID = " & RS_DATOS.Item("ID").ToString, ""))
                objnewbutton.BackgroundImageLayout = ImageLayout.Stretch

                ' A picture named after the reference code (BOTONES\<code>.jpg) replaces the
                ' button face, and no text is drawn on it. Without that file the button shows a
                ' generic image with the name written on it.
                If File.Exists(Application.StartupPath + "\BOTONES\" & RS_DATOS.Item("CODIGO").ToString + ".jpg") Then

                    ' Read into memory, so that no file stays open or locked while the picture shows.
                    objnewbutton.BackgroundImage = Image.FromStream(New MemoryStream(File.ReadAllBytes(Application.StartupPath + "\BOTONES\" & RS_DATOS.Item("CODIGO").ToString + ".jpg")))

                Else

                    objnewbutton.BackgroundImage = My.Resources.Iconos.button

                    ' Names of 10 characters or more use a 7-point font and shorter ones an
                    ' 8-point font. For example, "CAFE" is shown at 8 points and "TOSTADA MIXTA"
                    ' at 7.
                    If RS_DATOS.Item("NOMBRE").ToString.Length >= 10 Then

                        objnewbutton.Font = New System.Drawing.Font(objnewbutton.Font.FontFamily, 7, Drawing.FontStyle.Regular, GraphicsUnit.Point)

                    Else

                        objnewbutton.Font = New System.Drawing.Font(objnewbutton.Font.FontFamily, 8, Drawing.FontStyle.Regular, GraphicsUnit.Point)

                    End If

                    objnewbutton.Text = RS_DATOS.Item("NOMBRE").ToString

                End If

            End While

        Catch ex As Exception

            ' Buttons filled before the error keep their values, and the remaining ones stay
            ' blank.
            MsgBox("ERROR CARGANDO LOS BOTONES DEL INICIO", MsgBoxStyle.Exclamation)

        Finally

            ' The connection is disposed on every path, including after an error.
            CN_DATOS.Dispose()

        End Try

    End Sub
    ''' <summary>
    ''' Rebuilds the family list: a fixed FRECUENTES item first, then each distinct MARCA among main
    ''' references, all using image 0. Any error is swallowed, which leaves only FRECUENTES.
    ''' </summary>
    Sub CARGAR_FAMILIAS()

        Dim CN_DATOS As OleDbConnection
        Dim STR_SQL As String = ""

        LW_FAMILIAS.Items.Clear()

        ' FRECUENTES is added before the query, so it is present even when the query fails.
        LW_FAMILIAS.Items.Add("FRECUENTES", 0)

        CN_DATOS = New OleDbConnection(STR_CADENA_CONEXION)

        Try

            CN_DATOS.Open()

            STR_SQL = "SELECT DISTINCT MARCA FROM TBL_REFERENCIAS WHERE PRINCIPAL = -1"

            Dim CMD_COMANDO As New OleDbCommand(STR_SQL, CN_DATOS)
            Dim RS_DATOS As OleDbDataReader = CMD_COMANDO.ExecuteReader

            While RS_DATOS.Read

                LW_FAMILIAS.Items.Add(RS_DATOS.Item("MARCA").ToString, 0)

            End While

            RS_DATOS.Close()
            CMD_COMANDO.Dispose()

        Catch ex As Exception

        Finally

            CN_DATOS.Dispose()

        End Try

    End Sub

    ''' <summary>
    ''' One handler serves all twenty buttons. It adds one line for the clicked button's reference,
    ''' using quantity 1 and discount 0.
    ''' </summary>
    Private Sub BTN_ACCESO_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
    BTN_ACCESO_1.Click, BTN_ACCESO_2.Click, BTN_ACCESO_3.Click, BTN_ACCESO_4.Click, BTN_ACCESO_5.Click, BTN_ACCESO_6.Click, _
    BTN_ACCESO_7.Click, BTN_ACCESO_8.Click, BTN_ACCESO_9.Click, BTN_ACCESO_10.Click, BTN_ACCESO_11.Click, BTN_ACCESO_12.Click, _
    BTN_ACCESO_13.Click, BTN_ACCESO_14.Click, BTN_ACCESO_15.Click, BTN_ACCESO_16.Click, BTN_ACCESO_17.Click, BTN_ACCESO_18.Click, BTN_ACCESO_19.Click, _
    BTN_ACCESO_20.Click

        ' A customer has to be chosen before any line is added.
        If CMB_CLIENTE.SelectedValue = 0 Then

            MsgBox("SELECCIONE EL CLIENTE ANTES DE CONTINUAR")

            Exit Sub

        End If

        ' Buttons left blank by CARGAR_BOTONES_ACCESO carry an empty Tag, so clicking them adds
        ' nothing.
        If CType(sender, Button).Tag Is "" Then Exit Sub

        Dim STR_DESCRIPCION As String
        Dim STR_DESCRIPCION_CORTA As String
        Dim STR_EMPLEADO As String
        Dim STR_IVA As String
        Dim STR_PRECIO As String
        Dim LNG_IVA As Long
        Dim LNG_ID As Long

        ' The Tag text is converted to the reference ID.
        LNG_ID = CType(sender, Button).Tag

        If LNG_ID > 0 Then

            ' Five lookups by ID: the VAT type ID, the code, the description, the price formatted
            ' by STR_FORMATO mode 3 with 2 decimals, and the description of that VAT type.
            LNG_IVA = LNG_SCALAR("SELECT IVA FROM TBL_REFERENCIAS WHERE ID = " & LNG_ID, "")
            STR_DESCRIPCION_CORTA = STR_SCALAR("SELECT CODIGO FROM TBL_REFERENCIAS WHERE ID = " & LNG_ID, "")
            STR_DESCRIPCION = STR_SCALAR("SELECT DESCRIPCION FROM TBL_REFERENCIAS WHERE ID = " & LNG_ID, "")
            STR_PRECIO = STR_FORMATO(STR_SCALAR("SELECT PVP FROM TBL_REFERENCIAS WHERE ID = " & LNG_ID, ""), 3, 2)
            STR_IVA = STR_SCALAR("SELECT DESCRIPCION FROM TBL_AUX_TIPO_IVA WHERE ID = " & LNG_IVA, "")
            STR_EMPLEADO = CMB_EMPLEADO.Text

            ' With no employee chosen, the line is credited to employee "1".
            If STR_EMPLEADO = "" Then STR_EMPLEADO = "1"

            ' The values follow the column order. The 0 in column 0 is what makes
            ' GRID_LINEAS_RowsAdded leave this line's values alone.
            GRID_LINEAS.Rows.Add(0, LNG_ID, STR_DESCRIPCION_CORTA, STR_DESCRIPCION, "1", STR_PRECIO, STR_IVA, 0, STR_EMPLEADO)

            CALCULAR_TOTALES()

        End If

    End Sub
    ''' <summary>
    ''' The focused item's text is passed on as the family. FRECUENTES leads to the most-sold branch
    ''' of CARGAR_BOTONES_ACCESO.
    ''' </summary>
    Private Sub LW_FAMILIAS_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LW_FAMILIAS.Click

        If LW_FAMILIAS.FocusedItem.Text = "" Then Exit Sub

        CARGAR_BOTONES_ACCESO(LW_FAMILIAS.FocusedItem.Text)

    End Sub
    ''' <summary>
    ''' Opens the customer form for a new entry and then selects that customer in CMB_CLIENTE.
    ''' </summary>
    Private Sub CMD_CLIENTE_NUEVO_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CMD_CLIENTE_NUEVO.Click

        Dim LNG_ID_CLIENTE As Long

        ' The ID is read before the detail form opens, and it is selected once the combo has been
        ' refilled.
        LNG_ID_CLIENTE = OBTENER_ID("TBL_CLIENTES", "ID", False, "")

        FRM_CLIENTES_DETALLE.Ficha(2, 0)

        LLENAR_COMBO(CMB_CLIENTE, "SELECT * FROM CS_CLIENTES WHERE ELIMINADO = 0 ORDER BY NOM", "NOM", "ID")

        CMB_CLIENTE.SelectedValue = CInt(LNG_ID_CLIENTE)

        ' If no customer with that ID is listed, the combo text is empty and customer 1 is
        ' selected instead.
        If CMB_CLIENTE.Text = "" Then

            CMB_CLIENTE.SelectedValue = 1

        End If

    End Sub

    ''' <summary>
    ''' Empties the five totals boxes. VALIDAR_CONTROLES runs CALCULAR_TOTALES before checking them,
    ''' so empty boxes are refilled first.
    ''' </summary>
    Private Sub LIMPIAR_TOTALES()

        TXT_SUMA.Text = ""
        TXT_DTO.Text = ""
        TXT_BASE_IMP.Text = ""
        TXT_IVA.Text = ""
        TXT_TOTAL.Text = ""

    End Sub
    ''' <summary>
    ''' Starts a new sale: customer 1, employee "1", no lines and empty totals. It runs at load,
    ''' after a ticket or quote is saved, and from CMD_LIMPIAR.
    ''' </summary>
    Private Sub LIMPIAR()

        CMB_CLIENTE.SelectedValue = 1
        CMB_EMPLEADO.Text = "1"
        GRID_LINEAS.Rows.Clear()

        LIMPIAR_TOTALES()

    End Sub

    ''' <summary>
    ''' Clears the item list of the Referencia grid column and refills it with the codes of
    ''' references that are not deleted. There is no Try, so any database error reaches the caller.
    ''' </summary>
    Sub RECARGAR_REFERENCIAS()

        Dim CMD_COMANDO As OleDbCommand
        Dim CN_DATOS As OleDbConnection
        Dim RS_DATOS As OleDbDataReader
        Dim STR_SQL As String = ""

        ' Clearing first keeps codes from being listed twice when the list is reloaded.
        Referencia.Items.Clear()

        STR_SQL = "SELECT * FROM TBL_REFERENCIAS WHERE ELIMINADO = 0"
        CN_DATOS = New OleDbConnection(STR_CADENA_CONEXION)
        CN_DATOS.Open()

        CMD_COMANDO = New OleDbCommand(STR_SQL, CN_DATOS)
        RS_DATOS = CMD_COMANDO.ExecuteReader

        While RS_DATOS.Read

            Referencia.Items.Add(RS_DATOS.Item("CODIGO").ToString)

        End While

        RS_DATOS.Close()
        CMD_COMANDO.Dispose()
        CN_DATOS.Dispose()

    End Sub
    ''' <summary>
    ''' Fills every list the sale needs: reference codes for the grid's Referencia column, VAT
    ''' descriptions for its Iva column, customers for CMB_CLIENTE, and employee numbers for both
    ''' the grid column and CMB_EMPLEADO.
    ''' </summary>
    Private Sub CARGAR_COMBOS()

        Dim CMD_COMANDO As OleDbCommand
        Dim CN_DATOS As OleDbConnection
        Dim RS_DATOS As OleDbDataReader
        Dim STR_SQL As String = ""
        Dim I As Integer

        ' One connection serves both readers. Each reader is closed before the next command runs
        ' on that connection.
        STR_SQL = "SELECT * FROM TBL_REFERENCIAS WHERE ELIMINADO = 0"
        CN_DATOS = New OleDbConnection(STR_CADENA_CONEXION)
        CN_DATOS.Open()

        CMD_COMANDO = New OleDbCommand(STR_SQL, CN_DATOS)
        RS_DATOS = CMD_COMANDO.ExecuteReader

        While RS_DATOS.Read

            Referencia.Items.Add(RS_DATOS.Item("CODIGO").ToString)

        End While

        RS_DATOS.Close()
        CMD_COMANDO.Dispose()

        ' The grid's Iva column offers these descriptions. CALCULAR_TOTALES and the save routines
        ' later turn the chosen text back into a rate or an ID.
        STR_SQL = "SELECT * FROM TBL_AUX_TIPO_IVA"

        CMD_COMANDO = New OleDbCommand(STR_SQL, CN_DATOS)
        RS_DATOS = CMD_COMANDO.ExecuteReader

        While RS_DATOS.Read

            Iva.Items.Add(RS_DATOS.Item("DESCRIPCION").ToString)

        End While

        RS_DATOS.Close()
        CMD_COMANDO.Dispose()

        CN_DATOS.Dispose()

        LLENAR_COMBO(CMB_CLIENTE, "SELECT * FROM CS_CLIENTES WHERE ELIMINADO = 0 ORDER BY NOM", "NOM", "ID")

        ' Employees are numbered from 1 to the EMPLEADOS count of the active control row. For
        ' example, a count of 3 gives "1", "2" and "3" in both lists, and a count of 0 adds none.
        For I = 1 To LNG_SCALAR("SELECT EMPLEADOS FROM TBL_DATOS_CONTROL WHERE ACTIVO = -1", "")
            Empleado.Items.Add(I.ToString)
            CMB_EMPLEADO.Items.Add(I.ToString)
        Next

    End Sub

    ' EVENTOS LINEAS DE COMPRA
    Private Sub CALCULAR_TOTALES()

        ' Prices include VAT. For each line: sum = quantity × price, discount = sum × discount% /
        ' 100, and base = (sum − discount) × 100 / (VAT + 100). Traced: quantity 2 at 12,10 with
        ' VAT 21 and no discount gives sum 24,20, base 20,00, VAT 4,20 and total 24,20.
        Dim dblSUMA As Double = 0
        Dim dblSUMA_LINEA As Double = 0
        Dim dblBASE_IMPONIBLE As Double = 0
        Dim dblBASE_IMPONIBLE_LINEA As Double = 0
        Dim dblIVA As Double = 0
        Dim dblDTO As Double = 0
        Dim dblDTO_LINEA As Double = 0
        Dim dblTOTAL As Double = 0
        Dim I As Integer

        ' With no rows at all, the boxes are emptied rather than set to zero.
        If GRID_LINEAS.RowCount = 0 Then

            LIMPIAR_TOTALES()

            Exit Sub
        End If

        ' Every row is visited, including the empty new-line row. Its empty quantity converts to 0
        ' through CLng, so its line sum is 0.
        For I = 0 To GRID_LINEAS.Rows.Count - 1
            ' Vamos sumando 
            dblSUMA_LINEA = (CLng(GRID_LINEAS.Rows(I).Cells(4).Value) * CDbl(GRID_LINEAS.Rows(I).Cells(5).Value))

            dblSUMA += dblSUMA_LINEA

            dblDTO_LINEA = dblSUMA_LINEA * CDbl(SQL_FORMATO(GRID_LINEAS.Rows(I).Cells(7).Value, 7)) / 100
            dblDTO += dblDTO_LINEA

            ' The VAT cell holds a description, and SQL_FORMATO mode 7 followed by CLng has to
            ' turn it into a whole percentage such as 21.
            dblBASE_IMPONIBLE_LINEA = ((dblSUMA_LINEA - dblDTO_LINEA) * 100) / (CLng(SQL_FORMATO(GRID_LINEAS.Rows(I).Cells(6).Value, 7)) + 100)
            dblBASE_IMPONIBLE += dblBASE_IMPONIBLE_LINEA

        Next
        ' VAT is taken as the remainder, so base plus VAT always equals the total to the cent
        ' before formatting.
        dblIVA = dblSUMA - dblDTO - dblBASE_IMPONIBLE
        dblTOTAL = dblSUMA - dblDTO

        ' All five boxes use the same STR_FORMATO mode 3 with 2 decimals as the prices in the
        ' grid. VALIDAR_CONTROLES and the save routines read these texts back.
        TXT_SUMA.Text = STR_FORMATO(dblSUMA.ToString, 3, 2)
        TXT_DTO.Text = STR_FORMATO(dblDTO.ToString, 3, 2)
        TXT_BASE_IMP.Text = STR_FORMATO(dblBASE_IMPONIBLE.ToString, 3, 2)
        TXT_IVA.Text = STR_FORMATO(dblIVA.ToString, 3, 2)
        TXT_TOTAL.Text = STR_FORMATO(dblTOTAL.ToString, 3, 2)

    End Sub
    ''' <summary>
    ''' Normalises the cell that was just edited and recomputes the totals. Which rule applies
    ''' depends on the column of GRID_LINEAS.CurrentCell, not on e.
    ''' </summary>
    Private Sub GRID_LINEAS_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GRID_LINEAS.CellEndEdit

        Dim STR_REFERENCIA As String
        Dim LNG_IVA As Long
        Dim LNG_ID As Long

        ' On Mono a line started in the grid's empty last row only becomes a line once this edit is
        ' over, and reads empty until then; nor does starting it add a row. So it is handled
        ' afterwards, on its own cell: filled from its reference, given the new line's defaults, and
        ' the totals recomputed.
        If GRID_LINEAS.Rows(e.RowIndex).IsNewRow Then
            ' BeginInvoke defers the work until the grid has committed the row. After the call,
            ' CurrentRow is no longer the new row, so the handler's second pass goes past this
            ' check.
            BeginInvoke(New MethodInvoker(Sub()
                                              ' Remembers the cell the user moved to, so it can be
                                              ' made current again at the end.
                                              Dim CELDA As DataGridViewCell = GRID_LINEAS.CurrentCell
                                              ' The branches below read CurrentCell and
                                              ' CurrentRow, so the edited cell is made current
                                              ' first.
                                              GRID_LINEAS.CurrentCell = GRID_LINEAS.Item(e.ColumnIndex, e.RowIndex)
                                              GRID_LINEAS_CellEndEdit(GRID_LINEAS, e)
                                              ' Passing Nothing is enough, because RowsAdded works
                                              ' on CurrentRow and never reads e.
                                              GRID_LINEAS_RowsAdded(GRID_LINEAS, Nothing)
                                              CALCULAR_TOTALES()
                                              GRID_LINEAS.CurrentCell = CELDA
                                          End Sub))
            Exit Sub
        End If

        ' Column 2 is the reference code. The code is looked up, and the line is completed from
        ' that reference.
        If GRID_LINEAS.CurrentCell.ColumnIndex = 2 Then

            STR_REFERENCIA = GRID_LINEAS.Item("Referencia", GRID_LINEAS.CurrentRow.Index).Value

            ' The cell is Nothing when it was left empty.
            If STR_REFERENCIA Is Nothing Then Exit Sub

            ' The match ignores case, so "caf01" finds the reference coded "CAF01".
            LNG_ID = LNG_SCALAR("SELECT ID FROM TBL_REFERENCIAS WHERE UCASE(CODIGO) = " & SQL_FORMATO(STR_REFERENCIA.ToUpper, 6), "")

            ' A result of 0 is treated as no match. The typed code is then erased, and nothing
            ' else in the line changes.
            If LNG_ID = 0 Then

                GRID_LINEAS.Item("Referencia", GRID_LINEAS.CurrentRow.Index).Value = ""

                Exit Sub

            End If

            LNG_IVA = LNG_SCALAR("SELECT IVA FROM TBL_REFERENCIAS WHERE ID = " & LNG_ID, "")

            ' The reference ID is always replaced. Name, price and VAT are filled only where
            ' empty, so values the user typed into the line are kept.
            GRID_LINEAS.Item("id_referencia", GRID_LINEAS.CurrentRow.Index).Value = LNG_ID

            If GRID_LINEAS.Item("Nombre", GRID_LINEAS.CurrentRow.Index).Value Is Nothing Then

                GRID_LINEAS.Item("Nombre", GRID_LINEAS.CurrentRow.Index).Value = STR_SCALAR("SELECT DESCRIPCION FROM TBL_REFERENCIAS WHERE ID = " & LNG_ID, "")

            End If

            If GRID_LINEAS.Item("Precio", GRID_LINEAS.CurrentRow.Index).Value Is Nothing Then

                GRID_LINEAS.Item("Precio", GRID_LINEAS.CurrentRow.Index).Value = STR_FORMATO(STR_SCALAR("SELECT PVP FROM TBL_REFERENCIAS WHERE ID = " & LNG_ID, ""), 3, 2)

            End If

            If GRID_LINEAS.Item("Iva", GRID_LINEAS.CurrentRow.Index).Value Is Nothing Then

                GRID_LINEAS.Item("Iva", GRID_LINEAS.CurrentRow.Index).Value = STR_SCALAR("SELECT DESCRIPCION FROM TBL_AUX_TIPO_IVA WHERE ID = " & LNG_IVA, "")

            End If

            CALCULAR_TOTALES()

        End If

        ' Column 4 is the quantity. For example, "0" or an empty cell becomes "1".
        If GRID_LINEAS.CurrentCell.ColumnIndex = 4 Then

            If GRID_LINEAS.Item("cantidad", GRID_LINEAS.CurrentRow.Index).Value = "" Or GRID_LINEAS.Item("cantidad", GRID_LINEAS.CurrentRow.Index).Value = "0" Or GRID_LINEAS.Item("cantidad", GRID_LINEAS.CurrentRow.Index).Value = "00" Then

                GRID_LINEAS.Item("cantidad", GRID_LINEAS.CurrentRow.Index).Value = "1"

            End If

            CALCULAR_TOTALES()

        End If

        ' Column 5 is the price. An empty price becomes "0,00 €", and a typed one is reformatted
        ' the way looked-up prices are. VALIDAR_CONTROLES later refuses lines whose price is 0.
        If GRID_LINEAS.CurrentCell.ColumnIndex = 5 Then

            If GRID_LINEAS.Item("Precio", GRID_LINEAS.CurrentRow.Index).Value Is Nothing Then

                GRID_LINEAS.Item("Precio", GRID_LINEAS.CurrentRow.Index).Value = "0,00 €"

            Else

                GRID_LINEAS.Item("Precio", GRID_LINEAS.CurrentRow.Index).Value = STR_FORMATO(GRID_LINEAS.Item("Precio", GRID_LINEAS.CurrentRow.Index).Value, 3, 2)

            End If

            CALCULAR_TOTALES()

        End If

        ' Column 7 is the discount percentage. It defaults to "0", and otherwise it is reformatted
        ' by STR_FORMATO mode 7 with 2 decimals.
        If GRID_LINEAS.CurrentCell.ColumnIndex = 7 Then

            If GRID_LINEAS.Item("dto", GRID_LINEAS.CurrentRow.Index).Value Is Nothing Then

                GRID_LINEAS.Item("dto", GRID_LINEAS.CurrentRow.Index).Value = "0"

            Else

                GRID_LINEAS.Item("dto", GRID_LINEAS.CurrentRow.Index).Value = STR_FORMATO(GRID_LINEAS.Item("dto", GRID_LINEAS.CurrentRow.Index).Value, 7, 2)

            End If

            CALCULAR_TOTALES()

        End If

    End Sub
    ''' <summary>
    ''' The grid reuses its editing controls from one cell to the next. Each time one is shown, the
    ''' key filter or selection handler is hooked to it.
    ''' </summary>
    Private Sub GRID_LINEAS_EDITINGCONTROLSHOWING(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles GRID_LINEAS.EditingControlShowing

        ' Text cells get the key filter. VALIDAR_KEYPRESS only acts on quantity, price and
        ' discount.
        If TypeOf e.Control Is TextBox Then

            Dim TXT_EDICION As TextBox = CType(e.Control, TextBox)

            ' As with the combo below, the reused textbox gets the handler only once.
            RemoveHandler TXT_EDICION.KeyPress, AddressOf VALIDAR_KEYPRESS
            AddHandler TXT_EDICION.KeyPress, AddressOf VALIDAR_KEYPRESS

        End If

        If TypeOf e.Control Is DataGridViewComboBoxEditingControl Then

            Dim Combo As DataGridViewComboBoxEditingControl = CType(e.Control, DataGridViewComboBoxEditingControl)

            ' In the reference column, the combo becomes editable with suggestions, so a code can
            ' be typed as well as picked. A typed code is looked up in GRID_LINEAS_CellEndEdit.
            If GRID_LINEAS.CurrentCell.ColumnIndex = 2 Then

                Combo.DropDownStyle = ComboBoxStyle.DropDown
                Combo.AutoCompleteMode = AutoCompleteMode.Suggest

            End If

            ' Removing first keeps a single subscription on the reused combo.
            ' VALIDAR_SelectedIndexChanged also removes itself after it runs.
            RemoveHandler Combo.SelectedIndexChanged, AddressOf VALIDAR_SelectedIndexChanged

            AddHandler Combo.SelectedIndexChanged, AddressOf VALIDAR_SelectedIndexChanged

        End If

    End Sub
    ''' <summary>
    ''' Reacts to a choice in a combo cell. Picking a code in column 2 rewrites the whole line from
    ''' that reference, and picking in column 6 sets the line's VAT. In both cases the totals are
    ''' recomputed.
    ''' </summary>
    Private Sub VALIDAR_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim COMBO As ComboBox
        Dim STR_REFERENCIA As String
        Dim LNG_IVA As Long
        Dim LNG_ID As Long

        COMBO = CType(sender, ComboBox)

        If GRID_LINEAS.CurrentCell.ColumnIndex = 2 Then

            ' Picking a code here overwrites the name, price, quantity, discount and employee,
            ' whereas typing a code keeps values that are already filled.
            STR_REFERENCIA = COMBO.Items(COMBO.SelectedIndex).ToString

            ' The code comes from the list itself, so it is matched exactly here, not ignoring
            ' case as in CellEndEdit.
            LNG_ID = LNG_SCALAR("SELECT ID FROM TBL_REFERENCIAS WHERE CODIGO = " & SQL_FORMATO(STR_REFERENCIA, 6), "")
            LNG_IVA = LNG_SCALAR("SELECT IVA FROM TBL_REFERENCIAS WHERE ID = " & LNG_ID, "")

            GRID_LINEAS.Item("id_referencia", GRID_LINEAS.CurrentRow.Index).Value = LNG_ID

            GRID_LINEAS.Item("Referencia", GRID_LINEAS.CurrentRow.Index).Value = STR_REFERENCIA
            GRID_LINEAS.Item("Nombre", GRID_LINEAS.CurrentRow.Index).Value = STR_SCALAR("SELECT DESCRIPCION FROM TBL_REFERENCIAS WHERE ID = " & LNG_ID, "")
            GRID_LINEAS.Item("Precio", GRID_LINEAS.CurrentRow.Index).Value = STR_FORMATO(STR_SCALAR("SELECT PVP FROM TBL_REFERENCIAS WHERE ID = " & LNG_ID, ""), 3, 2)
            GRID_LINEAS.Item("Iva", GRID_LINEAS.CurrentRow.Index).Value = STR_SCALAR("SELECT DESCRIPCION FROM TBL_AUX_TIPO_IVA WHERE ID = " & LNG_IVA, "")
            GRID_LINEAS.Item("cantidad", GRID_LINEAS.CurrentRow.Index).Value = "1"
            GRID_LINEAS.Item("dto", GRID_LINEAS.CurrentRow.Index).Value = "0"
            GRID_LINEAS.Item("empleado", GRID_LINEAS.CurrentRow.Index).Value = "1"

            CALCULAR_TOTALES()

        End If

        If GRID_LINEAS.CurrentCell.ColumnIndex = 6 Then

            GRID_LINEAS.Item("Iva", GRID_LINEAS.CurrentRow.Index).Value = COMBO.Items(COMBO.SelectedIndex).ToString

            ' Ending the edit commits the chosen VAT before CALCULAR_TOTALES reads the cell.
            GRID_LINEAS.EndEdit()

            CALCULAR_TOTALES()

        End If

        ' The handler runs once per editing session. GRID_LINEAS_EDITINGCONTROLSHOWING hooks it
        ' again the next time a combo is shown.
        RemoveHandler COMBO.SelectedIndexChanged, AddressOf VALIDAR_SelectedIndexChanged

    End Sub
    ''' <summary>
    ''' Filters keys typed into grid text cells, by column, before they reach the cell.
    ''' </summary>
    Private Sub VALIDAR_KEYPRESS(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)

        If GRID_LINEAS.CurrentCell.ColumnIndex = 4 Then

            If Not IsNumeric(e.KeyChar) And Not e.KeyChar = ControlChars.Back Then ' Only digits and backspace
                ' NullChar swallows the key. Quantity and discount accept digits and backspace only,
                ' so neither can be negative or fractional.
                e.KeyChar = ControlChars.NullChar
            End If

        End If

        If GRID_LINEAS.CurrentCell.ColumnIndex = 7 Then

            If Not IsNumeric(e.KeyChar) And Not e.KeyChar = ControlChars.Back Then ' Only digits and backspace
                e.KeyChar = ControlChars.NullChar
            End If

        End If

        ' The price accepts digits, backspace, a decimal comma and a minus, for example "-3,50".
        If GRID_LINEAS.CurrentCell.ColumnIndex = 5 Then

            If Not IsNumeric(e.KeyChar) And Not e.KeyChar = ControlChars.Back And Not e.KeyChar = "," And Not e.KeyChar = "-" Then ' Only digits, backspace, comma and minus
                e.KeyChar = ControlChars.NullChar
            End If

            ' A minus is accepted only into an empty box, so it can only be the first character.
            If e.KeyChar = "-" AndAlso CType(sender, TextBox).Text.Length > 0 Then ' No pone el negativo si no esta el primero
                e.KeyChar = ControlChars.NullChar
            End If

            ' A comma is refused into an empty box and after a comma already typed. For example,
            ' "12" then "," gives "12,", and a second "," is ignored.
            If e.KeyChar = "," Then

                If CType(sender, TextBox).Text.Length = 0 Then

                    e.KeyChar = ControlChars.NullChar

                End If

                If InStr(CType(sender, TextBox).Text, e.KeyChar) > 0 Then 'Verifico si contiene una coma
                    e.KeyChar = ControlChars.NullChar
                End If

            End If

        End If

    End Sub

    ''' <summary>
    ''' Gives the current line its defaults: quantity 1, discount 0, employee "1", price 0,00 € and
    ''' the default VAT type. The defaults go to CurrentRow, not to the rows named in e.
    ''' </summary>
    Private Sub GRID_LINEAS_RowsAdded(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowsAddedEventArgs) Handles GRID_LINEAS.RowsAdded

        ' The grid's empty new line is no line yet: a button's line is added while it is the current
        ' row, and defaults left there would keep a code typed into it later from its own price and VAT.
        If GRID_LINEAS.CurrentRow Is Nothing OrElse GRID_LINEAS.CurrentRow.IsNewRow Then Exit Sub

        Dim STR_IVA As String

        ' The default VAT type is the one marked DEFECTO = -1.
        STR_IVA = STR_SCALAR("SELECT DESCRIPCION FROM TBL_AUX_TIPO_IVA WHERE DEFECTO = -1", "")

        ' Lines already numbered in column 0 are left untouched. That includes every button line,
        ' which is added with 0 there.
        If GRID_LINEAS.Item("ID", GRID_LINEAS.CurrentRow.Index).Value IsNot Nothing Then Exit Sub

        ' Quantity, discount, price and VAT are only filled when empty. The employee is always set
        ' to "1".
        If GRID_LINEAS.Item("cantidad", GRID_LINEAS.CurrentRow.Index).Value Is Nothing Then

            GRID_LINEAS.Item("cantidad", GRID_LINEAS.CurrentRow.Index).Value = "1"

        End If

        If GRID_LINEAS.Item("dto", GRID_LINEAS.CurrentRow.Index).Value Is Nothing Then

            GRID_LINEAS.Item("dto", GRID_LINEAS.CurrentRow.Index).Value = "0"

        End If

        GRID_LINEAS.Item("empleado", GRID_LINEAS.CurrentRow.Index).Value = "1"

        If GRID_LINEAS.Item("Precio", GRID_LINEAS.CurrentRow.Index).Value Is Nothing Then

            GRID_LINEAS.Item("Precio", GRID_LINEAS.CurrentRow.Index).Value = "0,00 €"

        End If

        If GRID_LINEAS.Item("Iva", GRID_LINEAS.CurrentRow.Index).Value Is Nothing Then

            GRID_LINEAS.Item("Iva", GRID_LINEAS.CurrentRow.Index).Value = STR_IVA

        End If

    End Sub
    ''' <summary>
    ''' Leaving a row runs the cell-end checks again for the current cell's column and recomputes
    ''' the totals.
    ''' </summary>
    Private Sub GRID_LINEAS_RowValidated(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GRID_LINEAS.RowValidated
        GRID_LINEAS_CellEndEdit(sender, e)
        CALCULAR_TOTALES()
    End Sub

    Private Sub CMD_LIMPIAR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CMD_LIMPIAR.Click

        LIMPIAR()

    End Sub
    Private Sub CMD_CLIENTE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CMD_CLIENTE.Click

        CMB_CLIENTE.SelectedValue = 1

    End Sub
    ''' <summary>
    ''' Saves a ticket after validation. Only once the save succeeds does it open the cash drawer of
    ''' printer POS400, clear the sale and show the saved ticket.
    ''' </summary>
    Private Sub CMD_FACTURAR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CMD_FACTURAR.Click

        If VALIDAR_CONTROLES() = True Then

            If GUARDAR_FACTURA() Then

                ' Abre el cajon del dinero
                ' ----------------------------------------------------------------------------------
                RawPrinterHelper.OpenCashDrawer("POS400")

                ' LIMPIAR does not touch LID_LOCAL, so the detail form still receives the ID just
                ' saved.
                LIMPIAR()

                ' Visualización factura
                ' ----------------------------------------------------------------------------------

                FRM_FACTURAS_DETALLE.Ficha(1, LID_LOCAL)

            End If

        End If

    End Sub
    ''' <summary>
    ''' Same flow as a ticket, saved to the quote tables. No cash drawer is opened and stock is not
    ''' changed.
    ''' </summary>
    Private Sub CMD_PRESUPUESTO_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CMD_PRESUPUESTO.Click

        If VALIDAR_CONTROLES() = True Then

            If GUARDAR_PRESUPUESTO() Then

                LIMPIAR()

                ' Visualización Presupuesto
                ' ----------------------------------------------------------------------------------

                FRM_PRESUPUESTOS_DETALLE.Ficha(1, LID_LOCAL)

            End If

        End If

    End Sub
    ''' <summary>
    ''' Returns True only when a customer is chosen, at least one line exists, the sum, base and
    ''' total are non-zero, and every line has a description, a non-zero price and an employee. The
    ''' first failure shows a message and moves focus to the field concerned.
    ''' </summary>
    Private Function VALIDAR_CONTROLES() As Boolean

        Dim I As Integer

        ' Commits a cell still being edited and recomputes the totals, so the checks and the save
        ' see the latest values.
        GRID_LINEAS.EndEdit()
        CALCULAR_TOTALES()

        If COMBO_FORMATO(CMB_CLIENTE) = 0 Then

            MsgBox("EL CAMPO CLIENTE NO PUEDE ESTAR VACÍO ... ", MsgBoxStyle.Exclamation, "ERROR: FALTAN DATOS")

            CMB_CLIENTE.Focus()

            Return False

        End If

        ' The grid's last row is the empty one for a new line, as the save loops skip it.
        If GRID_LINEAS.RowCount - 1 = 0 Then

            MsgBox("DEBE INTRODUCIR LINEAS EN LA FACTURA PARA PODER GUARDARLA... ", MsgBoxStyle.Exclamation, "ERROR: FALTAN DATOS")

            GRID_LINEAS.Focus()

            Return False

        End If

        ' The totals boxes are parsed back through STR_FORMATO mode 2. For example, one line
        ' discounted 100% has a base of 0 and is refused at the next check.
        If STR_FORMATO(TXT_SUMA.Text, 2, 2) = 0 Then

            MsgBox("LA SUMA DE LAS LINEAS NO PUEDE VALER 0... ", MsgBoxStyle.Exclamation, "ERROR: FALTAN DATOS")

            TXT_SUMA.Focus()

            Return False
        End If

        If STR_FORMATO(TXT_BASE_IMP.Text, 2, 2) = 0 Then

            MsgBox("LA SUMA DE LA BASE IMPONIBLE DE LAS LINEAS NO PUEDE VALER 0... ", MsgBoxStyle.Exclamation, "ERROR: FALTAN DATOS")

            TXT_BASE_IMP.Focus()

            Return False
        End If

        If STR_FORMATO(TXT_TOTAL.Text, 2, 2) = 0 Then

            MsgBox("LA SUMA DEL TOTAL LAS LINEAS NO PUEDE VALER 0... ", MsgBoxStyle.Exclamation, "ERROR: FALTAN DATOS")

            TXT_TOTAL.Focus()

            Return False

        End If

        ' Stops at Count − 2 to skip the empty new-line row, matching the save loops.
        For I = 0 To GRID_LINEAS.Rows.Count - 2

            ' Empty ID and code cells become "", so the save routines' .ToString calls on them
            ' never meet Nothing.
            If GRID_LINEAS.Rows(I).Cells(1).Value Is Nothing Then

                GRID_LINEAS.Rows(I).Cells(1).Value = ""

            End If

            If GRID_LINEAS.Rows(I).Cells(2).Value Is Nothing Then

                GRID_LINEAS.Rows(I).Cells(2).Value = ""

            End If

            If GRID_LINEAS.Rows(I).Cells(3).Value = "" Then

                MsgBox("SE HAN ENCONTRADO LINEAS CON LA DESCRIPCION DE LA REFERENCIA EN BLANCO, DEBE CORREGIRLAS ANTES DE GUARDAR... ", MsgBoxStyle.Exclamation, "ERROR: FALTAN DATOS")

                GRID_LINEAS.Focus()

                Return False

            End If

            If STR_FORMATO(GRID_LINEAS.Rows(I).Cells(5).Value.ToString, 2, 2) = 0 Then

                MsgBox("SE HAN ENCONTRADO LINEAS CON EL PRECIO DE LA REFERENCIA A 0, DEBE CORREGIRLAS ANTES DE GUARDAR... ", MsgBoxStyle.Exclamation, "ERROR: FALTAN DATOS")

                GRID_LINEAS.Focus()

                Return False

            End If

            If GRID_LINEAS.Rows(I).Cells(8).Value = "" Then

                MsgBox("SE HAN ENCONTRADO LINEAS SIN EMPLEADO ASIGNADO, DEBE CORREGIRLAS ANTES DE GUARDAR... ", MsgBoxStyle.Exclamation, "ERROR: FALTAN DATOS")

                GRID_LINEAS.Focus()

                Return False

            End If

        Next

        Return True

    End Function

    ''' <summary>
    ''' The ID of the ticket or quote saved last. GUARDAR_FACTURA and GUARDAR_PRESUPUESTO set it,
    ''' and the save buttons pass it to the detail forms. It stays 0 until the first save.
    ''' </summary>
    Private LID_LOCAL As Long = 0
    ''' <summary>
    ''' Writes the ticket in three steps: header, totals, then each line with a stock update. Each
    ''' failure shows a message and returns False at once, and rows written by earlier steps remain
    ''' in the tables.
    ''' </summary>
    Private Function GUARDAR_FACTURA() As Boolean

        Dim STR_SQL As String = ""
        Dim STR_NUMERO As String
        Dim I As Integer

        ' LID_LOCAL is read before the header insert and is then used as ID_FACTURA for the totals
        ' and lines. It is also used afterwards to open the saved ticket, so the header insert stores
        ' this same ID; one taken meanwhile by another station makes that insert fail.
        LID_LOCAL = OBTENER_ID("TBL_FACTURAS_CABECERAS", "ID", False, "")
        ' The ticket number is the next NUMERO, zero-padded to 8 digits. For example, 57 becomes
        ' "00000057"; Right keeps only the last 8 characters.
        STR_NUMERO = Microsoft.VisualBasic.Right("00000000" & OBTENER_ID("CS_FACTURAS_TICKET", "NUMERO", False, "").ToString, 8)

        ' CABECERAS
        ' --------------------------------------------------------------------------------------------

        STR_SQL = " INSERT INTO TBL_FACTURAS_CABECERAS (ID, NUMERO, FECHA, HORA, CLIENTE, TIPO, FPAGO, ELIMINADO)"
        STR_SQL &= " VALUES ("
        STR_SQL &= LID_LOCAL & ","
        STR_SQL &= SQL_FORMATO(STR_NUMERO, 6) & ","
        STR_SQL &= SQL_FORMATO(Today.ToShortDateString, 1) & ","
        STR_SQL &= SQL_FORMATO(Now.ToShortTimeString, 5) & ","
        STR_SQL &= COMBO_FORMATO(CMB_CLIENTE) & ",2,1,0)"

        ' The totals and lines are only written once the header insert has succeeded.
        If SQL_QUERY(STR_SQL) = False Then

            MsgBox("ERROR ARCHIVANDO LOS DATOS DE LAS CABECERAS DE LA FACTURA ...", MsgBoxStyle.Exclamation)

            Return False

        End If

        'TOTALES
        ' --------------------------------------------------------------------------------------------

        STR_SQL = "INSERT INTO TBL_FACTURAS_TOTALES (ID_FACTURA, SUMA, DTO, BASE_IMP, IVA, TOTAL)"
        STR_SQL &= " VALUES ("
        STR_SQL &= LID_LOCAL & ","
        ' The totals are taken from the boxes that VALIDAR_CONTROLES has just recomputed. They are
        ' not recalculated here.
        STR_SQL &= SQL_FORMATO(TXT_SUMA.Text, 2) & ","
        STR_SQL &= SQL_FORMATO(TXT_DTO.Text, 2) & ","
        STR_SQL &= SQL_FORMATO(TXT_BASE_IMP.Text, 2) & ","
        STR_SQL &= SQL_FORMATO(TXT_IVA.Text, 2) & ","
        STR_SQL &= SQL_FORMATO(TXT_TOTAL.Text, 2) & ")"

        If SQL_QUERY(STR_SQL) = False Then

            MsgBox("ERROR ARCHIVANDO LOS DATOS DE LOS TOTALES DE LA FACTURA ...", MsgBoxStyle.Exclamation)

            Return False

        End If

        'LINEAS EN EL DATAGRID
        ' --------------------------------------------------------------------------------------------

        Dim LNG_IVA_LINEA As Long
        Dim LNG_CANTIDAD As Long
        Dim LNG_ID_REFERENCIA As Long
        Dim LNG_STOCK As Long

        ' Every grid row except the empty new-line row becomes one line of the ticket.
        For I = 0 To GRID_LINEAS.Rows.Count - 2

            ' The line's VAT is stored as the ID whose description matches the text shown in
            ' column 6.
            LNG_IVA_LINEA = LNG_SCALAR("SELECT ID FROM TBL_AUX_TIPO_IVA WHERE DESCRIPCION = " & SQL_FORMATO(GRID_LINEAS.Item(6, I).Value.ToString, 6), "")

            STR_SQL = " INSERT INTO TBL_FACTURAS_LINEAS (ID_FACTURA, ID_REFERENCIA, COD_REFERENCIA, DESCRIPCION, CANTIDAD, PRECIO,"
            STR_SQL &= " IVA, DESCUENTO, EMPLEADO, ELIMINADO)"
            STR_SQL &= " VALUES ("
            STR_SQL &= LID_LOCAL & ","
            STR_SQL &= SQL_FORMATO(GRID_LINEAS.Item(1, I).Value.ToString, 7) & ","
            STR_SQL &= SQL_FORMATO(GRID_LINEAS.Item(2, I).Value.ToString, 6) & ","
            STR_SQL &= SQL_FORMATO(GRID_LINEAS.Item(3, I).Value.ToString, 6) & ","
            STR_SQL &= SQL_FORMATO(GRID_LINEAS.Item(4, I).Value.ToString, 7) & ","
            STR_SQL &= SQL_FORMATO(GRID_LINEAS.Item(5, I).Value.ToString, 2) & ","
            STR_SQL &= LNG_IVA_LINEA & ","
            STR_SQL &= SQL_FORMATO(GRID_LINEAS.Item(7, I).Value.ToString, 7) & ","
            STR_SQL &= SQL_FORMATO(GRID_LINEAS.Item(8, I).Value.ToString, 7) & ",0)"

            ' Stock is only changed once the line itself has been stored.
            If SQL_QUERY(STR_SQL) Then

                ' Descontamos los artículos vendidos del stock
                LNG_ID_REFERENCIA = SQL_FORMATO(GRID_LINEAS.Item(1, I).Value.ToString, 7)

                ' The new stock is the stock read here minus the quantity sold. For example, 10
                ' minus 3 stores 7, and nothing stops the result going below zero.
                LNG_STOCK = LNG_SCALAR("SELECT STOCK FROM TBL_REFERENCIAS WHERE ID = " & LNG_ID_REFERENCIA, "")

                LNG_CANTIDAD = SQL_FORMATO(GRID_LINEAS.Item(4, I).Value.ToString, 7)

                STR_SQL = "UPDATE TBL_REFERENCIAS SET STOCK = " & LNG_STOCK - LNG_CANTIDAD & " WHERE ID = " & LNG_ID_REFERENCIA

                If Not SQL_QUERY(STR_SQL) Then

                    MsgBox("ERROR ACTUALIZANDO EL STOCK", MsgBoxStyle.Exclamation)

                    Return False

                End If

            Else

                MsgBox("ERROR ARCHIVANDO LOS DATOS DE LAS LINEAS DE LA FACTURA ...", MsgBoxStyle.Exclamation)

                Return False

            End If

        Next

        Return True

    End Function
    ''' <summary>
    ''' Writes a quote with the same header, totals and lines steps as a ticket, to the quote tables
    ''' and with no stock change. It also stops at the first failed step.
    ''' </summary>
    Private Function GUARDAR_PRESUPUESTO() As Boolean

        Dim STR_SQL As String = ""
        Dim I As Integer
        Dim STR_NUMERO As String

        ' As for tickets, the header insert stores this ID, which the totals and lines then use.
        LID_LOCAL = OBTENER_ID("TBL_PRESUPUESTOS_CABECERAS", "ID", False, "")
        ' The quote number is the next NUMERO, zero-padded to 8 digits as for tickets.
        STR_NUMERO = Microsoft.VisualBasic.Right("00000000" & OBTENER_ID("CS_REPORT_PRESUPUESTOS_RESUMEN", "NUMERO", False, "").ToString, 8)

        ' CABECERAS
        ' --------------------------------------------------------------------------------------------

        STR_SQL = " INSERT INTO TBL_PRESUPUESTOS_CABECERAS (ID, NUMERO, FECHA, HORA, FECHA_VTO, CLIENTE, ELIMINADO)"
        STR_SQL &= " VALUES ("
        STR_SQL &= LID_LOCAL & ","
        STR_SQL &= SQL_FORMATO(STR_NUMERO, 6) & ","
        STR_SQL &= SQL_FORMATO(Today.ToShortDateString, 1) & ","
        STR_SQL &= SQL_FORMATO(Now.ToShortTimeString, 5) & ","
        ' The quote expires 15 days after the day it is saved.
        STR_SQL &= SQL_FORMATO(DateAdd(DateInterval.Day, 15, Today).ToShortDateString, 1) & ","
        STR_SQL &= COMBO_FORMATO(CMB_CLIENTE) & ",0)"

        If SQL_QUERY(STR_SQL) = False Then

            MsgBox("ERROR ARCHIVANDO LOS DATOS DE LAS CABECERAS DEL PRESUPUESTO ...", MsgBoxStyle.Exclamation)

            Return False

        End If

        'TOTALES
        ' --------------------------------------------------------------------------------------------

        STR_SQL = "INSERT INTO TBL_PRESUPUESTOS_TOTALES (ID_PRESUPUESTO, SUMA, DTO, BASE_IMP, IVA, TOTAL)"
        STR_SQL &= " VALUES ("
        STR_SQL &= LID_LOCAL & ","
        STR_SQL &= SQL_FORMATO(TXT_SUMA.Text, 2) & ","
        STR_SQL &= SQL_FORMATO(TXT_DTO.Text, 2) & ","
        STR_SQL &= SQL_FORMATO(TXT_BASE_IMP.Text, 2) & ","
        STR_SQL &= SQL_FORMATO(TXT_IVA.Text, 2) & ","
        STR_SQL &= SQL_FORMATO(TXT_TOTAL.Text, 2) & ")"

        If SQL_QUERY(STR_SQL) = False Then

            MsgBox("ERROR ARCHIVANDO LOS DATOS DE LOS TOTALES DEL PRESUPUESTO ...", MsgBoxStyle.Exclamation)

            Return False

        End If

        'LINEAS EN EL DATAGRID
        ' --------------------------------------------------------------------------------------------

        Dim LNG_IVA_LINEA As Long

        ' Lines are stored exactly as for tickets, with the empty new-line row skipped.
        For I = 0 To GRID_LINEAS.Rows.Count - 2

            LNG_IVA_LINEA = LNG_SCALAR("SELECT ID FROM TBL_AUX_TIPO_IVA WHERE DESCRIPCION = " & SQL_FORMATO(GRID_LINEAS.Item(6, I).Value.ToString, 6), "")

            STR_SQL = " INSERT INTO TBL_PRESUPUESTOS_LINEAS (ID_PRESUPUESTO, ID_REFERENCIA, COD_REFERENCIA, DESCRIPCION, CANTIDAD, PRECIO,"
            STR_SQL &= " IVA, DESCUENTO, EMPLEADO, ELIMINADO)"
            STR_SQL &= " VALUES ("
            STR_SQL &= LID_LOCAL & ","
            STR_SQL &= SQL_FORMATO(GRID_LINEAS.Item(1, I).Value.ToString, 7) & ","
            STR_SQL &= SQL_FORMATO(GRID_LINEAS.Item(2, I).Value.ToString, 6) & ","
            STR_SQL &= SQL_FORMATO(GRID_LINEAS.Item(3, I).Value.ToString, 6) & ","
            STR_SQL &= SQL_FORMATO(GRID_LINEAS.Item(4, I).Value.ToString, 7) & ","
            STR_SQL &= SQL_FORMATO(GRID_LINEAS.Item(5, I).Value.ToString, 2) & ","
            STR_SQL &= LNG_IVA_LINEA & ","
            STR_SQL &= SQL_FORMATO(GRID_LINEAS.Item(7, I).Value.ToString, 7) & ","
            STR_SQL &= SQL_FORMATO(GRID_LINEAS.Item(8, I).Value.ToString, 7) & ",0)"

            If SQL_QUERY(STR_SQL) = False Then

                MsgBox("ERROR ARCHIVANDO LOS DATOS DE LAS LINEAS DEL PRESUPUESTO ...", MsgBoxStyle.Exclamation)

                Return False

            End If

        Next

        Return True

    End Function

End Class
