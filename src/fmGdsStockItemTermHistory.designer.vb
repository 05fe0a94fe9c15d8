<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fmGdsStockItemTermHistory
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(fmGdsStockItemTermHistory))
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.chkZeroSumDayExcept = New System.Windows.Forms.CheckBox
        Me.chkZeroSumCountExcept = New System.Windows.Forms.CheckBox
        Me.chkAllView = New System.Windows.Forms.CheckBox
        Me.chkViewChangeItemOnly = New System.Windows.Forms.CheckBox
        Me.cboResultType = New System.Windows.Forms.ComboBox
        Me.chkInVisibleType = New System.Windows.Forms.CheckBox
        Me.btnSaveXls = New System.Windows.Forms.Button
        Me.chkViewMoneyOnly = New System.Windows.Forms.CheckBox
        Me.btnExit = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.udFontSize = New System.Windows.Forms.NumericUpDown
        Me.chkHighLightMinus현재고 = New System.Windows.Forms.CheckBox
        Me.chkHighlight현재고 = New System.Windows.Forms.CheckBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.txtGdsCode = New System.Windows.Forms.TextBox
        Me.lblGdsName = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtGdsName = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.cbResultMonth = New System.Windows.Forms.ComboBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.udResultYear = New System.Windows.Forms.NumericUpDown
        Me.btnResult = New System.Windows.Forms.Button
        Me.chkSumPosTop = New System.Windows.Forms.CheckBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.fGrid = New C1.Win.C1FlexGrid.C1FlexGrid
        Me.BoM자재코드리스트TableAdapter1 = New LightERP.LightERPDataSetTableAdapters.BOM자재코드리스트TableAdapter
        Me.Panel1.SuspendLayout()
        CType(Me.udFontSize, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.udResultYear, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.chkZeroSumDayExcept)
        Me.Panel1.Controls.Add(Me.chkZeroSumCountExcept)
        Me.Panel1.Controls.Add(Me.chkAllView)
        Me.Panel1.Controls.Add(Me.chkViewChangeItemOnly)
        Me.Panel1.Controls.Add(Me.cboResultType)
        Me.Panel1.Controls.Add(Me.chkInVisibleType)
        Me.Panel1.Controls.Add(Me.btnSaveXls)
        Me.Panel1.Controls.Add(Me.chkViewMoneyOnly)
        Me.Panel1.Controls.Add(Me.btnExit)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.udFontSize)
        Me.Panel1.Controls.Add(Me.chkHighLightMinus현재고)
        Me.Panel1.Controls.Add(Me.chkHighlight현재고)
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Controls.Add(Me.chkSumPosTop)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1132, 133)
        Me.Panel1.TabIndex = 0
        '
        'chkZeroSumDayExcept
        '
        Me.chkZeroSumDayExcept.AutoSize = True
        Me.chkZeroSumDayExcept.Location = New System.Drawing.Point(691, 41)
        Me.chkZeroSumDayExcept.Name = "chkZeroSumDayExcept"
        Me.chkZeroSumDayExcept.Size = New System.Drawing.Size(178, 16)
        Me.chkZeroSumDayExcept.TabIndex = 20
        Me.chkZeroSumDayExcept.Text = "매출액 소계가 0인 날짜 제외"
        Me.chkZeroSumDayExcept.UseVisualStyleBackColor = True
        Me.chkZeroSumDayExcept.Visible = False
        '
        'chkZeroSumCountExcept
        '
        Me.chkZeroSumCountExcept.AutoSize = True
        Me.chkZeroSumCountExcept.Location = New System.Drawing.Point(691, 64)
        Me.chkZeroSumCountExcept.Name = "chkZeroSumCountExcept"
        Me.chkZeroSumCountExcept.Size = New System.Drawing.Size(166, 16)
        Me.chkZeroSumCountExcept.TabIndex = 21
        Me.chkZeroSumCountExcept.Text = "수량 소계가 0인 날짜 제외"
        Me.chkZeroSumCountExcept.UseVisualStyleBackColor = True
        Me.chkZeroSumCountExcept.Visible = False
        '
        'chkAllView
        '
        Me.chkAllView.AutoSize = True
        Me.chkAllView.Location = New System.Drawing.Point(708, 10)
        Me.chkAllView.Name = "chkAllView"
        Me.chkAllView.Size = New System.Drawing.Size(186, 16)
        Me.chkAllView.TabIndex = 22
        Me.chkAllView.Text = "단종 모델 포함(집계시작필요)"
        Me.chkAllView.UseVisualStyleBackColor = True
        Me.chkAllView.Visible = False
        '
        'chkViewChangeItemOnly
        '
        Me.chkViewChangeItemOnly.AutoSize = True
        Me.chkViewChangeItemOnly.Location = New System.Drawing.Point(678, 17)
        Me.chkViewChangeItemOnly.Name = "chkViewChangeItemOnly"
        Me.chkViewChangeItemOnly.Size = New System.Drawing.Size(326, 16)
        Me.chkViewChangeItemOnly.TabIndex = 23
        Me.chkViewChangeItemOnly.Text = "전월재고가 있거나 수량변동 모델만 집계(집계시작필요)"
        Me.chkViewChangeItemOnly.UseVisualStyleBackColor = True
        Me.chkViewChangeItemOnly.Visible = False
        '
        'cboResultType
        '
        Me.cboResultType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboResultType.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cboResultType.FormattingEnabled = True
        Me.cboResultType.Location = New System.Drawing.Point(724, 100)
        Me.cboResultType.Name = "cboResultType"
        Me.cboResultType.Size = New System.Drawing.Size(113, 24)
        Me.cboResultType.TabIndex = 9
        Me.cboResultType.Visible = False
        '
        'chkInVisibleType
        '
        Me.chkInVisibleType.AutoSize = True
        Me.chkInVisibleType.Location = New System.Drawing.Point(724, 53)
        Me.chkInVisibleType.Name = "chkInVisibleType"
        Me.chkInVisibleType.Size = New System.Drawing.Size(156, 16)
        Me.chkInVisibleType.TabIndex = 15
        Me.chkInVisibleType.Text = "아이템,계정,그룹 숨기기"
        Me.chkInVisibleType.UseVisualStyleBackColor = True
        Me.chkInVisibleType.Visible = False
        '
        'btnSaveXls
        '
        Me.btnSaveXls.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSaveXls.Location = New System.Drawing.Point(1018, 28)
        Me.btnSaveXls.Name = "btnSaveXls"
        Me.btnSaveXls.Size = New System.Drawing.Size(104, 27)
        Me.btnSaveXls.TabIndex = 4
        Me.btnSaveXls.Text = "내보내기"
        Me.btnSaveXls.UseVisualStyleBackColor = True
        '
        'chkViewMoneyOnly
        '
        Me.chkViewMoneyOnly.AutoSize = True
        Me.chkViewMoneyOnly.Location = New System.Drawing.Point(724, 73)
        Me.chkViewMoneyOnly.Name = "chkViewMoneyOnly"
        Me.chkViewMoneyOnly.Size = New System.Drawing.Size(84, 16)
        Me.chkViewMoneyOnly.TabIndex = 1
        Me.chkViewMoneyOnly.Text = "금액만보기"
        Me.chkViewMoneyOnly.UseVisualStyleBackColor = True
        Me.chkViewMoneyOnly.Visible = False
        '
        'btnExit
        '
        Me.btnExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnExit.Location = New System.Drawing.Point(1018, 62)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(104, 27)
        Me.btnExit.TabIndex = 5
        Me.btnExit.Text = "닫기(Esc)"
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(530, 83)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(53, 12)
        Me.Label2.TabIndex = 19
        Me.Label2.Text = "폰트크기"
        '
        'udFontSize
        '
        Me.udFontSize.Location = New System.Drawing.Point(594, 79)
        Me.udFontSize.Maximum = New Decimal(New Integer() {25, 0, 0, 0})
        Me.udFontSize.Minimum = New Decimal(New Integer() {8, 0, 0, 0})
        Me.udFontSize.Name = "udFontSize"
        Me.udFontSize.Size = New System.Drawing.Size(76, 21)
        Me.udFontSize.TabIndex = 3
        Me.udFontSize.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.udFontSize.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'chkHighLightMinus현재고
        '
        Me.chkHighLightMinus현재고.AutoSize = True
        Me.chkHighLightMinus현재고.Location = New System.Drawing.Point(530, 54)
        Me.chkHighLightMinus현재고.Name = "chkHighLightMinus현재고"
        Me.chkHighLightMinus현재고.Size = New System.Drawing.Size(154, 16)
        Me.chkHighLightMinus현재고.TabIndex = 2
        Me.chkHighLightMinus현재고.Text = "전재고,잔량 0 이하 강조"
        Me.chkHighLightMinus현재고.UseVisualStyleBackColor = True
        '
        'chkHighlight현재고
        '
        Me.chkHighlight현재고.AutoSize = True
        Me.chkHighlight현재고.Location = New System.Drawing.Point(530, 32)
        Me.chkHighlight현재고.Name = "chkHighlight현재고"
        Me.chkHighlight현재고.Size = New System.Drawing.Size(116, 16)
        Me.chkHighlight현재고.TabIndex = 1
        Me.chkHighlight현재고.Text = "전재고,잔량 강조"
        Me.chkHighlight현재고.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.txtGdsCode)
        Me.GroupBox1.Controls.Add(Me.lblGdsName)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.txtGdsName)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.cbResultMonth)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.udResultYear)
        Me.GroupBox1.Controls.Add(Me.btnResult)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Left
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(524, 129)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "집계기간"
        '
        'txtGdsCode
        '
        Me.txtGdsCode.Font = New System.Drawing.Font("굴림", 9.0!)
        Me.txtGdsCode.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.txtGdsCode.Location = New System.Drawing.Point(88, 77)
        Me.txtGdsCode.Name = "txtGdsCode"
        Me.txtGdsCode.ReadOnly = True
        Me.txtGdsCode.Size = New System.Drawing.Size(124, 21)
        Me.txtGdsCode.TabIndex = 20
        Me.txtGdsCode.TabStop = False
        Me.txtGdsCode.WordWrap = False
        '
        'lblGdsName
        '
        Me.lblGdsName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblGdsName.Font = New System.Drawing.Font("굴림", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblGdsName.Location = New System.Drawing.Point(88, 102)
        Me.lblGdsName.Name = "lblGdsName"
        Me.lblGdsName.Size = New System.Drawing.Size(334, 15)
        Me.lblGdsName.TabIndex = 19
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(15, 57)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(61, 12)
        Me.Label1.TabIndex = 18
        Me.Label1.Text = "검색품목 :"
        '
        'txtGdsName
        '
        Me.txtGdsName.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.txtGdsName.Location = New System.Drawing.Point(88, 53)
        Me.txtGdsName.Name = "txtGdsName"
        Me.txtGdsName.Size = New System.Drawing.Size(334, 21)
        Me.txtGdsName.TabIndex = 2
        Me.txtGdsName.WordWrap = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(265, 30)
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
        Me.cbResultMonth.Location = New System.Drawing.Point(183, 23)
        Me.cbResultMonth.Name = "cbResultMonth"
        Me.cbResultMonth.Size = New System.Drawing.Size(76, 24)
        Me.cbResultMonth.TabIndex = 1
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(159, 29)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(17, 12)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "년"
        Me.Label4.Visible = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(15, 29)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(61, 12)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "집계년도 :"
        '
        'udResultYear
        '
        Me.udResultYear.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.udResultYear.Location = New System.Drawing.Point(88, 22)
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
        Me.btnResult.Location = New System.Drawing.Point(441, 17)
        Me.btnResult.Name = "btnResult"
        Me.btnResult.Size = New System.Drawing.Size(80, 109)
        Me.btnResult.TabIndex = 3
        Me.btnResult.Text = "집계 시작"
        Me.btnResult.UseVisualStyleBackColor = True
        '
        'chkSumPosTop
        '
        Me.chkSumPosTop.AutoSize = True
        Me.chkSumPosTop.Location = New System.Drawing.Point(530, 10)
        Me.chkSumPosTop.Name = "chkSumPosTop"
        Me.chkSumPosTop.Size = New System.Drawing.Size(96, 16)
        Me.chkSumPosTop.TabIndex = 0
        Me.chkSumPosTop.Text = "합계상단보기"
        Me.chkSumPosTop.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(851, 93)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(29, 12)
        Me.Label6.TabIndex = 10
        Me.Label6.Text = "기준"
        Me.Label6.Visible = False
        '
        'fGrid
        '
        Me.fGrid.AllowEditing = False
        Me.fGrid.AllowSorting = C1.Win.C1FlexGrid.AllowSortingEnum.None
        Me.fGrid.AutoResize = True
        Me.fGrid.ColumnInfo = "10,1,0,0,0,100,Columns:1{Width:63;AllowEditing:False;}" & Global.Microsoft.VisualBasic.ChrW(9) & "2{Width:63;AllowEditing:False;}" & Global.Microsoft.VisualBasic.ChrW(9)
        Me.fGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.fGrid.Font = New System.Drawing.Font("굴림", 9.0!)
        Me.fGrid.Location = New System.Drawing.Point(0, 133)
        Me.fGrid.Name = "fGrid"
        Me.fGrid.Rows.Count = 1
        Me.fGrid.Rows.DefaultSize = 20
        Me.fGrid.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.Row
        Me.fGrid.Size = New System.Drawing.Size(1132, 542)
        Me.fGrid.StyleInfo = resources.GetString("fGrid.StyleInfo")
        Me.fGrid.TabIndex = 1
        '
        'BoM자재코드리스트TableAdapter1
        '
        Me.BoM자재코드리스트TableAdapter1.ClearBeforeFill = True
        '
        'fmGdsStockItemTermHistory
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnExit
        Me.ClientSize = New System.Drawing.Size(1132, 675)
        Me.Controls.Add(Me.fGrid)
        Me.Controls.Add(Me.Panel1)
        Me.KeyPreview = True
        Me.Name = "fmGdsStockItemTermHistory"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "월간 품목 수불 조회"
        Me.TopMost = True
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.udFontSize, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.udResultYear, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents udFontSize As System.Windows.Forms.NumericUpDown
    Friend WithEvents chkHighLightMinus현재고 As System.Windows.Forms.CheckBox
    Friend WithEvents chkHighlight현재고 As System.Windows.Forms.CheckBox
    Friend WithEvents btnSaveXls As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lblGdsName As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtGdsName As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents cbResultMonth As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents udResultYear As System.Windows.Forms.NumericUpDown
    Friend WithEvents btnResult As System.Windows.Forms.Button
    Friend WithEvents chkInVisibleType As System.Windows.Forms.CheckBox
    Friend WithEvents chkSumPosTop As System.Windows.Forms.CheckBox
    Friend WithEvents chkViewMoneyOnly As System.Windows.Forms.CheckBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents cboResultType As System.Windows.Forms.ComboBox
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents fGrid As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents txtGdsCode As System.Windows.Forms.TextBox
    Friend WithEvents chkZeroSumDayExcept As System.Windows.Forms.CheckBox
    Friend WithEvents chkZeroSumCountExcept As System.Windows.Forms.CheckBox
    Friend WithEvents chkAllView As System.Windows.Forms.CheckBox
    Friend WithEvents chkViewChangeItemOnly As System.Windows.Forms.CheckBox
    Friend WithEvents BoM자재코드리스트TableAdapter1 As LightERP.LightERPDataSetTableAdapters.BOM자재코드리스트TableAdapter
End Class
