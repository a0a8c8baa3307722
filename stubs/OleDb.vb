' STAND-IN FOR THE JET ENGINE (System.Data.OleDb with "Microsoft.Jet.OLEDB.4.0"), which this machine
' cannot have: Mono's OleDb is not implemented. Declared in the program's own source, these classes
' take the place of System.Data's. They hold only the members that the program calls and hand all the
' work to SQLite (Mono.Data.Sqlite) on the file named by "Data Source". The Jet forms that the program
' writes are turned into SQLite's, and values come back with Jet's types.
Imports System.Globalization
Imports System.IO
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Friend Class OleDbConnection
        Implements IDisposable

        Friend ReadOnly CONEXION As SqliteConnection

        Public Sub New(ByVal connectionString As String)
            Dim CADENA As New Common.DbConnectionStringBuilder()
            CADENA.ConnectionString = connectionString
            Dim STR_FICHERO As String = ""
            If CADENA.ContainsKey("Data Source") Then STR_FICHERO = CADENA("Data Source").ToString
            ' As with Jet, a file that does not exist is not created: opening it fails.
            CONEXION = New SqliteConnection("Data Source=" & STR_FICHERO & ";FailIfMissing=True")
        End Sub

        Public Sub Open()
            CONEXION.Open()
        End Sub

        Public Sub Close()
            CONEXION.Close()
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            CONEXION.Dispose()
        End Sub

    End Class

    Friend Class OleDbCommand
        Implements IDisposable

        Private ReadOnly STR_SQL As String
        Private ReadOnly CONEXION As OleDbConnection

        ''' <summary>
        ''' Values for the "?" marks of the statement, in their order, as Jet takes them.
        ''' </summary>
        Public ReadOnly Property Parameters As New OleDbParameterCollection

        Public Property CommandTimeout As Integer = 30

        Public Sub New(ByVal cmdText As String, ByVal connection As OleDbConnection)
            STR_SQL = cmdText
            CONEXION = connection
        End Sub

        Private Function COMANDO() As SqliteCommand
            Dim CMD As New SqliteCommand(JET_A_SQLITE(STR_SQL), CONEXION.CONEXION)
            CMD.CommandTimeout = CommandTimeout
            For Each VALOR As Object In Parameters.VALORES
                CMD.Parameters.Add(New SqliteParameter() With {.Value = VALOR})
            Next
            Return CMD
        End Function

        Public Function ExecuteReader() As OleDbDataReader
            Return New OleDbDataReader(COMANDO().ExecuteReader())
        End Function

        Public Function ExecuteNonQuery() As Integer
            Return COMANDO().ExecuteNonQuery()
        End Function

        Public Function ExecuteScalar() As Object
            Return VALOR_JET(COMANDO().ExecuteScalar())
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub

        ''' <summary>
        ''' Rewrites the Jet forms that the program uses into SQLite's: TOP n, &amp; between texts,
        ''' #date# and #time# literals, UCASE, True and False. Text between quotes is left alone.
        ''' </summary>
        Friend Shared Function JET_A_SQLITE(ByVal STR_JET As String) As String
            Dim TROZOS As String() = Regex.Split(STR_JET, "('(?:[^']|'')*')")
            For I As Integer = 0 To TROZOS.Length - 1 Step 2
                Dim STR_TROZO As String = TROZOS(I).Replace("&", "||")
                STR_TROZO = Regex.Replace(STR_TROZO, "\bUCASE\s*\(", "UPPER(", RegexOptions.IgnoreCase)
                STR_TROZO = Regex.Replace(STR_TROZO, "\bTRUE\b", "-1", RegexOptions.IgnoreCase)
                STR_TROZO = Regex.Replace(STR_TROZO, "\bFALSE\b", "0", RegexOptions.IgnoreCase)
                TROZOS(I) = Regex.Replace(STR_TROZO, "#([^#]*)#", AddressOf FECHA_JET)
            Next
            Dim STR_SQL As String = String.Join("", TROZOS)

            ' TOP n becomes LIMIT n at the end of its own SELECT: the closing bracket of a subquery or
            ' the end of the statement.
            Dim M As Match = Regex.Match(STR_SQL, "\bSELECT\s+(DISTINCT\s+)?TOP\s+(\d+)\s+", RegexOptions.IgnoreCase)
            While M.Success
                Dim INT_NIVEL As Integer = 0
                Dim BLN_TEXTO As Boolean = False
                Dim INT_FIN As Integer = M.Index + M.Length
                While INT_FIN < STR_SQL.Length
                    Dim C As Char = STR_SQL(INT_FIN)
                    If C = "'"c Then BLN_TEXTO = Not BLN_TEXTO
                    If Not BLN_TEXTO And C = "("c Then INT_NIVEL += 1
                    If Not BLN_TEXTO And C = ")"c Then
                        If INT_NIVEL = 0 Then Exit While
                        INT_NIVEL -= 1
                    End If
                    INT_FIN += 1
                End While
                STR_SQL = STR_SQL.Substring(0, INT_FIN) & " LIMIT " & M.Groups(2).Value & STR_SQL.Substring(INT_FIN)
                STR_SQL = STR_SQL.Substring(0, M.Index) & "SELECT " & M.Groups(1).Value & STR_SQL.Substring(M.Index + M.Length)
                M = Regex.Match(STR_SQL, "\bSELECT\s+(DISTINCT\s+)?TOP\s+(\d+)\s+", RegexOptions.IgnoreCase)
            End While
            Return STR_SQL
        End Function

        ''' <summary>
        ''' Jet writes dates as #month/day/year# and times as #hours:minutes:seconds#; they are kept
        ''' as text in the form SQLite reads back as DATETIME.
        ''' </summary>
        Private Shared Function FECHA_JET(ByVal M As Match) As String
            Dim FECHA As Date = Date.Parse(M.Groups(1).Value, CultureInfo.InvariantCulture)
            If M.Groups(1).Value.Contains("/") Then Return "'" & FECHA.ToString("yyyy-MM-dd HH:mm:ss", CultureInfo.InvariantCulture) & "'"
            Return "'" & FECHA.ToString("HH:mm:ss", CultureInfo.InvariantCulture) & "'"
        End Function

        ''' <summary>
        ''' Jet's whole numbers (Long Integer, AutoNumber) are 32 bits.
        ''' </summary>
        Friend Shared Function VALOR_JET(ByVal VALOR As Object) As Object
            If TypeOf VALOR Is Long AndAlso CLng(VALOR) >= Integer.MinValue AndAlso CLng(VALOR) <= Integer.MaxValue Then Return CInt(VALOR)
            If VALOR Is Nothing Then Return DBNull.Value
            Return VALOR
        End Function

    End Class

    Friend Class OleDbParameterCollection

        Friend ReadOnly VALORES As New List(Of Object)

        ''' <summary>
        ''' As with Jet, the name is not used: values fill the "?" marks in the order they are added.
        ''' </summary>
        Public Sub AddWithValue(ByVal parameterName As String, ByVal value As Object)
            VALORES.Add(value)
        End Sub

    End Class

    Friend Class OleDbDataReader
        Implements IDisposable

        Private ReadOnly LECTOR As SqliteDataReader

        Friend Sub New(ByVal READER As SqliteDataReader)
            LECTOR = READER
        End Sub

        Public Function Read() As Boolean
            Return LECTOR.Read()
        End Function

        Default Public ReadOnly Property Item(ByVal name As String) As Object
            Get
                Return GetValue(LECTOR.GetOrdinal(name))
            End Get
        End Property

        Public ReadOnly Property FieldCount As Integer
            Get
                Return LECTOR.FieldCount
            End Get
        End Property

        Public Function GetName(ByVal ordinal As Integer) As String
            Return LECTOR.GetName(ordinal)
        End Function

        Public Function GetValue(ByVal ordinal As Integer) As Object
            Return OleDbCommand.VALOR_JET(LECTOR.GetValue(ordinal))
        End Function

        Public Sub Close()
            LECTOR.Close()
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            LECTOR.Dispose()
        End Sub

    End Class

End Namespace
