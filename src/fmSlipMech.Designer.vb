Partial Class fmSlipMech
    Inherits System.Windows.Forms.Form

    '참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    '수정하려면 Windows Form 디자이너를 사용하십시오.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(fmSlipMech))
        Me.btnNextDay = New System.Windows.Forms.Button()
        Me.btnNextMonth = New System.Windows.Forms.Button()
        Me.btnExit = New System.Windows.Forms.Button()
        Me.btnToDay = New System.Windows.Forms.Button()
        Me.btnPrevDay = New System.Windows.Forms.Button()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.fGrid = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.btnPrevMonth = New System.Windows.Forms.Button()
        Me.txtClientName = New System.Windows.Forms.TextBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.c1lblSlipGrandTotal = New C1.Win.C1Input.C1Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.c1lblSlipTax = New C1.Win.C1Input.C1Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.c1lblSlipTotal = New C1.Win.C1Input.C1Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.lblSlipCode = New System.Windows.Forms.Label()
        Me.lblClientCode = New System.Windows.Forms.Label()
        Me.dtSlipDate = New System.Windows.Forms.DateTimePicker()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtSlipMemo1 = New C1.Win.C1Input.C1TextBox()
        Me.gbDayList = New System.Windows.Forms.GroupBox()
        Me.fGridDayList = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.일매출리스트BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.LightERPDataSet = New LightERP.LightERPDataSet()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.lbl수정일시 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.lbl작성일시 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lblDcRate = New System.Windows.Forms.Label()
        Me.pnlOption = New System.Windows.Forms.Panel()
        Me.chkPrint합계포함 = New System.Windows.Forms.CheckBox()
        Me.chkLastUnitPrice = New System.Windows.Forms.CheckBox()
        Me.chkPrint합계별도 = New System.Windows.Forms.CheckBox()
        Me.chkPrint박스잔량인쇄 = New System.Windows.Forms.CheckBox()
        Me.chkPrint박스인쇄 = New System.Windows.Forms.CheckBox()
        Me.chkPrint소계 = New System.Windows.Forms.CheckBox()
        Me.chkPrint단가 = New System.Windows.Forms.CheckBox()
        Me.chkPrintPreview = New System.Windows.Forms.CheckBox()
        Me.chkAutoPrint = New System.Windows.Forms.CheckBox()
        Me.lbl운송ID추가 = New System.Windows.Forms.Label()
        Me.lbl현장명추가 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.cboLogis = New C1.Win.C1List.C1Combo()
        Me.btnCloseOption = New System.Windows.Forms.Button()
        Me.cboSite = New C1.Win.C1List.C1Combo()
        Me.c1lblCurrentMisu = New C1.Win.C1Input.C1Label()
        Me.btnProductionRequestLoad = New System.Windows.Forms.Button()
        Me.txtProductionRequest = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.lblSlipStatus = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.lblOption = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.btnNew = New System.Windows.Forms.Button()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.btnSlipPrint = New System.Windows.Forms.Button()
        Me.btnDelete = New System.Windows.Forms.Button()
        Me.btnSlipMove = New System.Windows.Forms.Button()
        Me.lblLogisInfoCopy = New System.Windows.Forms.Label()
        Me.lblLogisInfo = New System.Windows.Forms.Label()
        Me.lbl배송물류코드추가 = New System.Windows.Forms.Label()
        Me.cbo배송물류코드 = New C1.Win.C1List.C1Combo()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.txt배송물류값 = New C1.Win.C1Input.C1TextBox()
        Me.일매출리스트TableAdapter = New LightERP.LightERPDataSetTableAdapters.일매출리스트TableAdapter()
        Me.GroupBox5.SuspendLayout()
        CType(Me.fGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.c1lblSlipGrandTotal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.c1lblSlipTax, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.c1lblSlipTotal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSlipMemo1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbDayList.SuspendLayout()
        CType(Me.fGridDayList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.일매출리스트BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LightERPDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        Me.pnlOption.SuspendLayout()
        CType(Me.cboLogis, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboSite, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.c1lblCurrentMisu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox4.SuspendLayout()
        CType(Me.cbo배송물류코드, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt배송물류값, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnNextDay
        '
        Me.btnNextDay.Location = New System.Drawing.Point(473, 22)
        Me.btnNextDay.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnNextDay.Name = "btnNextDay"
        Me.btnNextDay.Size = New System.Drawing.Size(37, 35)
        Me.btnNextDay.TabIndex = 18
        Me.btnNextDay.TabStop = False
        Me.btnNextDay.Text = ">"
        Me.btnNextDay.UseVisualStyleBackColor = True
        '
        'btnNextMonth
        '
        Me.btnNextMonth.Location = New System.Drawing.Point(510, 22)
        Me.btnNextMonth.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnNextMonth.Name = "btnNextMonth"
        Me.btnNextMonth.Size = New System.Drawing.Size(37, 35)
        Me.btnNextMonth.TabIndex = 17
        Me.btnNextMonth.TabStop = False
        Me.btnNextMonth.Text = ">>"
        Me.btnNextMonth.UseVisualStyleBackColor = True
        '
        'btnExit
        '
        Me.btnExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnExit.Location = New System.Drawing.Point(1103, 774)
        Me.btnExit.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(105, 39)
        Me.btnExit.TabIndex = 9
        Me.btnExit.Text = "닫기(Esc)"
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'btnToDay
        '
        Me.btnToDay.Location = New System.Drawing.Point(405, 22)
        Me.btnToDay.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnToDay.Name = "btnToDay"
        Me.btnToDay.Size = New System.Drawing.Size(69, 35)
        Me.btnToDay.TabIndex = 16
        Me.btnToDay.TabStop = False
        Me.btnToDay.Text = "오늘로"
        Me.btnToDay.UseVisualStyleBackColor = True
        '
        'btnPrevDay
        '
        Me.btnPrevDay.Location = New System.Drawing.Point(368, 22)
        Me.btnPrevDay.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnPrevDay.Name = "btnPrevDay"
        Me.btnPrevDay.Size = New System.Drawing.Size(37, 35)
        Me.btnPrevDay.TabIndex = 15
        Me.btnPrevDay.TabStop = False
        Me.btnPrevDay.Text = "<"
        Me.btnPrevDay.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox5.Controls.Add(Me.fGrid)
        Me.GroupBox5.Location = New System.Drawing.Point(7, 274)
        Me.GroupBox5.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupBox5.Size = New System.Drawing.Size(1232, 356)
        Me.GroupBox5.TabIndex = 1
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "그리드 단축키 : F12-이전 거래내역에서 단가 가져오기"
        '
        'fGrid
        '
        Me.fGrid.AllowSorting = C1.Win.C1FlexGrid.AllowSortingEnum.None
        Me.fGrid.ColumnInfo = resources.GetString("fGrid.ColumnInfo")
        Me.fGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.fGrid.ExtendLastCol = True
        Me.fGrid.FocusRect = C1.Win.C1FlexGrid.FocusRectEnum.Inset
        Me.fGrid.Font = New System.Drawing.Font("굴림", 12.0!)
        Me.fGrid.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.fGrid.KeyActionEnter = C1.Win.C1FlexGrid.KeyActionEnum.MoveAcross
        Me.fGrid.Location = New System.Drawing.Point(3, 22)
        Me.fGrid.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.fGrid.Name = "fGrid"
        Me.fGrid.Rows.Count = 2
        Me.fGrid.Rows.DefaultSize = 29
        Me.fGrid.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.Row
        Me.fGrid.Size = New System.Drawing.Size(1226, 330)
        Me.fGrid.StyleInfo = resources.GetString("fGrid.StyleInfo")
        Me.fGrid.SubtotalPosition = C1.Win.C1FlexGrid.SubtotalPositionEnum.BelowData
        Me.fGrid.TabIndex = 0
        '
        'btnPrevMonth
        '
        Me.btnPrevMonth.Location = New System.Drawing.Point(331, 22)
        Me.btnPrevMonth.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnPrevMonth.Name = "btnPrevMonth"
        Me.btnPrevMonth.Size = New System.Drawing.Size(37, 35)
        Me.btnPrevMonth.TabIndex = 14
        Me.btnPrevMonth.TabStop = False
        Me.btnPrevMonth.Text = "<<"
        Me.btnPrevMonth.UseVisualStyleBackColor = True
        '
        'txtClientName
        '
        Me.txtClientName.BackColor = System.Drawing.SystemColors.Window
        Me.txtClientName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtClientName.Font = New System.Drawing.Font("굴림", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtClientName.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.txtClientName.Location = New System.Drawing.Point(79, 86)
        Me.txtClientName.Margin = New System.Windows.Forms.Padding(0)
        Me.txtClientName.MaxLength = 100
        Me.txtClientName.Name = "txtClientName"
        Me.txtClientName.Size = New System.Drawing.Size(301, 29)
        Me.txtClientName.TabIndex = 1
        Me.txtClientName.WordWrap = False
        '
        'Panel2
        '
        Me.Panel2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel2.Controls.Add(Me.c1lblSlipGrandTotal)
        Me.Panel2.Controls.Add(Me.Label13)
        Me.Panel2.Controls.Add(Me.Label14)
        Me.Panel2.Controls.Add(Me.c1lblSlipTax)
        Me.Panel2.Controls.Add(Me.Label8)
        Me.Panel2.Controls.Add(Me.Label10)
        Me.Panel2.Controls.Add(Me.c1lblSlipTotal)
        Me.Panel2.Controls.Add(Me.Label9)
        Me.Panel2.Controls.Add(Me.Label12)
        Me.Panel2.Location = New System.Drawing.Point(896, 642)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(331, 119)
        Me.Panel2.TabIndex = 11
        '
        'c1lblSlipGrandTotal
        '
        Me.c1lblSlipGrandTotal.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.c1lblSlipGrandTotal.BorderColor = System.Drawing.Color.Empty
        Me.c1lblSlipGrandTotal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.c1lblSlipGrandTotal.DataType = GetType(Decimal)
        Me.c1lblSlipGrandTotal.Font = New System.Drawing.Font("굴림", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.c1lblSlipGrandTotal.ForeColor = System.Drawing.SystemColors.ControlText
        Me.c1lblSlipGrandTotal.FormatInfo.CustomFormat = "#,##0"
        Me.c1lblSlipGrandTotal.FormatInfo.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.c1lblSlipGrandTotal.FormatInfo.Inherit = CType(216, C1.Win.C1Input.FormatInfoInheritFlags)
        Me.c1lblSlipGrandTotal.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.c1lblSlipGrandTotal.Location = New System.Drawing.Point(72, 76)
        Me.c1lblSlipGrandTotal.Name = "c1lblSlipGrandTotal"
        Me.c1lblSlipGrandTotal.NullText = "0"
        Me.c1lblSlipGrandTotal.Padding = New System.Windows.Forms.Padding(0, 0, 10, 0)
        Me.c1lblSlipGrandTotal.Size = New System.Drawing.Size(220, 30)
        Me.c1lblSlipGrandTotal.TabIndex = 42
        Me.c1lblSlipGrandTotal.Tag = Nothing
        Me.c1lblSlipGrandTotal.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label13.Location = New System.Drawing.Point(295, 81)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(30, 20)
        Me.Label13.TabIndex = 41
        Me.Label13.Text = "원"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("굴림체", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label14.Location = New System.Drawing.Point(5, 84)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(71, 15)
        Me.Label14.TabIndex = 40
        Me.Label14.Text = "전표합계"
        '
        'c1lblSlipTax
        '
        Me.c1lblSlipTax.BackColor = System.Drawing.SystemColors.Window
        Me.c1lblSlipTax.BorderColor = System.Drawing.Color.Empty
        Me.c1lblSlipTax.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.c1lblSlipTax.DataType = GetType(Decimal)
        Me.c1lblSlipTax.Font = New System.Drawing.Font("굴림", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.c1lblSlipTax.ForeColor = System.Drawing.SystemColors.ControlText
        Me.c1lblSlipTax.FormatInfo.CustomFormat = "#,##0"
        Me.c1lblSlipTax.FormatInfo.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.c1lblSlipTax.FormatInfo.Inherit = CType(216, C1.Win.C1Input.FormatInfoInheritFlags)
        Me.c1lblSlipTax.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.c1lblSlipTax.Location = New System.Drawing.Point(72, 42)
        Me.c1lblSlipTax.Name = "c1lblSlipTax"
        Me.c1lblSlipTax.NullText = "0"
        Me.c1lblSlipTax.Padding = New System.Windows.Forms.Padding(0, 0, 10, 0)
        Me.c1lblSlipTax.Size = New System.Drawing.Size(220, 30)
        Me.c1lblSlipTax.TabIndex = 39
        Me.c1lblSlipTax.Tag = Nothing
        Me.c1lblSlipTax.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label8.Location = New System.Drawing.Point(295, 48)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(30, 20)
        Me.Label8.TabIndex = 38
        Me.Label8.Text = "원"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("굴림체", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label10.Location = New System.Drawing.Point(11, 50)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(55, 15)
        Me.Label10.TabIndex = 37
        Me.Label10.Text = "부가세"
        '
        'c1lblSlipTotal
        '
        Me.c1lblSlipTotal.BackColor = System.Drawing.SystemColors.Window
        Me.c1lblSlipTotal.BorderColor = System.Drawing.Color.Empty
        Me.c1lblSlipTotal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.c1lblSlipTotal.DataType = GetType(Decimal)
        Me.c1lblSlipTotal.Font = New System.Drawing.Font("굴림", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.c1lblSlipTotal.ForeColor = System.Drawing.SystemColors.ControlText
        Me.c1lblSlipTotal.FormatInfo.CustomFormat = "#,##0"
        Me.c1lblSlipTotal.FormatInfo.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.c1lblSlipTotal.FormatInfo.Inherit = CType(216, C1.Win.C1Input.FormatInfoInheritFlags)
        Me.c1lblSlipTotal.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.c1lblSlipTotal.Location = New System.Drawing.Point(72, 9)
        Me.c1lblSlipTotal.Name = "c1lblSlipTotal"
        Me.c1lblSlipTotal.NullText = "0"
        Me.c1lblSlipTotal.Padding = New System.Windows.Forms.Padding(0, 0, 10, 0)
        Me.c1lblSlipTotal.Size = New System.Drawing.Size(220, 30)
        Me.c1lblSlipTotal.TabIndex = 36
        Me.c1lblSlipTotal.Tag = Nothing
        Me.c1lblSlipTotal.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label9.Location = New System.Drawing.Point(295, 14)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(30, 20)
        Me.Label9.TabIndex = 24
        Me.Label9.Text = "원"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("굴림체", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label12.Location = New System.Drawing.Point(11, 16)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(55, 15)
        Me.Label12.TabIndex = 18
        Me.Label12.Text = "공급가"
        '
        'lblSlipCode
        '
        Me.lblSlipCode.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblSlipCode.Font = New System.Drawing.Font("굴림", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblSlipCode.Location = New System.Drawing.Point(79, 59)
        Me.lblSlipCode.Name = "lblSlipCode"
        Me.lblSlipCode.Size = New System.Drawing.Size(109, 26)
        Me.lblSlipCode.TabIndex = 12
        Me.lblSlipCode.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblClientCode
        '
        Me.lblClientCode.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblClientCode.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblClientCode.Location = New System.Drawing.Point(306, 61)
        Me.lblClientCode.Name = "lblClientCode"
        Me.lblClientCode.Size = New System.Drawing.Size(73, 22)
        Me.lblClientCode.TabIndex = 9
        Me.lblClientCode.Text = "151211"
        Me.lblClientCode.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'dtSlipDate
        '
        Me.dtSlipDate.Font = New System.Drawing.Font("굴림", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.dtSlipDate.Location = New System.Drawing.Point(79, 28)
        Me.dtSlipDate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.dtSlipDate.Name = "dtSlipDate"
        Me.dtSlipDate.Size = New System.Drawing.Size(245, 29)
        Me.dtSlipDate.TabIndex = 0
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(8, 94)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(72, 15)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "거  래  처"
        '
        'txtSlipMemo1
        '
        Me.txtSlipMemo1.AutoSize = False
        Me.txtSlipMemo1.BackColor = System.Drawing.SystemColors.Window
        Me.txtSlipMemo1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtSlipMemo1.DateTimeInput = False
        Me.txtSlipMemo1.DisplayFormat.Inherit = CType(212, C1.Win.C1Input.FormatInfoInheritFlags)
        Me.txtSlipMemo1.Dock = System.Windows.Forms.DockStyle.Right
        Me.txtSlipMemo1.EditFormat.Inherit = CType(212, C1.Win.C1Input.FormatInfoInheritFlags)
        Me.txtSlipMemo1.Font = New System.Drawing.Font("굴림", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtSlipMemo1.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.txtSlipMemo1.Location = New System.Drawing.Point(5, 22)
        Me.txtSlipMemo1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtSlipMemo1.MaxLength = 100
        Me.txtSlipMemo1.Multiline = True
        Me.txtSlipMemo1.Name = "txtSlipMemo1"
        Me.txtSlipMemo1.Padding = New System.Windows.Forms.Padding(6, 6, 6, 0)
        Me.txtSlipMemo1.Size = New System.Drawing.Size(430, 94)
        Me.txtSlipMemo1.TabIndex = 0
        Me.txtSlipMemo1.Tag = Nothing
        Me.txtSlipMemo1.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2010Blue
        '
        'gbDayList
        '
        Me.gbDayList.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbDayList.Controls.Add(Me.fGridDayList)
        Me.gbDayList.Location = New System.Drawing.Point(665, 15)
        Me.gbDayList.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.gbDayList.Name = "gbDayList"
        Me.gbDayList.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.gbDayList.Size = New System.Drawing.Size(570, 251)
        Me.gbDayList.TabIndex = 1
        Me.gbDayList.TabStop = False
        Me.gbDayList.Text = "일 매출 리스트(F11) , 하루전(<-) , 오늘(HOME) , 익일(->)"
        '
        'fGridDayList
        '
        Me.fGridDayList.AllowEditing = False
        Me.fGridDayList.AutoResize = True
        Me.fGridDayList.ColumnInfo = resources.GetString("fGridDayList.ColumnInfo")
        Me.fGridDayList.DataSource = Me.일매출리스트BindingSource
        Me.fGridDayList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.fGridDayList.ExtendLastCol = True
        Me.fGridDayList.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.fGridDayList.Location = New System.Drawing.Point(3, 22)
        Me.fGridDayList.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.fGridDayList.Name = "fGridDayList"
        Me.fGridDayList.Rows.Count = 1
        Me.fGridDayList.Rows.DefaultSize = 20
        Me.fGridDayList.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.Row
        Me.fGridDayList.Size = New System.Drawing.Size(564, 225)
        Me.fGridDayList.TabIndex = 0
        Me.fGridDayList.TabStop = False
        Me.fGridDayList.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2010Black
        '
        '일매출리스트BindingSource
        '
        Me.일매출리스트BindingSource.DataMember = "일매출리스트"
        Me.일매출리스트BindingSource.DataSource = Me.LightERPDataSet
        '
        'LightERPDataSet
        '
        Me.LightERPDataSet.DataSetName = "LightERPDataSet"
        Me.LightERPDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.lbl수정일시)
        Me.GroupBox3.Controls.Add(Me.Label20)
        Me.GroupBox3.Controls.Add(Me.lbl작성일시)
        Me.GroupBox3.Controls.Add(Me.Label16)
        Me.GroupBox3.Controls.Add(Me.Label4)
        Me.GroupBox3.Controls.Add(Me.lblDcRate)
        Me.GroupBox3.Controls.Add(Me.lblClientCode)
        Me.GroupBox3.Controls.Add(Me.pnlOption)
        Me.GroupBox3.Controls.Add(Me.lbl운송ID추가)
        Me.GroupBox3.Controls.Add(Me.lbl현장명추가)
        Me.GroupBox3.Controls.Add(Me.Label15)
        Me.GroupBox3.Controls.Add(Me.cboLogis)
        Me.GroupBox3.Controls.Add(Me.btnCloseOption)
        Me.GroupBox3.Controls.Add(Me.cboSite)
        Me.GroupBox3.Controls.Add(Me.c1lblCurrentMisu)
        Me.GroupBox3.Controls.Add(Me.btnProductionRequestLoad)
        Me.GroupBox3.Controls.Add(Me.txtProductionRequest)
        Me.GroupBox3.Controls.Add(Me.Label7)
        Me.GroupBox3.Controls.Add(Me.Label6)
        Me.GroupBox3.Controls.Add(Me.Label5)
        Me.GroupBox3.Controls.Add(Me.lblSlipStatus)
        Me.GroupBox3.Controls.Add(Me.Label11)
        Me.GroupBox3.Controls.Add(Me.lblOption)
        Me.GroupBox3.Controls.Add(Me.btnNextDay)
        Me.GroupBox3.Controls.Add(Me.btnNextMonth)
        Me.GroupBox3.Controls.Add(Me.btnToDay)
        Me.GroupBox3.Controls.Add(Me.btnPrevDay)
        Me.GroupBox3.Controls.Add(Me.btnPrevMonth)
        Me.GroupBox3.Controls.Add(Me.txtClientName)
        Me.GroupBox3.Controls.Add(Me.lblSlipCode)
        Me.GroupBox3.Controls.Add(Me.dtSlipDate)
        Me.GroupBox3.Controls.Add(Me.Label3)
        Me.GroupBox3.Controls.Add(Me.Label2)
        Me.GroupBox3.Controls.Add(Me.Label1)
        Me.GroupBox3.Location = New System.Drawing.Point(7, 15)
        Me.GroupBox3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupBox3.Size = New System.Drawing.Size(651, 251)
        Me.GroupBox3.TabIndex = 0
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "매출전표 기본정보"
        '
        'lbl수정일시
        '
        Me.lbl수정일시.AutoSize = True
        Me.lbl수정일시.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lbl수정일시.Location = New System.Drawing.Point(479, 0)
        Me.lbl수정일시.Name = "lbl수정일시"
        Me.lbl수정일시.Size = New System.Drawing.Size(169, 15)
        Me.lbl수정일시.TabIndex = 115
        Me.lbl수정일시.Text = "2016-12-03 23:15:14"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label20.Location = New System.Drawing.Point(408, 0)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(77, 15)
        Me.Label20.TabIndex = 114
        Me.Label20.Text = "수정일시:"
        '
        'lbl작성일시
        '
        Me.lbl작성일시.AutoSize = True
        Me.lbl작성일시.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lbl작성일시.Location = New System.Drawing.Point(232, 0)
        Me.lbl작성일시.Name = "lbl작성일시"
        Me.lbl작성일시.Size = New System.Drawing.Size(169, 15)
        Me.lbl작성일시.TabIndex = 113
        Me.lbl작성일시.Text = "2016-12-03 23:15:14"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label16.Location = New System.Drawing.Point(161, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(77, 15)
        Me.Label16.TabIndex = 112
        Me.Label16.Text = "작성일시:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(8, 125)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(72, 15)
        Me.Label4.TabIndex = 38
        Me.Label4.Text = "할  인  율"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblDcRate
        '
        Me.lblDcRate.BackColor = System.Drawing.Color.DarkGray
        Me.lblDcRate.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblDcRate.Font = New System.Drawing.Font("굴림", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblDcRate.Location = New System.Drawing.Point(80, 119)
        Me.lblDcRate.Name = "lblDcRate"
        Me.lblDcRate.Size = New System.Drawing.Size(83, 26)
        Me.lblDcRate.TabIndex = 37
        Me.lblDcRate.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'pnlOption
        '
        Me.pnlOption.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.pnlOption.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlOption.Controls.Add(Me.chkPrint합계포함)
        Me.pnlOption.Controls.Add(Me.chkLastUnitPrice)
        Me.pnlOption.Controls.Add(Me.chkPrint합계별도)
        Me.pnlOption.Controls.Add(Me.chkPrint박스잔량인쇄)
        Me.pnlOption.Controls.Add(Me.chkPrint박스인쇄)
        Me.pnlOption.Controls.Add(Me.chkPrint소계)
        Me.pnlOption.Controls.Add(Me.chkPrint단가)
        Me.pnlOption.Controls.Add(Me.chkPrintPreview)
        Me.pnlOption.Controls.Add(Me.chkAutoPrint)
        Me.pnlOption.Location = New System.Drawing.Point(387, 59)
        Me.pnlOption.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.pnlOption.Name = "pnlOption"
        Me.pnlOption.Size = New System.Drawing.Size(257, 191)
        Me.pnlOption.TabIndex = 12
        '
        'chkPrint합계포함
        '
        Me.chkPrint합계포함.AutoSize = True
        Me.chkPrint합계포함.Location = New System.Drawing.Point(133, 98)
        Me.chkPrint합계포함.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.chkPrint합계포함.Name = "chkPrint합계포함"
        Me.chkPrint합계포함.Size = New System.Drawing.Size(131, 19)
        Me.chkPrint합계포함.TabIndex = 8
        Me.chkPrint합계포함.TabStop = False
        Me.chkPrint합계포함.Text = "합계인쇄(포함)"
        Me.chkPrint합계포함.UseVisualStyleBackColor = True
        '
        'chkLastUnitPrice
        '
        Me.chkLastUnitPrice.AutoSize = True
        Me.chkLastUnitPrice.Location = New System.Drawing.Point(9, 165)
        Me.chkLastUnitPrice.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.chkLastUnitPrice.Name = "chkLastUnitPrice"
        Me.chkLastUnitPrice.Size = New System.Drawing.Size(159, 19)
        Me.chkLastUnitPrice.TabIndex = 7
        Me.chkLastUnitPrice.TabStop = False
        Me.chkLastUnitPrice.Text = "최종 단가 자동입력"
        Me.chkLastUnitPrice.UseVisualStyleBackColor = True
        '
        'chkPrint합계별도
        '
        Me.chkPrint합계별도.AutoSize = True
        Me.chkPrint합계별도.Location = New System.Drawing.Point(9, 98)
        Me.chkPrint합계별도.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.chkPrint합계별도.Name = "chkPrint합계별도"
        Me.chkPrint합계별도.Size = New System.Drawing.Size(131, 19)
        Me.chkPrint합계별도.TabIndex = 4
        Me.chkPrint합계별도.TabStop = False
        Me.chkPrint합계별도.Text = "합계인쇄(별도)"
        Me.chkPrint합계별도.UseVisualStyleBackColor = True
        '
        'chkPrint박스잔량인쇄
        '
        Me.chkPrint박스잔량인쇄.AutoSize = True
        Me.chkPrint박스잔량인쇄.Location = New System.Drawing.Point(9, 142)
        Me.chkPrint박스잔량인쇄.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.chkPrint박스잔량인쇄.Name = "chkPrint박스잔량인쇄"
        Me.chkPrint박스잔량인쇄.Size = New System.Drawing.Size(124, 19)
        Me.chkPrint박스잔량인쇄.TabIndex = 6
        Me.chkPrint박스잔량인쇄.TabStop = False
        Me.chkPrint박스잔량인쇄.Text = "박스잔량 인쇄"
        Me.chkPrint박스잔량인쇄.UseVisualStyleBackColor = True
        '
        'chkPrint박스인쇄
        '
        Me.chkPrint박스인쇄.AutoSize = True
        Me.chkPrint박스인쇄.Location = New System.Drawing.Point(9, 120)
        Me.chkPrint박스인쇄.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.chkPrint박스인쇄.Name = "chkPrint박스인쇄"
        Me.chkPrint박스인쇄.Size = New System.Drawing.Size(109, 19)
        Me.chkPrint박스인쇄.TabIndex = 5
        Me.chkPrint박스인쇄.TabStop = False
        Me.chkPrint박스인쇄.Text = "박스량 인쇄"
        Me.chkPrint박스인쇄.UseVisualStyleBackColor = True
        '
        'chkPrint소계
        '
        Me.chkPrint소계.AutoSize = True
        Me.chkPrint소계.Location = New System.Drawing.Point(9, 75)
        Me.chkPrint소계.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.chkPrint소계.Name = "chkPrint소계"
        Me.chkPrint소계.Size = New System.Drawing.Size(94, 19)
        Me.chkPrint소계.TabIndex = 3
        Me.chkPrint소계.TabStop = False
        Me.chkPrint소계.Text = "소계 인쇄"
        Me.chkPrint소계.UseVisualStyleBackColor = True
        '
        'chkPrint단가
        '
        Me.chkPrint단가.AutoSize = True
        Me.chkPrint단가.Location = New System.Drawing.Point(9, 52)
        Me.chkPrint단가.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.chkPrint단가.Name = "chkPrint단가"
        Me.chkPrint단가.Size = New System.Drawing.Size(94, 19)
        Me.chkPrint단가.TabIndex = 2
        Me.chkPrint단가.TabStop = False
        Me.chkPrint단가.Text = "단가 인쇄"
        Me.chkPrint단가.UseVisualStyleBackColor = True
        '
        'chkPrintPreview
        '
        Me.chkPrintPreview.AutoSize = True
        Me.chkPrintPreview.Location = New System.Drawing.Point(9, 30)
        Me.chkPrintPreview.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.chkPrintPreview.Name = "chkPrintPreview"
        Me.chkPrintPreview.Size = New System.Drawing.Size(124, 19)
        Me.chkPrintPreview.TabIndex = 1
        Me.chkPrintPreview.TabStop = False
        Me.chkPrintPreview.Text = "인쇄 미리보기"
        Me.chkPrintPreview.UseVisualStyleBackColor = True
        '
        'chkAutoPrint
        '
        Me.chkAutoPrint.AutoSize = True
        Me.chkAutoPrint.Location = New System.Drawing.Point(9, 8)
        Me.chkAutoPrint.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.chkAutoPrint.Name = "chkAutoPrint"
        Me.chkAutoPrint.Size = New System.Drawing.Size(139, 19)
        Me.chkAutoPrint.TabIndex = 0
        Me.chkAutoPrint.TabStop = False
        Me.chkAutoPrint.Text = "저장후 자동인쇄"
        Me.chkAutoPrint.UseVisualStyleBackColor = True
        '
        'lbl운송ID추가
        '
        Me.lbl운송ID추가.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl운송ID추가.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbl운송ID추가.Font = New System.Drawing.Font("굴림", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lbl운송ID추가.Location = New System.Drawing.Point(283, 191)
        Me.lbl운송ID추가.Name = "lbl운송ID추가"
        Me.lbl운송ID추가.Size = New System.Drawing.Size(45, 26)
        Me.lbl운송ID추가.TabIndex = 111
        Me.lbl운송ID추가.Text = "+"
        Me.lbl운송ID추가.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl운송ID추가.Visible = False
        '
        'lbl현장명추가
        '
        Me.lbl현장명추가.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl현장명추가.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbl현장명추가.Font = New System.Drawing.Font("굴림", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lbl현장명추가.Location = New System.Drawing.Point(283, 161)
        Me.lbl현장명추가.Name = "lbl현장명추가"
        Me.lbl현장명추가.Size = New System.Drawing.Size(45, 26)
        Me.lbl현장명추가.TabIndex = 110
        Me.lbl현장명추가.Text = "+"
        Me.lbl현장명추가.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl현장명추가.Visible = False
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(313, 64)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(67, 15)
        Me.Label15.TabIndex = 39
        Me.Label15.Text = "업체코드"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label15.Visible = False
        '
        'cboLogis
        '
        Me.cboLogis.AddItemSeparator = Global.Microsoft.VisualBasic.ChrW(59)
        Me.cboLogis.AllowColSelect = True
        Me.cboLogis.Caption = ""
        Me.cboLogis.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.cboLogis.ComboStyle = C1.Win.C1List.ComboStyleEnum.DropdownList
        Me.cboLogis.DeadAreaBackColor = System.Drawing.Color.Empty
        Me.cboLogis.EditorBackColor = System.Drawing.SystemColors.Window
        Me.cboLogis.EditorFont = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cboLogis.EditorForeColor = System.Drawing.SystemColors.WindowText
        Me.cboLogis.Images.Add(CType(resources.GetObject("cboLogis.Images"), System.Drawing.Image))
        Me.cboLogis.Location = New System.Drawing.Point(89, 190)
        Me.cboLogis.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cboLogis.MatchEntryTimeout = CType(2000, Long)
        Me.cboLogis.MaxDropDownItems = CType(10, Short)
        Me.cboLogis.MaxLength = 32767
        Me.cboLogis.MouseCursor = System.Windows.Forms.Cursors.Default
        Me.cboLogis.Name = "cboLogis"
        Me.cboLogis.PropBag = resources.GetString("cboLogis.PropBag")
        Me.cboLogis.RowDivider.Style = C1.Win.C1List.LineStyleEnum.None
        Me.cboLogis.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.cboLogis.Size = New System.Drawing.Size(190, 26)
        Me.cboLogis.TabIndex = 3
        Me.cboLogis.Text = "C1Combo1"
        Me.cboLogis.Visible = False
        '
        'btnCloseOption
        '
        Me.btnCloseOption.Location = New System.Drawing.Point(281, 214)
        Me.btnCloseOption.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnCloseOption.Name = "btnCloseOption"
        Me.btnCloseOption.Size = New System.Drawing.Size(99, 34)
        Me.btnCloseOption.TabIndex = 7
        Me.btnCloseOption.TabStop = False
        Me.btnCloseOption.Text = "닫기(Esc)"
        Me.btnCloseOption.UseVisualStyleBackColor = True
        Me.btnCloseOption.Visible = False
        '
        'cboSite
        '
        Me.cboSite.AddItemSeparator = Global.Microsoft.VisualBasic.ChrW(59)
        Me.cboSite.AllowColSelect = True
        Me.cboSite.Caption = ""
        Me.cboSite.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.cboSite.ComboStyle = C1.Win.C1List.ComboStyleEnum.DropdownList
        Me.cboSite.DeadAreaBackColor = System.Drawing.Color.Empty
        Me.cboSite.EditorBackColor = System.Drawing.SystemColors.Window
        Me.cboSite.EditorFont = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cboSite.EditorForeColor = System.Drawing.SystemColors.WindowText
        Me.cboSite.Images.Add(CType(resources.GetObject("cboSite.Images"), System.Drawing.Image))
        Me.cboSite.Location = New System.Drawing.Point(89, 160)
        Me.cboSite.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cboSite.MatchEntryTimeout = CType(2000, Long)
        Me.cboSite.MaxDropDownItems = CType(10, Short)
        Me.cboSite.MaxLength = 32767
        Me.cboSite.MouseCursor = System.Windows.Forms.Cursors.Default
        Me.cboSite.Name = "cboSite"
        Me.cboSite.PropBag = resources.GetString("cboSite.PropBag")
        Me.cboSite.RowDivider.Style = C1.Win.C1List.LineStyleEnum.None
        Me.cboSite.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.cboSite.Size = New System.Drawing.Size(190, 26)
        Me.cboSite.TabIndex = 2
        Me.cboSite.Text = "C1Combo1"
        Me.cboSite.Visible = False
        '
        'c1lblCurrentMisu
        '
        Me.c1lblCurrentMisu.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.c1lblCurrentMisu.BorderColor = System.Drawing.Color.Empty
        Me.c1lblCurrentMisu.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.c1lblCurrentMisu.CustomFormat = "#,##0"
        Me.c1lblCurrentMisu.DataType = GetType(Decimal)
        Me.c1lblCurrentMisu.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.c1lblCurrentMisu.ForeColor = System.Drawing.SystemColors.ControlText
        Me.c1lblCurrentMisu.FormatInfo.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.c1lblCurrentMisu.FormatInfo.Inherit = CType(220, C1.Win.C1Input.FormatInfoInheritFlags)
        Me.c1lblCurrentMisu.Location = New System.Drawing.Point(79, 212)
        Me.c1lblCurrentMisu.Name = "c1lblCurrentMisu"
        Me.c1lblCurrentMisu.Padding = New System.Windows.Forms.Padding(0, 0, 10, 0)
        Me.c1lblCurrentMisu.Size = New System.Drawing.Size(221, 30)
        Me.c1lblCurrentMisu.TabIndex = 36
        Me.c1lblCurrentMisu.Tag = Nothing
        Me.c1lblCurrentMisu.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.c1lblCurrentMisu.Visible = False
        '
        'btnProductionRequestLoad
        '
        Me.btnProductionRequestLoad.Location = New System.Drawing.Point(230, 221)
        Me.btnProductionRequestLoad.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnProductionRequestLoad.Name = "btnProductionRequestLoad"
        Me.btnProductionRequestLoad.Size = New System.Drawing.Size(131, 29)
        Me.btnProductionRequestLoad.TabIndex = 33
        Me.btnProductionRequestLoad.TabStop = False
        Me.btnProductionRequestLoad.Text = "불러오기(F6)"
        Me.btnProductionRequestLoad.UseVisualStyleBackColor = True
        Me.btnProductionRequestLoad.Visible = False
        '
        'txtProductionRequest
        '
        Me.txtProductionRequest.BackColor = System.Drawing.SystemColors.Window
        Me.txtProductionRequest.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtProductionRequest.Font = New System.Drawing.Font("굴림", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtProductionRequest.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.txtProductionRequest.Location = New System.Drawing.Point(88, 220)
        Me.txtProductionRequest.Margin = New System.Windows.Forms.Padding(0)
        Me.txtProductionRequest.MaxLength = 100
        Me.txtProductionRequest.Name = "txtProductionRequest"
        Me.txtProductionRequest.ReadOnly = True
        Me.txtProductionRequest.Size = New System.Drawing.Size(138, 29)
        Me.txtProductionRequest.TabIndex = 4
        Me.txtProductionRequest.Visible = False
        Me.txtProductionRequest.WordWrap = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(17, 228)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(72, 15)
        Me.Label7.TabIndex = 32
        Me.Label7.Text = "생산 의뢰"
        Me.Label7.Visible = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(26, 196)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(50, 15)
        Me.Label6.TabIndex = 30
        Me.Label6.Text = "운송ID"
        Me.Label6.Visible = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(17, 165)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(72, 15)
        Me.Label5.TabIndex = 27
        Me.Label5.Text = "현  장  명"
        Me.Label5.Visible = False
        '
        'lblSlipStatus
        '
        Me.lblSlipStatus.BackColor = System.Drawing.Color.White
        Me.lblSlipStatus.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblSlipStatus.Font = New System.Drawing.Font("굴림", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblSlipStatus.ForeColor = System.Drawing.Color.Red
        Me.lblSlipStatus.Location = New System.Drawing.Point(193, 59)
        Me.lblSlipStatus.Name = "lblSlipStatus"
        Me.lblSlipStatus.Size = New System.Drawing.Size(97, 26)
        Me.lblSlipStatus.TabIndex = 25
        Me.lblSlipStatus.Text = "전표작성중"
        Me.lblSlipStatus.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblSlipStatus.Visible = False
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(8, 219)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(72, 15)
        Me.Label11.TabIndex = 24
        Me.Label11.Text = "현재 미수"
        Me.Label11.Visible = False
        '
        'lblOption
        '
        Me.lblOption.AutoSize = True
        Me.lblOption.Location = New System.Drawing.Point(562, 26)
        Me.lblOption.Name = "lblOption"
        Me.lblOption.Size = New System.Drawing.Size(88, 15)
        Me.lblOption.TabIndex = 19
        Me.lblOption.Text = "옵션(^+F11)"
        Me.lblOption.Visible = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(8, 64)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(72, 15)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "전표 번호"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(8, 35)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(72, 15)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "작업 일자"
        '
        'btnSave
        '
        Me.btnSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnSave.Location = New System.Drawing.Point(179, 774)
        Me.btnSave.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(168, 39)
        Me.btnSave.TabIndex = 5
        Me.btnSave.Text = "저장(F5)"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'btnNew
        '
        Me.btnNew.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnNew.Location = New System.Drawing.Point(10, 774)
        Me.btnNew.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnNew.Name = "btnNew"
        Me.btnNew.Size = New System.Drawing.Size(168, 39)
        Me.btnNew.TabIndex = 10
        Me.btnNew.Text = "새로작성(F3)"
        Me.btnNew.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupBox4.Controls.Add(Me.txtSlipMemo1)
        Me.GroupBox4.Location = New System.Drawing.Point(10, 642)
        Me.GroupBox4.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupBox4.Size = New System.Drawing.Size(438, 120)
        Me.GroupBox4.TabIndex = 2
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "비고"
        '
        'btnSlipPrint
        '
        Me.btnSlipPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnSlipPrint.Location = New System.Drawing.Point(349, 774)
        Me.btnSlipPrint.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnSlipPrint.Name = "btnSlipPrint"
        Me.btnSlipPrint.Size = New System.Drawing.Size(168, 39)
        Me.btnSlipPrint.TabIndex = 6
        Me.btnSlipPrint.Text = "거래명세표 인쇄(F7)"
        Me.btnSlipPrint.UseVisualStyleBackColor = True
        '
        'btnDelete
        '
        Me.btnDelete.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnDelete.Location = New System.Drawing.Point(896, 774)
        Me.btnDelete.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(168, 39)
        Me.btnDelete.TabIndex = 8
        Me.btnDelete.Text = "삭제(F9)"
        Me.btnDelete.UseVisualStyleBackColor = True
        '
        'btnSlipMove
        '
        Me.btnSlipMove.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnSlipMove.Location = New System.Drawing.Point(518, 774)
        Me.btnSlipMove.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnSlipMove.Name = "btnSlipMove"
        Me.btnSlipMove.Size = New System.Drawing.Size(168, 39)
        Me.btnSlipMove.TabIndex = 7
        Me.btnSlipMove.Text = "전표 날짜이동(F8)"
        Me.btnSlipMove.UseVisualStyleBackColor = True
        '
        'lblLogisInfoCopy
        '
        Me.lblLogisInfoCopy.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblLogisInfoCopy.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblLogisInfoCopy.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblLogisInfoCopy.Location = New System.Drawing.Point(457, 728)
        Me.lblLogisInfoCopy.Name = "lblLogisInfoCopy"
        Me.lblLogisInfoCopy.Size = New System.Drawing.Size(106, 29)
        Me.lblLogisInfoCopy.TabIndex = 13
        Me.lblLogisInfoCopy.Text = "배송정보 복사"
        Me.lblLogisInfoCopy.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblLogisInfoCopy.Visible = False
        '
        'lblLogisInfo
        '
        Me.lblLogisInfo.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblLogisInfo.BackColor = System.Drawing.SystemColors.Window
        Me.lblLogisInfo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblLogisInfo.Location = New System.Drawing.Point(574, 725)
        Me.lblLogisInfo.Name = "lblLogisInfo"
        Me.lblLogisInfo.Size = New System.Drawing.Size(315, 32)
        Me.lblLogisInfo.TabIndex = 14
        Me.lblLogisInfo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblLogisInfo.Visible = False
        '
        'lbl배송물류코드추가
        '
        Me.lbl배송물류코드추가.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl배송물류코드추가.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl배송물류코드추가.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbl배송물류코드추가.Font = New System.Drawing.Font("굴림", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lbl배송물류코드추가.Location = New System.Drawing.Point(850, 656)
        Me.lbl배송물류코드추가.Name = "lbl배송물류코드추가"
        Me.lbl배송물류코드추가.Size = New System.Drawing.Size(37, 26)
        Me.lbl배송물류코드추가.TabIndex = 114
        Me.lbl배송물류코드추가.Text = "+"
        Me.lbl배송물류코드추가.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl배송물류코드추가.Visible = False
        '
        'cbo배송물류코드
        '
        Me.cbo배송물류코드.AddItemSeparator = Global.Microsoft.VisualBasic.ChrW(59)
        Me.cbo배송물류코드.AllowColSelect = True
        Me.cbo배송물류코드.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cbo배송물류코드.Caption = ""
        Me.cbo배송물류코드.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.cbo배송물류코드.ComboStyle = C1.Win.C1List.ComboStyleEnum.DropdownList
        Me.cbo배송물류코드.DeadAreaBackColor = System.Drawing.Color.Empty
        Me.cbo배송물류코드.EditorBackColor = System.Drawing.SystemColors.Window
        Me.cbo배송물류코드.EditorFont = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cbo배송물류코드.EditorForeColor = System.Drawing.SystemColors.WindowText
        Me.cbo배송물류코드.Images.Add(CType(resources.GetObject("cbo배송물류코드.Images"), System.Drawing.Image))
        Me.cbo배송물류코드.Location = New System.Drawing.Point(574, 655)
        Me.cbo배송물류코드.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cbo배송물류코드.MatchEntryTimeout = CType(2000, Long)
        Me.cbo배송물류코드.MaxDropDownItems = CType(10, Short)
        Me.cbo배송물류코드.MaxLength = 32767
        Me.cbo배송물류코드.MouseCursor = System.Windows.Forms.Cursors.Default
        Me.cbo배송물류코드.Name = "cbo배송물류코드"
        Me.cbo배송물류코드.PropBag = resources.GetString("cbo배송물류코드.PropBag")
        Me.cbo배송물류코드.RowDivider.Style = C1.Win.C1List.LineStyleEnum.None
        Me.cbo배송물류코드.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.cbo배송물류코드.Size = New System.Drawing.Size(152, 26)
        Me.cbo배송물류코드.TabIndex = 3
        Me.cbo배송물류코드.Text = "C1Combo1"
        '
        'Label17
        '
        Me.Label17.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(464, 661)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(103, 15)
        Me.Label17.TabIndex = 113
        Me.Label17.Text = "배송/물류코드"
        '
        'txt배송물류값
        '
        Me.txt배송물류값.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txt배송물류값.AutoSize = False
        Me.txt배송물류값.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt배송물류값.CustomFormat = "#,###,###,##0"
        Me.txt배송물류값.DataType = GetType(Integer)
        Me.txt배송물류값.DateTimeInput = False
        Me.txt배송물류값.DisplayFormat.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.txt배송물류값.DisplayFormat.Inherit = CType(212, C1.Win.C1Input.FormatInfoInheritFlags)
        Me.txt배송물류값.DisplayFormat.NullText = "0"
        Me.txt배송물류값.EditFormat.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.txt배송물류값.EditFormat.Inherit = CType(212, C1.Win.C1Input.FormatInfoInheritFlags)
        Me.txt배송물류값.EditFormat.NullText = "0"
        Me.txt배송물류값.Font = New System.Drawing.Font("굴림", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txt배송물류값.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.txt배송물류값.Location = New System.Drawing.Point(574, 691)
        Me.txt배송물류값.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txt배송물류값.MaxLength = 13
        Me.txt배송물류값.Name = "txt배송물류값"
        Me.txt배송물류값.NullText = "0"
        Me.txt배송물류값.Padding = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.txt배송물류값.Size = New System.Drawing.Size(152, 26)
        Me.txt배송물류값.TabIndex = 4
        Me.txt배송물류값.Tag = Nothing
        Me.txt배송물류값.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt배송물류값.VerticalAlign = C1.Win.C1Input.VerticalAlignEnum.Middle
        Me.txt배송물류값.VisualStyle = C1.Win.C1Input.VisualStyle.Office2010Blue
        Me.txt배송물류값.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2010Blue
        '
        '일매출리스트TableAdapter
        '
        Me.일매출리스트TableAdapter.ClearBeforeFill = True
        '
        'fmSlipMech
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnExit
        Me.ClientSize = New System.Drawing.Size(1241, 824)
        Me.Controls.Add(Me.txt배송물류값)
        Me.Controls.Add(Me.lbl배송물류코드추가)
        Me.Controls.Add(Me.cbo배송물류코드)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.gbDayList)
        Me.Controls.Add(Me.lblLogisInfo)
        Me.Controls.Add(Me.lblLogisInfoCopy)
        Me.Controls.Add(Me.btnSlipMove)
        Me.Controls.Add(Me.btnDelete)
        Me.Controls.Add(Me.btnSlipPrint)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.btnNew)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.GroupBox3)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "fmSlipMech"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "매출 전표 - 매출 거래명세표"
        Me.GroupBox5.ResumeLayout(False)
        CType(Me.fGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.c1lblSlipGrandTotal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.c1lblSlipTax, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.c1lblSlipTotal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSlipMemo1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbDayList.ResumeLayout(False)
        CType(Me.fGridDayList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.일매출리스트BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LightERPDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.pnlOption.ResumeLayout(False)
        Me.pnlOption.PerformLayout()
        CType(Me.cboLogis, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboSite, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.c1lblCurrentMisu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox4.ResumeLayout(False)
        CType(Me.cbo배송물류코드, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt배송물류값, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
