''' <summary>
''' Main window that adds "(Administrator)" to its title at load for administrators, and hands
''' Backup clicks to WriteFileProperty.
''' </summary>
Public Class SysMate

    Private Sub SysMate_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Text = If(IsUserAdministrator(), "SysMate (Administrator)", "SysMate")
    End Sub

    Private Sub btnBackup_Click(sender As Object, e As EventArgs) Handles btnBackup.Click
        WriteFileProperty()
    End Sub

End Class
