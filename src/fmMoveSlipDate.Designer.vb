<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fmMoveSlipDate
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
        Me.mcMoveDate = New System.Windows.Forms.MonthCalendar()
        Me.lblSlipTitle = New System.Windows.Forms.Label()
        Me.btnMove = New System.Windows.Forms.Button()
        Me.btnExit = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'mcMoveDate
        '
        Me.mcMoveDate.Location = New System.Drawing.Point(72, 82)
        Me.mcMoveDate.MaxSelectionCount = 1
        Me.mcMoveDate.Name = "mcMoveDate"
        Me.mcMoveDate.TabIndex = 0
        '
        'lblSlipTitle
        '
        Me.lblSlipTitle.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblSlipTitle.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblSlipTitle.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblSlipTitle.ForeColor = System.Drawing.Color.Red
        Me.lblSlipTitle.Location = New System.Drawing.Point(0, 0)
        Me.lblSlipTitle.Name = "lblSlipTitle"
        Me.lblSlipTitle.Size = New System.Drawing.Size(365, 30)
        Me.lblSlipTitle.TabIndex = 1
        Me.lblSlipTitle.Text = "label"
        Me.lblSlipTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnMove
        '
        Me.btnMove.Location = New System.Drawing.Point(42, 288)
        Me.btnMove.Name = "btnMove"
        Me.btnMove.Size = New System.Drawing.Size(126, 31)
        Me.btnMove.TabIndex = 2
        Me.btnMove.Text = "날짜 이동"
        Me.btnMove.UseVisualStyleBackColor = True
        '
        'btnExit
        '
        Me.btnExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnExit.Location = New System.Drawing.Point(196, 288)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(126, 31)
        Me.btnExit.TabIndex = 3
        Me.btnExit.Text = "취소(Esc)"
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(71, 55)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(149, 12)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "이동할 날짜를 선택하세요."
        '
        'fmMoveSlipDate
        '
        Me.AcceptButton = Me.btnMove
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnExit
        Me.ClientSize = New System.Drawing.Size(365, 342)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.btnMove)
        Me.Controls.Add(Me.lblSlipTitle)
        Me.Controls.Add(Me.mcMoveDate)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.Name = "fmMoveSlipDate"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "전표 날짜 이동"
        Me.TopMost = True
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents mcMoveDate As System.Windows.Forms.MonthCalendar
    Friend WithEvents lblSlipTitle As System.Windows.Forms.Label
    Friend WithEvents btnMove As System.Windows.Forms.Button
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
End Class
