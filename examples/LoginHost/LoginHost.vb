' Does the host program's part: shows the login form modally, then prints ReturnValidStr.
Imports Microsoft.Win32

Module LoginHost

    Sub Main()
        ' The host's setup leaves FirstTime "true"; the form reads the key and YourERPDrivers.exe,
        ' which sits beside this program, clears it.
        If Registry.CurrentUser.OpenSubKey("Software\pritador") Is Nothing Then
            Registry.CurrentUser.CreateSubKey("Software\pritador").SetValue("FirstTime", "true")
        End If
        Using Login As New eExportForms.FrmOnlineLogin
            Login.ShowDialog()
            Console.WriteLine(Login.ReturnValidStr)
        End Using
    End Sub

End Module
