' Signs a user in to eExport through a remote service and, if the subscription and machine count
' allow it, registers this machine and passes a result string back to the interop host. Load runs
' a one-time driver setup and reads any saved credentials from the VB settings store. If
' credentials are found, it starts Timer1 so validation runs once after the form appears;
' otherwise CmdValidate runs the same path from typed input. ValidateUser fills UserTable and
' ProcTable, which every later step reads, so it must succeed first. The expiry check then stops,
' waits for CmdNext, or goes straight to the machine check, which closes the form with ResStr set.
Imports System.Text
Imports Microsoft.Win32
Imports System.Security.Cryptography

Public Class FrmOnlineLogin

    ''' <summary>
    ''' Starts empty and is replaced by the table ValidateUser receives from the service; every
    ''' reader of Rows(0) depends on a validation that has already succeeded.
    ''' </summary>
    Private UserTable As New DataTable("UserTable")
    ''' <summary>
    ''' One row per machine already registered to the user, matched on its ProcID column;
    ''' ValidateUser also replaces this table.
    ''' </summary>
    Private ProcTable As New DataTable("ProcTable")
    ''' <summary>
    ''' Host result: "2" after a passed machine check and "0" on Escape; it stays Nothing if the
    ''' form closes any other way.
    ''' </summary>
    Private ResStr As String
    Private ClsManage As New ClsManagement

    ''' <summary>
    ''' Lets the interop host read ResStr after the form has closed.
    ''' </summary>
    <Microsoft.InteropFormTools.InteropFormProperty()> _
    Public ReadOnly Property ReturnValidStr() As String
        Get
            Return ResStr
        End Get
    End Property

    ''' <summary>
    ''' Joins the first user row into twelve fields separated by Chr(27), in this order: status,
    ''' UserID, UserEmail, DisplayName, IsPaid, the three dates, UniqueID, AllowedProc,
    ''' MaxAllowedProc and the registered-machine count. With no user row it returns an empty
    ''' string.
    ''' </summary>
    Private Function ReturnStrFromTable(ByVal StatusStr As String) As String
        Dim RecordStr As New StringBuilder
        If UserTable.Rows.Count > 0 Then

            RecordStr.Append(StatusStr)
            RecordStr.Append(Chr(27))
            RecordStr.Append(UserTable.Rows(0).Item("UserID").ToString)
            RecordStr.Append(Chr(27))
            RecordStr.Append(UserTable.Rows(0).Item("UserEmail").ToString)
            RecordStr.Append(Chr(27))
            RecordStr.Append(UserTable.Rows(0).Item("DisplayName").ToString)
            RecordStr.Append(Chr(27))
            RecordStr.Append(UserTable.Rows(0).Item("IsPaid").ToString)
            RecordStr.Append(Chr(27))
            ' Date.Parse throws on a bad value, but ValidateUser has already run TryParse on these
            ' same three fields before any caller gets here.
            RecordStr.Append(Date.Parse(UserTable.Rows(0).Item("SubStartDate")).ToString("dd/MMM/yyyy"))
            RecordStr.Append(Chr(27))
            RecordStr.Append(Date.Parse(UserTable.Rows(0).Item("SubEndDate")).ToString("dd/MMM/yyyy"))
            RecordStr.Append(Chr(27))
            RecordStr.Append(Date.Parse(UserTable.Rows(0).Item("CurDate")).ToString("dd/MMM/yyyy"))
            RecordStr.Append(Chr(27))
            RecordStr.Append(UserTable.Rows(0).Item("UniqueID").ToString)
            RecordStr.Append(Chr(27))
            RecordStr.Append(UserTable.Rows(0).Item("AllowedProc").ToString)
            RecordStr.Append(Chr(27))
            RecordStr.Append(UserTable.Rows(0).Item("MaxAllowedProc").ToString)
            RecordStr.Append(Chr(27))
            RecordStr.Append(ProcTable.Rows.Count.ToString)
        End If
        Return RecordStr.ToString
    End Function

    ''' <summary>
    ''' Continues after the near-expiry branch has stopped the flow, running the same machine check
    ''' as the end of Timer1_Tick and CmdValidate_Click. It needs the tables from an earlier
    ''' successful ValidateUser.
    ''' </summary>
    Private Sub CmdNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdNext.Click

        'Check for Current system Existance
        Dim ProcID As String = ClsManage.ReturnProcessorID
        Dim MacID As String = ClsManage.ReturnMacID
        ' The machine key is both strings joined, so it is empty only when both are empty;
        ' SaveProcessor sends the key built the same way.
        ProcID = ProcID + MacID

        If ProcID = "" Then
            MsgBox("Unable to read values from your system. Please try again.", MsgBoxStyle.Information, My.Resources.ProjectName)
            Exit Sub
        End If

        ' System is not registered with given user id
        Dim TempProcRow As DataRow() = ProcTable.Select("ProcID = '" & ProcID & "'")

        ' An unknown machine may be added only while the registered count is below MaxAllowedProc;
        ' for example, 3 registered with a maximum of 3 is refused.
        If TempProcRow.Length = 0 Then
            'check for exhausted
            If ProcTable.Rows.Count >= UserTable.Rows(0).Item("MaxAllowedProc") Then

                MsgBox("All purchased license(s) exhausted. please buy new license or remove existing.", MsgBoxStyle.Information, My.Resources.ProjectName)
                Exit Sub
            Else
                ' The form closes with "2" only if the service accepted the new machine; on
                ' failure it stays open so the user can retry.
                If SaveProcessor() = True Then
                    ResStr = ReturnStrFromTable("2")
                    Me.Close()
                Else
                    MsgBox("Unable to activate eExport for your system. Please try again.", MsgBoxStyle.Information, My.Resources.ProjectName)
                    Exit Sub
                End If
            End If
        Else
            ' The machine is already registered, so nothing is sent to the service.
            ResStr = ReturnStrFromTable("2")
            Me.Close()
        End If

    End Sub

    ''' <summary>
    ''' Fills the licence summary panel from the first user row. The Purchased label shows
    ''' AllowedProc, while the exhaustion check compares against MaxAllowedProc.
    ''' </summary>
    Private Sub ShowGrpII()

        GrpII.Visible = True
        If UserTable.Rows(0).Item("IsPaid") Then
            LblLicenseType.Text = "Paid"
        Else
            LblLicenseType.Text = "Free"
        End If
        Dim dt1, dt2 As Date
        dt1 = Date.Parse(UserTable.Rows(0).Item("SubStartDate").ToString)
        LblStartDate.Text = dt1.Date.ToString("dd/MMM/yyyy")
        dt2 = Date.Parse(UserTable.Rows(0).Item("SubEndDate").ToString)
        LblEndDate.Text = dt2.Date.ToString("dd/MMM/yyyy")
        LblPurchased.Text = UserTable.Rows(0).Item("AllowedProc").ToString
        If ProcTable.Rows.Count = 0 Then
            LblUsed.Text = "0"
        Else
            LblUsed.Text = ProcTable.Rows.Count.ToString
        End If

    End Sub
    ''' <summary>
    ''' Only checks that the fields are not blank after trimming; ValidateUser sends the untrimmed
    ''' text.
    ''' </summary>
    Private Function CanValidate() As Boolean

        If TxtEmail.Text.Trim = "" Then
            MsgBox("Please specify email address.", MsgBoxStyle.Information, My.Resources.ProjectName)
            TxtEmail.Focus()
            Return False
        End If
        If TxtPassword.Text.Trim = "" Then
            MsgBox("Please specify password", MsgBoxStyle.Information, My.Resources.ProjectName)
            TxtPassword.Focus()
            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' The VB SaveSetting store lives under the current user's registry hive. The password is
    ''' written in protected form so that Load can read it back through UnprotectPass.
    ''' </summary>
    Private Function SaveRegistry() As Boolean

        Try
            SaveSetting("eExport", "Login", "UserCode", TxtEmail.Text)
            SaveSetting("eExport", "Login", "UserPass", ProtectPass(TxtPassword.Text))
            Return True
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information, My.Resources.ProjectName)
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Encrypts with Windows DPAPI for the current user and Base64-encodes the result, so only the
    ''' same Windows account can reverse it.
    ''' </summary>
    Private Function ProtectPass(ByVal PassText As String) As String
        Dim PassData As Byte() = Encoding.UTF8.GetBytes(PassText)
        Return Convert.ToBase64String(ProtectedData.Protect(PassData, Nothing, DataProtectionScope.CurrentUser))
    End Function

    ''' <summary>
    ''' Tries the DPAPI form first. A value that is not Base64 (FormatException) or will not
    ''' unprotect (CryptographicException) falls through to the older character-shift format, and
    ''' IsLegacy tells the caller which format was read.
    ''' </summary>
    Private Function UnprotectPass(ByVal StoredText As String, ByRef IsLegacy As Boolean) As String
        Try
            Dim PassData As Byte() = ProtectedData.Unprotect(Convert.FromBase64String(StoredText), Nothing, DataProtectionScope.CurrentUser)
            IsLegacy = False
            Return Encoding.UTF8.GetString(PassData)
        Catch ex As FormatException
        Catch ex As CryptographicException
        End Try
        ' Any other exception type is not caught here and reaches the caller.
        IsLegacy = True
        Return DecriptPass(StoredText)
    End Function

    ''' <summary>
    ''' Shifts the character at zero-based index K up by K+6, so "ab" becomes "gi": 97+6 gives 103,
    ''' and 98+7 gives 105. DecriptPass reverses this.
    ''' </summary>
    Public Function EncriptPass(ByVal PassText As String) As String
        Dim ResultStr As String = ""
        For K As Integer = 0 To Len(PassText) - 1
            ResultStr = ResultStr & Chr(Asc((Mid(PassText, K + 1, 1))) + K + 6)
        Next
        Return ResultStr
    End Function
    
    ''' <summary>
    ''' Escape closes the form with ResStr set to "0" so the host can tell the user cancelled.
    ''' </summary>
    Private Sub FrmOnlineLogin_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.Escape
                ResStr = "0"
                Me.Close()
            Case Else
        End Select
    End Sub

    ''' <summary>
    ''' Returns True when the FirstTime value is empty or equals "TRUE" in any case, and False for
    ''' any other value.
    ''' </summary>
    Private Function IsFirstTimeRunning() As Boolean
        Dim chkFirstTime As String = ""
        Try
            ' If either key is missing, OpenSubKey gives Nothing and the next call throws, which
            ' is handled by the Catch below.
            Using SoftwareKey As RegistryKey = My.Computer.Registry.CurrentUser.OpenSubKey("Software"), PritadorKey As RegistryKey = SoftwareKey.OpenSubKey("pritador")
                chkFirstTime = PritadorKey.GetValue("FirstTime").ToString
            End Using
            If chkFirstTime = "" Then
                Return True
            ElseIf chkFirstTime.ToUpper = "TRUE" Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            ' After the message the function ends without a Return, so it yields the default False
            ' and the driver setup is skipped.
            MsgBox(ex.Message, MsgBoxStyle.Information, My.Resources.ProjectName & "Is First Time Running")
        End Try

    End Function
    ''' <summary>
    ''' Starts the driver helper with the CONFIGURE_OLEDB argument and blocks the UI thread until it
    ''' exits.
    ''' </summary>
    Private Sub RunYourERPDrivers()

        Try
            Dim StartDrivers As Process
            Dim ProcInfo As New ProcessStartInfo
            ProcInfo.Arguments = "CONFIGURE_OLEDB"
            ProcInfo.FileName = "YourERPDrivers.exe"
            ProcInfo.WindowStyle = ProcessWindowStyle.Minimized
            ' The "runas" verb asks Windows for elevation. If the user declines, Process.Start
            ' throws and the message below is shown.
            ProcInfo.Verb = "runas"
            StartDrivers = Process.Start(ProcInfo)
            StartDrivers.WaitForExit()
            StartDrivers.Dispose()

        Catch ex As Exception
            MsgBox("Unable to install connectivity Drivers for Oracle.", MsgBoxStyle.Information, My.Resources.ProjectName)
        End Try

    End Sub

    ''' <summary>
    ''' Credentials are restored before validation. Validation itself is deferred to Timer1 so the
    ''' form can paint first.
    ''' </summary>
    Private Sub FrmOnlineLogin_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        If IsFirstTimeRunning() = True Then
            RunYourERPDrivers()
        End If
        Dim UserCode, UserPass As String
        UserCode = GetSetting("eExport", "Login", "UserCode", "")
        UserPass = GetSetting("eExport", "Login", "UserPass", "")
        ' An empty saved password skips decoding entirely.
        If Not UserPass = "" Then
            Dim IsLegacy As Boolean = False
            UserPass = UnprotectPass(UserPass, IsLegacy)
            ' A value read in the older format is saved again in DPAPI form, so later loads take
            ' the first path in UnprotectPass. A failed save is ignored.
            If IsLegacy Then
                Try
                    SaveSetting("eExport", "Login", "UserPass", ProtectPass(UserPass))
                Catch ex As Exception
                End Try
            End If
        End If

        If Not UserCode = "" Then
            TxtEmail.Text = UserCode
            TxtPassword.Text = UserPass
            TxtEmail.Enabled = False
            TxtPassword.Enabled = False
            CmdValidate.Enabled = False
            ' The inputs are locked while the timer-driven validation runs; Timer1_Tick unlocks
            ' them if validation fails.
            Timer1.Enabled = True
        End If
        Me.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Inverse of EncriptPass: it subtracts K+6 from the character at index K, so "gi" becomes
    ''' "ab".
    ''' </summary>
    Public Function DecriptPass(ByVal PassText As String) As String

        Dim ResultStr As String = ""
        For K As Integer = 0 To Len(PassText) - 1
            ResultStr = ResultStr & Chr(Asc((Mid(PassText, K + 1, 1))) - K - 6)
        Next
        Return ResultStr
    End Function
    ''' <summary>
    ''' Automatic sign-in with the saved credentials, mirroring CmdValidate_Click except that it
    ''' skips CanValidate and does not save the credentials again.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        ' Disabled first so the validation runs once rather than on every tick.
        Timer1.Enabled = False
        ' ValidateUser returns Integer, so True arrives as -1 and Not -1 is 0; the check therefore
        ' behaves like a Boolean test.
        If Not ValidateUser() Then
            TxtEmail.Enabled = True
            TxtPassword.Enabled = True
            CmdValidate.Enabled = True
            TxtEmail.Focus()
            Exit Sub
        Else
            ShowGrpII()
            CmdNext.Visible = True
            CmdBuyNow.Visible = True

            ' A negative value means the subscription has ended. Values from 0 to 30 show the
            ' countdown bar and wait for CmdNext; anything larger goes straight on to the machine
            ' check.
            Dim DaysLeft As Long = ReturnSubscriptionExpiryDays()
            If DaysLeft < 0 Then
                MsgBox("Your eExport subscription period has been expired. Cannot continue.", MsgBoxStyle.Information, My.Resources.ProjectName)
                CmdBuyNow.Enabled = True
                CmdNext.Enabled = False
                Exit Sub
            ElseIf DaysLeft >= 0 And DaysLeft <= 30 Then
                PB.Minimum = 0
                PB.Maximum = 30
                ' DaysLeft is between 0 and 30 here, which matches the bar's range, so setting
                ' Value cannot go out of range.
                PB.Value = DaysLeft
                LblDaysLeft.Text = "Day(s) left: " & DaysLeft.ToString
                CmdBuyNow.Enabled = True
                CmdNext.Enabled = True
                PB.Visible = True
                LblDaysLeft.Visible = True
                Lbl0.Visible = True
                Lbl30.Visible = True
                Exit Sub
            End If

            'Check for Current system Existance
            Dim ProcID As String = ClsManage.ReturnProcessorID
            Dim MacID As String = ClsManage.ReturnMacID
            ProcID = ProcID + MacID

            ' From here on, the steps repeat the machine check in CmdNext_Click.
            If ProcID = "" Then
                MsgBox("Unable to read values from your system. Please try again.", MsgBoxStyle.Information, My.Resources.ProjectName)
                Exit Sub
            End If

            ' System is not registered with given user id
            Dim TempProcRow As DataRow() = ProcTable.Select("ProcID = '" & ProcID & "'")

            If TempProcRow.Length = 0 Then
                'check for exhausted
                If ProcTable.Rows.Count >= UserTable.Rows(0).Item("MaxAllowedProc") Then
                    MsgBox("All purchased lincese(s) exhausted. please buy new license or remove existing.", MsgBoxStyle.Information, My.Resources.ProjectName)
                    Exit Sub
                Else
                    If SaveProcessor() = True Then
                        ResStr = ReturnStrFromTable("2")
                        Me.Close()
                    Else
                        MsgBox("Unable to activate eExport for your system. Please try again.", MsgBoxStyle.Information, My.Resources.ProjectName)
                        Exit Sub
                    End If
                End If
            Else
                ResStr = ReturnStrFromTable("2")
                Me.Close()
            End If

        End If

    End Sub

    ''' <summary>
    ''' Sends the user ID as Decimal along with the volume serial, MAC string, joined machine key
    ''' and computer name. It reports success only when the returned DataSet has no ErrorTable, and
    ''' any exception counts as failure.
    ''' </summary>
    Private Function SaveProcessor() As Boolean

        Dim WebSerCBM As New BrateDex.SerCBM
        Dim CBMDS As DataSet
        Try
            Dim VolSn, MacID, ProcID, SysName As String
            VolSn = ClsManage.ReturnVolSerial
            MacID = ClsManage.ReturnMacID
            ProcID = ClsManage.ReturnProcessorID
            SysName = My.Computer.Name
            ' Joined the same way as in the checks, so the key stored on the service matches the
            ' one later searched for in ProcTable.
            ProcID = ProcID + MacID

            CBMDS = WebSerCBM.SaveAndValidateProcessor(CDec(UserTable.Rows(0).Item("UserID")), VolSn, MacID, ProcID, SysName)
            If CBMDS.Tables.Contains("ErrorTable") Then
                Return False
            Else
                Return True
            End If
        Catch ex As Exception
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Selecting the whole text on focus lets retyping replace the old value.
    ''' </summary>
    Private Sub TxtEmail_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtEmail.GotFocus
        TxtEmail.SelectAll()

    End Sub

    Private Sub TxtPassword_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtPassword.GotFocus
        TxtPassword.SelectAll()

    End Sub

    ''' <summary>
    ''' Asks the service to verify the email and password for the "eExport" product. It returns True
    ''' only when the service returns a user row, the account is verified, all three dates parse and
    ''' the start date is not after the end date.
    ''' </summary>
    Private Function ValidateUser() As Integer
        Dim WebSerCBM As New BrateDex.SerCBM
        Dim UserInfoSet As DataSet
        Dim UserActivate As New FrmActivation

        Try
            UserInfoSet = WebSerCBM.UserVerificationWithProduct(TxtEmail.Text, TxtPassword.Text, "eExport")
            If UserInfoSet.Tables.Contains("ErrorTable") Then
                MsgBox("Sorry!! we are unable to verify user.", MsgBoxStyle.Information, My.Resources.ProjectName)
                Return False
            End If

            ' UserTable is replaced before the row check, so even a failed attempt leaves the new,
            ' possibly empty, table in place.
            UserTable = UserInfoSet.Tables("UserTable")
            If UserTable.Rows.Count = 0 Then
                MsgBox("Sorry!! we are unable to verify user.", MsgBoxStyle.Information, My.Resources.ProjectName)
                Return False
            End If

            ' may be verification is not done yet.
            If UserTable.Rows(0).Item("IsVerified") = 0 Then
                ' An account that is not yet verified opens the activation form for that email.
                ' The user must then validate again, because ProcTable is not loaded on this path.
                UserActivate.PassUserEmail = UserTable.Rows(0).Item("UserEmail").ToString
                UserActivate.ShowDialog(Me)
                UserActivate.Dispose()
                MsgBox("Please validate again!!", MsgBoxStyle.Information, My.Resources.ProjectName)
                Return False
            End If

            ' Loaded only after verification; the machine checks run Select on this table.
            ProcTable = UserInfoSet.Tables("ProcTable")

            Dim ConCur, ConStart, ConEnd As DateTime
            ' Only checks that the dates parse here; ReturnStrFromTable and
            ' ReturnSubscriptionExpiryDays parse them again later.
            If Not DateTime.TryParse(UserTable.Rows(0).Item("SubStartDate"), ConStart) Then
                MsgBox("Unexpected Error!!", MsgBoxStyle.Information, My.Resources.ProjectName)
                Return False
            End If
            If Not DateTime.TryParse(UserTable.Rows(0).Item("SubEndDate"), ConEnd) Then
                MsgBox("Unexpected Error!!", MsgBoxStyle.Information, My.Resources.ProjectName)
                Return False
            End If

            If Not DateTime.TryParse(UserTable.Rows(0).Item("CurDate"), ConCur) Then
                MsgBox("Unexpected Error!!", MsgBoxStyle.Information, My.Resources.ProjectName)
                Return False
            End If

            ' Subscription End
            If DateDiff(DateInterval.Day, ConEnd.Date, ConStart.Date) > 0 Then
                ' Reached when the start date is after the end date: DateDiff(Day, end, start) is
                ' positive, for example 5 when the start is five days later.
                MsgBox("Unexpected Error!!", MsgBoxStyle.Information, My.Resources.ProjectName)
                Return False
            End If

            Return True

        Catch ex As Exception

            MsgBox("Sorry, we are unable to validate user.", MsgBoxStyle.Information, My.Resources.ProjectName)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Counts the days from the service's CurDate to SubEndDate, not from the local clock. An end
    ''' date 15 days after CurDate gives 15, and one 2 days before gives -2.
    ''' </summary>
    Private Function ReturnSubscriptionExpiryDays() As Long

        Try
            Dim ConEnd As Date
            Dim ConCur As Date
            ConEnd = Date.Parse(UserTable.Rows(0).Item("SubEndDate"))
            ConCur = Date.Parse(UserTable.Rows(0).Item("CurDate"))
            Return DateDiff(DateInterval.Day, ConCur.Date, ConEnd.Date)
        Catch ex As Exception
            ' A parse failure yields 0, which callers treat as the last valid day.
            Return 0
        End Try

    End Function

    ''' <summary>
    ''' Opens registration, then opens activation for the new email only if an account was created;
    ''' both forms are disposed afterwards.
    ''' </summary>
    Private Sub LLblNewUser_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LLblNewUser.LinkClicked

        Dim NewUser As New FrmRegister
        Dim UserActivate As New FrmActivation
        Dim UserEmail As String = ""
        Try
            NewUser.ShowDialog(Me)
            If NewUser.IsUserCreated = True Then
                UserEmail = NewUser.UserEmail
            Else
                UserEmail = ""
            End If
            NewUser.Dispose()
            If Not UserEmail = "" Then
                UserActivate.PassUserEmail = UserEmail
                UserActivate.ShowDialog(Me)
            End If
            UserActivate.Dispose()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information, My.Resources.ProjectName)
        End Try

    End Sub
    ''' <summary>
    ''' Manual sign-in. It checks input, validates with the service, saves the credentials, then
    ''' follows the same expiry and machine steps as Timer1_Tick.
    ''' </summary>
    Private Sub CmdValidate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdValidate.Click
        'Check values availability 
        '--> Validate the input value
        If Not CanValidate() Then
            ' ValidateUser is not called for blank input, so no request reaches the service.
            Exit Sub
        End If
        '-- > Validate user
        If Not ValidateUser() Then
            TxtEmail.Focus()
            Exit Sub
        End If
        '--> Save Values in registry
        Call SaveRegistry()
        ' The inputs are locked even if SaveRegistry failed; the saved values only affect the next
        ' Load.
        TxtEmail.Enabled = False
        TxtPassword.Enabled = False
        CmdValidate.Enabled = False
        ShowGrpII()
        CmdNext.Visible = True
        CmdBuyNow.Visible = True

        ' Same ranges as in Timer1_Tick: negative stops, 0 to 30 waits for CmdNext, and over 30
        ' goes on to the machine check.
        Dim DaysLeft As Long = ReturnSubscriptionExpiryDays()

        If DaysLeft < 0 Then
            MsgBox("Your eExport subscription has been expired. Cannot continue.", MsgBoxStyle.Information, My.Resources.ProjectName)
            CmdNext.Enabled = False
            CmdBuyNow.Enabled = True
            Exit Sub
        ElseIf DaysLeft >= 0 And DaysLeft <= 30 Then
            PB.Minimum = 0
            PB.Maximum = 30
            PB.Value = DaysLeft
            LblDaysLeft.Text = "Day(s) left :" & DaysLeft.ToString
            CmdNext.Enabled = True
            PB.Visible = True
            LblDaysLeft.Visible = True
            Lbl0.Visible = True
            Lbl30.Visible = True
            Exit Sub

        End If

        'Check for Current system Existance
        Dim ProcID As String = ClsManage.ReturnProcessorID
        Dim MacID As String = ClsManage.ReturnMacID
        ProcID = ProcID + MacID

        If ProcID = "" Then
            MsgBox("Unable to read values from your system. Please try again.", MsgBoxStyle.Information, My.Resources.ProjectName)
            Exit Sub
        End If

        ' System is not registered with given user id
        Dim TempProcRow As DataRow() = ProcTable.Select("ProcID = '" & ProcID & "'")

        If TempProcRow.Length = 0 Then
            'check for exhausted
            If ProcTable.Rows.Count >= UserTable.Rows(0).Item("MaxAllowedProc") Then
                MsgBox("All purchased lincese(s) exhausted. please buy new license or remove existing.", MsgBoxStyle.Information, My.Resources.ProjectName)
                Exit Sub
            Else
                If SaveProcessor() = True Then
                    ResStr = ReturnStrFromTable("2")
                    Me.Close()
                Else
                    MsgBox("Unable to activate eExport for your system. Please try again.", MsgBoxStyle.Information, My.Resources.ProjectName)
                    Exit Sub
                End If
            End If
        Else
            ResStr = ReturnStrFromTable("2")
            Me.Close()
        End If

    End Sub

    ''' <summary>
    ''' Opens the purchase page through the shell in the default browser.
    ''' </summary>
    Private Sub CmdBuyNow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdBuyNow.Click
        Try
            Process.Start("http://www.vendor.example")
        Catch ex As Exception
            MsgBox("We are unable to open required web page. Please visit http://www.vendor.example")
        End Try
    End Sub

    Private Sub LblActivate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Dim _UserActivate As New FrmActivation
        Try
            _UserActivate.ShowDialog(Me)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information, My.Resources.ProjectName)
        End Try

    End Sub

    ''' <summary>
    ''' Shows the password recovery form modally and disposes it afterwards; nothing on this form
    ''' changes.
    ''' </summary>
    Private Sub LblForget_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LblForget.LinkClicked
        Dim ForgetPass As New FrmForgetPassword
        ForgetPass.ShowDialog(Me)
        ForgetPass.Dispose()
    End Sub
End Class
