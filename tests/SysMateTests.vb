Imports System.IO
Imports Xunit

' One class: the tests share the folder /SysMate_Backup and must not run side by side.
Public Class SysMateTests

    ' The main window as the start makes it: My.Forms' default instance, shown (a hidden button takes no click).
    Private Function MainWindow() As Global.SysMate.SysMate
        Global.SysMate.My.Forms.SysMate.Show()
        Return Global.SysMate.My.Forms.SysMate
    End Function

    <Fact>
    Sub TitleTellsWhetherRunAsAdministrator()
        Dim form = MainWindow()
        Assert.Equal(If(Environment.UserName = "root", "SysMate (Administrator)", "SysMate"), form.Text)
    End Sub

    <Fact>
    Sub ButtonWritesBackupOfTypedPath()
        If Directory.Exists("/SysMate_Backup") Then Directory.Delete("/SysMate_Backup", True)
        Dim form = MainWindow()
        form.txtoriginal.Text = "/data/notes.txt"
        form.btnBackup.PerformClick()
        Assert.Equal("/data/notes.txt", File.ReadAllText("/SysMate_Backup/notes.txt.cxf"))
    End Sub

    <Fact>
    Sub TooLongNameWritesNothingAndReportsFailure()
        Dim form = MainWindow()
        form.txtoriginal.Text = "/data/" & New String("a"c, 300)
        form.btnBackup.PerformClick()
        Assert.Empty(Directory.GetFiles("/SysMate_Backup", "aaaa*"))
        Dim result As Boolean = True
        Global.SysMate.Access_Module.WriteFileProperty(result)
        Assert.False(result)
    End Sub

    <Fact>
    Sub AllFourIconsLoad()
        Assert.IsType(Of Drawing.Bitmap)(Global.SysMate.My.Resources.File_System_icon)
        Assert.IsType(Of Drawing.Bitmap)(Global.SysMate.My.Resources.info)
        Assert.IsType(Of Drawing.Bitmap)(Global.SysMate.My.Resources.Power___Log_Off)
        Assert.IsType(Of Drawing.Bitmap)(Global.SysMate.My.Resources.Refresh_icon1)
    End Sub

End Class
