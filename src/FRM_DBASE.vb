Imports System.Data.OleDb

Public Class FRM_DBASE

    Private Sub FRM_DBASE_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        TXT_BASE_DATOS.Text = GetSetting("ERP_STARTER", "GENERAL", "DBASE", "")
        TXT_INFORMES.Text = GetSetting("ERP_STARTER", "GENERAL", "REPORTS", "")

        Call MOD_PANTALLAS.ASIGNAR_COLOR_FORM(Me)
        TXT_BASE_DATOS.Focus()

    End Sub

    Private Sub CMD_BUSCAR_BD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CMD_BUSCAR_BD.Click

        DLG_RUTAS.Filter = "Base de datos Access (*.mdb)|*.mdb"

        If DLG_RUTAS.ShowDialog = Windows.Forms.DialogResult.OK Then

            TXT_BASE_DATOS.Text = DLG_RUTAS.FileName

        End If

    End Sub

    Private Sub CMD_BUSCAR_REPORT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CMD_BUSCAR_REPORT.Click

        ' Cancel, or an empty selection, keeps the current text.
        If DLG_INFORMES.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub
        If DLG_INFORMES.SelectedPath = "" Then Exit Sub

        TXT_INFORMES.Text = DLG_INFORMES.SelectedPath

    End Sub

    Private Sub CMD_SALIR_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CMD_SALIR.Click

        'comprobamos que tenga una base de datos configurada
        If BCOMPROBAR_SERVER(GetSetting("ERP_STARTER", "GENERAL", "DBASE", "")) = True Then
            Me.Dispose()
        Else
            Call MOD_PANTALLAS.SALIR_APLICACION()
        End If

    End Sub

    Private Sub CMD_GUARDAR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CMD_GUARDAR.Click

        If TXT_BASE_DATOS.Text = "" Then

            MsgBox("NO SE HA ESPECIFICADO NINGUNA BASE DE DATOS ...", MsgBoxStyle.Exclamation)
            TXT_BASE_DATOS.Focus()
            Exit Sub

        End If

        If TXT_INFORMES.Text = "" Then

            MsgBox("NO SE HA ESPECIFICADO NINGUA RUTA PARA LOS INFORMES ...", MsgBoxStyle.Exclamation)
            TXT_INFORMES.Focus()
            Exit Sub

        End If

        ' The trimmed path is checked, stored and put into the connection string, so all three use
        ' the same value.
        If BCOMPROBAR_SERVER(TXT_BASE_DATOS.Text.Trim) = True Then

            'guardamos los valores
            STR_DBASE = TXT_BASE_DATOS.Text.Trim
            RUTA_REPORTS = TXT_INFORMES.Text.Trim

            'guardamos la ruta de la base de datos
            SaveSetting("ERP_STARTER", "GENERAL", "DBASE", STR_DBASE)
            SaveSetting("ERP_STARTER", "GENERAL", "REPORTS", RUTA_REPORTS)

            'configuramos el connections
            STR_CADENA_CONEXION = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & STR_DBASE & ";User ID=Admin;Password="

            Me.Dispose()

            'iniciamos el programa
            FRM_MAIN.INICIAR_PROGRAMA()

        End If

    End Sub

    ''' <summary>
    ''' Returns True only if the file opens through Jet and TBL_AUX_TIPO_IVA has at least one row
    ''' with DEFECTO = -1, which is how Access stores True. Any exception shows a message and
    ''' returns False, and the connection is closed either way.
    ''' </summary>
    Private Function BCOMPROBAR_SERVER(ByVal STR_BASE_DATOS As String) As Boolean

        Dim STR_CONEXION As String
        Dim C_CONEXION As OleDbConnection
        Dim STR_CONSULTA As String
        Dim R_DATOS As OleDbDataReader
        Dim CMD_EJEC_ As OleDbCommand

        STR_CONEXION = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & STR_BASE_DATOS & ";User ID=Admin;Password="

        'nos conectamos con la base de datos
        C_CONEXION = New OleDbConnection(STR_CONEXION)

        Try

            C_CONEXION.Open()

            'preparamos la consulta que nos dice si existe la BASE DE DATOS
            STR_CONSULTA = "SELECT ID FROM TBL_AUX_TIPO_IVA WHERE DEFECTO = -1"
            CMD_EJEC_ = New OleDbCommand(STR_CONSULTA, C_CONEXION)

            'ejecutamos la consulta con un tiempo de excepcion tremendo
            CMD_EJEC_.CommandTimeout = 500
            R_DATOS = CMD_EJEC_.ExecuteReader

            'leemos los valores de la consulta
            If R_DATOS.Read = True Then

                'todo ok; la base es nuestra
                BCOMPROBAR_SERVER = True

            Else

                'leemos los valores y los cerramos
                R_DATOS.Close()

                'destruimos el consulta
                CMD_EJEC_.Dispose()

            End If

        Catch ex As Exception

            MsgBox("NO SE HA PODIDO CONECTAR CON EL SERVIDOR ... ", MsgBoxStyle.Exclamation)
            BCOMPROBAR_SERVER = False

        Finally 'destruimos la conexion

            C_CONEXION.Close()
            C_CONEXION = Nothing

        End Try

    End Function


End Class
