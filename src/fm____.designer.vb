<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fm코드관리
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
        Me.btnCancel = New System.Windows.Forms.Button
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.btn물류코드새로작성 = New System.Windows.Forms.Button
        Me.btn물류코드저장 = New System.Windows.Forms.Button
        Me.grd물류코드리스트 = New C1.Win.C1FlexGrid.C1FlexGrid
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.grd물류코드리스트, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(434, 454)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(140, 37)
        Me.btnCancel.TabIndex = 5
        Me.btnCancel.Text = "닫기(Esc)"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Location = New System.Drawing.Point(11, 12)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(696, 436)
        Me.TabControl1.TabIndex = 3
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.btn물류코드저장)
        Me.TabPage1.Controls.Add(Me.btn물류코드새로작성)
        Me.TabPage1.Controls.Add(Me.GroupBox2)
        Me.TabPage1.Controls.Add(Me.GroupBox1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(688, 410)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "배송/물류 코드"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Location = New System.Drawing.Point(29, 32)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(312, 291)
        Me.GroupBox1.TabIndex = 8
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "코드 정보"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.grd물류코드리스트)
        Me.GroupBox2.Location = New System.Drawing.Point(347, 32)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(312, 291)
        Me.GroupBox2.TabIndex = 9
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "코드 리스트"
        '
        'btn물류코드새로작성
        '
        Me.btn물류코드새로작성.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btn물류코드새로작성.Location = New System.Drawing.Point(56, 346)
        Me.btn물류코드새로작성.Name = "btn물류코드새로작성"
        Me.btn물류코드새로작성.Size = New System.Drawing.Size(116, 37)
        Me.btn물류코드새로작성.TabIndex = 10
        Me.btn물류코드새로작성.Text = "새로작성"
        Me.btn물류코드새로작성.UseVisualStyleBackColor = True
        '
        'btn물류코드저장
        '
        Me.btn물류코드저장.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btn물류코드저장.Location = New System.Drawing.Point(202, 346)
        Me.btn물류코드저장.Name = "btn물류코드저장"
        Me.btn물류코드저장.Size = New System.Drawing.Size(116, 37)
        Me.btn물류코드저장.TabIndex = 11
        Me.btn물류코드저장.Text = "저장"
        Me.btn물류코드저장.UseVisualStyleBackColor = True
        '
        'grd물류코드리스트
        '
        Me.grd물류코드리스트.ColumnInfo = "4,1,0,0,0,100,Columns:"
        Me.grd물류코드리스트.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grd물류코드리스트.Location = New System.Drawing.Point(3, 17)
        Me.grd물류코드리스트.Name = "grd물류코드리스트"
        Me.grd물류코드리스트.Rows.Count = 1
        Me.grd물류코드리스트.Rows.DefaultSize = 20
        Me.grd물류코드리스트.Size = New System.Drawing.Size(306, 271)
        Me.grd물류코드리스트.TabIndex = 0
        '
        'fm코드관리
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(718, 503)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.TabControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "fm코드관리"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "코드관리"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        CType(Me.grd물류코드리스트, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btn물류코드저장 As System.Windows.Forms.Button
    Friend WithEvents btn물류코드새로작성 As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents grd물류코드리스트 As C1.Win.C1FlexGrid.C1FlexGrid
End Class
