Namespace My

    'The program starts in Visual Basic's application framework: FrmMain is the main form, and
    'closing it ends the program.
    Partial Friend Class MyApplication

        <Global.System.Diagnostics.DebuggerStepThroughAttribute()> _
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.lannozo.FrmMain
        End Sub
    End Class
End Namespace
