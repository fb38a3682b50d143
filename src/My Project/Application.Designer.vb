Namespace My

    'The WindowsForms application model: the main window is MainFrm.
    Partial Friend Class MyApplication

        <Global.System.Diagnostics.DebuggerStepThroughAttribute()> _
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.Duodecim_Scripta.MainFrm
        End Sub
    End Class
End Namespace
