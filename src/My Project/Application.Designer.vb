Namespace My

    'The application framework starts the program with FrmCalc as its main form.
    Partial Friend Class MyApplication

        <Global.System.Diagnostics.DebuggerStepThroughAttribute()> _
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.CompoundCalculator.FrmCalc
        End Sub
    End Class
End Namespace
