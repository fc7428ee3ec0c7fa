Public Class FrmRegister
    Private LIsUserCreated As Boolean = False
    Private LUserEmail As String = ""

    ''' <summary>
    ''' True once the service has created the account. FrmOnlineLogin reads it after the form
    ''' closes and then opens the activation dialog for UserEmail.
    ''' </summary>
    Public ReadOnly Property IsUserCreated() As Boolean
        Get
            Return LIsUserCreated
        End Get
    End Property

    Public ReadOnly Property UserEmail() As String
        Get
            Return LUserEmail
        End Get
    End Property

    Private Function CanRegister() As Boolean

        If TxtUserEmail.Text.Trim = "" Then
            MsgBox("Please specify email address.", MsgBoxStyle.Information, My.Resources.ProjectName)
            TxtUserEmail.Focus()
            Return False
        End If
        If TxtDisplayName.Text.Trim = "" Then
            MsgBox("Please specify display name.", MsgBoxStyle.Information, My.Resources.ProjectName)
            TxtDisplayName.Focus()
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
    ''' An ErrorTable in the reply keeps the form open with the service's message; any other
    ''' reply means the account was created.
    ''' </summary>
    Private Sub CmdRegister_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdRegister.Click
        Dim WebSerCBM As New BrateDex.SerCBM
        Dim lDs As DataSet

        If Not CanRegister() Then
            Exit Sub
        End If

        Try
            lDs = WebSerCBM.InsertTSSUserWithProduct(TxtUserEmail.Text, TxtPassword.Text, TxtDisplayName.Text, "eExport")
            If lDs.Tables.Contains("ErrorTable") Then
                MsgBox(lDs.Tables(0).Rows(0).Item("ErrorDesc").ToString, MsgBoxStyle.Information, My.Resources.ProjectName)
                Exit Sub
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, My.Resources.ProjectName)
            Exit Sub
        End Try

        LIsUserCreated = True
        LUserEmail = TxtUserEmail.Text
        Me.Close()
    End Sub

End Class
