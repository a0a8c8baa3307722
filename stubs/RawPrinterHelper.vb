' STAND-IN FOR THE RECEIPT PRINTER AND ITS CASH DRAWER, a device that this machine does not have. The
' real helper sends raw bytes to the printer named; this one appends them to a file named after the
' printer, in the folder that the CAJON_CARPETA setting names (beside the program when not a full
' path), so that each opening can be seen there.
Imports System.IO

Public Class RawPrinterHelper

    ''' <summary>
    ''' Sends the ESC/POS command that opens the drawer wired to the printer: ESC p 0 25 250.
    ''' </summary>
    Public Shared Sub OpenCashDrawer(ByVal szPrinterName As String)
        Dim STR_CARPETA As String = Path.Combine(Application.StartupPath, My.Settings.CAJON_CARPETA)
        Directory.CreateDirectory(STR_CARPETA)
        Using FICHERO As New FileStream(Path.Combine(STR_CARPETA, szPrinterName), FileMode.Append)
            FICHERO.Write(New Byte() {27, 112, 0, 25, 250}, 0, 5)
        End Using
    End Sub

End Class
