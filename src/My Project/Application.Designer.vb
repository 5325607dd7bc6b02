Namespace My

    Partial Friend Class MyApplication

        'The program starts with Form1 and ends when it closes.
        <Global.System.Diagnostics.DebuggerStepThroughAttribute()> _
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.SketchScreen.Form1
        End Sub
    End Class
End Namespace
