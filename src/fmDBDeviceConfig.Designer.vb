<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fmDBDeviceConfig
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
        Me.btnMakeBackupDevice = New System.Windows.Forms.Button()
        Me.btnFullBackup = New System.Windows.Forms.Button()
        Me.btnDropBackupDevice = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'btnMakeBackupDevice
        '
        Me.btnMakeBackupDevice.Location = New System.Drawing.Point(49, 134)
        Me.btnMakeBackupDevice.Name = "btnMakeBackupDevice"
        Me.btnMakeBackupDevice.Size = New System.Drawing.Size(142, 33)
        Me.btnMakeBackupDevice.TabIndex = 0
        Me.btnMakeBackupDevice.Text = "백업 장치 생성"
        Me.btnMakeBackupDevice.UseVisualStyleBackColor = True
        '
        'btnFullBackup
        '
        Me.btnFullBackup.Location = New System.Drawing.Point(402, 134)
        Me.btnFullBackup.Name = "btnFullBackup"
        Me.btnFullBackup.Size = New System.Drawing.Size(142, 33)
        Me.btnFullBackup.TabIndex = 1
        Me.btnFullBackup.Text = "전체 백업 시작"
        Me.btnFullBackup.UseVisualStyleBackColor = True
        '
        'btnDropBackupDevice
        '
        Me.btnDropBackupDevice.Location = New System.Drawing.Point(212, 134)
        Me.btnDropBackupDevice.Name = "btnDropBackupDevice"
        Me.btnDropBackupDevice.Size = New System.Drawing.Size(142, 33)
        Me.btnDropBackupDevice.TabIndex = 2
        Me.btnDropBackupDevice.Text = "백업 장치 삭제"
        Me.btnDropBackupDevice.UseVisualStyleBackColor = True
        '
        'fmDBDeviceConfig
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(603, 222)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnDropBackupDevice)
        Me.Controls.Add(Me.btnFullBackup)
        Me.Controls.Add(Me.btnMakeBackupDevice)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "fmDBDeviceConfig"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "DB 백업 장치 설정"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnMakeBackupDevice As System.Windows.Forms.Button
    Friend WithEvents btnFullBackup As System.Windows.Forms.Button
    Friend WithEvents btnDropBackupDevice As System.Windows.Forms.Button
End Class
