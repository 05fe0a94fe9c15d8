<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fmBasicConfig_Program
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
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.cbBoxReportPaperType = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cbBoxTaxPaperType = New System.Windows.Forms.ComboBox()
        Me.cbBoxSlipPaperType = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.chkPrintSelect = New System.Windows.Forms.CheckBox()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.txtMemo5 = New System.Windows.Forms.TextBox()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.txtMemo4 = New System.Windows.Forms.TextBox()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.chkAutoWrap = New System.Windows.Forms.CheckBox()
        Me.numDecrementFontSize = New System.Windows.Forms.NumericUpDown()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.numMarginRight = New System.Windows.Forms.NumericUpDown()
        Me.numMarginLeft = New System.Windows.Forms.NumericUpDown()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.txtMemo2 = New System.Windows.Forms.TextBox()
        Me.txtMemo1 = New System.Windows.Forms.TextBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.chk2DBarcodePrintMech = New System.Windows.Forms.CheckBox()
        Me.chkBarcodePrintMech = New System.Windows.Forms.CheckBox()
        Me.chkNotSlipPrintTax = New System.Windows.Forms.CheckBox()
        Me.chkNotSlipPrintMisuMiji = New System.Windows.Forms.CheckBox()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.lbl보고서그리드기본값 = New System.Windows.Forms.Label()
        Me.fGridFontTest2 = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.cboFontNameReportGrid = New System.Windows.Forms.ComboBox()
        Me.udFontSizeReportGrid = New System.Windows.Forms.NumericUpDown()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.lbl전표그리드기본값 = New System.Windows.Forms.Label()
        Me.fGridFontTest = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.cboFontNameSlipGrid = New System.Windows.Forms.ComboBox()
        Me.udFontSizeSlipGrid = New System.Windows.Forms.NumericUpDown()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.GroupBox11 = New System.Windows.Forms.GroupBox()
        Me.chkFindGdsHideDanjong = New System.Windows.Forms.CheckBox()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        CType(Me.numDecrementFontSize, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox7.SuspendLayout()
        CType(Me.numMarginRight, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numMarginLeft, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        CType(Me.fGridFontTest2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udFontSizeReportGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox9.SuspendLayout()
        CType(Me.fGridFontTest, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udFontSizeSlipGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage5.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Location = New System.Drawing.Point(11, 12)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(696, 436)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.GroupBox2)
        Me.TabPage1.Controls.Add(Me.GroupBox1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(688, 410)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "프린터 / 용지 설정"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.cbBoxReportPaperType)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.cbBoxTaxPaperType)
        Me.GroupBox2.Controls.Add(Me.cbBoxSlipPaperType)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Location = New System.Drawing.Point(81, 179)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(527, 132)
        Me.GroupBox2.TabIndex = 9
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "인쇄 용지 설정"
        Me.GroupBox2.Visible = False
        '
        'cbBoxReportPaperType
        '
        Me.cbBoxReportPaperType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbBoxReportPaperType.FormattingEnabled = True
        Me.cbBoxReportPaperType.Items.AddRange(New Object() {"A4 세로", "A4 가로", "A3 세로", "A3 가로"})
        Me.cbBoxReportPaperType.Location = New System.Drawing.Point(84, 96)
        Me.cbBoxReportPaperType.Name = "cbBoxReportPaperType"
        Me.cbBoxReportPaperType.Size = New System.Drawing.Size(428, 20)
        Me.cbBoxReportPaperType.TabIndex = 13
        Me.cbBoxReportPaperType.Visible = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(13, 100)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(41, 12)
        Me.Label3.TabIndex = 12
        Me.Label3.Text = "보고서"
        Me.Label3.Visible = False
        '
        'cbBoxTaxPaperType
        '
        Me.cbBoxTaxPaperType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbBoxTaxPaperType.FormattingEnabled = True
        Me.cbBoxTaxPaperType.Items.AddRange(New Object() {"A4 일반 백지", "A4 공통 세금계산서 양식지", "전자 세금계산서 발행"})
        Me.cbBoxTaxPaperType.Location = New System.Drawing.Point(84, 58)
        Me.cbBoxTaxPaperType.Name = "cbBoxTaxPaperType"
        Me.cbBoxTaxPaperType.Size = New System.Drawing.Size(428, 20)
        Me.cbBoxTaxPaperType.TabIndex = 11
        Me.cbBoxTaxPaperType.Visible = False
        '
        'cbBoxSlipPaperType
        '
        Me.cbBoxSlipPaperType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbBoxSlipPaperType.FormattingEnabled = True
        Me.cbBoxSlipPaperType.Items.AddRange(New Object() {"A4 일반 백지    ( 절반 사용 - 1장 인쇄)", "A4 일반 백지    ( 전체 사용 - 2장 인쇄 )", "A4 공통 양식지 ( 절반 사용 - 1장 인쇄 )", "A4 공통 양식지 ( 전체 사용 - 2장 인쇄 )", "A4 전용 양식지 ( 판매자 정보 및 사용인감 인쇄된 양식지 - 1장 인쇄)", "A4 전용 양식지 ( 판매자 정보 및 사용인감 인쇄된 양식지 - 2장 인쇄)"})
        Me.cbBoxSlipPaperType.Location = New System.Drawing.Point(84, 20)
        Me.cbBoxSlipPaperType.Name = "cbBoxSlipPaperType"
        Me.cbBoxSlipPaperType.Size = New System.Drawing.Size(428, 20)
        Me.cbBoxSlipPaperType.TabIndex = 10
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(13, 62)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(65, 12)
        Me.Label2.TabIndex = 9
        Me.Label2.Text = "세금계산서"
        Me.Label2.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(13, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(65, 12)
        Me.Label1.TabIndex = 8
        Me.Label1.Text = "거래명세표"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.chkPrintSelect)
        Me.GroupBox1.Location = New System.Drawing.Point(81, 25)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(527, 64)
        Me.GroupBox1.TabIndex = 8
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "프린터 선택창"
        '
        'chkPrintSelect
        '
        Me.chkPrintSelect.AutoSize = True
        Me.chkPrintSelect.Location = New System.Drawing.Point(18, 29)
        Me.chkPrintSelect.Name = "chkPrintSelect"
        Me.chkPrintSelect.Size = New System.Drawing.Size(394, 16)
        Me.chkPrintSelect.TabIndex = 2
        Me.chkPrintSelect.Text = "인쇄시 프린터 선택창 열기 ( 선택 없을 시 기본 프린터로 바로 인쇄 )"
        Me.chkPrintSelect.UseVisualStyleBackColor = True
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.GroupBox6)
        Me.TabPage3.Controls.Add(Me.GroupBox5)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(688, 410)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "발주서 설정"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.txtMemo5)
        Me.GroupBox6.Location = New System.Drawing.Point(81, 126)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(527, 83)
        Me.GroupBox6.TabIndex = 12
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "하단 고정 인쇄 설정(각 줄당 최대 50자)"
        '
        'txtMemo5
        '
        Me.txtMemo5.Location = New System.Drawing.Point(18, 35)
        Me.txtMemo5.MaxLength = 50
        Me.txtMemo5.Name = "txtMemo5"
        Me.txtMemo5.Size = New System.Drawing.Size(485, 21)
        Me.txtMemo5.TabIndex = 0
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.txtMemo4)
        Me.GroupBox5.Location = New System.Drawing.Point(81, 25)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(527, 83)
        Me.GroupBox5.TabIndex = 11
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "상단 안내 문구 인쇄 설정(최대 50자)"
        '
        'txtMemo4
        '
        Me.txtMemo4.Location = New System.Drawing.Point(18, 33)
        Me.txtMemo4.MaxLength = 50
        Me.txtMemo4.Name = "txtMemo4"
        Me.txtMemo4.Size = New System.Drawing.Size(485, 21)
        Me.txtMemo4.TabIndex = 0
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.GroupBox8)
        Me.TabPage2.Controls.Add(Me.GroupBox7)
        Me.TabPage2.Controls.Add(Me.GroupBox4)
        Me.TabPage2.Controls.Add(Me.GroupBox3)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(688, 410)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "거래 명세표 설정"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.chkAutoWrap)
        Me.GroupBox8.Controls.Add(Me.numDecrementFontSize)
        Me.GroupBox8.Controls.Add(Me.Label7)
        Me.GroupBox8.Controls.Add(Me.Label8)
        Me.GroupBox8.Location = New System.Drawing.Point(81, 95)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(527, 89)
        Me.GroupBox8.TabIndex = 12
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "폰트 및 자동 줄바꿈"
        Me.GroupBox8.Visible = False
        '
        'chkAutoWrap
        '
        Me.chkAutoWrap.AutoSize = True
        Me.chkAutoWrap.Location = New System.Drawing.Point(302, 55)
        Me.chkAutoWrap.Name = "chkAutoWrap"
        Me.chkAutoWrap.Size = New System.Drawing.Size(88, 16)
        Me.chkAutoWrap.TabIndex = 3
        Me.chkAutoWrap.Text = "자동 줄바꿈"
        Me.chkAutoWrap.UseVisualStyleBackColor = True
        '
        'numDecrementFontSize
        '
        Me.numDecrementFontSize.Location = New System.Drawing.Point(302, 25)
        Me.numDecrementFontSize.Maximum = New Decimal(New Integer() {3, 0, 0, 0})
        Me.numDecrementFontSize.Name = "numDecrementFontSize"
        Me.numDecrementFontSize.Size = New System.Drawing.Size(92, 21)
        Me.numDecrementFontSize.TabIndex = 2
        Me.numDecrementFontSize.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(58, 57)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(133, 12)
        Me.Label7.TabIndex = 1
        Me.Label7.Text = "자리부족시 자동 줄바꿈"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(58, 29)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(225, 12)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "자리부족시 자동으로 줄어들 폰트 사이즈"
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.numMarginRight)
        Me.GroupBox7.Controls.Add(Me.numMarginLeft)
        Me.GroupBox7.Controls.Add(Me.Label6)
        Me.GroupBox7.Controls.Add(Me.Label5)
        Me.GroupBox7.Location = New System.Drawing.Point(81, 25)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(527, 64)
        Me.GroupBox7.TabIndex = 11
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "거래명세표 여백 설정"
        '
        'numMarginRight
        '
        Me.numMarginRight.Location = New System.Drawing.Point(302, 27)
        Me.numMarginRight.Maximum = New Decimal(New Integer() {9, 0, 0, 0})
        Me.numMarginRight.Minimum = New Decimal(New Integer() {9, 0, 0, -2147483648})
        Me.numMarginRight.Name = "numMarginRight"
        Me.numMarginRight.Size = New System.Drawing.Size(92, 21)
        Me.numMarginRight.TabIndex = 3
        Me.numMarginRight.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'numMarginLeft
        '
        Me.numMarginLeft.Location = New System.Drawing.Point(117, 27)
        Me.numMarginLeft.Maximum = New Decimal(New Integer() {9, 0, 0, 0})
        Me.numMarginLeft.Minimum = New Decimal(New Integer() {9, 0, 0, -2147483648})
        Me.numMarginLeft.Name = "numMarginLeft"
        Me.numMarginLeft.Size = New System.Drawing.Size(92, 21)
        Me.numMarginLeft.TabIndex = 2
        Me.numMarginLeft.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(243, 31)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(53, 12)
        Me.Label6.TabIndex = 1
        Me.Label6.Text = "상단여백"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(58, 31)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(53, 12)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "좌측여백"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.txtMemo2)
        Me.GroupBox4.Controls.Add(Me.txtMemo1)
        Me.GroupBox4.Location = New System.Drawing.Point(81, 196)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(527, 76)
        Me.GroupBox4.TabIndex = 10
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "비고 고정 인쇄 설정(각 줄당 최대 50자)"
        Me.GroupBox4.Visible = False
        '
        'txtMemo2
        '
        Me.txtMemo2.Location = New System.Drawing.Point(18, 60)
        Me.txtMemo2.MaxLength = 50
        Me.txtMemo2.Name = "txtMemo2"
        Me.txtMemo2.Size = New System.Drawing.Size(485, 21)
        Me.txtMemo2.TabIndex = 1
        '
        'txtMemo1
        '
        Me.txtMemo1.Location = New System.Drawing.Point(18, 33)
        Me.txtMemo1.MaxLength = 50
        Me.txtMemo1.Name = "txtMemo1"
        Me.txtMemo1.Size = New System.Drawing.Size(485, 21)
        Me.txtMemo1.TabIndex = 0
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label4)
        Me.GroupBox3.Controls.Add(Me.chk2DBarcodePrintMech)
        Me.GroupBox3.Controls.Add(Me.chkBarcodePrintMech)
        Me.GroupBox3.Controls.Add(Me.chkNotSlipPrintTax)
        Me.GroupBox3.Controls.Add(Me.chkNotSlipPrintMisuMiji)
        Me.GroupBox3.Location = New System.Drawing.Point(81, 278)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(527, 107)
        Me.GroupBox3.TabIndex = 9
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "인쇄 선택"
        Me.GroupBox3.Visible = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(298, 84)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(229, 12)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "프로토콜: <S>상품바코드|수량|단가<E>"
        '
        'chk2DBarcodePrintMech
        '
        Me.chk2DBarcodePrintMech.AutoSize = True
        Me.chk2DBarcodePrintMech.Location = New System.Drawing.Point(302, 59)
        Me.chk2DBarcodePrintMech.Name = "chk2DBarcodePrintMech"
        Me.chk2DBarcodePrintMech.Size = New System.Drawing.Size(219, 16)
        Me.chk2DBarcodePrintMech.TabIndex = 5
        Me.chk2DBarcodePrintMech.Text = "거래명세표 내역 QR 2D 바코드 인쇄"
        Me.chk2DBarcodePrintMech.UseVisualStyleBackColor = True
        '
        'chkBarcodePrintMech
        '
        Me.chkBarcodePrintMech.AutoSize = True
        Me.chkBarcodePrintMech.Location = New System.Drawing.Point(302, 29)
        Me.chkBarcodePrintMech.Name = "chkBarcodePrintMech"
        Me.chkBarcodePrintMech.Size = New System.Drawing.Size(188, 16)
        Me.chkBarcodePrintMech.TabIndex = 4
        Me.chkBarcodePrintMech.Text = "거래명세표에 상품바코드 인쇄"
        Me.chkBarcodePrintMech.UseVisualStyleBackColor = True
        '
        'chkNotSlipPrintTax
        '
        Me.chkNotSlipPrintTax.AutoSize = True
        Me.chkNotSlipPrintTax.Location = New System.Drawing.Point(18, 59)
        Me.chkNotSlipPrintTax.Name = "chkNotSlipPrintTax"
        Me.chkNotSlipPrintTax.Size = New System.Drawing.Size(196, 16)
        Me.chkNotSlipPrintTax.TabIndex = 3
        Me.chkNotSlipPrintTax.Text = "상세 내역중 세액 인쇄하지 않은"
        Me.chkNotSlipPrintTax.UseVisualStyleBackColor = True
        '
        'chkNotSlipPrintMisuMiji
        '
        Me.chkNotSlipPrintMisuMiji.AutoSize = True
        Me.chkNotSlipPrintMisuMiji.Location = New System.Drawing.Point(18, 29)
        Me.chkNotSlipPrintMisuMiji.Name = "chkNotSlipPrintMisuMiji"
        Me.chkNotSlipPrintMisuMiji.Size = New System.Drawing.Size(248, 16)
        Me.chkNotSlipPrintMisuMiji.TabIndex = 2
        Me.chkNotSlipPrintMisuMiji.Text = "현금, 외상, 전미수 ,현미수 인쇄하지 않은"
        Me.chkNotSlipPrintMisuMiji.UseVisualStyleBackColor = True
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.GroupBox10)
        Me.TabPage4.Controls.Add(Me.GroupBox9)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(688, 410)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "프로그램 폰트설정"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.lbl보고서그리드기본값)
        Me.GroupBox10.Controls.Add(Me.fGridFontTest2)
        Me.GroupBox10.Controls.Add(Me.cboFontNameReportGrid)
        Me.GroupBox10.Controls.Add(Me.udFontSizeReportGrid)
        Me.GroupBox10.Controls.Add(Me.Label11)
        Me.GroupBox10.Controls.Add(Me.Label12)
        Me.GroupBox10.Location = New System.Drawing.Point(24, 213)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(638, 186)
        Me.GroupBox10.TabIndex = 13
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "보고서 및 집계표 그리드 폰트 - 모니터 화면 출력,엑셀 내보내기에서 사용됨"
        '
        'lbl보고서그리드기본값
        '
        Me.lbl보고서그리드기본값.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl보고서그리드기본값.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbl보고서그리드기본값.Font = New System.Drawing.Font("굴림", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lbl보고서그리드기본값.Location = New System.Drawing.Point(469, 26)
        Me.lbl보고서그리드기본값.Name = "lbl보고서그리드기본값"
        Me.lbl보고서그리드기본값.Size = New System.Drawing.Size(92, 22)
        Me.lbl보고서그리드기본값.TabIndex = 6
        Me.lbl보고서그리드기본값.Text = "기본값 복구"
        Me.lbl보고서그리드기본값.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'fGridFontTest2
        '
        Me.fGridFontTest2.AllowEditing = False
        Me.fGridFontTest2.ColumnInfo = "3,1,0,0,0,100,Columns:1{Width:262;Caption:""한글"";Style:""DataType:System.String;T" & _
    "extAlign:LeftCenter;"";}" & Global.Microsoft.VisualBasic.ChrW(9) & "2{Width:286;Caption:""영문"";Style:""DataType:System.String;Tex" & _
    "tAlign:LeftCenter;"";}" & Global.Microsoft.VisualBasic.ChrW(9)
        Me.fGridFontTest2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.fGridFontTest2.Location = New System.Drawing.Point(3, 54)
        Me.fGridFontTest2.Name = "fGridFontTest2"
        Me.fGridFontTest2.Rows.Count = 3
        Me.fGridFontTest2.Rows.DefaultSize = 20
        Me.fGridFontTest2.Size = New System.Drawing.Size(632, 129)
        Me.fGridFontTest2.TabIndex = 5
        '
        'cboFontNameReportGrid
        '
        Me.cboFontNameReportGrid.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboFontNameReportGrid.FormattingEnabled = True
        Me.cboFontNameReportGrid.Location = New System.Drawing.Point(103, 27)
        Me.cboFontNameReportGrid.Name = "cboFontNameReportGrid"
        Me.cboFontNameReportGrid.Size = New System.Drawing.Size(195, 20)
        Me.cboFontNameReportGrid.TabIndex = 4
        '
        'udFontSizeReportGrid
        '
        Me.udFontSizeReportGrid.Location = New System.Drawing.Point(373, 27)
        Me.udFontSizeReportGrid.Maximum = New Decimal(New Integer() {25, 0, 0, 0})
        Me.udFontSizeReportGrid.Minimum = New Decimal(New Integer() {8, 0, 0, 0})
        Me.udFontSizeReportGrid.Name = "udFontSizeReportGrid"
        Me.udFontSizeReportGrid.Size = New System.Drawing.Size(75, 21)
        Me.udFontSizeReportGrid.TabIndex = 3
        Me.udFontSizeReportGrid.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.udFontSizeReportGrid.Value = New Decimal(New Integer() {9, 0, 0, 0})
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(314, 31)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(53, 12)
        Me.Label11.TabIndex = 1
        Me.Label11.Text = "폰트크기"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(44, 31)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(53, 12)
        Me.Label12.TabIndex = 0
        Me.Label12.Text = "폰트종류"
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.lbl전표그리드기본값)
        Me.GroupBox9.Controls.Add(Me.fGridFontTest)
        Me.GroupBox9.Controls.Add(Me.cboFontNameSlipGrid)
        Me.GroupBox9.Controls.Add(Me.udFontSizeSlipGrid)
        Me.GroupBox9.Controls.Add(Me.Label9)
        Me.GroupBox9.Controls.Add(Me.Label10)
        Me.GroupBox9.Location = New System.Drawing.Point(24, 25)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(638, 183)
        Me.GroupBox9.TabIndex = 12
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "전표 상세 내역 그리드 폰트 - 모니터 화면 출력에서만 사용됨"
        '
        'lbl전표그리드기본값
        '
        Me.lbl전표그리드기본값.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl전표그리드기본값.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbl전표그리드기본값.Font = New System.Drawing.Font("굴림", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lbl전표그리드기본값.Location = New System.Drawing.Point(469, 26)
        Me.lbl전표그리드기본값.Name = "lbl전표그리드기본값"
        Me.lbl전표그리드기본값.Size = New System.Drawing.Size(92, 22)
        Me.lbl전표그리드기본값.TabIndex = 6
        Me.lbl전표그리드기본값.Text = "기본값 복구"
        Me.lbl전표그리드기본값.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'fGridFontTest
        '
        Me.fGridFontTest.AllowEditing = False
        Me.fGridFontTest.ColumnInfo = "3,1,0,0,0,100,Columns:1{Width:262;Caption:""한글"";Style:""DataType:System.String;T" & _
    "extAlign:LeftCenter;"";}" & Global.Microsoft.VisualBasic.ChrW(9) & "2{Width:286;Caption:""영문"";Style:""DataType:System.String;Tex" & _
    "tAlign:LeftCenter;"";}" & Global.Microsoft.VisualBasic.ChrW(9)
        Me.fGridFontTest.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.fGridFontTest.Location = New System.Drawing.Point(3, 54)
        Me.fGridFontTest.Name = "fGridFontTest"
        Me.fGridFontTest.Rows.Count = 3
        Me.fGridFontTest.Rows.DefaultSize = 20
        Me.fGridFontTest.Size = New System.Drawing.Size(632, 126)
        Me.fGridFontTest.TabIndex = 5
        '
        'cboFontNameSlipGrid
        '
        Me.cboFontNameSlipGrid.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboFontNameSlipGrid.FormattingEnabled = True
        Me.cboFontNameSlipGrid.Location = New System.Drawing.Point(103, 27)
        Me.cboFontNameSlipGrid.Name = "cboFontNameSlipGrid"
        Me.cboFontNameSlipGrid.Size = New System.Drawing.Size(195, 20)
        Me.cboFontNameSlipGrid.TabIndex = 4
        '
        'udFontSizeSlipGrid
        '
        Me.udFontSizeSlipGrid.Location = New System.Drawing.Point(373, 27)
        Me.udFontSizeSlipGrid.Maximum = New Decimal(New Integer() {25, 0, 0, 0})
        Me.udFontSizeSlipGrid.Minimum = New Decimal(New Integer() {8, 0, 0, 0})
        Me.udFontSizeSlipGrid.Name = "udFontSizeSlipGrid"
        Me.udFontSizeSlipGrid.Size = New System.Drawing.Size(75, 21)
        Me.udFontSizeSlipGrid.TabIndex = 3
        Me.udFontSizeSlipGrid.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.udFontSizeSlipGrid.Value = New Decimal(New Integer() {9, 0, 0, 0})
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(314, 31)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(53, 12)
        Me.Label9.TabIndex = 1
        Me.Label9.Text = "폰트크기"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(44, 31)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(53, 12)
        Me.Label10.TabIndex = 0
        Me.Label10.Text = "폰트종류"
        '
        'btnSave
        '
        Me.btnSave.Location = New System.Drawing.Point(145, 454)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(140, 37)
        Me.btnSave.TabIndex = 1
        Me.btnSave.Text = "저장 확인"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(434, 454)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(140, 37)
        Me.btnCancel.TabIndex = 2
        Me.btnCancel.Text = "취소(Esc)"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.GroupBox11)
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage5.Size = New System.Drawing.Size(688, 410)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "기타설정"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Me.chkFindGdsHideDanjong)
        Me.GroupBox11.Location = New System.Drawing.Point(81, 25)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(527, 64)
        Me.GroupBox11.TabIndex = 9
        Me.GroupBox11.TabStop = False
        Me.GroupBox11.Text = "검색 설정"
        '
        'chkFindGdsHideDanjong
        '
        Me.chkFindGdsHideDanjong.AutoSize = True
        Me.chkFindGdsHideDanjong.Location = New System.Drawing.Point(18, 29)
        Me.chkFindGdsHideDanjong.Name = "chkFindGdsHideDanjong"
        Me.chkFindGdsHideDanjong.Size = New System.Drawing.Size(156, 16)
        Me.chkFindGdsHideDanjong.TabIndex = 2
        Me.chkFindGdsHideDanjong.Text = "품목 검색시 단종품 제외"
        Me.chkFindGdsHideDanjong.UseVisualStyleBackColor = True
        '
        'fmBasicConfig_Program
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(719, 500)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.TabControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "fmBasicConfig_Program"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "프로그램 설정"
        Me.TopMost = True
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        CType(Me.numDecrementFontSize, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        CType(Me.numMarginRight, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numMarginLeft, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        CType(Me.fGridFontTest2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udFontSizeReportGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        CType(Me.fGridFontTest, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udFontSizeSlipGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage5.ResumeLayout(False)
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox11.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents cbBoxReportPaperType As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cbBoxTaxPaperType As System.Windows.Forms.ComboBox
    Friend WithEvents cbBoxSlipPaperType As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents chkPrintSelect As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents txtMemo2 As System.Windows.Forms.TextBox
    Friend WithEvents txtMemo1 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents chkNotSlipPrintTax As System.Windows.Forms.CheckBox
    Friend WithEvents chkNotSlipPrintMisuMiji As System.Windows.Forms.CheckBox
    Friend WithEvents chkBarcodePrintMech As System.Windows.Forms.CheckBox
    Friend WithEvents chk2DBarcodePrintMech As System.Windows.Forms.CheckBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents txtMemo5 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents txtMemo4 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents numMarginRight As System.Windows.Forms.NumericUpDown
    Friend WithEvents numMarginLeft As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents chkAutoWrap As System.Windows.Forms.CheckBox
    Friend WithEvents numDecrementFontSize As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents fGridFontTest As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents cboFontNameSlipGrid As System.Windows.Forms.ComboBox
    Friend WithEvents udFontSizeSlipGrid As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents GroupBox10 As System.Windows.Forms.GroupBox
    Friend WithEvents fGridFontTest2 As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents cboFontNameReportGrid As System.Windows.Forms.ComboBox
    Friend WithEvents udFontSizeReportGrid As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents lbl보고서그리드기본값 As System.Windows.Forms.Label
    Friend WithEvents lbl전표그리드기본값 As System.Windows.Forms.Label
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox11 As System.Windows.Forms.GroupBox
    Friend WithEvents chkFindGdsHideDanjong As System.Windows.Forms.CheckBox
End Class
