Namespace My

    Partial Friend Class MyApplication

        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.OBVORIA.frmMain
        End Sub
    End Class
End Namespace
