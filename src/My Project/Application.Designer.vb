Namespace My

    ''' <summary>
    ''' The start: the compiler's My.Application supplies Main and runs the main form named here.
    ''' </summary>
    Partial Friend Class MyApplication

        <Global.System.Diagnostics.DebuggerStepThroughAttribute()> _
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.ClickoMatic.frmMain
        End Sub
    End Class
End Namespace
