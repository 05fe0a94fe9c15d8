<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fmUpdateHistory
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
        Me.rtxtBox = New System.Windows.Forms.RichTextBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.chkNoAutoView = New System.Windows.Forms.CheckBox()
        Me.btnExit = New System.Windows.Forms.Button()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'rtxtBox
        '
        Me.rtxtBox.BackColor = System.Drawing.Color.White
        Me.rtxtBox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.rtxtBox.Dock = System.Windows.Forms.DockStyle.Top
        Me.rtxtBox.Font = New System.Drawing.Font("굴림체", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.rtxtBox.ImeMode = System.Windows.Forms.ImeMode.Alpha
        Me.rtxtBox.Location = New System.Drawing.Point(0, 0)
        Me.rtxtBox.Name = "rtxtBox"
        Me.rtxtBox.ReadOnly = True
        Me.rtxtBox.Size = New System.Drawing.Size(767, 500)
        Me.rtxtBox.TabIndex = 0
        Me.rtxtBox.Text = ""
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.chkNoAutoView)
        Me.Panel1.Controls.Add(Me.btnExit)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 500)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(767, 51)
        Me.Panel1.TabIndex = 3
        '
        'chkNoAutoView
        '
        Me.chkNoAutoView.AutoSize = True
        Me.chkNoAutoView.Location = New System.Drawing.Point(10, 17)
        Me.chkNoAutoView.Name = "chkNoAutoView"
        Me.chkNoAutoView.Size = New System.Drawing.Size(132, 16)
        Me.chkNoAutoView.TabIndex = 4
        Me.chkNoAutoView.Text = "다음 부터 열지 않기"
        Me.chkNoAutoView.UseVisualStyleBackColor = True
        '
        'btnExit
        '
        Me.btnExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnExit.Location = New System.Drawing.Point(310, 12)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(126, 24)
        Me.btnExit.TabIndex = 3
        Me.btnExit.Text = "확인"
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'fmUpdateHistory
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnExit
        Me.ClientSize = New System.Drawing.Size(767, 551)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.rtxtBox)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.ImeMode = System.Windows.Forms.ImeMode.Alpha
        Me.KeyPreview = True
        Me.Name = "fmUpdateHistory"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "프로그램 업데이트 내역"
        Me.TopMost = True
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents rtxtBox As System.Windows.Forms.RichTextBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents chkNoAutoView As System.Windows.Forms.CheckBox
End Class
