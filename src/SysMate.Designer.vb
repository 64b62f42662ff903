<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SysMate
    Inherits System.Windows.Forms.Form

    Private Sub InitializeComponent()
        Me.txtoriginal = New System.Windows.Forms.TextBox()
        Me.btnBackup = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'txtoriginal
        '
        Me.txtoriginal.Location = New System.Drawing.Point(12, 12)
        Me.txtoriginal.Name = "txtoriginal"
        Me.txtoriginal.Size = New System.Drawing.Size(260, 20)
        '
        'btnBackup
        '
        Me.btnBackup.Image = Global.SysMate.My.Resources.Resources.File_System_icon
        Me.btnBackup.Location = New System.Drawing.Point(12, 38)
        Me.btnBackup.Name = "btnBackup"
        Me.btnBackup.Size = New System.Drawing.Size(90, 23)
        Me.btnBackup.Text = "Backup"
        Me.btnBackup.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'SysMate
        '
        Me.ClientSize = New System.Drawing.Size(284, 73)
        Me.Controls.Add(Me.txtoriginal)
        Me.Controls.Add(Me.btnBackup)
        Me.Name = "SysMate"
        Me.Text = "SysMate"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    Friend WithEvents txtoriginal As System.Windows.Forms.TextBox
    Friend WithEvents btnBackup As System.Windows.Forms.Button
End Class
