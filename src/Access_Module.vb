' Reports whether the current Windows account is an administrator, and backs up the text of
' SysMate.txtoriginal to a file, signalling success through a by-reference flag.
Imports System.Security.Principal
Imports System.IO
Module Access_Module

    Function IsUserAdministrator()

        'bool value to hold our return value
        Dim IsAdmin As Boolean
        Dim identity As WindowsIdentity = WindowsIdentity.GetCurrent()
        Dim principal As WindowsPrincipal = New WindowsPrincipal(identity)

        IsAdmin = principal.IsInRole(WindowsBuiltInRole.Administrator)

        'return the value
        If IsAdmin = True Then
            Return True
        Else
            Return False
        End If
        
    End Function

    Sub WriteFileProperty(Optional ByRef result As Boolean = True)

        Try

            ' The leading backslash puts the folder at the current drive's root; an existing
            ' folder is not an error.
            Directory.CreateDirectory("\SysMate_Backup")
            Dim xfile As System.IO.StreamWriter
            ' Text "C:\a\b.txt" gives "\SysMate_Backup\b.txt.cxf", whose content is that same
            ' text.
            xfile = New System.IO.StreamWriter("\SysMate_Backup\" & System.IO.Path.GetFileName(SysMate.txtoriginal.Text) & ".cxf")
            xfile.Write(SysMate.txtoriginal.Text)
            xfile.Close()
            result = True
            Return
        Catch ex As Exception
            
            ' Any exception is swallowed; callers see only False.
            result = False
            Return
        End Try
    End Sub

End Module
