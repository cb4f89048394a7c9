Namespace My

    'The application framework's start: My.Application opens Main as the main form.
    Partial Friend Class MyApplication

        <Global.System.Diagnostics.DebuggerStepThroughAttribute()> _
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.WaypointWeighStation.Main
        End Sub
    End Class
End Namespace
