Namespace My

    'The application framework opens MAIN_FRM as the main window.
    Partial Friend Class MyApplication

        <Global.System.Diagnostics.DebuggerStepThroughAttribute()> _
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.Text_File_Joiner.MAIN_FRM
        End Sub
    End Class
End Namespace
