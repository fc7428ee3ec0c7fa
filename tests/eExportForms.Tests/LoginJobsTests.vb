Imports System.Security.Cryptography
Imports System.Text
Imports Microsoft.Win32
Imports Xunit

''' <summary>
''' The login form's jobs, each ending in the licence server's refusal, through the real proxies.
''' </summary>
Public Class LoginJobsTests

    ''' <summary>
    ''' The login form's checks come first: an empty email stops with the first message, an empty
    ''' password with the second, and only the third click reaches the licence server, whose refusal
    ''' the form reports in its own words rather than by the server's ErrorDesc.
    ''' </summary>
    <Fact>
    Public Sub ValidateAsksForEmailThenPasswordThenShowsTheRefusal()
        Dim Login = NewLogin()
        Dim FieldsEnabled As Boolean
        Dim Texts = Run(Sub() Login.ShowDialog(),
            Sub()
                Login.CmdValidate.PerformClick()
                Login.TxtEmail.Text = "user@example.com"
                Login.CmdValidate.PerformClick()
                Login.TxtPassword.Text = "secret"
                Login.CmdValidate.PerformClick()
                ' After a refused validation the form must hand its fields back to the user, so
                ' each of the three controls has to be enabled again.
                FieldsEnabled = Login.TxtEmail.Enabled And Login.TxtPassword.Enabled And Login.CmdValidate.Enabled
                Login.Close()
            End Sub)
        Assert.Equal({"Please specify email address.", "Please specify password", "Sorry!! we are unable to verify user."}, Texts)
        Assert.True(FieldsEnabled)
        ' A refusal leaves ReturnValidStr unset, which the host can tell apart from the "0" that a
        ' cancel leaves.
        Assert.Null(Login.ReturnValidStr)
    End Sub

    <Fact>
    Public Sub SavedLoginIsValidatedByTheTimerAndAnOldPasswordIsProtected()
        Dim Login = NewLogin()
        SaveSetting("eExport", "Login", "UserCode", "saved@example.com")
        ' The saved password is written with the form's own EncriptPass, as an older start would
        ' have left it.
        SaveSetting("eExport", "Login", "UserPass", Login.EncriptPass("secret"))
        Dim DisabledAfterLoad As Boolean
        ' This handler is added after the form's own Load wiring, so it sees the state Load
        ' leaves: with a saved login all three controls are disabled while the form's timer
        ' validates.
        AddHandler Login.Load, Sub() DisabledAfterLoad = Not (Login.TxtEmail.Enabled Or Login.TxtPassword.Enabled Or Login.CmdValidate.Enabled)
        Dim Texts = Run(Sub() Login.ShowDialog(),
            Sub()
                ' The form's timer re-enables the email box once its validation has finished, so
                ' the run waits for that before closing.
                WaitFor(Function() Login.TxtEmail.Enabled)
                Login.Close()
            End Sub)
        Assert.True(DisabledAfterLoad)
        Assert.Equal({"Sorry!! we are unable to verify user."}, Texts)
        Assert.True(Login.TxtPassword.Enabled And Login.CmdValidate.Enabled)
        Assert.Equal("saved@example.com", Login.TxtEmail.Text)
        Assert.Equal("secret", Login.TxtPassword.Text)
        Dim Stored = GetSetting("eExport", "Login", "UserPass", "")
        ' After the run the stored password is base64 text that the current user's data protection
        ' turns back into "secret", so the form has rewritten the older value.
        Assert.Equal("secret", Encoding.UTF8.GetString(ProtectedData.Unprotect(Convert.FromBase64String(Stored), Nothing, DataProtectionScope.CurrentUser)))

        ' The next start reads the protected form back.
        Dim Again As New FrmOnlineLogin
        Run(Sub() Again.ShowDialog(),
            Sub()
                WaitFor(Function() Again.TxtEmail.Enabled)
                Again.Close()
            End Sub)
        Assert.Equal("secret", Again.TxtPassword.Text)
        ' The protected value is read without being rewritten, so the stored text stays the same.
        Assert.Equal(Stored, GetSetting("eExport", "Login", "UserPass", ""))
    End Sub

    <Fact>
    Public Sub EscapeCancels()
        Dim Login = NewLogin()
        ' Press raises the form's OnKeyDown directly, with no message box in between.
        Run(Sub() Login.ShowDialog(), Sub() Press(Login, Windows.Forms.Keys.Escape))
        Assert.Equal("0", Login.ReturnValidStr)
    End Sub

    <Fact>
    Public Sub RegistrationIsRefusedAndOpensNoActivation()
        Dim Login = NewLogin()
        Dim StillOpen As Boolean
        Dim TopAfter As Type = Nothing
        ' Clicking the link opens the registration form modally, so that step returns only when it
        ' closes; the next step therefore acts on the registration form, and the last one on the
        ' login form again.
        Dim Texts = Run(Sub() Login.ShowDialog(),
            Sub() Click(Login.LLblNewUser),
            Sub()
                Dim Register = DirectCast(Top(), FrmRegister)
                Register.CmdRegister.PerformClick()
                Register.TxtUserEmail.Text = "new@example.com"
                Register.TxtDisplayName.Text = "New User"
                Register.TxtPassword.Text = "secret"
                ' The first click stops at the missing email; this one gets past the form's checks
                ' and reaches the server, whose ErrorDesc is shown and keeps the form open.
                Register.CmdRegister.PerformClick()
                StillOpen = Register.Visible
                Register.Close()
            End Sub,
            Sub()
                TopAfter = Top().GetType
                Login.Close()
            End Sub)
        Assert.Equal({"Please specify email address.", "The licence server refused InsertTSSUserWithProduct."}, Texts)
        Assert.True(StillOpen)
        ' The login form is on top again: a refused registration leaves IsUserCreated false, so no
        ' activation dialog is opened.
        Assert.Equal(GetType(FrmOnlineLogin), TopAfter)
    End Sub

    <Fact>
    Public Sub ForgottenPasswordIsRefused()
        Dim Login = NewLogin()
        Dim StillOpen As Boolean
        Dim Texts = Run(Sub() Login.ShowDialog(),
            Sub() Click(Login.LblForget),
            Sub()
                ' The link's step is still blocked on this modal form, so Top is the
                ' forgotten-password form.
                Dim Forget = DirectCast(Top(), FrmForgetPassword)
                Forget.CmdSend.PerformClick()
                Forget.TxtUserEmail.Text = "user@example.com"
                Forget.CmdSend.PerformClick()
                StillOpen = Forget.Visible
                Forget.Close()
            End Sub,
            Sub() Login.Close())
        Assert.Equal({"Please specify email address.", "The licence server refused ForgetPasswordWithProduct."}, Texts)
        Assert.True(StillOpen)
    End Sub

    <Fact>
    Public Sub ActivationShowsTheRefusals()
        Dim Activation As New FrmActivation With {.PassUserEmail = "new@example.com"}
        Dim ShownEmail As String = Nothing
        Dim EnabledAgain As Boolean
        ' The first text comes from the activation form's own read of the user table, which the
        ' server refuses before any step runs; the empty code, the wrong code and the resend link
        ' then add one text each.
        Dim Texts = Run(Sub() Activation.ShowDialog(),
            Sub()
                ShownEmail = Activation.TxtUserEmail.Text
                Activation.CmdActivate.PerformClick()
                Activation.TxtActivationCode.Text = "123456"
                Activation.CmdActivate.PerformClick()
                EnabledAgain = Activation.TxtActivationCode.Enabled And Activation.CmdActivate.Enabled
                Click(Activation.LLResend)
                Activation.Close()
            End Sub)
        Assert.Equal("new@example.com", ShownEmail)
        Assert.Equal(4, Texts.Count)
        Assert.Equal("The licence server refused ReadUserTable.", Texts(0))
        Assert.StartsWith("Please enter activation code, ", Texts(1))
        Assert.Equal("Activation code is not valid!!", Texts(2))
        Assert.Equal("The licence server refused ReSendVerificationEmailProductWise.", Texts(3))
        Assert.True(EnabledAgain)
    End Sub

    <Fact>
    Public Sub FirstRunStartsTheDriverSetupAndWaitsForIt()
        Dim Login = NewLogin()
        ' With FirstTime "true" the form has to start the driver setup before it is shown.
        Registry.CurrentUser.OpenSubKey("Software\pritador", True).SetValue("FirstTime", "true")
        Dim Shown As Boolean
        Dim Setup As Process = Nothing
        Dim SeenBeforeShown As Boolean
        ' The setup needs Windows: here it stops at its own message box, so the test ends it.
        Dim Watcher As New Threading.Thread(
            Sub()
                Dim Deadline As Date = Now.AddSeconds(30)
                Do While Setup Is Nothing AndAlso Now < Deadline
                    ' Each process's cmdline lists its arguments separated by null characters, so
                    ' the executable followed by CONFIGURE_OLEDB identifies the setup run.
                    For Each Entry In IO.Directory.GetDirectories("/proc")
                        Try
                            If IO.File.ReadAllText(Entry & "/cmdline").Contains("YourERPDrivers.exe" & vbNullChar & "CONFIGURE_OLEDB") Then
                                Setup = Process.GetProcessById(CInt(IO.Path.GetFileName(Entry)))
                            End If
                        Catch ex As Exception
                        End Try
                    Next
                    Threading.Thread.Sleep(100)
                Loop
                ' Shown is still false when the setup is found, which proves the form starts the
                ' setup before it appears.
                SeenBeforeShown = Not Shown
                Setup?.Kill()
            End Sub)
        Watcher.Start()
        AddHandler Login.Shown, Sub() Shown = True
        ' ShowDialog can only return after the watcher ends the setup, because the form waits for
        ' that process.
        Run(Sub() Login.ShowDialog(), Sub() Login.Close())
        Watcher.Join()
        Assert.NotNull(Setup)
        Assert.True(SeenBeforeShown)
        Assert.True(Setup.HasExited)
    End Sub

    Private Shared Function CallPrivate(ByVal Login As FrmOnlineLogin, ByVal Name As String, ByVal ParamArray Args() As Object) As Object
        ' Hidden, from Ui, reaches the form's non-public instance methods.
        Return GetType(FrmOnlineLogin).GetMethod(Name, Hidden).Invoke(Login, Args)
    End Function

    ''' <summary>
    ''' No run gets past the licence check, so this begins behind it by filling the form's own
    ''' tables as a passed validation leaves them.
    ''' </summary>
    <Fact>
    Public Sub RecordDaysLeftAndSubscriptionBehindTheCheck()
        Dim Login As New FrmOnlineLogin
        ' With empty tables the form has no record to join, so the result is empty.
        Assert.Equal("", CallPrivate(Login, "ReturnStrFromTable", "2"))
        Dim Users = DirectCast(GetType(FrmOnlineLogin).GetField("UserTable", Hidden).GetValue(Login), DataTable)
        For Each Name In {"UserID", "UserEmail", "DisplayName", "IsPaid", "SubStartDate", "SubEndDate", "CurDate", "UniqueID", "AllowedProc", "MaxAllowedProc"}
            Users.Columns.Add(Name)
        Next
        ' CurDate 10 March and SubEndDate 25 March give a subscription that ends in 15 days.
        Users.Rows.Add("7", "user@example.com", "User", "True", "2026-01-01", "2026-03-25", "2026-03-10", "U1", "3", "4")
        Dim Procs As New DataTable
        Procs.Columns.Add("ProcID")
        Procs.Rows.Add("P1")
        Procs.Rows.Add("P2")
        GetType(FrmOnlineLogin).GetField("ProcTable", Hidden).SetValue(Login, Procs)

        ' The form writes dates in this pattern, and under the current culture, so the
        ' expectations are built the same way.
        Dim Day = Function(Y As Integer, M As Integer, D As Integer) New Date(Y, M, D).ToString("dd/MMM/yyyy")
        ' The record starts with the argument passed in, "2", then the user row with its three
        ' dates reformatted, and ends with the ProcTable row count, also 2.
        Assert.Equal({"2", "7", "user@example.com", "User", "True", Day(2026, 1, 1), Day(2026, 3, 25), Day(2026, 3, 10), "U1", "3", "4", "2"},
                     CStr(CallPrivate(Login, "ReturnStrFromTable", "2")).Split(Chr(27)))
        CallPrivate(Login, "ShowGrpII")
        ' IsPaid "True" shows as "Paid", AllowedProc gives the purchased count 3, and the two
        ' ProcTable rows give the used count 2.
        Assert.Equal({"Paid", Day(2026, 1, 1), Day(2026, 3, 25), "3", "2"},
                     {Login.LblLicenseType.Text, Login.LblStartDate.Text, Login.LblEndDate.Text, Login.LblPurchased.Text, Login.LblUsed.Text})
        Assert.Equal(15L, CallPrivate(Login, "ReturnSubscriptionExpiryDays"))
        Users.Rows(0)("CurDate") = "2026-03-26"
        ' Moving CurDate to 26 March, one day past SubEndDate, gives -1.
        Assert.Equal(-1L, CallPrivate(Login, "ReturnSubscriptionExpiryDays"))
        Users.Rows(0)("SubEndDate") = "no date"
        ' An end date that cannot be read gives 0.
        Assert.Equal(0L, CallPrivate(Login, "ReturnSubscriptionExpiryDays"))
    End Sub

End Class
