<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fmLogin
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(fmLogin))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.txtID = New System.Windows.Forms.TextBox()
        Me.txtPassword = New System.Windows.Forms.TextBox()
        Me.btnLogin = New System.Windows.Forms.Button()
        Me.btnExit = New System.Windows.Forms.Button()
        Me.stbar = New System.Windows.Forms.StatusStrip()
        Me.tslbl = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblDbPath1 = New System.Windows.Forms.Label()
        Me.lblDbPath2 = New System.Windows.Forms.Label()
        Me.tip = New System.Windows.Forms.ToolTip(Me.components)
        Me.tm = New System.Windows.Forms.Timer(Me.components)
        Me.chkKeepLastUserID = New System.Windows.Forms.CheckBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.lblDbName = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.lbl서버주소 = New System.Windows.Forms.Label()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.stbar.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(508, 267)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(52, 12)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "사용자ID"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(508, 296)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(62, 12)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Password"
        '
        'PictureBox1
        '
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(12, 12)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(480, 310)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 3
        Me.PictureBox1.TabStop = False
        '
        'txtID
        '
        Me.txtID.ImeMode = System.Windows.Forms.ImeMode.Alpha
        Me.txtID.Location = New System.Drawing.Point(583, 263)
        Me.txtID.Name = "txtID"
        Me.txtID.Size = New System.Drawing.Size(152, 21)
        Me.txtID.TabIndex = 4
        '
        'txtPassword
        '
        Me.txtPassword.ImeMode = System.Windows.Forms.ImeMode.Alpha
        Me.txtPassword.Location = New System.Drawing.Point(583, 290)
        Me.txtPassword.Name = "txtPassword"
        Me.txtPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(35)
        Me.txtPassword.Size = New System.Drawing.Size(152, 21)
        Me.txtPassword.TabIndex = 5
        '
        'btnLogin
        '
        Me.btnLogin.Location = New System.Drawing.Point(583, 317)
        Me.btnLogin.Name = "btnLogin"
        Me.btnLogin.Size = New System.Drawing.Size(152, 28)
        Me.btnLogin.TabIndex = 6
        Me.btnLogin.Text = "로그인"
        Me.btnLogin.UseVisualStyleBackColor = True
        '
        'btnExit
        '
        Me.btnExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnExit.Location = New System.Drawing.Point(583, 346)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(152, 28)
        Me.btnExit.TabIndex = 7
        Me.btnExit.Text = "취소(Esc)"
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'stbar
        '
        Me.stbar.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.stbar.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.stbar.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tslbl})
        Me.stbar.Location = New System.Drawing.Point(0, 409)
        Me.stbar.Name = "stbar"
        Me.stbar.Size = New System.Drawing.Size(770, 22)
        Me.stbar.SizingGrip = False
        Me.stbar.TabIndex = 8
        Me.stbar.Text = "테스트"
        '
        'tslbl
        '
        Me.tslbl.AutoToolTip = True
        Me.tslbl.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.tslbl.DoubleClickEnabled = True
        Me.tslbl.LinkColor = System.Drawing.Color.White
        Me.tslbl.Name = "tslbl"
        Me.tslbl.Size = New System.Drawing.Size(755, 17)
        Me.tslbl.Spring = True
        Me.tslbl.Text = "ToolStripStatusLabel1"
        Me.tslbl.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.tslbl.ToolTipText = "날짜,시간변경할시 더블클릭하세요"
        '
        'lblDbPath1
        '
        Me.lblDbPath1.AutoSize = True
        Me.lblDbPath1.Location = New System.Drawing.Point(16, 457)
        Me.lblDbPath1.Name = "lblDbPath1"
        Me.lblDbPath1.Size = New System.Drawing.Size(79, 12)
        Me.lblDbPath1.TabIndex = 9
        Me.lblDbPath1.Text = "* 서버주소  : "
        Me.lblDbPath1.Visible = False
        '
        'lblDbPath2
        '
        Me.lblDbPath2.BackColor = System.Drawing.Color.LemonChiffon
        Me.lblDbPath2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDbPath2.Font = New System.Drawing.Font("굴림", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblDbPath2.Location = New System.Drawing.Point(99, 451)
        Me.lblDbPath2.Margin = New System.Windows.Forms.Padding(0)
        Me.lblDbPath2.Name = "lblDbPath2"
        Me.lblDbPath2.Size = New System.Drawing.Size(286, 24)
        Me.lblDbPath2.TabIndex = 10
        Me.lblDbPath2.Text = "Localhost"
        Me.lblDbPath2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblDbPath2.Visible = False
        '
        'tm
        '
        Me.tm.Enabled = True
        Me.tm.Interval = 1000
        '
        'chkKeepLastUserID
        '
        Me.chkKeepLastUserID.AutoSize = True
        Me.chkKeepLastUserID.Location = New System.Drawing.Point(583, 242)
        Me.chkKeepLastUserID.Name = "chkKeepLastUserID"
        Me.chkKeepLastUserID.Size = New System.Drawing.Size(152, 16)
        Me.chkKeepLastUserID.TabIndex = 11
        Me.chkKeepLastUserID.Text = "마지막 사용자 기억하기"
        Me.chkKeepLastUserID.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(385, 457)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(99, 12)
        Me.Label4.TabIndex = 13
        Me.Label4.Text = "<- 변경:더블클릭"
        Me.Label4.Visible = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(508, 381)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(226, 12)
        Me.Label3.TabIndex = 14
        Me.Label3.Text = "기본 사용자ID : user  , Password : 1111"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(385, 489)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(99, 12)
        Me.Label5.TabIndex = 17
        Me.Label5.Text = "<- 변경:더블클릭"
        Me.Label5.Visible = False
        '
        'lblDbName
        '
        Me.lblDbName.BackColor = System.Drawing.Color.LemonChiffon
        Me.lblDbName.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDbName.Font = New System.Drawing.Font("굴림", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblDbName.Location = New System.Drawing.Point(99, 483)
        Me.lblDbName.Margin = New System.Windows.Forms.Padding(0)
        Me.lblDbName.Name = "lblDbName"
        Me.lblDbName.Size = New System.Drawing.Size(286, 24)
        Me.lblDbName.TabIndex = 16
        Me.lblDbName.Text = "Localhost"
        Me.lblDbName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblDbName.Visible = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(16, 489)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(80, 12)
        Me.Label7.TabIndex = 15
        Me.Label7.Text = "* Database : "
        Me.Label7.Visible = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("굴림", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label6.Location = New System.Drawing.Point(16, 353)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(77, 15)
        Me.Label6.TabIndex = 18
        Me.Label6.Text = "서버주소 :"
        '
        'lbl서버주소
        '
        Me.lbl서버주소.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl서버주소.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lbl서버주소.Location = New System.Drawing.Point(100, 346)
        Me.lbl서버주소.Name = "lbl서버주소"
        Me.lbl서버주소.Padding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.lbl서버주소.Size = New System.Drawing.Size(307, 29)
        Me.lbl서버주소.TabIndex = 19
        Me.lbl서버주소.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'fmLogin
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnExit
        Me.ClientSize = New System.Drawing.Size(770, 431)
        Me.ControlBox = False
        Me.Controls.Add(Me.lbl서버주소)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.lblDbName)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.chkKeepLastUserID)
        Me.Controls.Add(Me.lblDbPath2)
        Me.Controls.Add(Me.lblDbPath1)
        Me.Controls.Add(Me.stbar)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.btnLogin)
        Me.Controls.Add(Me.txtPassword)
        Me.Controls.Add(Me.txtID)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.ImeMode = System.Windows.Forms.ImeMode.Alpha
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "fmLogin"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "로그인"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.stbar.ResumeLayout(False)
        Me.stbar.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents txtID As System.Windows.Forms.TextBox
    Friend WithEvents txtPassword As System.Windows.Forms.TextBox
    Friend WithEvents btnLogin As System.Windows.Forms.Button
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents stbar As System.Windows.Forms.StatusStrip
    Friend WithEvents lblDbPath1 As System.Windows.Forms.Label
    Friend WithEvents lblDbPath2 As System.Windows.Forms.Label
    Friend WithEvents tip As System.Windows.Forms.ToolTip
    Friend WithEvents tslbl As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tm As System.Windows.Forms.Timer
    Friend WithEvents chkKeepLastUserID As System.Windows.Forms.CheckBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lblDbName As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents lbl서버주소 As System.Windows.Forms.Label

End Class
