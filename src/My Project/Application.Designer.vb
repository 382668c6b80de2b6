Namespace My

    Partial Friend Class MyApplication

        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.BrasaTix.frmMain
        End Sub

    End Class

End Namespace
