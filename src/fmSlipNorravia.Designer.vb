<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fmSlipNorravia
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(fmSlipNorravia))
        Me.btnExit = New System.Windows.Forms.Button()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.btnNew = New System.Windows.Forms.Button()
        Me.gbDayList = New System.Windows.Forms.GroupBox()
        Me.fGridDayList = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.일구매리스트BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.LightERPDataSet = New LightERP.LightERPDataSet()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.lblOption = New System.Windows.Forms.Label()
        Me.pnlOption = New System.Windows.Forms.Panel()
        Me.chkLastUnitPrice = New System.Windows.Forms.CheckBox()
        Me.chkPrintPreview = New System.Windows.Forms.CheckBox()
        Me.chkAutoPrint = New System.Windows.Forms.CheckBox()
        Me.btnFndClientMech = New System.Windows.Forms.Button()
        Me.btnCallOrderSlip = New System.Windows.Forms.Button()
        Me.txtOrderNo = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtClientNameMech = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.lblSlipStatus = New System.Windows.Forms.Label()
        Me.btnNextDay = New System.Windows.Forms.Button()
        Me.btnNextMonth = New System.Windows.Forms.Button()
        Me.btnToDay = New System.Windows.Forms.Button()
        Me.btnPrevDay = New System.Windows.Forms.Button()
        Me.btnPrevMonth = New System.Windows.Forms.Button()
        Me.txtClientName = New System.Windows.Forms.TextBox()
        Me.lblSlipCode = New System.Windows.Forms.Label()
        Me.lblClientCode = New System.Windows.Forms.Label()
        Me.dtSlipDate = New System.Windows.Forms.DateTimePicker()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblClientCodeMech = New System.Windows.Forms.Label()
        Me.c1lblCurrentMiji = New C1.Win.C1Input.C1Label()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.txtSlipMemo1 = New C1.Win.C1Input.C1TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.fGrid = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.c1lblSlipGrandTotal = New C1.Win.C1Input.C1Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.c1lblSlipTax = New C1.Win.C1Input.C1Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.c1lblSlipTotal = New C1.Win.C1Input.C1Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.btnDelete = New System.Windows.Forms.Button()
        Me.일구매리스트TableAdapter = New LightERP.LightERPDataSetTableAdapters.일구매리스트TableAdapter()
        Me.btnSlipMove = New System.Windows.Forms.Button()
        Me.lblSiteMemoMove = New System.Windows.Forms.Label()
        Me.txtSiteMemo = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.btnSlipPrint = New System.Windows.Forms.Button()
        Me.gbDayList.SuspendLayout()
        CType(Me.fGridDayList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.일구매리스트BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LightERPDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        Me.pnlOption.SuspendLayout()
        CType(Me.c1lblCurrentMiji, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox4.SuspendLayout()
        CType(Me.txtSlipMemo1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox5.SuspendLayout()
        CType(Me.fGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.c1lblSlipGrandTotal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.c1lblSlipTax, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.c1lblSlipTotal, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnExit
        '
        Me.btnExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnExit.Location = New System.Drawing.Point(922, 545)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(92, 31)
        Me.btnExit.TabIndex = 8
        Me.btnExit.Text = "닫기(Esc)"
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'btnSave
        '
        Me.btnSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnSave.Location = New System.Drawing.Point(189, 545)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(147, 31)
        Me.btnSave.TabIndex = 4
        Me.btnSave.Text = "저장(F5)"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'btnNew
        '
        Me.btnNew.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnNew.Location = New System.Drawing.Point(38, 545)
        Me.btnNew.Name = "btnNew"
        Me.btnNew.Size = New System.Drawing.Size(147, 31)
        Me.btnNew.TabIndex = 9
        Me.btnNew.Text = "새로작성(F3)"
        Me.btnNew.UseVisualStyleBackColor = True
        '
        'gbDayList
        '
        Me.gbDayList.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbDayList.Controls.Add(Me.fGridDayList)
        Me.gbDayList.Location = New System.Drawing.Point(525, 11)
        Me.gbDayList.Name = "gbDayList"
        Me.gbDayList.Size = New System.Drawing.Size(520, 173)
        Me.gbDayList.TabIndex = 1
        Me.gbDayList.TabStop = False
        Me.gbDayList.Text = "일 매입 리스트(F11) , 하루전(<-) , 오늘(HOME) , 익일(->)"
        '
        'fGridDayList
        '
        Me.fGridDayList.AllowEditing = False
        Me.fGridDayList.ColumnInfo = resources.GetString("fGridDayList.ColumnInfo")
        Me.fGridDayList.DataSource = Me.일구매리스트BindingSource
        Me.fGridDayList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.fGridDayList.ExtendLastCol = True
        Me.fGridDayList.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.fGridDayList.Location = New System.Drawing.Point(3, 17)
        Me.fGridDayList.Name = "fGridDayList"
        Me.fGridDayList.Rows.Count = 1
        Me.fGridDayList.Rows.DefaultSize = 20
        Me.fGridDayList.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.Row
        Me.fGridDayList.Size = New System.Drawing.Size(514, 153)
        Me.fGridDayList.TabIndex = 0
        Me.fGridDayList.TabStop = False
        Me.fGridDayList.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2010Silver
        '
        '일구매리스트BindingSource
        '
        Me.일구매리스트BindingSource.DataMember = "일구매리스트"
        Me.일구매리스트BindingSource.DataSource = Me.LightERPDataSet
        '
        'LightERPDataSet
        '
        Me.LightERPDataSet.DataSetName = "LightERPDataSet"
        Me.LightERPDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.lblOption)
        Me.GroupBox3.Controls.Add(Me.pnlOption)
        Me.GroupBox3.Controls.Add(Me.btnFndClientMech)
        Me.GroupBox3.Controls.Add(Me.btnCallOrderSlip)
        Me.GroupBox3.Controls.Add(Me.txtOrderNo)
        Me.GroupBox3.Controls.Add(Me.Label6)
        Me.GroupBox3.Controls.Add(Me.txtClientNameMech)
        Me.GroupBox3.Controls.Add(Me.Label5)
        Me.GroupBox3.Controls.Add(Me.Label11)
        Me.GroupBox3.Controls.Add(Me.lblSlipStatus)
        Me.GroupBox3.Controls.Add(Me.btnNextDay)
        Me.GroupBox3.Controls.Add(Me.btnNextMonth)
        Me.GroupBox3.Controls.Add(Me.btnToDay)
        Me.GroupBox3.Controls.Add(Me.btnPrevDay)
        Me.GroupBox3.Controls.Add(Me.btnPrevMonth)
        Me.GroupBox3.Controls.Add(Me.txtClientName)
        Me.GroupBox3.Controls.Add(Me.lblSlipCode)
        Me.GroupBox3.Controls.Add(Me.lblClientCode)
        Me.GroupBox3.Controls.Add(Me.dtSlipDate)
        Me.GroupBox3.Controls.Add(Me.Label3)
        Me.GroupBox3.Controls.Add(Me.Label2)
        Me.GroupBox3.Controls.Add(Me.Label1)
        Me.GroupBox3.Controls.Add(Me.lblClientCodeMech)
        Me.GroupBox3.Controls.Add(Me.c1lblCurrentMiji)
        Me.GroupBox3.Location = New System.Drawing.Point(10, 11)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(509, 159)
        Me.GroupBox3.TabIndex = 0
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "매입 전표 기본 정보"
        '
        'lblOption
        '
        Me.lblOption.AutoSize = True
        Me.lblOption.Location = New System.Drawing.Point(161, 1)
        Me.lblOption.Name = "lblOption"
        Me.lblOption.Size = New System.Drawing.Size(91, 12)
        Me.lblOption.TabIndex = 41
        Me.lblOption.Text = "옵션(Ctrl + F11)"
        '
        'pnlOption
        '
        Me.pnlOption.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlOption.Controls.Add(Me.chkLastUnitPrice)
        Me.pnlOption.Controls.Add(Me.chkPrintPreview)
        Me.pnlOption.Controls.Add(Me.chkAutoPrint)
        Me.pnlOption.Location = New System.Drawing.Point(132, 17)
        Me.pnlOption.Name = "pnlOption"
        Me.pnlOption.Size = New System.Drawing.Size(194, 77)
        Me.pnlOption.TabIndex = 40
        Me.pnlOption.Visible = False
        '
        'chkLastUnitPrice
        '
        Me.chkLastUnitPrice.AutoSize = True
        Me.chkLastUnitPrice.Location = New System.Drawing.Point(9, 56)
        Me.chkLastUnitPrice.Name = "chkLastUnitPrice"
        Me.chkLastUnitPrice.Size = New System.Drawing.Size(128, 16)
        Me.chkLastUnitPrice.TabIndex = 8
        Me.chkLastUnitPrice.TabStop = False
        Me.chkLastUnitPrice.Text = "최종 단가 자동입력"
        Me.chkLastUnitPrice.UseVisualStyleBackColor = True
        '
        'chkPrintPreview
        '
        Me.chkPrintPreview.AutoSize = True
        Me.chkPrintPreview.Location = New System.Drawing.Point(9, 34)
        Me.chkPrintPreview.Name = "chkPrintPreview"
        Me.chkPrintPreview.Size = New System.Drawing.Size(112, 16)
        Me.chkPrintPreview.TabIndex = 1
        Me.chkPrintPreview.Text = "인쇄시 미리보기"
        Me.chkPrintPreview.UseVisualStyleBackColor = True
        '
        'chkAutoPrint
        '
        Me.chkAutoPrint.AutoSize = True
        Me.chkAutoPrint.Location = New System.Drawing.Point(9, 13)
        Me.chkAutoPrint.Name = "chkAutoPrint"
        Me.chkAutoPrint.Size = New System.Drawing.Size(116, 16)
        Me.chkAutoPrint.TabIndex = 0
        Me.chkAutoPrint.Text = "저장후 자동 인쇄"
        Me.chkAutoPrint.UseVisualStyleBackColor = True
        '
        'btnFndClientMech
        '
        Me.btnFndClientMech.Location = New System.Drawing.Point(292, 109)
        Me.btnFndClientMech.Name = "btnFndClientMech"
        Me.btnFndClientMech.Size = New System.Drawing.Size(63, 24)
        Me.btnFndClientMech.TabIndex = 39
        Me.btnFndClientMech.TabStop = False
        Me.btnFndClientMech.Text = "검색"
        Me.btnFndClientMech.UseVisualStyleBackColor = True
        Me.btnFndClientMech.Visible = False
        '
        'btnCallOrderSlip
        '
        Me.btnCallOrderSlip.Location = New System.Drawing.Point(419, 78)
        Me.btnCallOrderSlip.Name = "btnCallOrderSlip"
        Me.btnCallOrderSlip.Size = New System.Drawing.Size(86, 24)
        Me.btnCallOrderSlip.TabIndex = 38
        Me.btnCallOrderSlip.TabStop = False
        Me.btnCallOrderSlip.Text = "불러오기(F6)"
        Me.btnCallOrderSlip.UseVisualStyleBackColor = True
        '
        'txtOrderNo
        '
        Me.txtOrderNo.BackColor = System.Drawing.SystemColors.Window
        Me.txtOrderNo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtOrderNo.Font = New System.Drawing.Font("굴림", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtOrderNo.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.txtOrderNo.Location = New System.Drawing.Point(344, 78)
        Me.txtOrderNo.Margin = New System.Windows.Forms.Padding(0)
        Me.txtOrderNo.MaxLength = 8
        Me.txtOrderNo.Name = "txtOrderNo"
        Me.txtOrderNo.ReadOnly = True
        Me.txtOrderNo.Size = New System.Drawing.Size(72, 24)
        Me.txtOrderNo.TabIndex = 2
        Me.txtOrderNo.WordWrap = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(288, 84)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(53, 12)
        Me.Label6.TabIndex = 35
        Me.Label6.Text = "주문번호"
        '
        'txtClientNameMech
        '
        Me.txtClientNameMech.BackColor = System.Drawing.SystemColors.Window
        Me.txtClientNameMech.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtClientNameMech.Font = New System.Drawing.Font("굴림", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtClientNameMech.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.txtClientNameMech.Location = New System.Drawing.Point(69, 108)
        Me.txtClientNameMech.Margin = New System.Windows.Forms.Padding(0)
        Me.txtClientNameMech.MaxLength = 100
        Me.txtClientNameMech.Name = "txtClientNameMech"
        Me.txtClientNameMech.Size = New System.Drawing.Size(215, 24)
        Me.txtClientNameMech.TabIndex = 3
        Me.txtClientNameMech.WordWrap = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(7, 114)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(57, 12)
        Me.Label5.TabIndex = 33
        Me.Label5.Text = "출  고  처"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(9, 147)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(53, 12)
        Me.Label11.TabIndex = 28
        Me.Label11.Text = "미지급금"
        Me.Label11.Visible = False
        '
        'lblSlipStatus
        '
        Me.lblSlipStatus.BackColor = System.Drawing.Color.White
        Me.lblSlipStatus.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblSlipStatus.Font = New System.Drawing.Font("굴림", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblSlipStatus.ForeColor = System.Drawing.Color.Red
        Me.lblSlipStatus.Location = New System.Drawing.Point(188, 52)
        Me.lblSlipStatus.Name = "lblSlipStatus"
        Me.lblSlipStatus.Size = New System.Drawing.Size(132, 21)
        Me.lblSlipStatus.TabIndex = 26
        Me.lblSlipStatus.Text = "전표작성중"
        Me.lblSlipStatus.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblSlipStatus.Visible = False
        '
        'btnNextDay
        '
        Me.btnNextDay.Location = New System.Drawing.Point(355, 22)
        Me.btnNextDay.Name = "btnNextDay"
        Me.btnNextDay.Size = New System.Drawing.Size(29, 23)
        Me.btnNextDay.TabIndex = 18
        Me.btnNextDay.TabStop = False
        Me.btnNextDay.Text = ">"
        Me.btnNextDay.UseVisualStyleBackColor = True
        '
        'btnNextMonth
        '
        Me.btnNextMonth.Location = New System.Drawing.Point(384, 22)
        Me.btnNextMonth.Name = "btnNextMonth"
        Me.btnNextMonth.Size = New System.Drawing.Size(29, 23)
        Me.btnNextMonth.TabIndex = 17
        Me.btnNextMonth.TabStop = False
        Me.btnNextMonth.Text = ">>"
        Me.btnNextMonth.UseVisualStyleBackColor = True
        '
        'btnToDay
        '
        Me.btnToDay.Location = New System.Drawing.Point(326, 22)
        Me.btnToDay.Name = "btnToDay"
        Me.btnToDay.Size = New System.Drawing.Size(29, 23)
        Me.btnToDay.TabIndex = 16
        Me.btnToDay.TabStop = False
        Me.btnToDay.Text = "="
        Me.btnToDay.UseVisualStyleBackColor = True
        '
        'btnPrevDay
        '
        Me.btnPrevDay.Location = New System.Drawing.Point(297, 22)
        Me.btnPrevDay.Name = "btnPrevDay"
        Me.btnPrevDay.Size = New System.Drawing.Size(29, 23)
        Me.btnPrevDay.TabIndex = 15
        Me.btnPrevDay.TabStop = False
        Me.btnPrevDay.Text = "<"
        Me.btnPrevDay.UseVisualStyleBackColor = True
        '
        'btnPrevMonth
        '
        Me.btnPrevMonth.Location = New System.Drawing.Point(268, 22)
        Me.btnPrevMonth.Name = "btnPrevMonth"
        Me.btnPrevMonth.Size = New System.Drawing.Size(29, 23)
        Me.btnPrevMonth.TabIndex = 14
        Me.btnPrevMonth.TabStop = False
        Me.btnPrevMonth.Text = "<<"
        Me.btnPrevMonth.UseVisualStyleBackColor = True
        '
        'txtClientName
        '
        Me.txtClientName.BackColor = System.Drawing.SystemColors.Window
        Me.txtClientName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtClientName.Font = New System.Drawing.Font("굴림", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtClientName.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.txtClientName.Location = New System.Drawing.Point(69, 78)
        Me.txtClientName.Margin = New System.Windows.Forms.Padding(0)
        Me.txtClientName.MaxLength = 100
        Me.txtClientName.Name = "txtClientName"
        Me.txtClientName.Size = New System.Drawing.Size(215, 24)
        Me.txtClientName.TabIndex = 1
        Me.txtClientName.WordWrap = False
        '
        'lblSlipCode
        '
        Me.lblSlipCode.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblSlipCode.Font = New System.Drawing.Font("굴림", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblSlipCode.Location = New System.Drawing.Point(69, 52)
        Me.lblSlipCode.Name = "lblSlipCode"
        Me.lblSlipCode.Size = New System.Drawing.Size(104, 21)
        Me.lblSlipCode.TabIndex = 1
        Me.lblSlipCode.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblClientCode
        '
        Me.lblClientCode.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblClientCode.Font = New System.Drawing.Font("굴림", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblClientCode.Location = New System.Drawing.Point(202, 80)
        Me.lblClientCode.Name = "lblClientCode"
        Me.lblClientCode.Size = New System.Drawing.Size(69, 21)
        Me.lblClientCode.TabIndex = 9
        Me.lblClientCode.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dtSlipDate
        '
        Me.dtSlipDate.Font = New System.Drawing.Font("굴림", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.dtSlipDate.Location = New System.Drawing.Point(69, 22)
        Me.dtSlipDate.Name = "dtSlipDate"
        Me.dtSlipDate.Size = New System.Drawing.Size(194, 24)
        Me.dtSlipDate.TabIndex = 0
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(7, 84)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(57, 12)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "거  래  처"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(7, 56)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(57, 12)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "전표 번호"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(7, 28)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(57, 12)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "작업 일자"
        '
        'lblClientCodeMech
        '
        Me.lblClientCodeMech.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblClientCodeMech.Font = New System.Drawing.Font("굴림", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblClientCodeMech.Location = New System.Drawing.Point(202, 112)
        Me.lblClientCodeMech.Name = "lblClientCodeMech"
        Me.lblClientCodeMech.Size = New System.Drawing.Size(69, 17)
        Me.lblClientCodeMech.TabIndex = 37
        Me.lblClientCodeMech.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'c1lblCurrentMiji
        '
        Me.c1lblCurrentMiji.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.c1lblCurrentMiji.BorderColor = System.Drawing.Color.Empty
        Me.c1lblCurrentMiji.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.c1lblCurrentMiji.DataType = GetType(Decimal)
        Me.c1lblCurrentMiji.Font = New System.Drawing.Font("굴림", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.c1lblCurrentMiji.ForeColor = System.Drawing.SystemColors.ControlText
        Me.c1lblCurrentMiji.FormatInfo.CustomFormat = "#,##0"
        Me.c1lblCurrentMiji.FormatInfo.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.c1lblCurrentMiji.FormatInfo.Inherit = CType(216, C1.Win.C1Input.FormatInfoInheritFlags)
        Me.c1lblCurrentMiji.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.c1lblCurrentMiji.Location = New System.Drawing.Point(91, 114)
        Me.c1lblCurrentMiji.Name = "c1lblCurrentMiji"
        Me.c1lblCurrentMiji.NullText = "0"
        Me.c1lblCurrentMiji.Padding = New System.Windows.Forms.Padding(0, 0, 2, 0)
        Me.c1lblCurrentMiji.Size = New System.Drawing.Size(193, 27)
        Me.c1lblCurrentMiji.TabIndex = 32
        Me.c1lblCurrentMiji.Tag = Nothing
        Me.c1lblCurrentMiji.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.c1lblCurrentMiji.Visible = False
        '
        'GroupBox4
        '
        Me.GroupBox4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupBox4.Controls.Add(Me.txtSlipMemo1)
        Me.GroupBox4.Controls.Add(Me.Label4)
        Me.GroupBox4.Location = New System.Drawing.Point(4, 451)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(384, 82)
        Me.GroupBox4.TabIndex = 3
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "내역"
        '
        'txtSlipMemo1
        '
        Me.txtSlipMemo1.AutoSize = False
        Me.txtSlipMemo1.BackColor = System.Drawing.SystemColors.Window
        Me.txtSlipMemo1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtSlipMemo1.DateTimeInput = False
        Me.txtSlipMemo1.DisplayFormat.Inherit = CType(212, C1.Win.C1Input.FormatInfoInheritFlags)
        Me.txtSlipMemo1.EditFormat.Inherit = CType(212, C1.Win.C1Input.FormatInfoInheritFlags)
        Me.txtSlipMemo1.Font = New System.Drawing.Font("굴림", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtSlipMemo1.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.txtSlipMemo1.Location = New System.Drawing.Point(41, 17)
        Me.txtSlipMemo1.MaxLength = 50
        Me.txtSlipMemo1.Multiline = True
        Me.txtSlipMemo1.Name = "txtSlipMemo1"
        Me.txtSlipMemo1.Padding = New System.Windows.Forms.Padding(5, 5, 0, 0)
        Me.txtSlipMemo1.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtSlipMemo1.Size = New System.Drawing.Size(336, 59)
        Me.txtSlipMemo1.TabIndex = 0
        Me.txtSlipMemo1.Tag = Nothing
        Me.txtSlipMemo1.TrimStart = True
        Me.txtSlipMemo1.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2010Blue
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(6, 19)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(33, 12)
        Me.Label4.TabIndex = 13
        Me.Label4.Text = "비 고"
        '
        'GroupBox5
        '
        Me.GroupBox5.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox5.Controls.Add(Me.fGrid)
        Me.GroupBox5.Location = New System.Drawing.Point(4, 185)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(1045, 259)
        Me.GroupBox5.TabIndex = 2
        Me.GroupBox5.TabStop = False
        '
        'fGrid
        '
        Me.fGrid.AllowSorting = C1.Win.C1FlexGrid.AllowSortingEnum.None
        Me.fGrid.ColumnInfo = resources.GetString("fGrid.ColumnInfo")
        Me.fGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.fGrid.ExtendLastCol = True
        Me.fGrid.FocusRect = C1.Win.C1FlexGrid.FocusRectEnum.Heavy
        Me.fGrid.Font = New System.Drawing.Font("굴림", 10.0!)
        Me.fGrid.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.fGrid.KeyActionEnter = C1.Win.C1FlexGrid.KeyActionEnum.MoveAcross
        Me.fGrid.Location = New System.Drawing.Point(3, 17)
        Me.fGrid.Name = "fGrid"
        Me.fGrid.Rows.Count = 2
        Me.fGrid.Rows.DefaultSize = 22
        Me.fGrid.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.RowRange
        Me.fGrid.Size = New System.Drawing.Size(1039, 239)
        Me.fGrid.StyleInfo = resources.GetString("fGrid.StyleInfo")
        Me.fGrid.TabIndex = 0
        Me.fGrid.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2010Silver
        '
        'Panel2
        '
        Me.Panel2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel2.Controls.Add(Me.c1lblSlipGrandTotal)
        Me.Panel2.Controls.Add(Me.Label8)
        Me.Panel2.Controls.Add(Me.c1lblSlipTax)
        Me.Panel2.Controls.Add(Me.Label7)
        Me.Panel2.Controls.Add(Me.c1lblSlipTotal)
        Me.Panel2.Controls.Add(Me.Label12)
        Me.Panel2.Location = New System.Drawing.Point(719, 451)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(321, 87)
        Me.Panel2.TabIndex = 11
        '
        'c1lblSlipGrandTotal
        '
        Me.c1lblSlipGrandTotal.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.c1lblSlipGrandTotal.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.c1lblSlipGrandTotal.DataType = GetType(Decimal)
        Me.c1lblSlipGrandTotal.Font = New System.Drawing.Font("굴림", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.c1lblSlipGrandTotal.FormatInfo.CustomFormat = "#,##0"
        Me.c1lblSlipGrandTotal.FormatInfo.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.c1lblSlipGrandTotal.FormatInfo.Inherit = CType(216, C1.Win.C1Input.FormatInfoInheritFlags)
        Me.c1lblSlipGrandTotal.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.c1lblSlipGrandTotal.Location = New System.Drawing.Point(103, 56)
        Me.c1lblSlipGrandTotal.Name = "c1lblSlipGrandTotal"
        Me.c1lblSlipGrandTotal.NullText = "0"
        Me.c1lblSlipGrandTotal.Padding = New System.Windows.Forms.Padding(0, 0, 2, 0)
        Me.c1lblSlipGrandTotal.Size = New System.Drawing.Size(182, 24)
        Me.c1lblSlipGrandTotal.TabIndex = 23
        Me.c1lblSlipGrandTotal.Tag = Nothing
        Me.c1lblSlipGrandTotal.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.c1lblSlipGrandTotal.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("굴림체", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label8.Location = New System.Drawing.Point(26, 62)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(53, 12)
        Me.Label8.TabIndex = 22
        Me.Label8.Text = "전표합계"
        '
        'c1lblSlipTax
        '
        Me.c1lblSlipTax.BackColor = System.Drawing.SystemColors.Window
        Me.c1lblSlipTax.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.c1lblSlipTax.DataType = GetType(Decimal)
        Me.c1lblSlipTax.Font = New System.Drawing.Font("굴림", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.c1lblSlipTax.FormatInfo.CustomFormat = "#,##0"
        Me.c1lblSlipTax.FormatInfo.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.c1lblSlipTax.FormatInfo.Inherit = CType(216, C1.Win.C1Input.FormatInfoInheritFlags)
        Me.c1lblSlipTax.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.c1lblSlipTax.Location = New System.Drawing.Point(103, 29)
        Me.c1lblSlipTax.Name = "c1lblSlipTax"
        Me.c1lblSlipTax.NullText = "0"
        Me.c1lblSlipTax.Padding = New System.Windows.Forms.Padding(0, 0, 2, 0)
        Me.c1lblSlipTax.Size = New System.Drawing.Size(182, 24)
        Me.c1lblSlipTax.TabIndex = 21
        Me.c1lblSlipTax.Tag = Nothing
        Me.c1lblSlipTax.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.c1lblSlipTax.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("굴림체", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label7.Location = New System.Drawing.Point(32, 35)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(41, 12)
        Me.Label7.TabIndex = 20
        Me.Label7.Text = "부가세"
        '
        'c1lblSlipTotal
        '
        Me.c1lblSlipTotal.BackColor = System.Drawing.SystemColors.Window
        Me.c1lblSlipTotal.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.c1lblSlipTotal.DataType = GetType(Decimal)
        Me.c1lblSlipTotal.Font = New System.Drawing.Font("굴림", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.c1lblSlipTotal.FormatInfo.CustomFormat = "#,##0"
        Me.c1lblSlipTotal.FormatInfo.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.c1lblSlipTotal.FormatInfo.Inherit = CType(216, C1.Win.C1Input.FormatInfoInheritFlags)
        Me.c1lblSlipTotal.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.c1lblSlipTotal.Location = New System.Drawing.Point(103, 3)
        Me.c1lblSlipTotal.Name = "c1lblSlipTotal"
        Me.c1lblSlipTotal.NullText = "0"
        Me.c1lblSlipTotal.Padding = New System.Windows.Forms.Padding(0, 0, 2, 0)
        Me.c1lblSlipTotal.Size = New System.Drawing.Size(182, 24)
        Me.c1lblSlipTotal.TabIndex = 19
        Me.c1lblSlipTotal.Tag = Nothing
        Me.c1lblSlipTotal.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.c1lblSlipTotal.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("굴림체", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label12.Location = New System.Drawing.Point(32, 9)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(41, 12)
        Me.Label12.TabIndex = 18
        Me.Label12.Text = "공급가"
        '
        'btnDelete
        '
        Me.btnDelete.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnDelete.Location = New System.Drawing.Point(719, 545)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(147, 31)
        Me.btnDelete.TabIndex = 7
        Me.btnDelete.Text = "삭제(F9)"
        Me.btnDelete.UseVisualStyleBackColor = True
        '
        '일구매리스트TableAdapter
        '
        Me.일구매리스트TableAdapter.ClearBeforeFill = True
        '
        'btnSlipMove
        '
        Me.btnSlipMove.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnSlipMove.Location = New System.Drawing.Point(340, 545)
        Me.btnSlipMove.Name = "btnSlipMove"
        Me.btnSlipMove.Size = New System.Drawing.Size(147, 31)
        Me.btnSlipMove.TabIndex = 13
        Me.btnSlipMove.Text = "전표 날짜이동(F8)"
        Me.btnSlipMove.UseVisualStyleBackColor = True
        '
        'lblSiteMemoMove
        '
        Me.lblSiteMemoMove.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblSiteMemoMove.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblSiteMemoMove.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblSiteMemoMove.Location = New System.Drawing.Point(396, 458)
        Me.lblSiteMemoMove.Name = "lblSiteMemoMove"
        Me.lblSiteMemoMove.Size = New System.Drawing.Size(119, 26)
        Me.lblSiteMemoMove.TabIndex = 14
        Me.lblSiteMemoMove.Text = "현장명 비고 복사"
        Me.lblSiteMemoMove.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtSiteMemo
        '
        Me.txtSiteMemo.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtSiteMemo.Location = New System.Drawing.Point(396, 490)
        Me.txtSiteMemo.Name = "txtSiteMemo"
        Me.txtSiteMemo.ReadOnly = True
        Me.txtSiteMemo.Size = New System.Drawing.Size(232, 21)
        Me.txtSiteMemo.TabIndex = 16
        Me.txtSiteMemo.TabStop = False
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(44, 176)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(440, 12)
        Me.Label9.TabIndex = 41
        Me.Label9.Text = "이전에 입력한 품명에서 품목코드 복사(Ctrl+C ), 원하는 줄에서 붙여넣기(Ctrl+V)"
        '
        'btnSlipPrint
        '
        Me.btnSlipPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnSlipPrint.Location = New System.Drawing.Point(491, 545)
        Me.btnSlipPrint.Name = "btnSlipPrint"
        Me.btnSlipPrint.Size = New System.Drawing.Size(109, 31)
        Me.btnSlipPrint.TabIndex = 42
        Me.btnSlipPrint.Text = "전표 인쇄(F7)"
        Me.btnSlipPrint.UseVisualStyleBackColor = True
        '
        'fmSlipNorravia
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnExit
        Me.ClientSize = New System.Drawing.Size(1052, 584)
        Me.Controls.Add(Me.btnSlipPrint)
        Me.Controls.Add(Me.gbDayList)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.txtSiteMemo)
        Me.Controls.Add(Me.lblSiteMemoMove)
        Me.Controls.Add(Me.btnSlipMove)
        Me.Controls.Add(Me.btnDelete)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.btnNew)
        Me.KeyPreview = True
        Me.Name = "fmSlipNorravia"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "매입 전표(구 매)"
        Me.gbDayList.ResumeLayout(False)
        CType(Me.fGridDayList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.일구매리스트BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LightERPDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.pnlOption.ResumeLayout(False)
        Me.pnlOption.PerformLayout()
        CType(Me.c1lblCurrentMiji, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        CType(Me.txtSlipMemo1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox5.ResumeLayout(False)
        CType(Me.fGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.c1lblSlipGrandTotal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.c1lblSlipTax, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.c1lblSlipTotal, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnNew As System.Windows.Forms.Button
    Friend WithEvents gbDayList As System.Windows.Forms.GroupBox
    Friend WithEvents fGridDayList As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents dtSlipDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents fGrid As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents lblClientCode As System.Windows.Forms.Label
    Friend WithEvents txtSlipMemo1 As C1.Win.C1Input.C1TextBox
    Friend WithEvents lblSlipCode As System.Windows.Forms.Label
    Friend WithEvents txtClientName As System.Windows.Forms.TextBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents btnNextDay As System.Windows.Forms.Button
    Friend WithEvents btnNextMonth As System.Windows.Forms.Button
    Friend WithEvents btnToDay As System.Windows.Forms.Button
    Friend WithEvents btnPrevDay As System.Windows.Forms.Button
    Friend WithEvents btnPrevMonth As System.Windows.Forms.Button
    Friend WithEvents c1lblSlipTotal As C1.Win.C1Input.C1Label
    Friend WithEvents lblSlipStatus As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents btnDelete As System.Windows.Forms.Button
    Friend WithEvents LightERPDataSet As LightERP.LightERPDataSet
    Friend WithEvents c1lblCurrentMiji As C1.Win.C1Input.C1Label
    Friend WithEvents txtOrderNo As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtClientNameMech As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents btnCallOrderSlip As System.Windows.Forms.Button
    Friend WithEvents lblClientCodeMech As System.Windows.Forms.Label
    Friend WithEvents btnFndClientMech As System.Windows.Forms.Button
    Friend WithEvents 일구매리스트BindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents 일구매리스트TableAdapter As LightERP.LightERPDataSetTableAdapters.일구매리스트TableAdapter
    Friend WithEvents c1lblSlipGrandTotal As C1.Win.C1Input.C1Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents c1lblSlipTax As C1.Win.C1Input.C1Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents btnSlipMove As System.Windows.Forms.Button
    Friend WithEvents lblSiteMemoMove As System.Windows.Forms.Label
    Friend WithEvents txtSiteMemo As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents btnSlipPrint As System.Windows.Forms.Button
    Friend WithEvents lblOption As System.Windows.Forms.Label
    Friend WithEvents pnlOption As System.Windows.Forms.Panel
    Friend WithEvents chkPrintPreview As System.Windows.Forms.CheckBox
    Friend WithEvents chkAutoPrint As System.Windows.Forms.CheckBox
    Friend WithEvents chkLastUnitPrice As System.Windows.Forms.CheckBox
End Class
