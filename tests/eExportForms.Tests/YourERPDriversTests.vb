Imports Xunit

''' <summary>
''' YourERPDrivers.exe run as a user runs it. Without a display the setup path, which needs
''' Windows, stops at its first message box; the banner path needs none.
''' </summary>
Public Class YourERPDriversTests

    Private Shared Function RunDrivers(ByVal Arguments As String) As String
        Dim Info As New ProcessStartInfo("mono", "YourERPDrivers.exe " & Arguments) With {.UseShellExecute = False, .RedirectStandardOutput = True, .RedirectStandardError = True}
        Info.EnvironmentVariables.Remove("DISPLAY")
        Using Drivers = Process.Start(Info)
            Dim Output = Drivers.StandardOutput.ReadToEnd()
            Drivers.WaitForExit()
            Return Output
        End Using
    End Function

    <Fact>
    Public Sub WithoutArgumentsItPrintsTheBanner()
        Dim Rule = New String("-"c, 86)
        Assert.Equal({Rule, "------------------------Northwind Systems Corporation---------------------------------", Rule, ""}, RunDrivers("").Split({vbLf}, StringSplitOptions.None))
    End Sub

    <Fact>
    Public Sub OnlyConfigureOledbInAnyCaseTakesTheSetupPath()
        Assert.Contains("Northwind Systems Corporation", RunDrivers("other"))
        If IO.Directory.Exists("oledb") Then IO.Directory.Delete("oledb", True)
        Assert.DoesNotContain("Northwind Systems Corporation", RunDrivers("configure_oledb"))
        ' The copy target is made before its short path is looked up, so the path is not empty.
        Assert.True(IO.Directory.Exists("oledb"))
    End Sub

End Class
