Namespace My

    Partial Friend Class MyApplication

        <Global.System.Diagnostics.DebuggerStepThroughAttribute()> _
        Protected Overrides Sub OnCreateMainForm()
            ' The argument "jtllq" opens the screenshot browser; without it the site filter opens.
            If Me.CommandLineArgs.Contains("jtllq") Then
                Me.MainForm = Global.Fentavo.Frmjtllq
            Else
                Me.MainForm = Global.Fentavo.FrmWeb
            End If
        End Sub
    End Class
End Namespace
