Namespace My

    Partial Friend Class MyApplication

        <Global.System.Diagnostics.DebuggerStepThroughAttribute()> _
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.Software_to_solve_Number_Place_step_by_step_Type.Form1
        End Sub
    End Class
End Namespace
