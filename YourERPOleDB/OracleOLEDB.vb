' Installs and registers the Oracle OLE DB driver when run with a single configure argument, and
' otherwise only prints a banner. Main calls InstallConfigureOLEdb, which turns paths into short
' form through ReturnShortPath and the kernel32 call. It then runs the XCopy install batch into an
' oledb folder under the current directory, runs that folder's configure batch, and appends the
' folder and its bin folder to the machine PATH. Only after all of that succeeds does
' SetFirstTimeFalse write FirstTime=false for the current user.
Option Strict On
Imports System.Runtime.InteropServices
Imports System.Text
Imports System.IO

Module OracleOLEDB
    ''' <summary>
    ''' ANSI form of the Win32 call; it fills lpszShortPath with the short form of an existing path
    ''' and returns 0 on failure.
    ''' </summary>
    <DllImport("kernel32", CharSet:=CharSet.Ansi, ExactSpelling:=True, SetLastError:=True)> _
   Public Function GetShortPathNameA(ByVal lpszLongPath As String, _
         ByVal lpszShortPath As StringBuilder, _
         ByVal cchBuffer As Integer) As Integer
    End Function

    Sub Main()
        Try
            ' ToUpper makes the match case-insensitive, so configure_oledb also works; any other
            ' argument, or any other argument count, just prints the banner.
            If My.Application.CommandLineArgs.Count = 1 Then
                If My.Application.CommandLineArgs.Item(0).ToUpper = "CONFIGURE_OLEDB" Then
                    If InstallConfigureOLEdb() Then
                        ' FirstTime is cleared only after both scripts succeeded and PATH was updated.
                        SetFirstTimeFalse()
                    Else
                        MsgBox("Unable to register oracle oledb driver.", MsgBoxStyle.Critical Or MsgBoxStyle.Information, "eExport")
                    End If
                Else
                    Console.WriteLine("--------------------------------------------------------------------------------------")
                    Console.WriteLine("------------------------Northwind Systems Corporation---------------------------------")
                    Console.WriteLine("--------------------------------------------------------------------------------------")
                End If
            Else
                Console.WriteLine("--------------------------------------------------------------------------------------")
                Console.WriteLine("------------------------Northwind Systems Corporation---------------------------------")
                Console.WriteLine("--------------------------------------------------------------------------------------")
            End If
        Catch exp As Exception
            MsgBox(exp.Message, MsgBoxStyle.Information, "eExport")
        End Try
    End Sub

    ''' <summary>
    ''' Shows the message and returns False when the key cannot be opened or written; Main does not
    ''' use the result.
    ''' </summary>
    Private Function SetFirstTimeFalse() As Boolean
        Try
            ' If Software\pritador is missing, OpenSubKey returns Nothing and the error is shown.
            My.Computer.Registry.CurrentUser.OpenSubKey("Software", True).OpenSubKey("pritador", True).SetValue("FirstTime", "false")
            Return True
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information, "eExport - Setting registry values")
            Return False
        End Try
    End Function

    Private Function InstallConfigureOLEdb() As Boolean
        Dim Installer As String = ""
        Dim OledbShortPath As String = ""
        Dim ConfigBatch As String = ""
        Dim FilePath As String = ""
        Dim DirShortPath As String = ""
        Dim InstallerPhysicalPath As String = ""
        Try
            'Get the installer directory
            Installer = My.Computer.FileSystem.CurrentDirectory
            'Get the XCopy dir
            FilePath = Path.Combine(Installer, "XCopy")
            ' Short paths contain no spaces, so they can go into the unquoted Arguments strings
            ' below without being split apart.
            DirShortPath = ReturnShortPath(FilePath)
            'GEt the Xcopy installation batch file path
            FilePath = Path.Combine(Installer, "XCopy\install.bat")
            InstallerPhysicalPath = ReturnShortPath(FilePath)
            'Here throught the Installer copy all the files
            FilePath = Path.Combine(Installer, "oledb")
            ' The copy target must exist before its short path can be looked up.
            Directory.CreateDirectory(FilePath)
            OledbShortPath = ReturnShortPath(FilePath)

            Dim XcopyInfo As New ProcessStartInfo
            XcopyInfo.WorkingDirectory = DirShortPath
            XcopyInfo.Arguments = "oledb " + OledbShortPath + " yourerphome true"
            XcopyInfo.FileName = InstallerPhysicalPath
            XcopyInfo.WindowStyle = ProcessWindowStyle.Hidden
            ' The batch runs hidden and synchronously; a nonzero exit code makes the whole install
            ' report failure.
            Dim XcopyProcess As Process = Process.Start(XcopyInfo)
            XcopyProcess.WaitForExit()
            If XcopyProcess.ExitCode <> 0 Then Return False
            XcopyProcess.Dispose()

            'Here installer execute the ConfigureOleDB
            FilePath = Path.Combine(Installer, "oledb\configure.bat")
            ' Looked up only after the copy batch has exited, so any file that batch placed in the
            ' oledb folder is already present.
            ConfigBatch = ReturnShortPath(FilePath)

            Dim procInfo As New ProcessStartInfo
            procInfo.WorkingDirectory = OledbShortPath
            procInfo.Arguments = " oledb yourerphome true"
            procInfo.FileName = ConfigBatch
            procInfo.WindowStyle = ProcessWindowStyle.Hidden
            Dim ConfigOleDBProcess As Process = Process.Start(procInfo)
            ConfigOleDBProcess.WaitForExit()
            If ConfigOleDBProcess.ExitCode <> 0 Then Return False
            ConfigOleDBProcess.Dispose()

            ' Writing the machine-wide PATH needs rights to change machine environment variables.
            ' Example: "C:\Windows" becomes "C:\Windows;<oledb>\bin;<oledb>;", while "C:\Windows;"
            ' gets no second separator. Trim affects only the check, not the stored value.
            Dim MachinePath As String = System.Environment.GetEnvironmentVariable("PATH", EnvironmentVariableTarget.Machine)
            If MachinePath.Trim.EndsWith(";") Then
                MachinePath = MachinePath & Path.Combine(OledbShortPath, "bin") & ";" & OledbShortPath & ";"
            Else
                MachinePath = MachinePath & ";" & Path.Combine(OledbShortPath, "bin") & ";" & OledbShortPath & ";"
            End If
            System.Environment.SetEnvironmentVariable("PATH", MachinePath, EnvironmentVariableTarget.Machine)
            Return True
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information, "eExport - Install Configure OLEdb")
            Return False
        End Try
    End Function

    Private Function ReturnShortPath(ByVal PassPath As String) As String
        ' The extra character leaves room for the terminating null that the API writes.
        Dim sb As New StringBuilder(PassPath.Length + 1)
        Dim n As Integer

        Try
            n = GetShortPathNameA(PassPath, sb, sb.Capacity)
            ' A zero result, such as for a path that does not exist, gives an empty string instead
            ' of an error.
            If n = 0 Then
                Return ""
            End If
        Catch ex As Exception
            Return ""
        End Try
        Return sb.ToString()
    End Function
End Module
