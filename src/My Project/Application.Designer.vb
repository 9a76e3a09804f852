Namespace My

    ' Visual Basic application definition: the form that My.MyApplication opens at start.
    Partial Friend Class MyApplication

        <Global.System.Diagnostics.DebuggerStepThroughAttribute()> _
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.Listino_Cylalia.Form1
        End Sub
    End Class
End Namespace
