<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fmDatabaseInit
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
        Me.btnDel_GDS = New System.Windows.Forms.Button
        Me.btnDel_CLIENT = New System.Windows.Forms.Button
        Me.btnDel_SLIP_NORRAVIA = New System.Windows.Forms.Button
        Me.btnDel_SLIP_MECH = New System.Windows.Forms.Button
        Me.btnDel_SLIP_MONEY_IN = New System.Windows.Forms.Button
        Me.btnDel_SLIP_MONEY_OUT = New System.Windows.Forms.Button
        Me.Button7 = New System.Windows.Forms.Button
        Me.Button8 = New System.Windows.Forms.Button
        Me.Button9 = New System.Windows.Forms.Button
        Me.Button10 = New System.Windows.Forms.Button
        Me.Button11 = New System.Windows.Forms.Button
        Me.Button12 = New System.Windows.Forms.Button
        Me.btnExit = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.lblSvrAddr = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'btnDel_GDS
        '
        Me.btnDel_GDS.Location = New System.Drawing.Point(32, 108)
        Me.btnDel_GDS.Name = "btnDel_GDS"
        Me.btnDel_GDS.Size = New System.Drawing.Size(198, 38)
        Me.btnDel_GDS.TabIndex = 0
        Me.btnDel_GDS.Text = "< 상품 테이블 > 삭제"
        Me.btnDel_GDS.UseVisualStyleBackColor = True
        '
        'btnDel_CLIENT
        '
        Me.btnDel_CLIENT.Location = New System.Drawing.Point(305, 108)
        Me.btnDel_CLIENT.Name = "btnDel_CLIENT"
        Me.btnDel_CLIENT.Size = New System.Drawing.Size(198, 38)
        Me.btnDel_CLIENT.TabIndex = 1
        Me.btnDel_CLIENT.Text = "< 거래처 테이블 > 초기화"
        Me.btnDel_CLIENT.UseVisualStyleBackColor = True
        '
        'btnDel_SLIP_NORRAVIA
        '
        Me.btnDel_SLIP_NORRAVIA.Location = New System.Drawing.Point(32, 172)
        Me.btnDel_SLIP_NORRAVIA.Name = "btnDel_SLIP_NORRAVIA"
        Me.btnDel_SLIP_NORRAVIA.Size = New System.Drawing.Size(198, 38)
        Me.btnDel_SLIP_NORRAVIA.TabIndex = 2
        Me.btnDel_SLIP_NORRAVIA.Text = "< 매입전표 테이블 > 초기화 "
        Me.btnDel_SLIP_NORRAVIA.UseVisualStyleBackColor = True
        '
        'btnDel_SLIP_MECH
        '
        Me.btnDel_SLIP_MECH.Location = New System.Drawing.Point(305, 172)
        Me.btnDel_SLIP_MECH.Name = "btnDel_SLIP_MECH"
        Me.btnDel_SLIP_MECH.Size = New System.Drawing.Size(198, 38)
        Me.btnDel_SLIP_MECH.TabIndex = 3
        Me.btnDel_SLIP_MECH.Text = "< 매출전표 테이블 > 초기화"
        Me.btnDel_SLIP_MECH.UseVisualStyleBackColor = True
        '
        'btnDel_SLIP_MONEY_IN
        '
        Me.btnDel_SLIP_MONEY_IN.Location = New System.Drawing.Point(32, 236)
        Me.btnDel_SLIP_MONEY_IN.Name = "btnDel_SLIP_MONEY_IN"
        Me.btnDel_SLIP_MONEY_IN.Size = New System.Drawing.Size(198, 38)
        Me.btnDel_SLIP_MONEY_IN.TabIndex = 4
        Me.btnDel_SLIP_MONEY_IN.Text = "< 입금전표 테이블 > 초기화"
        Me.btnDel_SLIP_MONEY_IN.UseVisualStyleBackColor = True
        '
        'btnDel_SLIP_MONEY_OUT
        '
        Me.btnDel_SLIP_MONEY_OUT.Location = New System.Drawing.Point(305, 236)
        Me.btnDel_SLIP_MONEY_OUT.Name = "btnDel_SLIP_MONEY_OUT"
        Me.btnDel_SLIP_MONEY_OUT.Size = New System.Drawing.Size(198, 38)
        Me.btnDel_SLIP_MONEY_OUT.TabIndex = 5
        Me.btnDel_SLIP_MONEY_OUT.Text = "< 출금 전표 테이블 > 초기화"
        Me.btnDel_SLIP_MONEY_OUT.UseVisualStyleBackColor = True
        '
        'Button7
        '
        Me.Button7.Enabled = False
        Me.Button7.Location = New System.Drawing.Point(32, 300)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(198, 38)
        Me.Button7.TabIndex = 6
        Me.Button7.Text = "Button7"
        Me.Button7.UseVisualStyleBackColor = True
        '
        'Button8
        '
        Me.Button8.Enabled = False
        Me.Button8.Location = New System.Drawing.Point(305, 300)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(198, 38)
        Me.Button8.TabIndex = 7
        Me.Button8.Text = "Button8"
        Me.Button8.UseVisualStyleBackColor = True
        '
        'Button9
        '
        Me.Button9.Enabled = False
        Me.Button9.Location = New System.Drawing.Point(32, 364)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(198, 38)
        Me.Button9.TabIndex = 8
        Me.Button9.Text = "Button9"
        Me.Button9.UseVisualStyleBackColor = True
        '
        'Button10
        '
        Me.Button10.Enabled = False
        Me.Button10.Location = New System.Drawing.Point(305, 364)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(198, 38)
        Me.Button10.TabIndex = 9
        Me.Button10.Text = "Button10"
        Me.Button10.UseVisualStyleBackColor = True
        '
        'Button11
        '
        Me.Button11.Enabled = False
        Me.Button11.Location = New System.Drawing.Point(32, 428)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(198, 38)
        Me.Button11.TabIndex = 10
        Me.Button11.Text = "Button11"
        Me.Button11.UseVisualStyleBackColor = True
        '
        'Button12
        '
        Me.Button12.Enabled = False
        Me.Button12.Location = New System.Drawing.Point(305, 428)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(198, 38)
        Me.Button12.TabIndex = 11
        Me.Button12.Text = "Button12"
        Me.Button12.UseVisualStyleBackColor = True
        '
        'btnExit
        '
        Me.btnExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnExit.Location = New System.Drawing.Point(172, 485)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(198, 38)
        Me.btnExit.TabIndex = 12
        Me.btnExit.Text = "닫기 (Esc)"
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(37, 22)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(121, 12)
        Me.Label1.TabIndex = 13
        Me.Label1.Text = "현재 작업중인 서버는"
        '
        'lblSvrAddr
        '
        Me.lblSvrAddr.BackColor = System.Drawing.Color.White
        Me.lblSvrAddr.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblSvrAddr.Font = New System.Drawing.Font("굴림", 26.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblSvrAddr.ForeColor = System.Drawing.Color.Red
        Me.lblSvrAddr.Location = New System.Drawing.Point(37, 43)
        Me.lblSvrAddr.Name = "lblSvrAddr"
        Me.lblSvrAddr.Size = New System.Drawing.Size(460, 48)
        Me.lblSvrAddr.TabIndex = 14
        Me.lblSvrAddr.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'fmDatabaseInit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnExit
        Me.ClientSize = New System.Drawing.Size(534, 550)
        Me.Controls.Add(Me.lblSvrAddr)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.Button12)
        Me.Controls.Add(Me.Button11)
        Me.Controls.Add(Me.Button10)
        Me.Controls.Add(Me.Button9)
        Me.Controls.Add(Me.Button8)
        Me.Controls.Add(Me.Button7)
        Me.Controls.Add(Me.btnDel_SLIP_MONEY_OUT)
        Me.Controls.Add(Me.btnDel_SLIP_MONEY_IN)
        Me.Controls.Add(Me.btnDel_SLIP_MECH)
        Me.Controls.Add(Me.btnDel_SLIP_NORRAVIA)
        Me.Controls.Add(Me.btnDel_CLIENT)
        Me.Controls.Add(Me.btnDel_GDS)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "fmDatabaseInit"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "fmDatabaseInit"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnDel_GDS As System.Windows.Forms.Button
    Friend WithEvents btnDel_CLIENT As System.Windows.Forms.Button
    Friend WithEvents btnDel_SLIP_NORRAVIA As System.Windows.Forms.Button
    Friend WithEvents btnDel_SLIP_MECH As System.Windows.Forms.Button
    Friend WithEvents btnDel_SLIP_MONEY_IN As System.Windows.Forms.Button
    Friend WithEvents btnDel_SLIP_MONEY_OUT As System.Windows.Forms.Button
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents Button11 As System.Windows.Forms.Button
    Friend WithEvents Button12 As System.Windows.Forms.Button
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblSvrAddr As System.Windows.Forms.Label
End Class
