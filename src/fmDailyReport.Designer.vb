<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class fmDailyReport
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
        Me.dtSlipDate = New System.Windows.Forms.DateTimePicker()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtSlipTitle = New System.Windows.Forms.TextBox()
        Me.rTxt = New System.Windows.Forms.RichTextBox()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.btnExit = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.chkContinueSave = New System.Windows.Forms.CheckBox()
        Me.SuspendLayout()
        '
        'dtSlipDate
        '
        Me.dtSlipDate.Location = New System.Drawing.Point(95, 23)
        Me.dtSlipDate.Name = "dtSlipDate"
        Me.dtSlipDate.Size = New System.Drawing.Size(181, 21)
        Me.dtSlipDate.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(42, 27)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(41, 12)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "작성일"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(42, 59)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(29, 12)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "제목"
        '
        'txtSlipTitle
        '
        Me.txtSlipTitle.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.txtSlipTitle.Location = New System.Drawing.Point(95, 55)
        Me.txtSlipTitle.Name = "txtSlipTitle"
        Me.txtSlipTitle.Size = New System.Drawing.Size(316, 21)
        Me.txtSlipTitle.TabIndex = 3
        '
        'rTxt
        '
        Me.rTxt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.rTxt.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.rTxt.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.rTxt.Location = New System.Drawing.Point(12, 91)
        Me.rTxt.MaxLength = 300
        Me.rTxt.Name = "rTxt"
        Me.rTxt.Size = New System.Drawing.Size(480, 349)
        Me.rTxt.TabIndex = 4
        Me.rTxt.Text = ""
        '
        'btnSave
        '
        Me.btnSave.Location = New System.Drawing.Point(44, 499)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(138, 29)
        Me.btnSave.TabIndex = 5
        Me.btnSave.Text = "저장"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'btnExit
        '
        Me.btnExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnExit.Location = New System.Drawing.Point(324, 499)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(138, 29)
        Me.btnExit.TabIndex = 6
        Me.btnExit.Text = "닫기(Esc)"
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(42, 452)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(197, 12)
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "* 최대 300자 까지 저장 가능합니다."
        '
        'chkContinueSave
        '
        Me.chkContinueSave.AutoSize = True
        Me.chkContinueSave.Location = New System.Drawing.Point(48, 473)
        Me.chkContinueSave.Name = "chkContinueSave"
        Me.chkContinueSave.Size = New System.Drawing.Size(120, 16)
        Me.chkContinueSave.TabIndex = 8
        Me.chkContinueSave.Text = "저장 후 계속 입력"
        Me.chkContinueSave.UseVisualStyleBackColor = True
        '
        'fmDailyReport
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnExit
        Me.ClientSize = New System.Drawing.Size(504, 550)
        Me.ControlBox = False
        Me.Controls.Add(Me.chkContinueSave)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.rTxt)
        Me.Controls.Add(Me.txtSlipTitle)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.dtSlipDate)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.Name = "fmDailyReport"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "업무일지 작성"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents dtSlipDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtSlipTitle As System.Windows.Forms.TextBox
    Friend WithEvents rTxt As System.Windows.Forms.RichTextBox
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents chkContinueSave As System.Windows.Forms.CheckBox

End Class
