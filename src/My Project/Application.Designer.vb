Namespace My

    Partial Friend Class MyApplication

        'The program starts on the default instance of Form1, the same one that Options reaches as Form1.
        <Global.System.Diagnostics.DebuggerStepThroughAttribute()> _
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.Keyboard_Lights.Form1
        End Sub
    End Class
End Namespace
