Namespace My
    ' Start-up of the application model: the compiler's Sub Main runs My.Application, which opens
    ' this main form.
    Partial Friend Class MyApplication
        <Global.System.Diagnostics.DebuggerStepThroughAttribute()> _
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.Depth_Map_Extraction.depthMapExtract
        End Sub
    End Class
End Namespace
