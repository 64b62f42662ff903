Public Class SysMate

    Private Sub SysMate_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If IsUserAdministrator() Then
            Me.Text = "SysMate (Administrator)"
        Else
            Me.Text = "SysMate"
        End If
    End Sub

    Private Sub btnBackup_Click(sender As Object, e As EventArgs) Handles btnBackup.Click
        WriteFileProperty()
    End Sub

End Class
