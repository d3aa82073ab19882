<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Login
	Inherits System.Windows.Forms.Form

	'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
	<System.Diagnostics.DebuggerNonUserCode()> _
	Protected Overrides Sub Dispose(ByVal disposing As Boolean)
		If disposing AndAlso components IsNot Nothing Then
			components.Dispose()
		End If
		MyBase.Dispose(disposing)
	End Sub

	'Windows フォーム デザイナで必要です。
	Private components As System.ComponentModel.IContainer

#Region "デザイナー定義"
	Friend WithEvents Logo_PictureBox As System.Windows.Forms.PictureBox
	Friend WithEvents Username_Label As System.Windows.Forms.Label
	Friend WithEvents Password_Label As System.Windows.Forms.Label
	Friend WithEvents Username_TextBox As System.Windows.Forms.TextBox
	Friend WithEvents Password_TextBox As System.Windows.Forms.TextBox
	Friend WithEvents OK As System.Windows.Forms.Button
	Friend WithEvents Cancel As System.Windows.Forms.Button
	Friend WithEvents Server_TextBox As System.Windows.Forms.TextBox
	Friend WithEvents Server_Label As System.Windows.Forms.Label


	'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
	'Windows フォーム デザイナを使用して変更できます。  
	'コード エディタを使って変更しないでください。
	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponent()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Login))
		Me.Logo_PictureBox = New System.Windows.Forms.PictureBox
		Me.Username_Label = New System.Windows.Forms.Label
		Me.Password_Label = New System.Windows.Forms.Label
		Me.Username_TextBox = New System.Windows.Forms.TextBox
		Me.Password_TextBox = New System.Windows.Forms.TextBox
		Me.OK = New System.Windows.Forms.Button
		Me.Cancel = New System.Windows.Forms.Button
		Me.Server_TextBox = New System.Windows.Forms.TextBox
		Me.Server_Label = New System.Windows.Forms.Label
		CType(Me.Logo_PictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'Logo_PictureBox
		'
		Me.Logo_PictureBox.Image = CType(resources.GetObject("Logo_PictureBox.Image"), System.Drawing.Image)
		Me.Logo_PictureBox.Location = New System.Drawing.Point(0, 0)
		Me.Logo_PictureBox.Name = "Logo_PictureBox"
		Me.Logo_PictureBox.Size = New System.Drawing.Size(165, 193)
		Me.Logo_PictureBox.TabIndex = 0
		Me.Logo_PictureBox.TabStop = False
		'
		'Username_Label
		'
		Me.Username_Label.Location = New System.Drawing.Point(172, 9)
		Me.Username_Label.Name = "Username_Label"
		Me.Username_Label.Size = New System.Drawing.Size(220, 23)
		Me.Username_Label.TabIndex = 0
		Me.Username_Label.Text = "ユーザー名(&U)"
		Me.Username_Label.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'Password_Label
		'
		Me.Password_Label.Location = New System.Drawing.Point(172, 51)
		Me.Password_Label.Name = "Password_Label"
		Me.Password_Label.Size = New System.Drawing.Size(220, 23)
		Me.Password_Label.TabIndex = 2
		Me.Password_Label.Text = "パスワード(&P)"
		Me.Password_Label.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'Username_TextBox
		'
		Me.Username_TextBox.Location = New System.Drawing.Point(174, 29)
		Me.Username_TextBox.Name = "Username_TextBox"
		Me.Username_TextBox.Size = New System.Drawing.Size(220, 19)
		Me.Username_TextBox.TabIndex = 1
		'
		'Password_TextBox
		'
		Me.Password_TextBox.Location = New System.Drawing.Point(174, 71)
		Me.Password_TextBox.Name = "Password_TextBox"
		Me.Password_TextBox.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
		Me.Password_TextBox.Size = New System.Drawing.Size(220, 19)
		Me.Password_TextBox.TabIndex = 3
		'
		'OK
		'
		Me.OK.Location = New System.Drawing.Point(197, 161)
		Me.OK.Name = "OK"
		Me.OK.Size = New System.Drawing.Size(94, 23)
		Me.OK.TabIndex = 6
		Me.OK.Text = "OK(&O)"
		'
		'Cancel
		'
		Me.Cancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
		Me.Cancel.Location = New System.Drawing.Point(300, 161)
		Me.Cancel.Name = "Cancel"
		Me.Cancel.Size = New System.Drawing.Size(94, 23)
		Me.Cancel.TabIndex = 7
		Me.Cancel.Text = "キャンセル(&C)"
		'
		'Server_TextBox
		'
		Me.Server_TextBox.Location = New System.Drawing.Point(174, 113)
		Me.Server_TextBox.Name = "Server_TextBox"
		Me.Server_TextBox.Size = New System.Drawing.Size(220, 19)
		Me.Server_TextBox.TabIndex = 5
		'
		'Server_Label
		'
		Me.Server_Label.Location = New System.Drawing.Point(172, 93)
		Me.Server_Label.Name = "Server_Label"
		Me.Server_Label.Size = New System.Drawing.Size(220, 23)
		Me.Server_Label.TabIndex = 4
		Me.Server_Label.Text = "ネットサービス名(&S)"
		Me.Server_Label.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'Login
		'
		Me.AcceptButton = Me.OK
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.CancelButton = Me.Cancel
		Me.ClientSize = New System.Drawing.Size(401, 192)
		Me.Controls.Add(Me.Server_TextBox)
		Me.Controls.Add(Me.Server_Label)
		Me.Controls.Add(Me.Cancel)
		Me.Controls.Add(Me.OK)
		Me.Controls.Add(Me.Password_TextBox)
		Me.Controls.Add(Me.Username_TextBox)
		Me.Controls.Add(Me.Password_Label)
		Me.Controls.Add(Me.Username_Label)
		Me.Controls.Add(Me.Logo_PictureBox)
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "Login"
		Me.ShowIcon = False
		Me.ShowInTaskbar = False
		Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
		Me.Text = "LoginForm"
		Me.TopMost = True
		CType(Me.Logo_PictureBox, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
#End Region

End Class
