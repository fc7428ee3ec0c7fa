<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmActivation
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.TxtActivationCode = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.TxtUserEmail = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.LLResend = New System.Windows.Forms.LinkLabel
        Me.CmdActivate = New System.Windows.Forms.Button
        Me.LblControl = New System.Windows.Forms.Label
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.TxtActivationCode)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.TxtUserEmail)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 47)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(514, 108)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        '
        'TxtActivationCode
        '
        Me.TxtActivationCode.Location = New System.Drawing.Point(120, 49)
        Me.TxtActivationCode.Name = "TxtActivationCode"
        Me.TxtActivationCode.Size = New System.Drawing.Size(294, 21)
        Me.TxtActivationCode.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(15, 52)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(99, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Activation code:"
        '
        'TxtUserEmail
        '
        Me.TxtUserEmail.Location = New System.Drawing.Point(120, 21)
        Me.TxtUserEmail.Name = "TxtUserEmail"
        Me.TxtUserEmail.ReadOnly = True
        Me.TxtUserEmail.Size = New System.Drawing.Size(294, 21)
        Me.TxtUserEmail.TabIndex = 1
        Me.TxtUserEmail.TabStop = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(41, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(73, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "User Email:"
        '
        'LLResend
        '
        Me.LLResend.AutoSize = True
        Me.LLResend.Location = New System.Drawing.Point(12, 178)
        Me.LLResend.Name = "LLResend"
        Me.LLResend.Size = New System.Drawing.Size(143, 13)
        Me.LLResend.TabIndex = 3
        Me.LLResend.TabStop = True
        Me.LLResend.Text = "Resend activation email"
        '
        'CmdActivate
        '
        Me.CmdActivate.Location = New System.Drawing.Point(419, 161)
        Me.CmdActivate.Name = "CmdActivate"
        Me.CmdActivate.Size = New System.Drawing.Size(107, 30)
        Me.CmdActivate.TabIndex = 2
        Me.CmdActivate.Text = "Activate"
        Me.CmdActivate.UseVisualStyleBackColor = True
        '
        'LblControl
        '
        Me.LblControl.Location = New System.Drawing.Point(8, 9)
        Me.LblControl.Name = "LblControl"
        Me.LblControl.Size = New System.Drawing.Size(518, 35)
        Me.LblControl.TabIndex = 0
        Me.LblControl.Text = "Please check your inbox for email from eExport, In this email you will receive a" & _
            "n activation code. Copy and paste that activation code in space provided below."
        '
        'FrmActivation
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(536, 206)
        Me.Controls.Add(Me.LblControl)
        Me.Controls.Add(Me.CmdActivate)
        Me.Controls.Add(Me.LLResend)
        Me.Controls.Add(Me.GroupBox1)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmActivation"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Activate eExport"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents TxtActivationCode As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TxtUserEmail As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents LLResend As System.Windows.Forms.LinkLabel
    Friend WithEvents CmdActivate As System.Windows.Forms.Button
    Friend WithEvents LblControl As System.Windows.Forms.Label
End Class
