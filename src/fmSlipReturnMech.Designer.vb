<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fmSlipReturnMech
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(fmSlipReturnMech))
        Me.c1lblCurrentMiji = New C1.Win.C1Input.C1Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.lblSlipStatus = New System.Windows.Forms.Label()
        Me.btnNextMonth = New System.Windows.Forms.Button()
        Me.btnToDay = New System.Windows.Forms.Button()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.txtSlipMemo1 = New C1.Win.C1Input.C1TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.btnNextDay = New System.Windows.Forms.Button()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.fGrid = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.c1lblSlipGrandTotal = New C1.Win.C1Input.C1Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.c1lblSlipTax = New C1.Win.C1Input.C1Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.c1lblSlipTotal = New C1.Win.C1Input.C1Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.btnDelete = New System.Windows.Forms.Button()
        Me.btnPrevDay = New System.Windows.Forms.Button()
        Me.gbDayList = New System.Windows.Forms.GroupBox()
        Me.fGridDayList = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.매출반품일리스트BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.LightERPDataSet = New LightERP.LightERPDataSet()
        Me.btnExit = New System.Windows.Forms.Button()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.btnNew = New System.Windows.Forms.Button()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.lblSlipCode = New System.Windows.Forms.Label()
        Me.lblDcRate = New System.Windows.Forms.Label()
        Me.btnPrevMonth = New System.Windows.Forms.Button()
        Me.txtClientName = New System.Windows.Forms.TextBox()
        Me.lblAddClient = New System.Windows.Forms.Label()
        Me.lblClientCode = New System.Windows.Forms.Label()
        Me.dtSlipDate = New System.Windows.Forms.DateTimePicker()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.매출반품일리스트TableAdapter = New LightERP.LightERPDataSetTableAdapters.매출반품일리스트TableAdapter()
        Me.btnSlipMove = New System.Windows.Forms.Button()
        CType(Me.c1lblCurrentMiji, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox4.SuspendLayout()
        CType(Me.txtSlipMemo1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox5.SuspendLayout()
        CType(Me.fGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.c1lblSlipGrandTotal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.c1lblSlipTax, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.c1lblSlipTotal, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbDayList.SuspendLayout()
        CType(Me.fGridDayList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.매출반품일리스트BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LightERPDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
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
        Me.c1lblCurrentMiji.Location = New System.Drawing.Point(78, 110)
        Me.c1lblCurrentMiji.Name = "c1lblCurrentMiji"
        Me.c1lblCurrentMiji.NullText = "0"
        Me.c1lblCurrentMiji.Padding = New System.Windows.Forms.Padding(0, 0, 2, 0)
        Me.c1lblCurrentMiji.Size = New System.Drawing.Size(193, 27)
        Me.c1lblCurrentMiji.TabIndex = 32
        Me.c1lblCurrentMiji.Tag = Nothing
        Me.c1lblCurrentMiji.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.c1lblCurrentMiji.Visible = False
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(6, 117)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(69, 12)
        Me.Label11.TabIndex = 28
        Me.Label11.Text = "현재 미지급"
        Me.Label11.Visible = False
        '
        'lblSlipStatus
        '
        Me.lblSlipStatus.BackColor = System.Drawing.Color.White
        Me.lblSlipStatus.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblSlipStatus.Font = New System.Drawing.Font("굴림", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblSlipStatus.ForeColor = System.Drawing.Color.Red
        Me.lblSlipStatus.Location = New System.Drawing.Point(96, 52)
        Me.lblSlipStatus.Name = "lblSlipStatus"
        Me.lblSlipStatus.Size = New System.Drawing.Size(132, 21)
        Me.lblSlipStatus.TabIndex = 26
        Me.lblSlipStatus.Text = "전표작성중"
        Me.lblSlipStatus.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblSlipStatus.Visible = False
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
        'GroupBox4
        '
        Me.GroupBox4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupBox4.Controls.Add(Me.txtSlipMemo1)
        Me.GroupBox4.Controls.Add(Me.Label4)
        Me.GroupBox4.Location = New System.Drawing.Point(21, 480)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(542, 70)
        Me.GroupBox4.TabIndex = 15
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
        Me.txtSlipMemo1.Size = New System.Drawing.Size(495, 46)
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
        'GroupBox5
        '
        Me.GroupBox5.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox5.Controls.Add(Me.fGrid)
        Me.GroupBox5.Location = New System.Drawing.Point(11, 218)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(914, 244)
        Me.GroupBox5.TabIndex = 14
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "그리드 단축키 : F12-이전 매출 거래내역에서 단가 가져오기(거래처 선택 필수)"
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
        Me.fGrid.Rows.Count = 1
        Me.fGrid.Rows.DefaultSize = 22
        Me.fGrid.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.RowRange
        Me.fGrid.Size = New System.Drawing.Size(908, 224)
        Me.fGrid.StyleInfo = resources.GetString("fGrid.StyleInfo")
        Me.fGrid.TabIndex = 0
        Me.fGrid.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2010Silver
        '
        'Panel2
        '
        Me.Panel2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel2.Controls.Add(Me.c1lblSlipGrandTotal)
        Me.Panel2.Controls.Add(Me.Label14)
        Me.Panel2.Controls.Add(Me.c1lblSlipTax)
        Me.Panel2.Controls.Add(Me.Label10)
        Me.Panel2.Controls.Add(Me.c1lblSlipTotal)
        Me.Panel2.Controls.Add(Me.Label12)
        Me.Panel2.Location = New System.Drawing.Point(626, 468)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(290, 85)
        Me.Panel2.TabIndex = 20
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
        Me.c1lblSlipGrandTotal.Location = New System.Drawing.Point(76, 55)
        Me.c1lblSlipGrandTotal.Name = "c1lblSlipGrandTotal"
        Me.c1lblSlipGrandTotal.NullText = "0"
        Me.c1lblSlipGrandTotal.Padding = New System.Windows.Forms.Padding(0, 0, 10, 0)
        Me.c1lblSlipGrandTotal.Size = New System.Drawing.Size(193, 24)
        Me.c1lblSlipGrandTotal.TabIndex = 48
        Me.c1lblSlipGrandTotal.Tag = Nothing
        Me.c1lblSlipGrandTotal.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("굴림체", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label14.Location = New System.Drawing.Point(17, 61)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(53, 12)
        Me.Label14.TabIndex = 47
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
        Me.c1lblSlipTax.Location = New System.Drawing.Point(76, 28)
        Me.c1lblSlipTax.Name = "c1lblSlipTax"
        Me.c1lblSlipTax.NullText = "0"
        Me.c1lblSlipTax.Padding = New System.Windows.Forms.Padding(0, 0, 10, 0)
        Me.c1lblSlipTax.Size = New System.Drawing.Size(193, 24)
        Me.c1lblSlipTax.TabIndex = 46
        Me.c1lblSlipTax.Tag = Nothing
        Me.c1lblSlipTax.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("굴림체", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label10.Location = New System.Drawing.Point(23, 34)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(41, 12)
        Me.Label10.TabIndex = 45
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
        Me.c1lblSlipTotal.Location = New System.Drawing.Point(76, 1)
        Me.c1lblSlipTotal.Name = "c1lblSlipTotal"
        Me.c1lblSlipTotal.NullText = "0"
        Me.c1lblSlipTotal.Padding = New System.Windows.Forms.Padding(0, 0, 10, 0)
        Me.c1lblSlipTotal.Size = New System.Drawing.Size(193, 24)
        Me.c1lblSlipTotal.TabIndex = 44
        Me.c1lblSlipTotal.Tag = Nothing
        Me.c1lblSlipTotal.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("굴림체", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label12.Location = New System.Drawing.Point(23, 7)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(41, 12)
        Me.Label12.TabIndex = 43
        Me.Label12.Text = "공급가"
        '
        'btnDelete
        '
        Me.btnDelete.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnDelete.Location = New System.Drawing.Point(626, 556)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(125, 31)
        Me.btnDelete.TabIndex = 17
        Me.btnDelete.Text = "삭제(F9)"
        Me.btnDelete.UseVisualStyleBackColor = True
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
        'gbDayList
        '
        Me.gbDayList.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbDayList.Controls.Add(Me.fGridDayList)
        Me.gbDayList.Location = New System.Drawing.Point(437, 6)
        Me.gbDayList.Name = "gbDayList"
        Me.gbDayList.Size = New System.Drawing.Size(488, 206)
        Me.gbDayList.TabIndex = 13
        Me.gbDayList.TabStop = False
        Me.gbDayList.Text = "일 반품 리스트(F11) , 하루전(<-) , 오늘(HOME) , 익일(->)"
        '
        'fGridDayList
        '
        Me.fGridDayList.AllowEditing = False
        Me.fGridDayList.ColumnInfo = resources.GetString("fGridDayList.ColumnInfo")
        Me.fGridDayList.DataSource = Me.매출반품일리스트BindingSource
        Me.fGridDayList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.fGridDayList.ExtendLastCol = True
        Me.fGridDayList.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.fGridDayList.Location = New System.Drawing.Point(3, 17)
        Me.fGridDayList.Name = "fGridDayList"
        Me.fGridDayList.Rows.Count = 1
        Me.fGridDayList.Rows.DefaultSize = 20
        Me.fGridDayList.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.Row
        Me.fGridDayList.Size = New System.Drawing.Size(482, 186)
        Me.fGridDayList.TabIndex = 0
        Me.fGridDayList.TabStop = False
        Me.fGridDayList.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2010Silver
        '
        '매출반품일리스트BindingSource
        '
        Me.매출반품일리스트BindingSource.DataMember = "매출반품일리스트"
        Me.매출반품일리스트BindingSource.DataSource = Me.LightERPDataSet
        '
        'LightERPDataSet
        '
        Me.LightERPDataSet.DataSetName = "LightERPDataSet"
        Me.LightERPDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'btnExit
        '
        Me.btnExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnExit.Location = New System.Drawing.Point(806, 556)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(92, 31)
        Me.btnExit.TabIndex = 18
        Me.btnExit.Text = "닫기(Esc)"
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'btnSave
        '
        Me.btnSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnSave.Location = New System.Drawing.Point(168, 556)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(147, 31)
        Me.btnSave.TabIndex = 16
        Me.btnSave.Text = "저장(F5)"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'btnNew
        '
        Me.btnNew.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnNew.Location = New System.Drawing.Point(21, 556)
        Me.btnNew.Name = "btnNew"
        Me.btnNew.Size = New System.Drawing.Size(147, 31)
        Me.btnNew.TabIndex = 19
        Me.btnNew.Text = "새로작성(F3)"
        Me.btnNew.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.lblSlipCode)
        Me.GroupBox3.Controls.Add(Me.lblDcRate)
        Me.GroupBox3.Controls.Add(Me.c1lblCurrentMiji)
        Me.GroupBox3.Controls.Add(Me.Label11)
        Me.GroupBox3.Controls.Add(Me.lblSlipStatus)
        Me.GroupBox3.Controls.Add(Me.btnNextDay)
        Me.GroupBox3.Controls.Add(Me.btnNextMonth)
        Me.GroupBox3.Controls.Add(Me.btnToDay)
        Me.GroupBox3.Controls.Add(Me.btnPrevDay)
        Me.GroupBox3.Controls.Add(Me.btnPrevMonth)
        Me.GroupBox3.Controls.Add(Me.txtClientName)
        Me.GroupBox3.Controls.Add(Me.lblAddClient)
        Me.GroupBox3.Controls.Add(Me.lblClientCode)
        Me.GroupBox3.Controls.Add(Me.dtSlipDate)
        Me.GroupBox3.Controls.Add(Me.Label3)
        Me.GroupBox3.Controls.Add(Me.Label2)
        Me.GroupBox3.Controls.Add(Me.Label1)
        Me.GroupBox3.Location = New System.Drawing.Point(11, 6)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(420, 206)
        Me.GroupBox3.TabIndex = 12
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "반품 전표 기본 정보"
        '
        'lblSlipCode
        '
        Me.lblSlipCode.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblSlipCode.Font = New System.Drawing.Font("굴림", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblSlipCode.Location = New System.Drawing.Point(78, 52)
        Me.lblSlipCode.Name = "lblSlipCode"
        Me.lblSlipCode.Size = New System.Drawing.Size(104, 21)
        Me.lblSlipCode.TabIndex = 1
        Me.lblSlipCode.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblDcRate
        '
        Me.lblDcRate.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblDcRate.Font = New System.Drawing.Font("굴림", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblDcRate.Location = New System.Drawing.Point(274, 80)
        Me.lblDcRate.Name = "lblDcRate"
        Me.lblDcRate.Size = New System.Drawing.Size(69, 21)
        Me.lblDcRate.TabIndex = 33
        Me.lblDcRate.TextAlign = System.Drawing.ContentAlignment.MiddleRight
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
        Me.txtClientName.Location = New System.Drawing.Point(78, 78)
        Me.txtClientName.Margin = New System.Windows.Forms.Padding(0)
        Me.txtClientName.MaxLength = 100
        Me.txtClientName.Name = "txtClientName"
        Me.txtClientName.Size = New System.Drawing.Size(193, 24)
        Me.txtClientName.TabIndex = 2
        Me.txtClientName.WordWrap = False
        '
        'lblAddClient
        '
        Me.lblAddClient.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblAddClient.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblAddClient.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblAddClient.Location = New System.Drawing.Point(352, 78)
        Me.lblAddClient.Name = "lblAddClient"
        Me.lblAddClient.Size = New System.Drawing.Size(53, 24)
        Me.lblAddClient.TabIndex = 10
        Me.lblAddClient.Text = "추가"
        Me.lblAddClient.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblAddClient.Visible = False
        '
        'lblClientCode
        '
        Me.lblClientCode.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblClientCode.Font = New System.Drawing.Font("굴림", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblClientCode.Location = New System.Drawing.Point(194, 80)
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
        '매출반품일리스트TableAdapter
        '
        Me.매출반품일리스트TableAdapter.ClearBeforeFill = True
        '
        'btnSlipMove
        '
        Me.btnSlipMove.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnSlipMove.Location = New System.Drawing.Point(315, 556)
        Me.btnSlipMove.Name = "btnSlipMove"
        Me.btnSlipMove.Size = New System.Drawing.Size(147, 31)
        Me.btnSlipMove.TabIndex = 21
        Me.btnSlipMove.Text = "전표 날짜이동(F8)"
        Me.btnSlipMove.UseVisualStyleBackColor = True
        '
        'fmSlipReturnMech
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnExit
        Me.ClientSize = New System.Drawing.Size(936, 595)
        Me.Controls.Add(Me.gbDayList)
        Me.Controls.Add(Me.btnSlipMove)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.btnDelete)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.btnNew)
        Me.Controls.Add(Me.GroupBox3)
        Me.KeyPreview = True
        Me.Name = "fmSlipReturnMech"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "반품 전표"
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
        Me.gbDayList.ResumeLayout(False)
        CType(Me.fGridDayList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.매출반품일리스트BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LightERPDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents c1lblCurrentMiji As C1.Win.C1Input.C1Label
    Friend WithEvents LightERPDataSet As LightERP.LightERPDataSet
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents lblSlipStatus As System.Windows.Forms.Label
    Friend WithEvents btnNextMonth As System.Windows.Forms.Button
    Friend WithEvents btnToDay As System.Windows.Forms.Button
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents txtSlipMemo1 As C1.Win.C1Input.C1TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents btnNextDay As System.Windows.Forms.Button
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents fGrid As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents btnDelete As System.Windows.Forms.Button
    Friend WithEvents btnPrevDay As System.Windows.Forms.Button
    Friend WithEvents gbDayList As System.Windows.Forms.GroupBox
    Friend WithEvents fGridDayList As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnNew As System.Windows.Forms.Button
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents btnPrevMonth As System.Windows.Forms.Button
    Friend WithEvents txtClientName As System.Windows.Forms.TextBox
    Friend WithEvents lblSlipCode As System.Windows.Forms.Label
    Friend WithEvents lblAddClient As System.Windows.Forms.Label
    Friend WithEvents lblClientCode As System.Windows.Forms.Label
    Friend WithEvents dtSlipDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents 매출반품일리스트BindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents 매출반품일리스트TableAdapter As LightERP.LightERPDataSetTableAdapters.매출반품일리스트TableAdapter
    Friend WithEvents c1lblSlipGrandTotal As C1.Win.C1Input.C1Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents c1lblSlipTax As C1.Win.C1Input.C1Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents c1lblSlipTotal As C1.Win.C1Input.C1Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents btnSlipMove As System.Windows.Forms.Button
    Friend WithEvents lblDcRate As System.Windows.Forms.Label
End Class
