<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ReaderError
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

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
    Me.components = New System.ComponentModel.Container
    Dim DEPTNO_Label As System.Windows.Forms.Label
    Dim COMM_Label As System.Windows.Forms.Label
    Dim SAL_Label As System.Windows.Forms.Label
    Dim HIREDATE_Label As System.Windows.Forms.Label
    Dim MGR_Label As System.Windows.Forms.Label
    Dim JOB_Label As System.Windows.Forms.Label
    Dim ENAME_Label As System.Windows.Forms.Label
    Dim EMPNO_Label As System.Windows.Forms.Label
    Dim Sql_Label As System.Windows.Forms.Label
    Me.EMPNO_TextBox = New System.Windows.Forms.TextBox
    Me.DEPTNO_TextBox = New System.Windows.Forms.TextBox
    Me.COMM_TextBox = New System.Windows.Forms.TextBox
    Me.SAL_TextBox = New System.Windows.Forms.TextBox
    Me.HIREDATE_DateTimePicker = New System.Windows.Forms.DateTimePicker
    Me.MGR_TextBox = New System.Windows.Forms.TextBox
    Me.JOB_TextBox = New System.Windows.Forms.TextBox
    Me.ENAME_TextBox = New System.Windows.Forms.TextBox
    Me.Next_Button = New System.Windows.Forms.Button
    Me.Initial_Timer = New System.Windows.Forms.Timer(Me.components)
    Me.Sql_TextBox = New System.Windows.Forms.TextBox
    Me.Search_Button = New System.Windows.Forms.Button
    DEPTNO_Label = New System.Windows.Forms.Label
    COMM_Label = New System.Windows.Forms.Label
    SAL_Label = New System.Windows.Forms.Label
    HIREDATE_Label = New System.Windows.Forms.Label
    MGR_Label = New System.Windows.Forms.Label
    JOB_Label = New System.Windows.Forms.Label
    ENAME_Label = New System.Windows.Forms.Label
    EMPNO_Label = New System.Windows.Forms.Label
    Sql_Label = New System.Windows.Forms.Label
    Me.SuspendLayout()
    '
    'DEPTNO_Label
    '
    DEPTNO_Label.AutoSize = True
    DEPTNO_Label.Location = New System.Drawing.Point(25, 215)
    DEPTNO_Label.Name = "DEPTNO_Label"
    DEPTNO_Label.Size = New System.Drawing.Size(52, 12)
    DEPTNO_Label.TabIndex = 17
    DEPTNO_Label.Text = "DEPTNO:"
    '
    'COMM_Label
    '
    COMM_Label.AutoSize = True
    COMM_Label.Location = New System.Drawing.Point(25, 190)
    COMM_Label.Name = "COMM_Label"
    COMM_Label.Size = New System.Drawing.Size(41, 12)
    COMM_Label.TabIndex = 15
    COMM_Label.Text = "COMM:"
    '
    'SAL_Label
    '
    SAL_Label.AutoSize = True
    SAL_Label.Location = New System.Drawing.Point(25, 165)
    SAL_Label.Name = "SAL_Label"
    SAL_Label.Size = New System.Drawing.Size(28, 12)
    SAL_Label.TabIndex = 13
    SAL_Label.Text = "SAL:"
    '
    'HIREDATE_Label
    '
    HIREDATE_Label.AutoSize = True
    HIREDATE_Label.Location = New System.Drawing.Point(25, 141)
    HIREDATE_Label.Name = "HIREDATE_Label"
    HIREDATE_Label.Size = New System.Drawing.Size(63, 12)
    HIREDATE_Label.TabIndex = 11
    HIREDATE_Label.Text = "HIREDATE:"
    '
    'MGR_Label
    '
    MGR_Label.AutoSize = True
    MGR_Label.Location = New System.Drawing.Point(25, 115)
    MGR_Label.Name = "MGR_Label"
    MGR_Label.Size = New System.Drawing.Size(32, 12)
    MGR_Label.TabIndex = 9
    MGR_Label.Text = "MGR:"
    '
    'JOB_Label
    '
    JOB_Label.AutoSize = True
    JOB_Label.Location = New System.Drawing.Point(25, 90)
    JOB_Label.Name = "JOB_Label"
    JOB_Label.Size = New System.Drawing.Size(30, 12)
    JOB_Label.TabIndex = 7
    JOB_Label.Text = "JOB:"
    '
    'ENAME_Label
    '
    ENAME_Label.AutoSize = True
    ENAME_Label.Location = New System.Drawing.Point(25, 65)
    ENAME_Label.Name = "ENAME_Label"
    ENAME_Label.Size = New System.Drawing.Size(46, 12)
    ENAME_Label.TabIndex = 5
    ENAME_Label.Text = "ENAME:"
    '
    'EMPNO_Label
    '
    EMPNO_Label.AutoSize = True
    EMPNO_Label.Location = New System.Drawing.Point(25, 40)
    EMPNO_Label.Name = "EMPNO_Label"
    EMPNO_Label.Size = New System.Drawing.Size(46, 12)
    EMPNO_Label.TabIndex = 3
    EMPNO_Label.Text = "EMPNO:"
    '
    'Sql_Label
    '
    Sql_Label.AutoSize = True
    Sql_Label.Location = New System.Drawing.Point(25, 15)
    Sql_Label.Name = "Sql_Label"
    Sql_Label.Size = New System.Drawing.Size(28, 12)
    Sql_Label.TabIndex = 0
    Sql_Label.Text = "SQL:"
    '
    'EMPNO_TextBox
    '
    Me.EMPNO_TextBox.Location = New System.Drawing.Point(94, 37)
    Me.EMPNO_TextBox.Name = "EMPNO_TextBox"
    Me.EMPNO_TextBox.Size = New System.Drawing.Size(200, 19)
    Me.EMPNO_TextBox.TabIndex = 4
    '
    'DEPTNO_TextBox
    '
    Me.DEPTNO_TextBox.Location = New System.Drawing.Point(94, 212)
    Me.DEPTNO_TextBox.Name = "DEPTNO_TextBox"
    Me.DEPTNO_TextBox.Size = New System.Drawing.Size(200, 19)
    Me.DEPTNO_TextBox.TabIndex = 18
    '
    'COMM_TextBox
    '
    Me.COMM_TextBox.Location = New System.Drawing.Point(94, 187)
    Me.COMM_TextBox.Name = "COMM_TextBox"
    Me.COMM_TextBox.Size = New System.Drawing.Size(200, 19)
    Me.COMM_TextBox.TabIndex = 16
    '
    'SAL_TextBox
    '
    Me.SAL_TextBox.Location = New System.Drawing.Point(94, 162)
    Me.SAL_TextBox.Name = "SAL_TextBox"
    Me.SAL_TextBox.Size = New System.Drawing.Size(200, 19)
    Me.SAL_TextBox.TabIndex = 14
    '
    'HIREDATE_DateTimePicker
    '
    Me.HIREDATE_DateTimePicker.Location = New System.Drawing.Point(94, 137)
    Me.HIREDATE_DateTimePicker.Name = "HIREDATE_DateTimePicker"
    Me.HIREDATE_DateTimePicker.Size = New System.Drawing.Size(200, 19)
    Me.HIREDATE_DateTimePicker.TabIndex = 12
    '
    'MGR_TextBox
    '
    Me.MGR_TextBox.Location = New System.Drawing.Point(94, 112)
    Me.MGR_TextBox.Name = "MGR_TextBox"
    Me.MGR_TextBox.Size = New System.Drawing.Size(200, 19)
    Me.MGR_TextBox.TabIndex = 10
    '
    'JOB_TextBox
    '
    Me.JOB_TextBox.Location = New System.Drawing.Point(94, 87)
    Me.JOB_TextBox.Name = "JOB_TextBox"
    Me.JOB_TextBox.Size = New System.Drawing.Size(200, 19)
    Me.JOB_TextBox.TabIndex = 8
    '
    'ENAME_TextBox
    '
    Me.ENAME_TextBox.Location = New System.Drawing.Point(94, 62)
    Me.ENAME_TextBox.Name = "ENAME_TextBox"
    Me.ENAME_TextBox.Size = New System.Drawing.Size(200, 19)
    Me.ENAME_TextBox.TabIndex = 6
    '
    'Next_Button
    '
    Me.Next_Button.Enabled = False
    Me.Next_Button.Location = New System.Drawing.Point(300, 35)
    Me.Next_Button.Name = "Next_Button"
    Me.Next_Button.Size = New System.Drawing.Size(75, 23)
    Me.Next_Button.TabIndex = 20
    Me.Next_Button.Text = "次＞"
    Me.Next_Button.UseVisualStyleBackColor = True
    '
    'Initial_Timer
    '
    '
    'Sql_TextBox
    '
    Me.Sql_TextBox.Location = New System.Drawing.Point(94, 12)
    Me.Sql_TextBox.Name = "Sql_TextBox"
    Me.Sql_TextBox.Size = New System.Drawing.Size(200, 19)
    Me.Sql_TextBox.TabIndex = 1
    Me.Sql_TextBox.Text = "WHERE EMPNO=7890"
    '
    'Search_Button
    '
    Me.Search_Button.Location = New System.Drawing.Point(300, 10)
    Me.Search_Button.Name = "Search_Button"
    Me.Search_Button.Size = New System.Drawing.Size(75, 23)
    Me.Search_Button.TabIndex = 2
    Me.Search_Button.Text = "検索"
    Me.Search_Button.UseVisualStyleBackColor = True
    '
    'ReaderError
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.ClientSize = New System.Drawing.Size(384, 243)
    Me.Controls.Add(Me.Search_Button)
    Me.Controls.Add(Sql_Label)
    Me.Controls.Add(Me.Sql_TextBox)
    Me.Controls.Add(Me.Next_Button)
    Me.Controls.Add(EMPNO_Label)
    Me.Controls.Add(Me.EMPNO_TextBox)
    Me.Controls.Add(ENAME_Label)
    Me.Controls.Add(Me.ENAME_TextBox)
    Me.Controls.Add(JOB_Label)
    Me.Controls.Add(Me.JOB_TextBox)
    Me.Controls.Add(MGR_Label)
    Me.Controls.Add(Me.MGR_TextBox)
    Me.Controls.Add(HIREDATE_Label)
    Me.Controls.Add(Me.HIREDATE_DateTimePicker)
    Me.Controls.Add(SAL_Label)
    Me.Controls.Add(Me.SAL_TextBox)
    Me.Controls.Add(COMM_Label)
    Me.Controls.Add(Me.COMM_TextBox)
    Me.Controls.Add(DEPTNO_Label)
    Me.Controls.Add(Me.DEPTNO_TextBox)
    Me.Name = "ReaderError"
    Me.Text = "ReaderError Sample"
    Me.ResumeLayout(False)
    Me.PerformLayout()

  End Sub
  Friend WithEvents EMPNO_TextBox As System.Windows.Forms.TextBox
  Friend WithEvents DEPTNO_TextBox As System.Windows.Forms.TextBox
  Friend WithEvents COMM_TextBox As System.Windows.Forms.TextBox
  Friend WithEvents SAL_TextBox As System.Windows.Forms.TextBox
  Friend WithEvents HIREDATE_DateTimePicker As System.Windows.Forms.DateTimePicker
  Friend WithEvents MGR_TextBox As System.Windows.Forms.TextBox
  Friend WithEvents JOB_TextBox As System.Windows.Forms.TextBox
  Friend WithEvents ENAME_TextBox As System.Windows.Forms.TextBox
  Friend WithEvents Next_Button As System.Windows.Forms.Button
  Friend WithEvents Initial_Timer As System.Windows.Forms.Timer
  Friend WithEvents Sql_TextBox As System.Windows.Forms.TextBox
  Friend WithEvents Search_Button As System.Windows.Forms.Button

End Class
