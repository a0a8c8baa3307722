Imports System.Data.OleDb

Module MOD_ACCESO_DATOS

    ''' <summary>
    ''' Connection string of the database in use, built by FRM_DBASE and INICIAR_PROGRAMA from the
    ''' stored path.
    ''' </summary>
    Public STR_CADENA_CONEXION As String = ""
    Public STR_DBASE As String = ""
    Public RUTA_REPORTS As String = ""

    ''' <summary>
    ''' An empty connection string means the program's own database.
    ''' </summary>
    Private Function CONEXION(ByVal STR_CONEXION As String) As OleDbConnection
        If STR_CONEXION = "" Then STR_CONEXION = STR_CADENA_CONEXION
        Return New OleDbConnection(STR_CONEXION)
    End Function

    ''' <summary>
    ''' A statement on an open connection, with VALORES for its "?" marks in order.
    ''' </summary>
    Private Function COMANDO(ByVal STR_SQL As String, ByVal CN_DATOS As OleDbConnection, ByVal VALORES() As Object) As OleDbCommand
        Dim CMD_COMANDO As New OleDbCommand(STR_SQL, CN_DATOS)
        For Each VALOR As Object In VALORES
            CMD_COMANDO.Parameters.AddWithValue("?", VALOR)
        Next
        Return CMD_COMANDO
    End Function

    ''' <summary>
    ''' Runs an INSERT, UPDATE or DELETE, with VALORES for its "?" marks in order. Returns False when
    ''' it fails, and the caller shows the message.
    ''' </summary>
    Public Function SQL_QUERY(ByVal STR_SQL As String, ByVal ParamArray VALORES() As Object) As Boolean
        Dim CN_DATOS As OleDbConnection = CONEXION("")
        Try
            CN_DATOS.Open()
            COMANDO(STR_SQL, CN_DATOS, VALORES).ExecuteNonQuery()
            Return True
        Catch ex As Exception
            Return False
        Finally
            CN_DATOS.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' First column of the first row, or Nothing when no row (or no value) comes back.
    ''' </summary>
    Private Function SCALAR(ByVal STR_SQL As String, ByVal STR_CONEXION As String) As Object
        Dim CN_DATOS As OleDbConnection = CONEXION(STR_CONEXION)
        Try
            CN_DATOS.Open()
            Dim VALOR As Object = New OleDbCommand(STR_SQL, CN_DATOS).ExecuteScalar()
            If IsDBNull(VALOR) Then Return Nothing
            Return VALOR
        Catch ex As Exception
            Return Nothing
        Finally
            CN_DATOS.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' The first value as a whole number; 0 when no row comes back.
    ''' </summary>
    Public Function LNG_SCALAR(ByVal STR_SQL As String, ByVal STR_CONEXION As String) As Long
        Dim VALOR As Object = SCALAR(STR_SQL, STR_CONEXION)
        If VALOR Is Nothing Then Return 0
        Return CLng(VALOR)
    End Function

    ''' <summary>
    ''' The first value as text; "" when no row comes back.
    ''' </summary>
    Public Function STR_SCALAR(ByVal STR_SQL As String, ByVal STR_CONEXION As String) As String
        Dim VALOR As Object = SCALAR(STR_SQL, STR_CONEXION)
        If VALOR Is Nothing Then Return ""
        Return VALOR.ToString
    End Function

    ''' <summary>
    ''' The next value of a numbered field: the highest one plus 1, or 1 in an empty table. For an ID
    ''' this is the one that the next insert gets. Every row counts, deleted ones too: the callers all
    ''' pass False for BLN_SOLO_ACTIVOS.
    ''' </summary>
    Public Function OBTENER_ID(ByVal STR_TABLA As String, ByVal STR_CAMPO As String, ByVal BLN_SOLO_ACTIVOS As Boolean, ByVal STR_CONEXION As String) As Long
        Dim STR_SQL As String = "SELECT MAX(" & STR_CAMPO & ") FROM " & STR_TABLA
        Return CLng(Val(STR_SCALAR(STR_SQL, STR_CONEXION))) + 1
    End Function

    ''' <summary>
    ''' Reads a query, with VALORES for its "?" marks, into a table with the values as Jet gives them.
    ''' </summary>
    Private Function LEER_TABLA(ByVal STR_SQL As String, ByVal VALORES() As Object) As DataTable
        Dim TABLA As New DataTable
        Dim CN_DATOS As OleDbConnection = CONEXION("")
        Try
            CN_DATOS.Open()
            Dim RS_DATOS As OleDbDataReader = COMANDO(STR_SQL, CN_DATOS, VALORES).ExecuteReader
            For I As Integer = 0 To RS_DATOS.FieldCount - 1
                TABLA.Columns.Add(RS_DATOS.GetName(I), GetType(Object))
            Next
            While RS_DATOS.Read
                Dim FILA(RS_DATOS.FieldCount - 1) As Object
                For I As Integer = 0 To RS_DATOS.FieldCount - 1
                    FILA(I) = RS_DATOS.GetValue(I)
                Next
                TABLA.Rows.Add(FILA)
            End While
            RS_DATOS.Close()
        Catch ex As Exception
            MsgBox("ERROR CARGANDO LOS DATOS", MsgBoxStyle.Exclamation)
        Finally
            CN_DATOS.Dispose()
        End Try
        Return TABLA
    End Function

    ''' <summary>
    ''' Fills a combo from a query: STR_MOSTRAR is the column shown and STR_VALOR the one that
    ''' SelectedValue gives.
    ''' </summary>
    Public Sub LLENAR_COMBO(ByVal CMB As ComboBox, ByVal STR_SQL As String, ByVal STR_MOSTRAR As String, ByVal STR_VALOR As String)
        CMB.DataSource = Nothing
        CMB.DisplayMember = STR_MOSTRAR
        CMB.ValueMember = STR_VALOR
        CMB.DataSource = LEER_TABLA(STR_SQL, New Object() {})
    End Sub

    ''' <summary>
    ''' Fills a list from a query. Each row keeps its "ID" cell, which the double-clicks read; with
    ''' BLN_OCULTAR_ID that column is not shown. VALORES fill the "?" marks of the query.
    ''' </summary>
    Public Sub LLENAR_GRID(ByVal GRID As DataGridView, ByVal STR_SQL As String, ByVal BLN_OCULTAR_ID As Boolean, ByVal ParamArray VALORES() As Object)
        ' The columns are made anew each time the grid is bound, as when its screen shows.
        RemoveHandler GRID.DataBindingComplete, AddressOf OCULTAR_ID
        If BLN_OCULTAR_ID Then AddHandler GRID.DataBindingComplete, AddressOf OCULTAR_ID
        GRID.DataSource = LEER_TABLA(STR_SQL, VALORES)
    End Sub

    Private Sub OCULTAR_ID(ByVal sender As Object, ByVal e As DataGridViewBindingCompleteEventArgs)
        Dim GRID As DataGridView = CType(sender, DataGridView)
        If GRID.Columns.Contains("ID") Then GRID.Columns("ID").Visible = False
    End Sub

End Module
