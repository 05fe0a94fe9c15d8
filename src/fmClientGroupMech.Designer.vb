<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fmClientGroupMech
    Inherits System.Windows.Forms.Form

    'Form이 dispose를 재정의하여 구성 요소 목록을 정리합니다.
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
    '코드 편집기에서는 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(fmClientGroupMech))
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.chkViewMoneyOnly = New System.Windows.Forms.CheckBox
        Me.chkSumPosTop = New System.Windows.Forms.CheckBox
        Me.btnResult = New System.Windows.Forms.Button
        Me.btnNextYear = New System.Windows.Forms.Button
        Me.btnNowYear = New System.Windows.Forms.Button
        Me.btnPrevYear = New System.Windows.Forms.Button
        Me.btnNextMonth = New System.Windows.Forms.Button
        Me.btnNowMonth = New System.Windows.Forms.Button
        Me.btnPrevMonth = New System.Windows.Forms.Button
        Me.btnNextDay = New System.Windows.Forms.Button
        Me.btnToday = New System.Windows.Forms.Button
        Me.btnPrevDay = New System.Windows.Forms.Button
        Me.Label3 = New System.Windows.Forms.Label
        Me.dtEnd = New System.Windows.Forms.DateTimePicker
        Me.Label4 = New System.Windows.Forms.Label
        Me.dtStart = New System.Windows.Forms.DateTimePicker
        Me.btnSaveXls = New System.Windows.Forms.Button
        Me.btnExit = New System.Windows.Forms.Button
        Me.fGrid = New C1.Win.C1FlexGrid.C1FlexGrid
        Me.Panel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.fGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Controls.Add(Me.btnSaveXls)
        Me.Panel1.Controls.Add(Me.btnExit)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1072, 133)
        Me.Panel1.TabIndex = 2
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.chkViewMoneyOnly)
        Me.GroupBox1.Controls.Add(Me.chkSumPosTop)
        Me.GroupBox1.Controls.Add(Me.btnResult)
        Me.GroupBox1.Controls.Add(Me.btnNextYear)
        Me.GroupBox1.Controls.Add(Me.btnNowYear)
        Me.GroupBox1.Controls.Add(Me.btnPrevYear)
        Me.GroupBox1.Controls.Add(Me.btnNextMonth)
        Me.GroupBox1.Controls.Add(Me.btnNowMonth)
        Me.GroupBox1.Controls.Add(Me.btnPrevMonth)
        Me.GroupBox1.Controls.Add(Me.btnNextDay)
        Me.GroupBox1.Controls.Add(Me.btnToday)
        Me.GroupBox1.Controls.Add(Me.btnPrevDay)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.dtEnd)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.dtStart)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Left
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(700, 129)
        Me.GroupBox1.TabIndex = 49
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "검색 조건"
        '
        'chkViewMoneyOnly
        '
        Me.chkViewMoneyOnly.AutoSize = True
        Me.chkViewMoneyOnly.Checked = True
        Me.chkViewMoneyOnly.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkViewMoneyOnly.Location = New System.Drawing.Point(563, 44)
        Me.chkViewMoneyOnly.Name = "chkViewMoneyOnly"
        Me.chkViewMoneyOnly.Size = New System.Drawing.Size(88, 16)
        Me.chkViewMoneyOnly.TabIndex = 62
        Me.chkViewMoneyOnly.Text = "금액만 보기"
        Me.chkViewMoneyOnly.UseVisualStyleBackColor = True
        '
        'chkSumPosTop
        '
        Me.chkSumPosTop.AutoSize = True
        Me.chkSumPosTop.Checked = True
        Me.chkSumPosTop.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkSumPosTop.Location = New System.Drawing.Point(563, 20)
        Me.chkSumPosTop.Name = "chkSumPosTop"
        Me.chkSumPosTop.Size = New System.Drawing.Size(96, 16)
        Me.chkSumPosTop.TabIndex = 61
        Me.chkSumPosTop.Text = "합계상단보기"
        Me.chkSumPosTop.UseVisualStyleBackColor = True
        '
        'btnResult
        '
        Me.btnResult.Location = New System.Drawing.Point(425, 39)
        Me.btnResult.Name = "btnResult"
        Me.btnResult.Size = New System.Drawing.Size(106, 52)
        Me.btnResult.TabIndex = 60
        Me.btnResult.Text = "조회 시작(F5)"
        Me.btnResult.UseVisualStyleBackColor = True
        '
        'btnNextYear
        '
        Me.btnNextYear.Location = New System.Drawing.Point(358, 79)
        Me.btnNextYear.Name = "btnNextYear"
        Me.btnNextYear.Size = New System.Drawing.Size(52, 27)
        Me.btnNextYear.TabIndex = 59
        Me.btnNextYear.Text = "익년"
        Me.btnNextYear.UseVisualStyleBackColor = True
        '
        'btnNowYear
        '
        Me.btnNowYear.Location = New System.Drawing.Point(306, 79)
        Me.btnNowYear.Name = "btnNowYear"
        Me.btnNowYear.Size = New System.Drawing.Size(52, 27)
        Me.btnNowYear.TabIndex = 58
        Me.btnNowYear.Text = "금년"
        Me.btnNowYear.UseVisualStyleBackColor = True
        '
        'btnPrevYear
        '
        Me.btnPrevYear.Location = New System.Drawing.Point(254, 79)
        Me.btnPrevYear.Name = "btnPrevYear"
        Me.btnPrevYear.Size = New System.Drawing.Size(52, 27)
        Me.btnPrevYear.TabIndex = 57
        Me.btnPrevYear.Text = "전년"
        Me.btnPrevYear.UseVisualStyleBackColor = True
        '
        'btnNextMonth
        '
        Me.btnNextMonth.Location = New System.Drawing.Point(358, 52)
        Me.btnNextMonth.Name = "btnNextMonth"
        Me.btnNextMonth.Size = New System.Drawing.Size(52, 27)
        Me.btnNextMonth.TabIndex = 56
        Me.btnNextMonth.Text = "익월"
        Me.btnNextMonth.UseVisualStyleBackColor = True
        '
        'btnNowMonth
        '
        Me.btnNowMonth.Location = New System.Drawing.Point(306, 52)
        Me.btnNowMonth.Name = "btnNowMonth"
        Me.btnNowMonth.Size = New System.Drawing.Size(52, 27)
        Me.btnNowMonth.TabIndex = 55
        Me.btnNowMonth.Text = "금월"
        Me.btnNowMonth.UseVisualStyleBackColor = True
        '
        'btnPrevMonth
        '
        Me.btnPrevMonth.Location = New System.Drawing.Point(254, 52)
        Me.btnPrevMonth.Name = "btnPrevMonth"
        Me.btnPrevMonth.Size = New System.Drawing.Size(52, 27)
        Me.btnPrevMonth.TabIndex = 54
        Me.btnPrevMonth.Text = "전월"
        Me.btnPrevMonth.UseVisualStyleBackColor = True
        '
        'btnNextDay
        '
        Me.btnNextDay.Location = New System.Drawing.Point(358, 25)
        Me.btnNextDay.Name = "btnNextDay"
        Me.btnNextDay.Size = New System.Drawing.Size(52, 27)
        Me.btnNextDay.TabIndex = 53
        Me.btnNextDay.Text = "익일"
        Me.btnNextDay.UseVisualStyleBackColor = True
        '
        'btnToday
        '
        Me.btnToday.Location = New System.Drawing.Point(306, 25)
        Me.btnToday.Name = "btnToday"
        Me.btnToday.Size = New System.Drawing.Size(52, 27)
        Me.btnToday.TabIndex = 52
        Me.btnToday.Text = "금일"
        Me.btnToday.UseVisualStyleBackColor = True
        '
        'btnPrevDay
        '
        Me.btnPrevDay.Location = New System.Drawing.Point(254, 25)
        Me.btnPrevDay.Name = "btnPrevDay"
        Me.btnPrevDay.Size = New System.Drawing.Size(52, 27)
        Me.btnPrevDay.TabIndex = 51
        Me.btnPrevDay.Text = "전일"
        Me.btnPrevDay.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(18, 72)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(41, 12)
        Me.Label3.TabIndex = 47
        Me.Label3.Text = "종료일"
        '
        'dtEnd
        '
        Me.dtEnd.Location = New System.Drawing.Point(65, 68)
        Me.dtEnd.Name = "dtEnd"
        Me.dtEnd.Size = New System.Drawing.Size(175, 21)
        Me.dtEnd.TabIndex = 49
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(18, 48)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(41, 12)
        Me.Label4.TabIndex = 50
        Me.Label4.Text = "시작일"
        '
        'dtStart
        '
        Me.dtStart.Location = New System.Drawing.Point(65, 44)
        Me.dtStart.Name = "dtStart"
        Me.dtStart.Size = New System.Drawing.Size(175, 21)
        Me.dtStart.TabIndex = 48
        '
        'btnSaveXls
        '
        Me.btnSaveXls.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSaveXls.Location = New System.Drawing.Point(932, 26)
        Me.btnSaveXls.Name = "btnSaveXls"
        Me.btnSaveXls.Size = New System.Drawing.Size(104, 37)
        Me.btnSaveXls.TabIndex = 48
        Me.btnSaveXls.Text = "내보내기"
        Me.btnSaveXls.UseVisualStyleBackColor = True
        '
        'btnExit
        '
        Me.btnExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnExit.Location = New System.Drawing.Point(932, 70)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(104, 27)
        Me.btnExit.TabIndex = 47
        Me.btnExit.Text = "닫기(Esc)"
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'fGrid
        '
        Me.fGrid.AllowEditing = False
        Me.fGrid.AllowFiltering = True
        Me.fGrid.AutoResize = True
        Me.fGrid.ColumnInfo = "10,1,0,0,0,100,Columns:1{Width:63;AllowEditing:False;}" & Global.Microsoft.VisualBasic.ChrW(9) & "2{Width:63;AllowEditing:False;}" & Global.Microsoft.VisualBasic.ChrW(9)
        Me.fGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.fGrid.Font = New System.Drawing.Font("굴림", 9.0!)
        Me.fGrid.Location = New System.Drawing.Point(0, 133)
        Me.fGrid.Name = "fGrid"
        Me.fGrid.Rows.Count = 1
        Me.fGrid.Rows.DefaultSize = 20
        Me.fGrid.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.Row
        Me.fGrid.Size = New System.Drawing.Size(1072, 471)
        Me.fGrid.StyleInfo = resources.GetString("fGrid.StyleInfo")
        Me.fGrid.TabIndex = 3
        '
        'fmClientGroupMech
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1072, 604)
        Me.Controls.Add(Me.fGrid)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "fmClientGroupMech"
        Me.Text = "거래처별 그룹별 매출집계-기간지정"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.fGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents chkViewMoneyOnly As System.Windows.Forms.CheckBox
    Friend WithEvents chkSumPosTop As System.Windows.Forms.CheckBox
    Friend WithEvents btnResult As System.Windows.Forms.Button
    Friend WithEvents btnNextYear As System.Windows.Forms.Button
    Friend WithEvents btnNowYear As System.Windows.Forms.Button
    Friend WithEvents btnPrevYear As System.Windows.Forms.Button
    Friend WithEvents btnNextMonth As System.Windows.Forms.Button
    Friend WithEvents btnNowMonth As System.Windows.Forms.Button
    Friend WithEvents btnPrevMonth As System.Windows.Forms.Button
    Friend WithEvents btnNextDay As System.Windows.Forms.Button
    Friend WithEvents btnToday As System.Windows.Forms.Button
    Friend WithEvents btnPrevDay As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents dtEnd As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents dtStart As System.Windows.Forms.DateTimePicker
    Friend WithEvents btnSaveXls As System.Windows.Forms.Button
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents fGrid As C1.Win.C1FlexGrid.C1FlexGrid
End Class
