<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fmSlipResultClientGdsNorraviaMonth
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
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.chkZeroSumCountExcept = New System.Windows.Forms.CheckBox()
        Me.chkZeroSumDayExcept = New System.Windows.Forms.CheckBox()
        Me.chkSumPosTop = New System.Windows.Forms.CheckBox()
        Me.chkViewMoneyOnly = New System.Windows.Forms.CheckBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.cboResultType = New System.Windows.Forms.ComboBox()
        Me.btnSaveXls = New System.Windows.Forms.Button()
        Me.btnExit = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.lblClientName = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblClientCode = New System.Windows.Forms.Label()
        Me.txtClientName = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.cbResultMonth = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.udResultYear = New System.Windows.Forms.NumericUpDown()
        Me.btnResult = New System.Windows.Forms.Button()
        Me.fGrid = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.Panel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.udResultYear, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.chkZeroSumCountExcept)
        Me.Panel1.Controls.Add(Me.chkZeroSumDayExcept)
        Me.Panel1.Controls.Add(Me.chkSumPosTop)
        Me.Panel1.Controls.Add(Me.chkViewMoneyOnly)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.cboResultType)
        Me.Panel1.Controls.Add(Me.btnSaveXls)
        Me.Panel1.Controls.Add(Me.btnExit)
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1108, 135)
        Me.Panel1.TabIndex = 0
        '
        'chkZeroSumCountExcept
        '
        Me.chkZeroSumCountExcept.AutoSize = True
        Me.chkZeroSumCountExcept.Location = New System.Drawing.Point(425, 93)
        Me.chkZeroSumCountExcept.Name = "chkZeroSumCountExcept"
        Me.chkZeroSumCountExcept.Size = New System.Drawing.Size(166, 16)
        Me.chkZeroSumCountExcept.TabIndex = 4
        Me.chkZeroSumCountExcept.Text = "수량 소계가 0인 날짜 제외"
        Me.chkZeroSumCountExcept.UseVisualStyleBackColor = True
        '
        'chkZeroSumDayExcept
        '
        Me.chkZeroSumDayExcept.AutoSize = True
        Me.chkZeroSumDayExcept.Location = New System.Drawing.Point(425, 70)
        Me.chkZeroSumDayExcept.Name = "chkZeroSumDayExcept"
        Me.chkZeroSumDayExcept.Size = New System.Drawing.Size(178, 16)
        Me.chkZeroSumDayExcept.TabIndex = 3
        Me.chkZeroSumDayExcept.Text = "매입액 소계가 0인 날짜 제외"
        Me.chkZeroSumDayExcept.UseVisualStyleBackColor = True
        '
        'chkSumPosTop
        '
        Me.chkSumPosTop.AutoSize = True
        Me.chkSumPosTop.Location = New System.Drawing.Point(425, 47)
        Me.chkSumPosTop.Name = "chkSumPosTop"
        Me.chkSumPosTop.Size = New System.Drawing.Size(96, 16)
        Me.chkSumPosTop.TabIndex = 2
        Me.chkSumPosTop.Text = "합계상단보기"
        Me.chkSumPosTop.UseVisualStyleBackColor = True
        '
        'chkViewMoneyOnly
        '
        Me.chkViewMoneyOnly.AutoSize = True
        Me.chkViewMoneyOnly.Location = New System.Drawing.Point(425, 24)
        Me.chkViewMoneyOnly.Name = "chkViewMoneyOnly"
        Me.chkViewMoneyOnly.Size = New System.Drawing.Size(84, 16)
        Me.chkViewMoneyOnly.TabIndex = 1
        Me.chkViewMoneyOnly.Text = "금액만보기"
        Me.chkViewMoneyOnly.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(681, 42)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(29, 12)
        Me.Label6.TabIndex = 10
        Me.Label6.Text = "기준"
        Me.Label6.Visible = False
        '
        'cboResultType
        '
        Me.cboResultType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboResultType.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cboResultType.FormattingEnabled = True
        Me.cboResultType.Location = New System.Drawing.Point(562, 37)
        Me.cboResultType.Name = "cboResultType"
        Me.cboResultType.Size = New System.Drawing.Size(113, 24)
        Me.cboResultType.TabIndex = 9
        Me.cboResultType.Visible = False
        '
        'btnSaveXls
        '
        Me.btnSaveXls.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSaveXls.Location = New System.Drawing.Point(994, 35)
        Me.btnSaveXls.Name = "btnSaveXls"
        Me.btnSaveXls.Size = New System.Drawing.Size(104, 27)
        Me.btnSaveXls.TabIndex = 5
        Me.btnSaveXls.Text = "내보내기"
        Me.btnSaveXls.UseVisualStyleBackColor = True
        '
        'btnExit
        '
        Me.btnExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnExit.Location = New System.Drawing.Point(994, 69)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(104, 27)
        Me.btnExit.TabIndex = 6
        Me.btnExit.Text = "닫기(Esc)"
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.lblClientName)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.lblClientCode)
        Me.GroupBox1.Controls.Add(Me.txtClientName)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.cbResultMonth)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.udResultYear)
        Me.GroupBox1.Controls.Add(Me.btnResult)
        Me.GroupBox1.Location = New System.Drawing.Point(9, 7)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(402, 120)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "집계기간"
        '
        'lblClientName
        '
        Me.lblClientName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblClientName.Font = New System.Drawing.Font("굴림", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblClientName.Location = New System.Drawing.Point(88, 86)
        Me.lblClientName.Name = "lblClientName"
        Me.lblClientName.Size = New System.Drawing.Size(203, 15)
        Me.lblClientName.TabIndex = 19
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(15, 65)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(61, 12)
        Me.Label1.TabIndex = 18
        Me.Label1.Text = "검색업체 :"
        '
        'lblClientCode
        '
        Me.lblClientCode.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblClientCode.Font = New System.Drawing.Font("굴림", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblClientCode.Location = New System.Drawing.Point(15, 86)
        Me.lblClientCode.Name = "lblClientCode"
        Me.lblClientCode.Size = New System.Drawing.Size(66, 15)
        Me.lblClientCode.TabIndex = 17
        '
        'txtClientName
        '
        Me.txtClientName.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.txtClientName.Location = New System.Drawing.Point(88, 61)
        Me.txtClientName.Name = "txtClientName"
        Me.txtClientName.Size = New System.Drawing.Size(203, 21)
        Me.txtClientName.TabIndex = 2
        Me.txtClientName.WordWrap = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(274, 35)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(17, 12)
        Me.Label5.TabIndex = 6
        Me.Label5.Text = "월"
        '
        'cbResultMonth
        '
        Me.cbResultMonth.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbResultMonth.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cbResultMonth.FormattingEnabled = True
        Me.cbResultMonth.Location = New System.Drawing.Point(192, 29)
        Me.cbResultMonth.Name = "cbResultMonth"
        Me.cbResultMonth.Size = New System.Drawing.Size(76, 24)
        Me.cbResultMonth.TabIndex = 1
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(159, 35)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(17, 12)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "년"
        Me.Label4.Visible = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(15, 35)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(61, 12)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "집계년도 :"
        '
        'udResultYear
        '
        Me.udResultYear.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.udResultYear.Location = New System.Drawing.Point(88, 28)
        Me.udResultYear.Maximum = New Decimal(New Integer() {2099, 0, 0, 0})
        Me.udResultYear.Minimum = New Decimal(New Integer() {1900, 0, 0, 0})
        Me.udResultYear.Name = "udResultYear"
        Me.udResultYear.Size = New System.Drawing.Size(71, 26)
        Me.udResultYear.TabIndex = 0
        Me.udResultYear.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.udResultYear.Value = New Decimal(New Integer() {2000, 0, 0, 0})
        '
        'btnResult
        '
        Me.btnResult.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnResult.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnResult.Location = New System.Drawing.Point(306, 17)
        Me.btnResult.Name = "btnResult"
        Me.btnResult.Size = New System.Drawing.Size(93, 100)
        Me.btnResult.TabIndex = 3
        Me.btnResult.Text = "집계 시작"
        Me.btnResult.UseVisualStyleBackColor = True
        '
        'fGrid
        '
        Me.fGrid.AllowEditing = False
        Me.fGrid.AllowFiltering = True
        Me.fGrid.AutoResize = True
        Me.fGrid.ColumnInfo = "10,1,0,0,0,100,Columns:1{Width:63;AllowEditing:False;}" & Global.Microsoft.VisualBasic.ChrW(9) & "2{Width:63;AllowEditing:False;}" & Global.Microsoft.VisualBasic.ChrW(9)
        Me.fGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.fGrid.Location = New System.Drawing.Point(0, 135)
        Me.fGrid.Name = "fGrid"
        Me.fGrid.Rows.Count = 1
        Me.fGrid.Rows.DefaultSize = 20
        Me.fGrid.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.Row
        Me.fGrid.Size = New System.Drawing.Size(1108, 406)
        Me.fGrid.TabIndex = 1
        Me.fGrid.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2010Silver
        '
        'fmSlipResultClientGdsNorraviaMonth
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1108, 541)
        Me.Controls.Add(Me.fGrid)
        Me.Controls.Add(Me.Panel1)
        Me.KeyPreview = True
        Me.Name = "fmSlipResultClientGdsNorraviaMonth"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "거래체별 품목별 월간 일별 매입 집계표"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.udResultYear, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents chkZeroSumCountExcept As System.Windows.Forms.CheckBox
    Friend WithEvents chkZeroSumDayExcept As System.Windows.Forms.CheckBox
    Friend WithEvents chkSumPosTop As System.Windows.Forms.CheckBox
    Friend WithEvents chkViewMoneyOnly As System.Windows.Forms.CheckBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents cboResultType As System.Windows.Forms.ComboBox
    Friend WithEvents btnSaveXls As System.Windows.Forms.Button
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lblClientName As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblClientCode As System.Windows.Forms.Label
    Friend WithEvents txtClientName As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents cbResultMonth As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents udResultYear As System.Windows.Forms.NumericUpDown
    Friend WithEvents btnResult As System.Windows.Forms.Button
    Friend WithEvents fGrid As C1.Win.C1FlexGrid.C1FlexGrid
End Class
