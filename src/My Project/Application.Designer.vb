Namespace My

    Partial Friend Class MyApplication

        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.mytora.frmMainT
        End Sub
    End Class
End Namespace
