Partial Class FRM_ACERCADE

    ''' <summary>
    ''' Controls stay Nothing until InitializeComponent runs, so call it first.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

End Class
