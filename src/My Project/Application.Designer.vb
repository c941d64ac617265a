Namespace My
    Partial Friend Class MyApplication
        'Names frmMain as the form the program starts with.
        <Global.System.Diagnostics.DebuggerStepThroughAttribute()> _
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.ToDoList.frmMain
        End Sub
    End Class
End Namespace
