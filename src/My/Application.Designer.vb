Namespace My

    Partial Friend Class MyApplication

        ' The game window starts the program; closing it ends the program.
        <Global.System.Diagnostics.DebuggerStepThroughAttribute()> _
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.Matching_Game.Form1
        End Sub
    End Class
End Namespace
