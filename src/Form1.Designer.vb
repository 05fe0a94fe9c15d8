<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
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
        Me.C1CheckBox1 = New C1.Win.C1Input.C1CheckBox
        Me.C1PreviewPane1 = New C1.Win.C1Preview.C1PreviewPane
        CType(Me.C1CheckBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C1PreviewPane1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'C1CheckBox1
        '
        Me.C1CheckBox1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.C1CheckBox1.Location = New System.Drawing.Point(211, 114)
        Me.C1CheckBox1.Name = "C1CheckBox1"
        Me.C1CheckBox1.Size = New System.Drawing.Size(119, 24)
        Me.C1CheckBox1.TabIndex = 0
        Me.C1CheckBox1.Text = "C1CheckBox1"
        Me.C1CheckBox1.UseVisualStyleBackColor = True
        Me.C1CheckBox1.Value = Nothing
        '
        'C1PreviewPane1
        '
        Me.C1PreviewPane1.Location = New System.Drawing.Point(209, 286)
        Me.C1PreviewPane1.Name = "C1PreviewPane1"
        Me.C1PreviewPane1.Size = New System.Drawing.Size(200, 260)
        Me.C1PreviewPane1.TabIndex = 1
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(605, 572)
        Me.Controls.Add(Me.C1PreviewPane1)
        Me.Controls.Add(Me.C1CheckBox1)
        Me.Name = "Form1"
        Me.Text = "Form1"
        CType(Me.C1CheckBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1PreviewPane1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents C1CheckBox1 As C1.Win.C1Input.C1CheckBox
    Friend WithEvents C1PreviewPane1 As C1.Win.C1Preview.C1PreviewPane
End Class
