<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fmChangePassword
    Inherits System.Windows.Forms.Form

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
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

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    '참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    '수정하려면 Windows Form 디자이너를 사용하십시오.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.txtCurrentPass = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lblCurrentID = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtChangePass1 = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtChangePass2 = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(192, 188)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(92, 29)
        Me.btnCancel.TabIndex = 4
        Me.btnCancel.Text = "취소(Esc)"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnSave
        '
        Me.btnSave.Location = New System.Drawing.Point(40, 188)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(111, 29)
        Me.btnSave.TabIndex = 3
        Me.btnSave.Text = "변경"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'txtCurrentPass
        '
        Me.txtCurrentPass.ImeMode = System.Windows.Forms.ImeMode.Alpha
        Me.txtCurrentPass.Location = New System.Drawing.Point(143, 46)
        Me.txtCurrentPass.MaxLength = 15
        Me.txtCurrentPass.Name = "txtCurrentPass"
        Me.txtCurrentPass.PasswordChar = Global.[Microsoft].VisualBasic.ChrW(35)
        Me.txtCurrentPass.Size = New System.Drawing.Size(158, 21)
        Me.txtCurrentPass.TabIndex = 0
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(30, 50)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(81, 12)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "현재 비밀번호"
        '
        'lblCurrentID
        '
        Me.lblCurrentID.AutoSize = True
        Me.lblCurrentID.Font = New System.Drawing.Font("굴림", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblCurrentID.Location = New System.Drawing.Point(148, 22)
        Me.lblCurrentID.Name = "lblCurrentID"
        Me.lblCurrentID.Size = New System.Drawing.Size(0, 15)
        Me.lblCurrentID.TabIndex = 7
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(30, 23)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(84, 12)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "현재 사용자 ID"
        '
        'txtChangePass1
        '
        Me.txtChangePass1.ImeMode = System.Windows.Forms.ImeMode.Alpha
        Me.txtChangePass1.Location = New System.Drawing.Point(143, 119)
        Me.txtChangePass1.MaxLength = 15
        Me.txtChangePass1.Name = "txtChangePass1"
        Me.txtChangePass1.PasswordChar = Global.[Microsoft].VisualBasic.ChrW(35)
        Me.txtChangePass1.Size = New System.Drawing.Size(158, 21)
        Me.txtChangePass1.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(30, 123)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(81, 12)
        Me.Label2.TabIndex = 12
        Me.Label2.Text = "변경 비밀번호"
        '
        'txtChangePass2
        '
        Me.txtChangePass2.ImeMode = System.Windows.Forms.ImeMode.Alpha
        Me.txtChangePass2.Location = New System.Drawing.Point(143, 146)
        Me.txtChangePass2.MaxLength = 15
        Me.txtChangePass2.Name = "txtChangePass2"
        Me.txtChangePass2.PasswordChar = Global.[Microsoft].VisualBasic.ChrW(35)
        Me.txtChangePass2.Size = New System.Drawing.Size(158, 21)
        Me.txtChangePass2.TabIndex = 2
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(30, 150)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(109, 12)
        Me.Label4.TabIndex = 14
        Me.Label4.Text = "변경 비밀번호 확인"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(30, 91)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(267, 12)
        Me.Label5.TabIndex = 16
        Me.Label5.Text = "참고: 비밀번호 최대 길이는 (영,숫자)15자입니다"
        '
        'fmChangePassword
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(325, 236)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.txtChangePass2)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txtChangePass1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.txtCurrentPass)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.lblCurrentID)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Name = "fmChangePassword"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "접속 비밀번호 변경"
        Me.TopMost = True
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents txtCurrentPass As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lblCurrentID As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtChangePass1 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtChangePass2 As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
End Class
