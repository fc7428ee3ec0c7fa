Public Class FrmForgetPassword

    ''' <summary>
    ''' Asks the service to mail the password for the email. An ErrorTable in the reply keeps the
    ''' form open with the service's message.
    ''' </summary>
    Private Sub CmdSend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdSend.Click
        Dim WebSerCBM As New BrateDex.SerCBM
        Dim lDs As DataSet

        If TxtUserEmail.Text.Trim = "" Then
            MsgBox("Please specify email address.", MsgBoxStyle.Information, My.Resources.ProjectName)
            TxtUserEmail.Focus()
            Exit Sub
        End If

        Try
            lDs = WebSerCBM.ForgetPasswordWithProduct(TxtUserEmail.Text, "eExport")
            If lDs.Tables.Contains("ErrorTable") Then
                MsgBox(lDs.Tables(0).Rows(0).Item("ErrorDesc").ToString, MsgBoxStyle.Information, My.Resources.ProjectName)
                Exit Sub
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, My.Resources.ProjectName)
            Exit Sub
        End Try

        MsgBox("Your password has been sent to " & TxtUserEmail.Text & ".", MsgBoxStyle.Information, My.Resources.ProjectName)
        Me.Close()
    End Sub

End Class
