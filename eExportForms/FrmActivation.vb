''' <summary>
''' Form for activating an eExport account with a code sent by email, talking to the
''' BrateDex.SerZENREMEX service, whose DataSet replies signal failure through a table named
''' "ErrorTable". The caller must set PassUserEmail before the form loads, because Load copies that
''' email into the textbox and reads the user record with it. Resend requests are capped by the
''' server-side VerifyEmailCount. Once the count reaches 5, the link text is changed to "No more
''' resend!!", and that text then serves as the flag that blocks further resends.
''' </summary>
Public Class FrmActivation
    Private LUserEmail As String = ""
    Public WriteOnly Property PassUserEmail() As String
        Set(ByVal value As String)
            LUserEmail = value
        End Set
    End Property

    Private Sub CmdActivate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdActivate.Click
        Dim lSerZENREMEX As New BrateDex.SerZENREMEX
        Dim lDs As DataSet

        If TxtActivationCode.Text = "" Then
            MsgBox("Please enter activation code, which you had received in your registered email inbox. If you had not received the activation code yet click on resend activation email option.", MsgBoxStyle.Information, My.Resources.ProjectName)
            Exit Sub
        End If

        ' The controls stay disabled while the service call runs and are re-enabled on each
        ' failure path, while success closes the form.
        TxtActivationCode.Enabled = False
        CmdActivate.Enabled = False

        ' The email comes from the textbox, which Load filled from LUserEmail.
        lDs = lSerZENREMEX.VerifyUser(TxtUserEmail.Text, TxtActivationCode.Text)
        If lDs.Tables.Contains("ErrorTable") Then
            MsgBox("Activation code is not valid!!", MsgBoxStyle.Information, My.Resources.ProjectName)
            TxtActivationCode.Enabled = True
            CmdActivate.Enabled = True
            Exit Sub
        End If

        ' The first cell of the first table holds the result: a reply of 0 means rejected, and any
        ' other number counts as activated.
        If Decimal.Parse(lDs.Tables(0).Rows(0).Item(0)) = 0 Then
            MsgBox("Invalid activation code, please try again!", MsgBoxStyle.Information, My.Resources.ProjectName)
            TxtActivationCode.Enabled = True
            CmdActivate.Enabled = True
            Exit Sub
        End If

        MsgBox("eExport Activated. Please continue to login for using eExport!!", MsgBoxStyle.Information, My.Resources.ProjectName)

        Me.Close()
    End Sub

    Private Sub FrmActivation_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim lSerZENREMEX As New BrateDex.SerZENREMEX
        Dim lDs As DataSet
        Dim lDt As DataTable

        TxtUserEmail.Text = LUserEmail

        lDs = lSerZENREMEX.ReadUserTable(LUserEmail)
        If lDs.Tables.Contains("ErrorTable") Then
            ' The error description is read from the first table of the reply.
            MsgBox(lDs.Tables(0).Rows(0).Item("ErrorDesc").ToString, MsgBoxStyle.Critical, My.Resources.ProjectName)
            Exit Sub
        End If

        lDt = lDs.Tables(0)
        ' The comparison is late-bound on the stored value, so a count of 5 or more switches the
        ' link into its blocked state without sending anything.
        If lDt.Rows(0).Item("VerifyEmailCount") >= 5 Then
            LLResend.Text = "No more resend!!"
            Exit Sub
        End If
    End Sub

    Private Sub LLResend_LinkClicked(ByVal sender As System.Object, _
                                 ByVal e As System.Windows.Forms. _
                                 LinkLabelLinkClickedEventArgs) Handles LLResend.LinkClicked
        Dim lSerZENREMEX As New BrateDex.SerZENREMEX
        Dim lDs As DataSet
        Dim lDt As DataTable

        Try
            ' This comparison must use exactly the text set in Load and below, otherwise the cap
            ' stops blocking clicks.
            If LLResend.Text = "No more resend!!" Then
                MsgBox("Sorry we can't send more verification emails. We had already sent you 5 times. Now you can use any other email for eExport registration!!", MsgBoxStyle.Information, My.Resources.ProjectName)
                Exit Sub
            End If

            lDs = lSerZENREMEX.ReSendVerificationEmailProductWise(LUserEmail, "eExport")
            If lDs.Tables.Contains("ErrorTable") Then
                MsgBox(lDs.Tables(0).Rows(0).Item("ErrorDesc").ToString, MsgBoxStyle.Information, My.Resources.ProjectName)
                Exit Sub
            End If

            lDt = lDs.Tables(0)
            ' The count already includes this send, so the fifth send still shows the confirmation
            ' and only later clicks are refused.
            If lDt.Rows(0).Item("VerifyEmailCount") >= 5 Then
                LLResend.Text = "No more resend!!"
            End If

            MsgBox("Verification email sent. Please check your inbox and enter activation code.", MsgBoxStyle.Information, My.Resources.ProjectName)
        Catch ex As Exception
            ' Service or conversion failures are shown to the user instead of ending the
            ' application.
            MsgBox(ex.Message, MsgBoxStyle.Critical, My.Resources.ProjectName)
        End Try
    End Sub

End Class
