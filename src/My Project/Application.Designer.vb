Namespace My
    ' Form_Main is the main form of the application framework: the program starts with it and ends
    ' when it closes.
    Partial Friend Class MyApplication
        <Global.System.Diagnostics.DebuggerStepThroughAttribute()>
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.GardeVia.Form_Main
        End Sub
    End Class
End Namespace
