' STAND-IN FOR SOPORTE.EXE, the remote-support program that CMD_CONTROL_REMOTO starts when it sits
' beside ERP STARTER. A host program that can't be had here: this one only shows that it was started,
' with a line in SOPORTE.LOG beside it and a message on screen.
Imports System.IO
Imports System.Windows.Forms

Module SOPORTE

    Sub Main()
        File.AppendAllText(Path.Combine(Application.StartupPath, "SOPORTE.LOG"), "SOPORTE REMOTO INICIADO " & Now.ToString("yyyy-MM-dd HH:mm:ss") & Environment.NewLine)
        MessageBox.Show("SOPORTE REMOTO INICIADO", "SOPORTE")
    End Sub

End Module
