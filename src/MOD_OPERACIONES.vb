Imports System.Globalization
Imports System.IO
Imports System.Net.Mail
Imports System.Security.Cryptography
Imports System.Text
Imports System.Text.RegularExpressions

Module MOD_OPERACIONES

    ''' <summary>
    ''' A number as typed on screen ("12,10 €", "21", "1.234,5"), read in the current culture; 0 when
    ''' it is not a number.
    ''' </summary>
    Private Function LEER_NUMERO(ByVal VALOR As Object) As Double
        Dim DBL_VALOR As Double
        Double.TryParse(Convert.ToString(VALOR).Replace("€", "").Trim, NumberStyles.Number, CultureInfo.CurrentCulture, DBL_VALOR)
        Return DBL_VALOR
    End Function

    ''' <summary>
    ''' Turns a value as typed on screen into a Jet SQL literal. INT_TIPO: 1 date, 2 decimal number,
    ''' 5 time, 6 text, 7 whole number. An empty date or time gives NULL, an empty number 0.
    ''' </summary>
    Public Function SQL_FORMATO(ByVal VALOR As Object, ByVal INT_TIPO As Integer) As String
        Dim STR_VALOR As String = Convert.ToString(VALOR).Trim
        Select Case INT_TIPO
            Case 1
                If Not IsDate(STR_VALOR) Then Return "NULL"
                Return "#" & CDate(STR_VALOR).ToString("MM/dd/yyyy", CultureInfo.InvariantCulture) & "#"
            Case 5
                If Not IsDate(STR_VALOR) Then Return "NULL"
                Return "#" & CDate(STR_VALOR).ToString("HH:mm:ss", CultureInfo.InvariantCulture) & "#"
            Case 2
                Return LEER_NUMERO(VALOR).ToString(CultureInfo.InvariantCulture)
            Case 7
                Return CLng(LEER_NUMERO(VALOR)).ToString(CultureInfo.InvariantCulture)
            Case Else
                Return "'" & Convert.ToString(VALOR).Replace("'", "''") & "'"
        End Select
    End Function

    ''' <summary>
    ''' Formats a value for display. INT_TIPO: 1 short date, 2 number with INT_DECIMALES decimals,
    ''' 3 euros ("12,10 €"), 6 text, 7 whole number. A date that is not one gives "", a number that
    ''' is not one gives 0.
    ''' </summary>
    Public Function STR_FORMATO(ByVal VALOR As Object, ByVal INT_TIPO As Integer, ByVal INT_DECIMALES As Integer) As String
        Dim DBL_VALOR As Double = LEER_NUMERO(VALOR)
        Select Case INT_TIPO
            Case 1
                If Not IsDate(VALOR) Then Return ""
                Return CDate(VALOR).ToShortDateString
            Case 2
                Return DBL_VALOR.ToString("F" & INT_DECIMALES)
            Case 3
                Return DBL_VALOR.ToString("F" & INT_DECIMALES) & " €"
            Case 7
                Return CLng(DBL_VALOR).ToString
            Case Else
                Return Convert.ToString(VALOR)
        End Select
    End Function

    ''' <summary>
    ''' The selected value of a combo as a SQL literal, or 0 when nothing is selected.
    ''' </summary>
    Public Function COMBO_FORMATO(ByVal CMB As ComboBox) As String
        If CMB.SelectedValue Is Nothing OrElse IsDBNull(CMB.SelectedValue) Then Return "0"
        Return Convert.ToString(CMB.SelectedValue, CultureInfo.InvariantCulture)
    End Function

    ''' <summary>
    ''' A Yes/No value as Jet SQL writes it.
    ''' </summary>
    Public Function BOOL_FORMATO(ByVal BLN_VALOR As Boolean) As String
        Return If(BLN_VALOR, "True", "False")
    End Function

    ''' <summary>
    ''' A stored value read as a number, 0 when empty.
    ''' </summary>
    Public Function DBL_FILTRO(ByVal VALOR As Object) As Double
        Return LEER_NUMERO(VALOR)
    End Function

    ''' <summary>
    ''' A stored value read as text, "" when empty.
    ''' </summary>
    Public Function STR_FILTRO(ByVal VALOR As Object) As String
        Return Convert.ToString(VALOR).Trim
    End Function

    Public Function COMPROBAR_MAIL(ByVal STR_EMAIL As String) As Boolean
        Return Regex.IsMatch(STR_EMAIL, "^[A-Za-z0-9._-]+@[A-Za-z0-9-]+(\.[A-Za-z0-9-]+)*\.[A-Za-z]{2,}$")
    End Function

    ''' <summary>
    ''' An 8-digit DNI gets its control letter (the number modulo 23); any other text is only put in
    ''' upper case.
    ''' </summary>
    Public Function TRATAR_DNI(ByVal STR_DNI As String) As String
        STR_DNI = STR_DNI.Trim.ToUpper
        If Regex.IsMatch(STR_DNI, "^\d{8}$") Then STR_DNI &= "TRWAGMYFPDXBNJZSQVHLCKE".Chars(CInt(CLng(STR_DNI) Mod 23))
        Return STR_DNI
    End Function

    ''' <summary>
    ''' The user's ID that support asks for: taken from this machine's name and the user, so it stays
    ''' the same on each start.
    ''' </summary>
    Public Function OBTENER_SERIAL() As String
        Dim BYT_HASH As Byte() = MD5.Create().ComputeHash(Encoding.UTF8.GetBytes(Environment.MachineName & "|" & Environment.UserName))
        Dim STR_HEX As String = BitConverter.ToString(BYT_HASH, 0, 8).Replace("-", "")
        Return STR_HEX.Substring(0, 4) & "-" & STR_HEX.Substring(4, 4) & "-" & STR_HEX.Substring(8, 4) & "-" & STR_HEX.Substring(12, 4)
    End Function

    ''' <summary>
    ''' Sends a mail from the company's address through the mail server of the program's settings;
    ''' when SMTP_CARPETA names a folder, the mail is left there as a file instead. Returns False when
    ''' it cannot be sent.
    ''' </summary>
    Public Function ENVIAR_EMAIL(ByVal STR_PARA As String, ByVal STR_ASUNTO As String, ByVal STR_CUERPO As String, ByVal STR_ADJUNTO As String, ByVal BLN_HTML As Boolean) As Boolean
        Try
            Dim STR_DE As String = STR_SCALAR("SELECT EMAIL FROM TBL_DATOS_CONTROL WHERE ACTIVO = -1", "")
            If STR_DE = "" Then STR_DE = My.Settings.MAIL_REMITENTE
            Using MENSAJE As New MailMessage(STR_DE, STR_PARA, STR_ASUNTO, STR_CUERPO)
                MENSAJE.IsBodyHtml = BLN_HTML
                If STR_ADJUNTO <> "" Then MENSAJE.Attachments.Add(New Attachment(STR_ADJUNTO))
                Dim SMTP As New SmtpClient(My.Settings.SMTP_SERVIDOR, My.Settings.SMTP_PUERTO)
                If My.Settings.SMTP_CARPETA <> "" Then
                    SMTP.DeliveryMethod = SmtpDeliveryMethod.SpecifiedPickupDirectory
                    SMTP.PickupDirectoryLocation = Path.Combine(Application.StartupPath, My.Settings.SMTP_CARPETA)
                    Directory.CreateDirectory(SMTP.PickupDirectoryLocation)
                End If
                SMTP.Send(MENSAJE)
            End Using
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

End Module
