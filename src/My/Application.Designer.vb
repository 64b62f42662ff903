Namespace My

    Partial Friend Class MyApplication

        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.SysMate.SysMate
        End Sub

    End Class

End Namespace
