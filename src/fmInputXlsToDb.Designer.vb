<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fmInputXlsToDb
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
        Me.btnInputXlsGds = New System.Windows.Forms.Button()
        Me.btnInputXlsClient = New System.Windows.Forms.Button()
        Me.btnExit = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'btnInputXlsGds
        '
        Me.btnInputXlsGds.Location = New System.Drawing.Point(24, 33)
        Me.btnInputXlsGds.Name = "btnInputXlsGds"
        Me.btnInputXlsGds.Size = New System.Drawing.Size(239, 37)
        Me.btnInputXlsGds.TabIndex = 0
        Me.btnInputXlsGds.Text = "상품입력"
        Me.btnInputXlsGds.UseVisualStyleBackColor = True
        '
        'btnInputXlsClient
        '
        Me.btnInputXlsClient.Location = New System.Drawing.Point(24, 88)
        Me.btnInputXlsClient.Name = "btnInputXlsClient"
        Me.btnInputXlsClient.Size = New System.Drawing.Size(239, 37)
        Me.btnInputXlsClient.TabIndex = 1
        Me.btnInputXlsClient.Text = "거래처 입력"
        Me.btnInputXlsClient.UseVisualStyleBackColor = True
        '
        'btnExit
        '
        Me.btnExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnExit.Location = New System.Drawing.Point(24, 262)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(239, 37)
        Me.btnExit.TabIndex = 2
        Me.btnExit.Text = "닫기(Esc)"
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'fmInputXlsToDb
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnExit
        Me.ClientSize = New System.Drawing.Size(287, 333)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.btnInputXlsClient)
        Me.Controls.Add(Me.btnInputXlsGds)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "fmInputXlsToDb"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "데이타 일괄 입력"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnInputXlsGds As System.Windows.Forms.Button
    Friend WithEvents btnInputXlsClient As System.Windows.Forms.Button
    Friend WithEvents btnExit As System.Windows.Forms.Button
End Class
