Namespace My
    ' The start of the program: the Visual Basic application framework makes frmEasyLog the
    ' main form and closes the program when it closes.
    Partial Friend Class MyApplication
        <Global.System.Diagnostics.DebuggerStepThroughAttribute()> _
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.EasyLog.frmEasyLog
        End Sub
    End Class
End Namespace
