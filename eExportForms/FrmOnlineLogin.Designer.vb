<Global.Microsoft.InteropFormTools.InteropFormAttribute()> _
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmOnlineLogin
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmOnlineLogin))
        Me.GrpI = New System.Windows.Forms.GroupBox
        Me.CmdValidate = New System.Windows.Forms.Button
        Me.TxtPassword = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.TxtEmail = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.CmdNext = New System.Windows.Forms.Button
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.LLblNewUser = New System.Windows.Forms.LinkLabel
        Me.CmdBuyNow = New System.Windows.Forms.Button
        Me.GrpII = New System.Windows.Forms.GroupBox
        Me.Lbl30 = New System.Windows.Forms.Label
        Me.Lbl0 = New System.Windows.Forms.Label
        Me.LblDaysLeft = New System.Windows.Forms.Label
        Me.PB = New System.Windows.Forms.ProgressBar
        Me.LblUsed = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.LblPurchased = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.LblEndDate = New System.Windows.Forms.Label
        Me.LblStartDate = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.LblLicenseType = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.PictureBox3 = New System.Windows.Forms.PictureBox
        Me.LblForget = New System.Windows.Forms.LinkLabel
        Me.GrpI.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpII.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GrpI
        '
        Me.GrpI.Controls.Add(Me.CmdValidate)
        Me.GrpI.Controls.Add(Me.TxtPassword)
        Me.GrpI.Controls.Add(Me.Label2)
        Me.GrpI.Controls.Add(Me.TxtEmail)
        Me.GrpI.Controls.Add(Me.Label1)
        Me.GrpI.Location = New System.Drawing.Point(299, 12)
        Me.GrpI.Name = "GrpI"
        Me.GrpI.Size = New System.Drawing.Size(367, 112)
        Me.GrpI.TabIndex = 0
        Me.GrpI.TabStop = False
        '
        'CmdValidate
        '
        Me.CmdValidate.Location = New System.Drawing.Point(261, 76)
        Me.CmdValidate.Name = "CmdValidate"
        Me.CmdValidate.Size = New System.Drawing.Size(90, 29)
        Me.CmdValidate.TabIndex = 2
        Me.CmdValidate.Text = "Validate"
        Me.CmdValidate.UseVisualStyleBackColor = True
        '
        'TxtPassword
        '
        Me.TxtPassword.Location = New System.Drawing.Point(131, 49)
        Me.TxtPassword.Name = "TxtPassword"
        Me.TxtPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TxtPassword.Size = New System.Drawing.Size(220, 21)
        Me.TxtPassword.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(18, 50)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(107, 18)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Password :"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtEmail
        '
        Me.TxtEmail.Location = New System.Drawing.Point(131, 22)
        Me.TxtEmail.Name = "TxtEmail"
        Me.TxtEmail.Size = New System.Drawing.Size(220, 21)
        Me.TxtEmail.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(18, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(107, 18)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Email :"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CmdNext
        '
        Me.CmdNext.Location = New System.Drawing.Point(576, 393)
        Me.CmdNext.Name = "CmdNext"
        Me.CmdNext.Size = New System.Drawing.Size(90, 29)
        Me.CmdNext.TabIndex = 2
        Me.CmdNext.Text = "&Next"
        Me.CmdNext.UseVisualStyleBackColor = True
        Me.CmdNext.Visible = False
        '
        'Timer1
        '
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Black
        Me.PictureBox1.Image = My.Resources.Resources.eExport
        Me.PictureBox1.Location = New System.Drawing.Point(12, 12)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(268, 132)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox1.TabIndex = 5
        Me.PictureBox1.TabStop = False
        '
        'LLblNewUser
        '
        Me.LLblNewUser.AutoSize = True
        Me.LLblNewUser.Location = New System.Drawing.Point(12, 388)
        Me.LLblNewUser.Name = "LLblNewUser"
        Me.LLblNewUser.Size = New System.Drawing.Size(129, 13)
        Me.LLblNewUser.TabIndex = 6
        Me.LLblNewUser.TabStop = True
        Me.LLblNewUser.Text = "New user registration"
        '
        'CmdBuyNow
        '
        Me.CmdBuyNow.Location = New System.Drawing.Point(480, 393)
        Me.CmdBuyNow.Name = "CmdBuyNow"
        Me.CmdBuyNow.Size = New System.Drawing.Size(90, 29)
        Me.CmdBuyNow.TabIndex = 7
        Me.CmdBuyNow.Text = "&Buy Now"
        Me.CmdBuyNow.UseVisualStyleBackColor = True
        Me.CmdBuyNow.Visible = False
        '
        'GrpII
        '
        Me.GrpII.Controls.Add(Me.Lbl30)
        Me.GrpII.Controls.Add(Me.Lbl0)
        Me.GrpII.Controls.Add(Me.LblDaysLeft)
        Me.GrpII.Controls.Add(Me.PB)
        Me.GrpII.Controls.Add(Me.LblUsed)
        Me.GrpII.Controls.Add(Me.Label7)
        Me.GrpII.Controls.Add(Me.LblPurchased)
        Me.GrpII.Controls.Add(Me.Label6)
        Me.GrpII.Controls.Add(Me.LblEndDate)
        Me.GrpII.Controls.Add(Me.LblStartDate)
        Me.GrpII.Controls.Add(Me.Label5)
        Me.GrpII.Controls.Add(Me.Label4)
        Me.GrpII.Controls.Add(Me.LblLicenseType)
        Me.GrpII.Controls.Add(Me.Label3)
        Me.GrpII.Location = New System.Drawing.Point(299, 130)
        Me.GrpII.Name = "GrpII"
        Me.GrpII.Size = New System.Drawing.Size(367, 247)
        Me.GrpII.TabIndex = 3
        Me.GrpII.TabStop = False
        Me.GrpII.Visible = False
        '
        'Lbl30
        '
        Me.Lbl30.AutoSize = True
        Me.Lbl30.Font = New System.Drawing.Font("Verdana", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl30.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Lbl30.Location = New System.Drawing.Point(345, 217)
        Me.Lbl30.Name = "Lbl30"
        Me.Lbl30.Size = New System.Drawing.Size(19, 12)
        Me.Lbl30.TabIndex = 13
        Me.Lbl30.Text = "30"
        Me.Lbl30.Visible = False
        '
        'Lbl0
        '
        Me.Lbl0.AutoSize = True
        Me.Lbl0.Font = New System.Drawing.Font("Verdana", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl0.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Lbl0.Location = New System.Drawing.Point(10, 217)
        Me.Lbl0.Name = "Lbl0"
        Me.Lbl0.Size = New System.Drawing.Size(12, 12)
        Me.Lbl0.TabIndex = 12
        Me.Lbl0.Text = "0"
        Me.Lbl0.Visible = False
        '
        'LblDaysLeft
        '
        Me.LblDaysLeft.AutoSize = True
        Me.LblDaysLeft.Font = New System.Drawing.Font("Verdana", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDaysLeft.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.LblDaysLeft.Location = New System.Drawing.Point(11, 172)
        Me.LblDaysLeft.Name = "LblDaysLeft"
        Me.LblDaysLeft.Size = New System.Drawing.Size(64, 12)
        Me.LblDaysLeft.TabIndex = 11
        Me.LblDaysLeft.Text = "Day(s) left"
        Me.LblDaysLeft.Visible = False
        '
        'PB
        '
        Me.PB.Location = New System.Drawing.Point(13, 196)
        Me.PB.Name = "PB"
        Me.PB.Size = New System.Drawing.Size(348, 18)
        Me.PB.TabIndex = 10
        Me.PB.Value = 15
        Me.PB.Visible = False
        '
        'LblUsed
        '
        Me.LblUsed.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblUsed.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblUsed.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.LblUsed.Location = New System.Drawing.Point(132, 136)
        Me.LblUsed.Name = "LblUsed"
        Me.LblUsed.Size = New System.Drawing.Size(219, 21)
        Me.LblUsed.TabIndex = 9
        Me.LblUsed.Text = "Used "
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label7.Location = New System.Drawing.Point(20, 138)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(111, 18)
        Me.Label7.TabIndex = 8
        Me.Label7.Text = "License(s) used:"
        '
        'LblPurchased
        '
        Me.LblPurchased.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblPurchased.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPurchased.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.LblPurchased.Location = New System.Drawing.Point(132, 108)
        Me.LblPurchased.Name = "LblPurchased"
        Me.LblPurchased.Size = New System.Drawing.Size(219, 21)
        Me.LblPurchased.TabIndex = 7
        Me.LblPurchased.Text = "Allowed"
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label6.Location = New System.Drawing.Point(20, 111)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(111, 18)
        Me.Label6.TabIndex = 6
        Me.Label6.Text = "License count:"
        '
        'LblEndDate
        '
        Me.LblEndDate.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblEndDate.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblEndDate.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.LblEndDate.Location = New System.Drawing.Point(132, 81)
        Me.LblEndDate.Name = "LblEndDate"
        Me.LblEndDate.Size = New System.Drawing.Size(219, 21)
        Me.LblEndDate.TabIndex = 5
        Me.LblEndDate.Text = "End date"
        '
        'LblStartDate
        '
        Me.LblStartDate.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblStartDate.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblStartDate.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.LblStartDate.Location = New System.Drawing.Point(131, 53)
        Me.LblStartDate.Name = "LblStartDate"
        Me.LblStartDate.Size = New System.Drawing.Size(219, 21)
        Me.LblStartDate.TabIndex = 4
        Me.LblStartDate.Text = "Start date"
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label5.Location = New System.Drawing.Point(20, 82)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(111, 18)
        Me.Label5.TabIndex = 3
        Me.Label5.Text = "Expiry date:"
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label4.Location = New System.Drawing.Point(20, 55)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(109, 18)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "Start date:"
        '
        'LblLicenseType
        '
        Me.LblLicenseType.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblLicenseType.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblLicenseType.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.LblLicenseType.Location = New System.Drawing.Point(131, 24)
        Me.LblLicenseType.Name = "LblLicenseType"
        Me.LblLicenseType.Size = New System.Drawing.Size(219, 21)
        Me.LblLicenseType.TabIndex = 1
        Me.LblLicenseType.Text = "Free / Paid"
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label3.Location = New System.Drawing.Point(20, 25)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(110, 18)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "License Type:"
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.Black
        Me.PictureBox2.Image = My.Resources.Resources.pritadorfront
        Me.PictureBox2.Location = New System.Drawing.Point(50, 317)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(173, 47)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox2.TabIndex = 8
        Me.PictureBox2.TabStop = False
        '
        'PictureBox3
        '
        Me.PictureBox3.BackColor = System.Drawing.Color.Black
        Me.PictureBox3.Location = New System.Drawing.Point(12, 101)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(268, 276)
        Me.PictureBox3.TabIndex = 9
        Me.PictureBox3.TabStop = False
        '
        'LblForget
        '
        Me.LblForget.AutoSize = True
        Me.LblForget.Location = New System.Drawing.Point(12, 411)
        Me.LblForget.Name = "LblForget"
        Me.LblForget.Size = New System.Drawing.Size(107, 13)
        Me.LblForget.TabIndex = 10
        Me.LblForget.TabStop = True
        Me.LblForget.Text = "Forget password?"
        '
        'FrmOnlineLogin
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(680, 433)
        Me.Controls.Add(Me.LblForget)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.GrpII)
        Me.Controls.Add(Me.CmdBuyNow)
        Me.Controls.Add(Me.LLblNewUser)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.CmdNext)
        Me.Controls.Add(Me.GrpI)
        Me.Controls.Add(Me.PictureBox3)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.Name = "FrmOnlineLogin"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "eExport online validation"
        Me.GrpI.ResumeLayout(False)
        Me.GrpI.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpII.ResumeLayout(False)
        Me.GrpII.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GrpI As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TxtPassword As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TxtEmail As System.Windows.Forms.TextBox
    Friend WithEvents CmdNext As System.Windows.Forms.Button
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents LLblNewUser As System.Windows.Forms.LinkLabel
    Friend WithEvents CmdBuyNow As System.Windows.Forms.Button
    Friend WithEvents GrpII As System.Windows.Forms.GroupBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents LblEndDate As System.Windows.Forms.Label
    Friend WithEvents LblStartDate As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents LblLicenseType As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents LblUsed As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents LblPurchased As System.Windows.Forms.Label
    Friend WithEvents LblDaysLeft As System.Windows.Forms.Label
    Friend WithEvents PB As System.Windows.Forms.ProgressBar
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents CmdValidate As System.Windows.Forms.Button
    Friend WithEvents Lbl0 As System.Windows.Forms.Label
    Friend WithEvents Lbl30 As System.Windows.Forms.Label
    Friend WithEvents LblForget As System.Windows.Forms.LinkLabel
End Class
