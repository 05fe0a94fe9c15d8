<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fmCustomConditionReport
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(fmCustomConditionReport))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.btnSaveXls = New System.Windows.Forms.Button()
        Me.btnExit = New System.Windows.Forms.Button()
        Me.chkSumPosTop = New System.Windows.Forms.CheckBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.btnResult = New System.Windows.Forms.Button()
        Me.btnNextYear = New System.Windows.Forms.Button()
        Me.btnNowYear = New System.Windows.Forms.Button()
        Me.btnPrevYear = New System.Windows.Forms.Button()
        Me.btnNextMonth = New System.Windows.Forms.Button()
        Me.btnNowMonth = New System.Windows.Forms.Button()
        Me.btnPrevMonth = New System.Windows.Forms.Button()
        Me.btnNextDay = New System.Windows.Forms.Button()
        Me.btnToday = New System.Windows.Forms.Button()
        Me.btnPrevDay = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.dtEnd = New System.Windows.Forms.DateTimePicker()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.dtStart = New System.Windows.Forms.DateTimePicker()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cboSelectJob = New System.Windows.Forms.ComboBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.txtCondition4 = New System.Windows.Forms.TextBox()
        Me.txtCondition3 = New System.Windows.Forms.TextBox()
        Me.txtCondition2 = New System.Windows.Forms.TextBox()
        Me.txtCondition1 = New System.Windows.Forms.TextBox()
        Me.btnConditionSave4 = New System.Windows.Forms.Button()
        Me.btnConditionLoad4 = New System.Windows.Forms.Button()
        Me.btnConditionSave3 = New System.Windows.Forms.Button()
        Me.btnConditionLoad3 = New System.Windows.Forms.Button()
        Me.btnConditionSave2 = New System.Windows.Forms.Button()
        Me.btnConditionLoad2 = New System.Windows.Forms.Button()
        Me.btnConditionSave1 = New System.Windows.Forms.Button()
        Me.btnConditionLoad1 = New System.Windows.Forms.Button()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.richSql = New System.Windows.Forms.RichTextBox()
        Me.grdCondition = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.grdResult = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.ctHideMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.감추기ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.모두보이기ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        CType(Me.grdCondition, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdResult, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ctHideMenu.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.btnSaveXls)
        Me.Panel1.Controls.Add(Me.btnExit)
        Me.Panel1.Controls.Add(Me.chkSumPosTop)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.btnResult)
        Me.Panel1.Controls.Add(Me.btnNextYear)
        Me.Panel1.Controls.Add(Me.btnNowYear)
        Me.Panel1.Controls.Add(Me.btnPrevYear)
        Me.Panel1.Controls.Add(Me.btnNextMonth)
        Me.Panel1.Controls.Add(Me.btnNowMonth)
        Me.Panel1.Controls.Add(Me.btnPrevMonth)
        Me.Panel1.Controls.Add(Me.btnNextDay)
        Me.Panel1.Controls.Add(Me.btnToday)
        Me.Panel1.Controls.Add(Me.btnPrevDay)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.dtEnd)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.dtStart)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.cboSelectJob)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1163, 108)
        Me.Panel1.TabIndex = 1
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(694, 81)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(283, 12)
        Me.Label6.TabIndex = 31
        Me.Label6.Text = "* 선택업무가 매출일경우 정렬기능은 동작하지 않음"
        '
        'btnSaveXls
        '
        Me.btnSaveXls.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSaveXls.Location = New System.Drawing.Point(1045, 17)
        Me.btnSaveXls.Name = "btnSaveXls"
        Me.btnSaveXls.Size = New System.Drawing.Size(104, 37)
        Me.btnSaveXls.TabIndex = 30
        Me.btnSaveXls.Text = "내보내기"
        Me.btnSaveXls.UseVisualStyleBackColor = True
        '
        'btnExit
        '
        Me.btnExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnExit.Location = New System.Drawing.Point(1045, 61)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(104, 27)
        Me.btnExit.TabIndex = 29
        Me.btnExit.Text = "닫기(Esc)"
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'chkSumPosTop
        '
        Me.chkSumPosTop.AutoSize = True
        Me.chkSumPosTop.Checked = True
        Me.chkSumPosTop.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkSumPosTop.Location = New System.Drawing.Point(336, 81)
        Me.chkSumPosTop.Name = "chkSumPosTop"
        Me.chkSumPosTop.Size = New System.Drawing.Size(96, 16)
        Me.chkSumPosTop.TabIndex = 28
        Me.chkSumPosTop.Text = "합계상단보기"
        Me.chkSumPosTop.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(22, 78)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(268, 12)
        Me.Label5.TabIndex = 27
        Me.Label5.Text = "* 필드,조건 삭제는 DEL키, 결과창 복사는 Ctrl+C"
        '
        'btnResult
        '
        Me.btnResult.Location = New System.Drawing.Point(696, 23)
        Me.btnResult.Name = "btnResult"
        Me.btnResult.Size = New System.Drawing.Size(106, 52)
        Me.btnResult.TabIndex = 26
        Me.btnResult.Text = "조회 시작(F5)"
        Me.btnResult.UseVisualStyleBackColor = True
        '
        'btnNextYear
        '
        Me.btnNextYear.Location = New System.Drawing.Point(629, 63)
        Me.btnNextYear.Name = "btnNextYear"
        Me.btnNextYear.Size = New System.Drawing.Size(52, 27)
        Me.btnNextYear.TabIndex = 25
        Me.btnNextYear.Text = "익년"
        Me.btnNextYear.UseVisualStyleBackColor = True
        '
        'btnNowYear
        '
        Me.btnNowYear.Location = New System.Drawing.Point(577, 63)
        Me.btnNowYear.Name = "btnNowYear"
        Me.btnNowYear.Size = New System.Drawing.Size(52, 27)
        Me.btnNowYear.TabIndex = 24
        Me.btnNowYear.Text = "금년"
        Me.btnNowYear.UseVisualStyleBackColor = True
        '
        'btnPrevYear
        '
        Me.btnPrevYear.Location = New System.Drawing.Point(525, 63)
        Me.btnPrevYear.Name = "btnPrevYear"
        Me.btnPrevYear.Size = New System.Drawing.Size(52, 27)
        Me.btnPrevYear.TabIndex = 23
        Me.btnPrevYear.Text = "전년"
        Me.btnPrevYear.UseVisualStyleBackColor = True
        '
        'btnNextMonth
        '
        Me.btnNextMonth.Location = New System.Drawing.Point(629, 36)
        Me.btnNextMonth.Name = "btnNextMonth"
        Me.btnNextMonth.Size = New System.Drawing.Size(52, 27)
        Me.btnNextMonth.TabIndex = 22
        Me.btnNextMonth.Text = "익월"
        Me.btnNextMonth.UseVisualStyleBackColor = True
        '
        'btnNowMonth
        '
        Me.btnNowMonth.Location = New System.Drawing.Point(577, 36)
        Me.btnNowMonth.Name = "btnNowMonth"
        Me.btnNowMonth.Size = New System.Drawing.Size(52, 27)
        Me.btnNowMonth.TabIndex = 21
        Me.btnNowMonth.Text = "금월"
        Me.btnNowMonth.UseVisualStyleBackColor = True
        '
        'btnPrevMonth
        '
        Me.btnPrevMonth.Location = New System.Drawing.Point(525, 36)
        Me.btnPrevMonth.Name = "btnPrevMonth"
        Me.btnPrevMonth.Size = New System.Drawing.Size(52, 27)
        Me.btnPrevMonth.TabIndex = 20
        Me.btnPrevMonth.Text = "전월"
        Me.btnPrevMonth.UseVisualStyleBackColor = True
        '
        'btnNextDay
        '
        Me.btnNextDay.Location = New System.Drawing.Point(629, 9)
        Me.btnNextDay.Name = "btnNextDay"
        Me.btnNextDay.Size = New System.Drawing.Size(52, 27)
        Me.btnNextDay.TabIndex = 19
        Me.btnNextDay.Text = "익일"
        Me.btnNextDay.UseVisualStyleBackColor = True
        '
        'btnToday
        '
        Me.btnToday.Location = New System.Drawing.Point(577, 9)
        Me.btnToday.Name = "btnToday"
        Me.btnToday.Size = New System.Drawing.Size(52, 27)
        Me.btnToday.TabIndex = 18
        Me.btnToday.Text = "금일"
        Me.btnToday.UseVisualStyleBackColor = True
        '
        'btnPrevDay
        '
        Me.btnPrevDay.Location = New System.Drawing.Point(525, 9)
        Me.btnPrevDay.Name = "btnPrevDay"
        Me.btnPrevDay.Size = New System.Drawing.Size(52, 27)
        Me.btnPrevDay.TabIndex = 17
        Me.btnPrevDay.Text = "전일"
        Me.btnPrevDay.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(289, 56)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(41, 12)
        Me.Label3.TabIndex = 13
        Me.Label3.Text = "종료일"
        '
        'dtEnd
        '
        Me.dtEnd.Location = New System.Drawing.Point(336, 52)
        Me.dtEnd.Name = "dtEnd"
        Me.dtEnd.Size = New System.Drawing.Size(175, 21)
        Me.dtEnd.TabIndex = 15
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(289, 32)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(41, 12)
        Me.Label4.TabIndex = 16
        Me.Label4.Text = "시작일"
        '
        'dtStart
        '
        Me.dtStart.Location = New System.Drawing.Point(336, 28)
        Me.dtStart.Name = "dtStart"
        Me.dtStart.Size = New System.Drawing.Size(175, 21)
        Me.dtStart.TabIndex = 14
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(230, 42)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(53, 12)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "조회기간"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(22, 42)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(57, 12)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "선택 업무"
        '
        'cboSelectJob
        '
        Me.cboSelectJob.DisplayMember = "1"
        Me.cboSelectJob.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSelectJob.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cboSelectJob.FormattingEnabled = True
        Me.cboSelectJob.Location = New System.Drawing.Point(84, 36)
        Me.cboSelectJob.Name = "cboSelectJob"
        Me.cboSelectJob.Size = New System.Drawing.Size(140, 24)
        Me.cboSelectJob.TabIndex = 0
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel2.Controls.Add(Me.TabControl1)
        Me.Panel2.Controls.Add(Me.grdCondition)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 108)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1163, 134)
        Me.Panel2.TabIndex = 2
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(577, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(582, 130)
        Me.TabControl1.TabIndex = 7
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.TabPage1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TabPage1.Controls.Add(Me.txtCondition4)
        Me.TabPage1.Controls.Add(Me.txtCondition3)
        Me.TabPage1.Controls.Add(Me.txtCondition2)
        Me.TabPage1.Controls.Add(Me.txtCondition1)
        Me.TabPage1.Controls.Add(Me.btnConditionSave4)
        Me.TabPage1.Controls.Add(Me.btnConditionLoad4)
        Me.TabPage1.Controls.Add(Me.btnConditionSave3)
        Me.TabPage1.Controls.Add(Me.btnConditionLoad3)
        Me.TabPage1.Controls.Add(Me.btnConditionSave2)
        Me.TabPage1.Controls.Add(Me.btnConditionLoad2)
        Me.TabPage1.Controls.Add(Me.btnConditionSave1)
        Me.TabPage1.Controls.Add(Me.btnConditionLoad1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(574, 104)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "조건 저장"
        '
        'txtCondition4
        '
        Me.txtCondition4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCondition4.Location = New System.Drawing.Point(159, 74)
        Me.txtCondition4.Name = "txtCondition4"
        Me.txtCondition4.ReadOnly = True
        Me.txtCondition4.Size = New System.Drawing.Size(407, 21)
        Me.txtCondition4.TabIndex = 11
        '
        'txtCondition3
        '
        Me.txtCondition3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCondition3.Location = New System.Drawing.Point(159, 51)
        Me.txtCondition3.Name = "txtCondition3"
        Me.txtCondition3.ReadOnly = True
        Me.txtCondition3.Size = New System.Drawing.Size(407, 21)
        Me.txtCondition3.TabIndex = 10
        '
        'txtCondition2
        '
        Me.txtCondition2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCondition2.Location = New System.Drawing.Point(159, 28)
        Me.txtCondition2.Name = "txtCondition2"
        Me.txtCondition2.ReadOnly = True
        Me.txtCondition2.Size = New System.Drawing.Size(407, 21)
        Me.txtCondition2.TabIndex = 9
        '
        'txtCondition1
        '
        Me.txtCondition1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCondition1.Location = New System.Drawing.Point(159, 5)
        Me.txtCondition1.Name = "txtCondition1"
        Me.txtCondition1.ReadOnly = True
        Me.txtCondition1.Size = New System.Drawing.Size(407, 21)
        Me.txtCondition1.TabIndex = 8
        '
        'btnConditionSave4
        '
        Me.btnConditionSave4.Location = New System.Drawing.Point(84, 73)
        Me.btnConditionSave4.Name = "btnConditionSave4"
        Me.btnConditionSave4.Size = New System.Drawing.Size(75, 23)
        Me.btnConditionSave4.TabIndex = 7
        Me.btnConditionSave4.Text = "조건4 저장"
        Me.btnConditionSave4.UseVisualStyleBackColor = True
        '
        'btnConditionLoad4
        '
        Me.btnConditionLoad4.Location = New System.Drawing.Point(6, 73)
        Me.btnConditionLoad4.Name = "btnConditionLoad4"
        Me.btnConditionLoad4.Size = New System.Drawing.Size(75, 23)
        Me.btnConditionLoad4.TabIndex = 6
        Me.btnConditionLoad4.Text = "조건 지정"
        Me.btnConditionLoad4.UseVisualStyleBackColor = True
        '
        'btnConditionSave3
        '
        Me.btnConditionSave3.Location = New System.Drawing.Point(84, 50)
        Me.btnConditionSave3.Name = "btnConditionSave3"
        Me.btnConditionSave3.Size = New System.Drawing.Size(75, 23)
        Me.btnConditionSave3.TabIndex = 5
        Me.btnConditionSave3.Text = "조건3 저장"
        Me.btnConditionSave3.UseVisualStyleBackColor = True
        '
        'btnConditionLoad3
        '
        Me.btnConditionLoad3.Location = New System.Drawing.Point(6, 50)
        Me.btnConditionLoad3.Name = "btnConditionLoad3"
        Me.btnConditionLoad3.Size = New System.Drawing.Size(75, 23)
        Me.btnConditionLoad3.TabIndex = 4
        Me.btnConditionLoad3.Text = "조건 지정"
        Me.btnConditionLoad3.UseVisualStyleBackColor = True
        '
        'btnConditionSave2
        '
        Me.btnConditionSave2.Location = New System.Drawing.Point(84, 27)
        Me.btnConditionSave2.Name = "btnConditionSave2"
        Me.btnConditionSave2.Size = New System.Drawing.Size(75, 23)
        Me.btnConditionSave2.TabIndex = 3
        Me.btnConditionSave2.Text = "조건2 저장"
        Me.btnConditionSave2.UseVisualStyleBackColor = True
        '
        'btnConditionLoad2
        '
        Me.btnConditionLoad2.Location = New System.Drawing.Point(6, 27)
        Me.btnConditionLoad2.Name = "btnConditionLoad2"
        Me.btnConditionLoad2.Size = New System.Drawing.Size(75, 23)
        Me.btnConditionLoad2.TabIndex = 2
        Me.btnConditionLoad2.Text = "조건 지정"
        Me.btnConditionLoad2.UseVisualStyleBackColor = True
        '
        'btnConditionSave1
        '
        Me.btnConditionSave1.Location = New System.Drawing.Point(84, 4)
        Me.btnConditionSave1.Name = "btnConditionSave1"
        Me.btnConditionSave1.Size = New System.Drawing.Size(75, 23)
        Me.btnConditionSave1.TabIndex = 1
        Me.btnConditionSave1.Text = "조건1 저장"
        Me.btnConditionSave1.UseVisualStyleBackColor = True
        '
        'btnConditionLoad1
        '
        Me.btnConditionLoad1.Location = New System.Drawing.Point(6, 4)
        Me.btnConditionLoad1.Name = "btnConditionLoad1"
        Me.btnConditionLoad1.Size = New System.Drawing.Size(75, 23)
        Me.btnConditionLoad1.TabIndex = 0
        Me.btnConditionLoad1.Text = "조건 지정"
        Me.btnConditionLoad1.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.richSql)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(574, 104)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "생성 조건"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'richSql
        '
        Me.richSql.DetectUrls = False
        Me.richSql.Dock = System.Windows.Forms.DockStyle.Fill
        Me.richSql.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.richSql.Location = New System.Drawing.Point(3, 3)
        Me.richSql.Name = "richSql"
        Me.richSql.ReadOnly = True
        Me.richSql.Size = New System.Drawing.Size(568, 98)
        Me.richSql.TabIndex = 6
        Me.richSql.Text = ""
        '
        'grdCondition
        '
        Me.grdCondition.ColumnInfo = resources.GetString("grdCondition.ColumnInfo")
        Me.grdCondition.Dock = System.Windows.Forms.DockStyle.Left
        Me.grdCondition.HighLight = C1.Win.C1FlexGrid.HighLightEnum.Always
        Me.grdCondition.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.grdCondition.KeyActionEnter = C1.Win.C1FlexGrid.KeyActionEnum.MoveAcross
        Me.grdCondition.Location = New System.Drawing.Point(0, 0)
        Me.grdCondition.Name = "grdCondition"
        Me.grdCondition.Rows.Count = 6
        Me.grdCondition.Rows.DefaultSize = 20
        Me.grdCondition.Size = New System.Drawing.Size(577, 130)
        Me.grdCondition.TabIndex = 3
        '
        'grdResult
        '
        Me.grdResult.AllowEditing = False
        Me.grdResult.AllowFiltering = True
        Me.grdResult.ColumnInfo = "1,1,0,0,0,100,Columns:"
        Me.grdResult.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdResult.Location = New System.Drawing.Point(0, 242)
        Me.grdResult.Name = "grdResult"
        Me.grdResult.Rows.Count = 1
        Me.grdResult.Rows.DefaultSize = 20
        Me.grdResult.Size = New System.Drawing.Size(1163, 473)
        Me.grdResult.TabIndex = 3
        '
        'ctHideMenu
        '
        Me.ctHideMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.감추기ToolStripMenuItem, Me.ToolStripMenuItem1, Me.모두보이기ToolStripMenuItem})
        Me.ctHideMenu.Name = "ctHideMenu"
        Me.ctHideMenu.Size = New System.Drawing.Size(167, 54)
        Me.ctHideMenu.Text = "컬럼 숨기기/보이기"
        '
        '감추기ToolStripMenuItem
        '
        Me.감추기ToolStripMenuItem.Name = "감추기ToolStripMenuItem"
        Me.감추기ToolStripMenuItem.Size = New System.Drawing.Size(166, 22)
        Me.감추기ToolStripMenuItem.Text = "현재 컬럼 숨기기"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(163, 6)
        '
        '모두보이기ToolStripMenuItem
        '
        Me.모두보이기ToolStripMenuItem.Name = "모두보이기ToolStripMenuItem"
        Me.모두보이기ToolStripMenuItem.Size = New System.Drawing.Size(166, 22)
        Me.모두보이기ToolStripMenuItem.Text = "모든 컬럼 보이기"
        '
        'fmCustomConditionReport
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnExit
        Me.ClientSize = New System.Drawing.Size(1163, 715)
        Me.Controls.Add(Me.grdResult)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.KeyPreview = True
        Me.Name = "fmCustomConditionReport"
        Me.Text = "조건 조회 보고서"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        CType(Me.grdCondition, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdResult, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ctHideMenu.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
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
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cboSelectJob As System.Windows.Forms.ComboBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents grdCondition As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents grdResult As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents btnResult As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents chkSumPosTop As System.Windows.Forms.CheckBox
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents ctHideMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents 감추기ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 모두보이기ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnSaveXls As System.Windows.Forms.Button
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents txtCondition4 As System.Windows.Forms.TextBox
    Friend WithEvents txtCondition3 As System.Windows.Forms.TextBox
    Friend WithEvents txtCondition2 As System.Windows.Forms.TextBox
    Friend WithEvents txtCondition1 As System.Windows.Forms.TextBox
    Friend WithEvents btnConditionSave4 As System.Windows.Forms.Button
    Friend WithEvents btnConditionLoad4 As System.Windows.Forms.Button
    Friend WithEvents btnConditionSave3 As System.Windows.Forms.Button
    Friend WithEvents btnConditionLoad3 As System.Windows.Forms.Button
    Friend WithEvents btnConditionSave2 As System.Windows.Forms.Button
    Friend WithEvents btnConditionLoad2 As System.Windows.Forms.Button
    Friend WithEvents btnConditionSave1 As System.Windows.Forms.Button
    Friend WithEvents btnConditionLoad1 As System.Windows.Forms.Button
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents richSql As System.Windows.Forms.RichTextBox
End Class
