Namespace My

    'The application framework starts the program with Mainform as its main form.
    Partial Friend Class MyApplication

        <Global.System.Diagnostics.DebuggerStepThroughAttribute()> _
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.BS_Multi_Clipboard.Mainform
        End Sub

    End Class

End Namespace
