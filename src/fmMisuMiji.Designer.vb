<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fmMisuMiji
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
Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(fmMisuMiji))
Me.GroupBox1 = New System.Windows.Forms.GroupBox
Me.rbHideNone = New System.Windows.Forms.RadioButton
Me.rbHideMisu = New System.Windows.Forms.RadioButton
Me.rbHideMiji = New System.Windows.Forms.RadioButton
Me.cboFindCondition = New System.Windows.Forms.ComboBox
Me.btnExit = New System.Windows.Forms.Button
Me.btnSaveXls = New System.Windows.Forms.Button
Me.btnPrintList = New System.Windows.Forms.Button
Me.btnFind = New System.Windows.Forms.Button
Me.txtFindKey = New System.Windows.Forms.TextBox
Me.Label1 = New System.Windows.Forms.Label
Me.fGrid = New C1.Win.C1FlexGrid.C1FlexGrid
Me.GroupBox1.SuspendLayout()
CType(Me.fGrid, System.ComponentModel.ISupportInitialize).BeginInit()
Me.SuspendLayout()
'
'GroupBox1
'
Me.GroupBox1.Controls.Add(Me.rbHideNone)
Me.GroupBox1.Controls.Add(Me.rbHideMisu)
Me.GroupBox1.Controls.Add(Me.rbHideMiji)
Me.GroupBox1.Controls.Add(Me.cboFindCondition)
Me.GroupBox1.Controls.Add(Me.btnExit)
Me.GroupBox1.Controls.Add(Me.btnSaveXls)
Me.GroupBox1.Controls.Add(Me.btnPrintList)
Me.GroupBox1.Controls.Add(Me.btnFind)
Me.GroupBox1.Controls.Add(Me.txtFindKey)
Me.GroupBox1.Controls.Add(Me.Label1)
Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Top
Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
Me.GroupBox1.Name = "GroupBox1"
Me.GroupBox1.Size = New System.Drawing.Size(815, 103)
Me.GroupBox1.TabIndex = 2
Me.GroupBox1.TabStop = False
'
'rbHideNone
'
Me.rbHideNone.AutoSize = True
Me.rbHideNone.Checked = True
Me.rbHideNone.Location = New System.Drawing.Point(34, 76)
Me.rbHideNone.Name = "rbHideNone"
Me.rbHideNone.Size = New System.Drawing.Size(75, 16)
Me.rbHideNone.TabIndex = 11
Me.rbHideNone.TabStop = True
Me.rbHideNone.Text = "전체 보기"
Me.rbHideNone.UseVisualStyleBackColor = True
'
'rbHideMisu
'
Me.rbHideMisu.AutoSize = True
Me.rbHideMisu.Location = New System.Drawing.Point(220, 76)
Me.rbHideMisu.Name = "rbHideMisu"
Me.rbHideMisu.Size = New System.Drawing.Size(99, 16)
Me.rbHideMisu.TabIndex = 10
Me.rbHideMisu.Text = "미수금 감추기"
Me.rbHideMisu.UseVisualStyleBackColor = True
'
'rbHideMiji
'
Me.rbHideMiji.AutoSize = True
Me.rbHideMiji.Location = New System.Drawing.Point(115, 76)
Me.rbHideMiji.Name = "rbHideMiji"
Me.rbHideMiji.Size = New System.Drawing.Size(99, 16)
Me.rbHideMiji.TabIndex = 9
Me.rbHideMiji.Text = "미지급 감추기"
Me.rbHideMiji.UseVisualStyleBackColor = True
'
'cboFindCondition
'
Me.cboFindCondition.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
Me.cboFindCondition.FormattingEnabled = True
Me.cboFindCondition.Items.AddRange(New Object() {"전 체 보 기", "미수금 0원인 업체 제외", "미지급 0원인 업체 제외"})
Me.cboFindCondition.Location = New System.Drawing.Point(115, 20)
Me.cboFindCondition.Name = "cboFindCondition"
Me.cboFindCondition.Size = New System.Drawing.Size(190, 20)
Me.cboFindCondition.TabIndex = 8
'
'btnExit
'
Me.btnExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
Me.btnExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
Me.btnExit.Location = New System.Drawing.Point(699, 56)
Me.btnExit.Name = "btnExit"
Me.btnExit.Size = New System.Drawing.Size(104, 27)
Me.btnExit.TabIndex = 5
Me.btnExit.Text = "닫기(Esc)"
Me.btnExit.UseVisualStyleBackColor = True
'
'btnSaveXls
'
Me.btnSaveXls.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
Me.btnSaveXls.Location = New System.Drawing.Point(699, 20)
Me.btnSaveXls.Name = "btnSaveXls"
Me.btnSaveXls.Size = New System.Drawing.Size(104, 27)
Me.btnSaveXls.TabIndex = 4
Me.btnSaveXls.Text = "엑셀저장"
Me.btnSaveXls.UseVisualStyleBackColor = True
'
'btnPrintList
'
Me.btnPrintList.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
Me.btnPrintList.Location = New System.Drawing.Point(589, 20)
Me.btnPrintList.Name = "btnPrintList"
Me.btnPrintList.Size = New System.Drawing.Size(104, 27)
Me.btnPrintList.TabIndex = 2
Me.btnPrintList.Text = "인쇄"
Me.btnPrintList.UseVisualStyleBackColor = True
Me.btnPrintList.Visible = False
'
'btnFind
'
Me.btnFind.Location = New System.Drawing.Point(332, 42)
Me.btnFind.Name = "btnFind"
Me.btnFind.Size = New System.Drawing.Size(126, 29)
Me.btnFind.TabIndex = 1
Me.btnFind.Text = "검색"
Me.btnFind.UseVisualStyleBackColor = True
'
'txtFindKey
'
Me.txtFindKey.ImeMode = System.Windows.Forms.ImeMode.Hangul
Me.txtFindKey.Location = New System.Drawing.Point(115, 46)
Me.txtFindKey.Name = "txtFindKey"
Me.txtFindKey.Size = New System.Drawing.Size(190, 21)
Me.txtFindKey.TabIndex = 0
'
'Label1
'
Me.Label1.AutoSize = True
Me.Label1.Location = New System.Drawing.Point(14, 50)
Me.Label1.Name = "Label1"
Me.Label1.Size = New System.Drawing.Size(95, 12)
Me.Label1.TabIndex = 0
Me.Label1.Text = "상호 or 코드(F3)"
'
'fGrid
'
Me.fGrid.AllowEditing = False
Me.fGrid.ColumnInfo = "0,0,0,0,0,100,Columns:"
Me.fGrid.Dock = System.Windows.Forms.DockStyle.Fill
Me.fGrid.FocusRect = C1.Win.C1FlexGrid.FocusRectEnum.Inset
Me.fGrid.Font = New System.Drawing.Font("굴림", 9.0!)
Me.fGrid.Location = New System.Drawing.Point(0, 103)
Me.fGrid.Name = "fGrid"
Me.fGrid.Rows.Count = 1
Me.fGrid.Rows.DefaultSize = 20
Me.fGrid.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.Row
Me.fGrid.Size = New System.Drawing.Size(815, 431)
Me.fGrid.StyleInfo = resources.GetString("fGrid.StyleInfo")
Me.fGrid.TabIndex = 17
'
'fmMisuMiji
'
Me.AcceptButton = Me.btnFind
Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
Me.CancelButton = Me.btnExit
Me.ClientSize = New System.Drawing.Size(815, 534)
Me.Controls.Add(Me.fGrid)
Me.Controls.Add(Me.GroupBox1)
Me.KeyPreview = True
Me.Name = "fmMisuMiji"
Me.Text = "업체별 미수금/미지급 집계"
Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
Me.GroupBox1.ResumeLayout(False)
Me.GroupBox1.PerformLayout()
CType(Me.fGrid, System.ComponentModel.ISupportInitialize).EndInit()
Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents btnSaveXls As System.Windows.Forms.Button
    Friend WithEvents btnPrintList As System.Windows.Forms.Button
    Friend WithEvents btnFind As System.Windows.Forms.Button
    Friend WithEvents txtFindKey As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cboFindCondition As System.Windows.Forms.ComboBox
    Friend WithEvents fGrid As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents rbHideNone As System.Windows.Forms.RadioButton
    Friend WithEvents rbHideMisu As System.Windows.Forms.RadioButton
    Friend WithEvents rbHideMiji As System.Windows.Forms.RadioButton
End Class
