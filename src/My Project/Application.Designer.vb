Namespace My

    'The compiler's My template supplies Sub Main, which runs this application. Its main form is
    'Form1's default instance, the one that the dialogs write DBServer and UserID to.
    Partial Friend Class MyApplication

        <Global.System.Diagnostics.DebuggerStepThroughAttribute()> _
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.CS_MC_Collation_Check___MC3100___WCF.Form1
        End Sub

    End Class

End Namespace
