Imports System.IO
Imports System.Reflection
Imports Mono.Data.Sqlite

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Test helpers: a database made from the shipped schema, and a driver that works the program's
''' screens while they are shown modally.
''' </summary>
Friend Module AYUDA

    ''' <summary>
    ''' A new database from src/ERPSTARTER.sql, which the program then uses; mail goes to a folder of
    ''' its own.
    ''' </summary>
    Public Function NUEVA_BASE() As String
        Dim STR_DIR As String = Path.Combine(Path.GetTempPath, "ERPSTARTER_TEST_" & Guid.NewGuid.ToString("N"))
        Directory.CreateDirectory(STR_DIR)
        Dim STR_FICHERO As String = Path.Combine(STR_DIR, "ERPSTARTER.mdb")
        Using CN As New SqliteConnection("Data Source=" & STR_FICHERO)
            CN.Open()
            Using CMD As New SqliteCommand(File.ReadAllText(Path.Combine(Path.GetDirectoryName(GetType(PANTALLAS).Assembly.Location), "ERPSTARTER.sql")), CN)
                CMD.ExecuteNonQuery()
            End Using
        End Using
        STR_CADENA_CONEXION = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & STR_FICHERO & ";User ID=Admin;Password="
        ERP_STARTER.My.MySettings.Default.SMTP_CARPETA = Path.Combine(STR_DIR, "CORREO")
        Return STR_FICHERO
    End Function

    ''' <summary>
    ''' The active company that most screens read.
    ''' </summary>
    Public Sub EMPRESA(Optional ByVal INT_ACTIVIDAD As Integer = 3, Optional ByVal INT_EMPLEADOS As Integer = 2)
        Assert.True(SQL_QUERY("INSERT INTO TBL_DATOS_CONTROL (NOMBRE, NIF, EMPLEADOS, ACTIVIDAD, ID_POBLACION, MOVIL, EMAIL, ACTIVO) VALUES ('EMPRESA', '12345678Z', " & INT_EMPLEADOS & ", " & INT_ACTIVIDAD & ", 1, '600000000', 'empresa@empresa.example', -1)"))
    End Sub

    ''' <summary>
    ''' Starts the program on the test database, as a second start does: straight to the main window.
    ''' </summary>
    Public Sub ARRANCAR(ByVal P As PANTALLAS, ByVal STR_BASE As String)
        SaveSetting("ERP_STARTER", "GENERAL", "DBASE", STR_BASE)
        My.Forms.FRM_MAIN.Show()
        P.ESPERAR()
    End Sub

    ''' <summary>
    ''' Closes every screen that a test left open.
    ''' </summary>
    Public Sub CERRAR_PANTALLAS()
        For Each F As Form In Application.OpenForms.Cast(Of Form).ToList
            F.Dispose()
        Next
    End Sub

    ''' <summary>
    ''' Double-clicks a row of a screen's grid.
    ''' </summary>
    Public Sub DOBLE_CLIC(ByVal FORMULARIO As Form, ByVal GRID As DataGridView, ByVal INT_FILA As Integer)
        GRID.CurrentCell = GRID.Rows(INT_FILA).Cells.Cast(Of DataGridViewCell).First(Function(C) C.Visible)
        EVENTO(FORMULARIO, GRID.Name & "_DoubleClick")
    End Sub

    ''' <summary>
    ''' Runs a private event handler of a screen, as its control raises it.
    ''' </summary>
    Public Sub EVENTO(ByVal FORMULARIO As Form, ByVal STR_METODO As String, Optional ByVal ARGS As EventArgs = Nothing)
        FORMULARIO.GetType.GetMethod(STR_METODO, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).Invoke(FORMULARIO, New Object() {FORMULARIO, If(ARGS, EventArgs.Empty)})
    End Sub

End Module

''' <summary>
''' While it lives, each screen step queued with EN runs once a screen of its type is shown, in order,
''' and every MsgBox is answered with RESPUESTA and its text kept in MENSAJES. A step that fails, or
''' a screen left open 20 seconds with nothing to do, closes the screens so that no test hangs; Dispose reports it.
''' </summary>
Friend Class PANTALLAS
    Implements IDisposable

    Public ReadOnly MENSAJES As New List(Of String)
    Public RESPUESTA As DialogResult = DialogResult.Yes
    Private ReadOnly PASOS As New Queue(Of KeyValuePair(Of Type, Action(Of Form)))
    Private RELOJ As Timer
    Private FALLO As Exception
    Private ULTIMO As Date = Now

    Public Sub New()
        NUEVO_RELOJ()
    End Sub

    ''' <summary>
    ''' A timer does not tick while its own Tick runs, so a step that opens a dialog hands on to a new one.
    ''' </summary>
    Private Sub NUEVO_RELOJ()
        RELOJ = New Timer With {.Interval = 50}
        AddHandler RELOJ.Tick, AddressOf RELOJ_Tick
        RELOJ.Start()
    End Sub

    Public Sub EN(Of T As Form)(ByVal ACCION As Action(Of T))
        PASOS.Enqueue(New KeyValuePair(Of Type, Action(Of Form))(GetType(T), Sub(F) ACCION(CType(F, T))))
    End Sub

    Public ReadOnly Property PENDIENTES As Integer
        Get
            Return PASOS.Count
        End Get
    End Property

    Private Sub RELOJ_Tick(ByVal sender As Object, ByVal e As EventArgs)
        Dim ABIERTAS As List(Of Form) = Application.OpenForms.Cast(Of Form).Where(Function(F) F.Visible AndAlso Not F.IsDisposed).ToList
        Try
            For Each F As Form In ABIERTAS
                If F.GetType.Name = "MessageBoxForm" Then
                    ULTIMO = Now
                    MENSAJES.Add(CStr(F.GetType.GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(F)).Trim)
                    F.DialogResult = RESPUESTA
                    Return
                End If
            Next
            If PASOS.Count > 0 Then
                Dim PANTALLA As Form = ABIERTAS.LastOrDefault(Function(F) F.GetType Is PASOS.Peek.Key)
                If PANTALLA IsNot Nothing Then
                    ULTIMO = Now
                    CType(sender, Timer).Stop()
                    NUEVO_RELOJ()
                    PASOS.Dequeue().Value.Invoke(PANTALLA)
                    Return
                End If
            End If
            If ABIERTAS.Any(Function(F) F.Modal) AndAlso (Now - ULTIMO).TotalSeconds > 20 Then Throw New TimeoutException("NADA OCURRE; PASOS PENDIENTES: " & PASOS.Count)
        Catch ex As Exception
            If FALLO Is Nothing Then FALLO = If(ex.InnerException, ex)
            PASOS.Clear()
            For Each F As Form In ABIERTAS
                If F.Modal Then F.Dispose()
            Next
        End Try
    End Sub

    ''' <summary>
    ''' Pumps messages until every step has run and a moment more (for screens that open on their own).
    ''' </summary>
    Public Sub ESPERAR()
        Dim FIN As Date = Now.AddMilliseconds(300)
        While (PASOS.Count > 0 OrElse Now < FIN) AndAlso FALLO Is Nothing
            If PASOS.Count > 0 Then FIN = Now.AddMilliseconds(300)
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        End While
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        RELOJ.Stop()
        RELOJ.Dispose()
        If FALLO IsNot Nothing Then Throw New Exception("FALLO EN PANTALLA: " & FALLO.Message, FALLO)
        Assert.Equal(0, PASOS.Count)
    End Sub

End Class
