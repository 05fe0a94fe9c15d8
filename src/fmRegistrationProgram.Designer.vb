<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fmRegistrationProgram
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
        Me.btnExit = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.txtComBank = New C1.Win.C1Input.C1TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txtComEmail = New C1.Win.C1Input.C1TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txtComFax = New C1.Win.C1Input.C1TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtComTel = New C1.Win.C1Input.C1TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtComType = New C1.Win.C1Input.C1TextBox()
        Me.txtComConditions = New C1.Win.C1Input.C1TextBox()
        Me.txtComAddr = New C1.Win.C1Input.C1TextBox()
        Me.txtComOwner = New C1.Win.C1Input.C1TextBox()
        Me.txtComNum1 = New C1.Win.C1Input.C1TextBox()
        Me.txtComName = New C1.Win.C1Input.C1TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.btnReg = New System.Windows.Forms.Button()
        Me.GroupBox1.SuspendLayout()
        CType(Me.txtComBank, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtComEmail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtComFax, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtComTel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtComType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtComConditions, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtComAddr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtComOwner, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtComNum1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtComName, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnExit
        '
        Me.btnExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnExit.Location = New System.Drawing.Point(210, 519)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(146, 30)
        Me.btnExit.TabIndex = 2
        Me.btnExit.Text = "닫기(Esc)"
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.txtComBank)
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Controls.Add(Me.txtComEmail)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.txtComFax)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.txtComTel)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.btnSave)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.PictureBox1)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.txtComType)
        Me.GroupBox1.Controls.Add(Me.txtComConditions)
        Me.GroupBox1.Controls.Add(Me.txtComAddr)
        Me.GroupBox1.Controls.Add(Me.txtComOwner)
        Me.GroupBox1.Controls.Add(Me.txtComNum1)
        Me.GroupBox1.Controls.Add(Me.txtComName)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Location = New System.Drawing.Point(16, 15)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(544, 331)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "사용 업체 등록 정보"
        '
        'txtComBank
        '
        Me.txtComBank.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtComBank.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.txtComBank.Location = New System.Drawing.Point(97, 218)
        Me.txtComBank.MaxLength = 60
        Me.txtComBank.Name = "txtComBank"
        Me.txtComBank.Size = New System.Drawing.Size(412, 19)
        Me.txtComBank.TabIndex = 9
        Me.txtComBank.Tag = Nothing
        Me.txtComBank.VisualStyle = C1.Win.C1Input.VisualStyle.Office2010Blue
        Me.txtComBank.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2010Blue
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(27, 221)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(65, 12)
        Me.Label13.TabIndex = 22
        Me.Label13.Text = "입 금 계 좌"
        '
        'txtComEmail
        '
        Me.txtComEmail.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtComEmail.ImeMode = System.Windows.Forms.ImeMode.Alpha
        Me.txtComEmail.Location = New System.Drawing.Point(97, 188)
        Me.txtComEmail.MaxLength = 60
        Me.txtComEmail.Name = "txtComEmail"
        Me.txtComEmail.Size = New System.Drawing.Size(412, 19)
        Me.txtComEmail.TabIndex = 8
        Me.txtComEmail.Tag = Nothing
        Me.txtComEmail.VisualStyle = C1.Win.C1Input.VisualStyle.Office2010Blue
        Me.txtComEmail.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2010Blue
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(27, 191)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(65, 12)
        Me.Label12.TabIndex = 20
        Me.Label12.Text = "담당이메일"
        '
        'txtComFax
        '
        Me.txtComFax.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtComFax.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.txtComFax.Location = New System.Drawing.Point(355, 158)
        Me.txtComFax.MaxLength = 20
        Me.txtComFax.Name = "txtComFax"
        Me.txtComFax.Size = New System.Drawing.Size(155, 19)
        Me.txtComFax.TabIndex = 7
        Me.txtComFax.Tag = Nothing
        Me.txtComFax.VisualStyle = C1.Win.C1Input.VisualStyle.Office2010Blue
        Me.txtComFax.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2010Blue
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(270, 161)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(57, 12)
        Me.Label11.TabIndex = 18
        Me.Label11.Text = "팩       스"
        '
        'txtComTel
        '
        Me.txtComTel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtComTel.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.txtComTel.Location = New System.Drawing.Point(97, 158)
        Me.txtComTel.MaxLength = 20
        Me.txtComTel.Name = "txtComTel"
        Me.txtComTel.Size = New System.Drawing.Size(155, 19)
        Me.txtComTel.TabIndex = 6
        Me.txtComTel.Tag = Nothing
        Me.txtComTel.VisualStyle = C1.Win.C1Input.VisualStyle.Office2010Blue
        Me.txtComTel.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2010Blue
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(27, 161)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(61, 12)
        Me.Label10.TabIndex = 16
        Me.Label10.Text = "전        화"
        '
        'btnSave
        '
        Me.btnSave.Location = New System.Drawing.Point(358, 279)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(124, 30)
        Me.btnSave.TabIndex = 10
        Me.btnSave.Text = "저장"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(394, 41)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(53, 12)
        Me.Label9.TabIndex = 15
        Me.Label9.Text = "사용인감"
        Me.Label9.Visible = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.White
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox1.Location = New System.Drawing.Point(453, 12)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(56, 53)
        Me.PictureBox1.TabIndex = 14
        Me.PictureBox1.TabStop = False
        Me.PictureBox1.Visible = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("굴림", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label8.Location = New System.Drawing.Point(47, 251)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(283, 14)
        Me.Label8.TabIndex = 13
        Me.Label8.Text = "안내 : 거래명세서에 들어갈 자료입니다."
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("굴림", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label7.Location = New System.Drawing.Point(95, 275)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(148, 14)
        Me.Label7.TabIndex = 12
        Me.Label7.Text = "정확하게 입력하세요"
        '
        'txtComType
        '
        Me.txtComType.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtComType.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.txtComType.Location = New System.Drawing.Point(355, 128)
        Me.txtComType.MaxLength = 30
        Me.txtComType.Name = "txtComType"
        Me.txtComType.Size = New System.Drawing.Size(155, 19)
        Me.txtComType.TabIndex = 5
        Me.txtComType.Tag = Nothing
        Me.txtComType.VisualStyle = C1.Win.C1Input.VisualStyle.Office2010Blue
        Me.txtComType.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2010Blue
        '
        'txtComConditions
        '
        Me.txtComConditions.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtComConditions.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.txtComConditions.Location = New System.Drawing.Point(97, 128)
        Me.txtComConditions.MaxLength = 30
        Me.txtComConditions.Name = "txtComConditions"
        Me.txtComConditions.Size = New System.Drawing.Size(155, 19)
        Me.txtComConditions.TabIndex = 4
        Me.txtComConditions.Tag = Nothing
        Me.txtComConditions.VisualStyle = C1.Win.C1Input.VisualStyle.Office2010Blue
        Me.txtComConditions.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2010Blue
        '
        'txtComAddr
        '
        Me.txtComAddr.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtComAddr.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.txtComAddr.Location = New System.Drawing.Point(97, 98)
        Me.txtComAddr.MaxLength = 80
        Me.txtComAddr.Name = "txtComAddr"
        Me.txtComAddr.Size = New System.Drawing.Size(413, 19)
        Me.txtComAddr.TabIndex = 3
        Me.txtComAddr.Tag = Nothing
        Me.txtComAddr.VisualStyle = C1.Win.C1Input.VisualStyle.Office2010Blue
        Me.txtComAddr.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2010Blue
        '
        'txtComOwner
        '
        Me.txtComOwner.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtComOwner.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.txtComOwner.Location = New System.Drawing.Point(355, 68)
        Me.txtComOwner.MaxLength = 20
        Me.txtComOwner.Name = "txtComOwner"
        Me.txtComOwner.Size = New System.Drawing.Size(155, 19)
        Me.txtComOwner.TabIndex = 2
        Me.txtComOwner.Tag = Nothing
        Me.txtComOwner.VisualStyle = C1.Win.C1Input.VisualStyle.Office2010Blue
        Me.txtComOwner.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2010Blue
        '
        'txtComNum1
        '
        Me.txtComNum1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtComNum1.ImeMode = System.Windows.Forms.ImeMode.Alpha
        Me.txtComNum1.Location = New System.Drawing.Point(97, 68)
        Me.txtComNum1.MaxLength = 15
        Me.txtComNum1.Name = "txtComNum1"
        Me.txtComNum1.Size = New System.Drawing.Size(155, 19)
        Me.txtComNum1.TabIndex = 1
        Me.txtComNum1.Tag = Nothing
        Me.txtComNum1.VisualStyle = C1.Win.C1Input.VisualStyle.Office2010Blue
        Me.txtComNum1.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2010Blue
        '
        'txtComName
        '
        Me.txtComName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtComName.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.txtComName.Location = New System.Drawing.Point(97, 38)
        Me.txtComName.MaxLength = 30
        Me.txtComName.Name = "txtComName"
        Me.txtComName.Size = New System.Drawing.Size(293, 19)
        Me.txtComName.TabIndex = 0
        Me.txtComName.Tag = Nothing
        Me.txtComName.VisualStyle = C1.Win.C1Input.VisualStyle.Office2010Blue
        Me.txtComName.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2010Blue
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(270, 131)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(57, 12)
        Me.Label6.TabIndex = 5
        Me.Label6.Text = "업       종"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(26, 131)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(61, 12)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "업        태"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(26, 101)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(65, 12)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "사업장주소"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(270, 71)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(65, 12)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "대표자성명"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(26, 71)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(65, 12)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "사업자번호"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(26, 41)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(65, 12)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "상         호"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.btnReg)
        Me.GroupBox2.Location = New System.Drawing.Point(16, 363)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(544, 141)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "프로그램 사용 인증 정보"
        '
        'btnReg
        '
        Me.btnReg.Location = New System.Drawing.Point(358, 95)
        Me.btnReg.Name = "btnReg"
        Me.btnReg.Size = New System.Drawing.Size(124, 30)
        Me.btnReg.TabIndex = 0
        Me.btnReg.Text = "인증"
        Me.btnReg.UseVisualStyleBackColor = True
        '
        'fmRegistrationProgram
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnExit
        Me.ClientSize = New System.Drawing.Size(577, 565)
        Me.ControlBox = False
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.btnExit)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.Name = "fmRegistrationProgram"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "프로그램 사용업체 등록"
        Me.TopMost = True
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.txtComBank, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtComEmail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtComFax, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtComTel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtComType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtComConditions, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtComAddr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtComOwner, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtComNum1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtComName, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents txtComName As C1.Win.C1Input.C1TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents txtComType As C1.Win.C1Input.C1TextBox
    Friend WithEvents txtComConditions As C1.Win.C1Input.C1TextBox
    Friend WithEvents txtComAddr As C1.Win.C1Input.C1TextBox
    Friend WithEvents txtComOwner As C1.Win.C1Input.C1TextBox
    Friend WithEvents txtComNum1 As C1.Win.C1Input.C1TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnReg As System.Windows.Forms.Button
    Friend WithEvents txtComBank As C1.Win.C1Input.C1TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txtComEmail As C1.Win.C1Input.C1TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtComFax As C1.Win.C1Input.C1TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtComTel As C1.Win.C1Input.C1TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
End Class
