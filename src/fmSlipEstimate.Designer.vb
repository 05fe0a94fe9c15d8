<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fmSlipEstimate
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
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(fmSlipEstimate))
    Me.lblSlipStatus = New System.Windows.Forms.Label
    Me.Label11 = New System.Windows.Forms.Label
    Me.gbDayList = New System.Windows.Forms.GroupBox
    Me.fGridDayList = New C1.Win.C1FlexGrid.C1FlexGrid
    Me.lblCurrentMisu = New System.Windows.Forms.Label
    Me.Label3 = New System.Windows.Forms.Label
    Me.chkUnitPriceTax = New System.Windows.Forms.CheckBox
    Me.GroupBox3 = New System.Windows.Forms.GroupBox
    Me.btnNextDay = New System.Windows.Forms.Button
    Me.btnNextMonth = New System.Windows.Forms.Button
    Me.btnToDay = New System.Windows.Forms.Button
    Me.btnPrevDay = New System.Windows.Forms.Button
    Me.btnPrevMonth = New System.Windows.Forms.Button
    Me.txtClientName = New System.Windows.Forms.TextBox
    Me.lblSlipCode = New System.Windows.Forms.Label
    Me.lblAddClient = New System.Windows.Forms.Label
    Me.lblClientCode = New System.Windows.Forms.Label
    Me.dtSlipDate = New System.Windows.Forms.DateTimePicker
    Me.Label2 = New System.Windows.Forms.Label
    Me.Label1 = New System.Windows.Forms.Label
    Me.txtSlipMemo1 = New C1.Win.C1Input.C1TextBox
    Me.pnlOption = New System.Windows.Forms.Panel
    Me.chkPrintPreview = New System.Windows.Forms.CheckBox
    Me.chkAutoPrint = New System.Windows.Forms.CheckBox
    Me.btnSlipPrint = New System.Windows.Forms.Button
    Me.GroupBox4 = New System.Windows.Forms.GroupBox
    Me.Label4 = New System.Windows.Forms.Label
    Me.btnSave = New System.Windows.Forms.Button
    Me.btnNew = New System.Windows.Forms.Button
    Me.btnSlipCopy = New System.Windows.Forms.Button
    Me.fGrid = New C1.Win.C1FlexGrid.C1FlexGrid
    Me.GroupBox5 = New System.Windows.Forms.GroupBox
    Me.btnExit = New System.Windows.Forms.Button
    Me.lblSlipTotal = New C1.Win.C1Input.C1Label
    Me.Label9 = New System.Windows.Forms.Label
    Me.Label12 = New System.Windows.Forms.Label
    Me.btnDelete = New System.Windows.Forms.Button
    Me.Panel2 = New System.Windows.Forms.Panel
    Me.gbDayList.SuspendLayout()
    CType(Me.fGridDayList, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.GroupBox3.SuspendLayout()
    CType(Me.txtSlipMemo1, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.pnlOption.SuspendLayout()
    Me.GroupBox4.SuspendLayout()
    CType(Me.fGrid, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.GroupBox5.SuspendLayout()
    CType(Me.lblSlipTotal, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.Panel2.SuspendLayout()
    Me.SuspendLayout()
    '
    'lblSlipStatus
    '
    Me.lblSlipStatus.BackColor = System.Drawing.Color.White
    Me.lblSlipStatus.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.lblSlipStatus.Font = New System.Drawing.Font("굴림", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
    Me.lblSlipStatus.ForeColor = System.Drawing.Color.Red
    Me.lblSlipStatus.Location = New System.Drawing.Point(175, 52)
    Me.lblSlipStatus.Name = "lblSlipStatus"
    Me.lblSlipStatus.Size = New System.Drawing.Size(132, 21)
    Me.lblSlipStatus.TabIndex = 25
    Me.lblSlipStatus.Text = "전표작성중"
    Me.lblSlipStatus.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    Me.lblSlipStatus.Visible = False
    '
    'Label11
    '
    Me.Label11.AutoSize = True
    Me.Label11.Location = New System.Drawing.Point(7, 115)
    Me.Label11.Name = "Label11"
    Me.Label11.Size = New System.Drawing.Size(57, 12)
    Me.Label11.TabIndex = 24
    Me.Label11.Text = "현재 미수"
    '
    'gbDayList
    '
    Me.gbDayList.Controls.Add(Me.fGridDayList)
    Me.gbDayList.Location = New System.Drawing.Point(436, 10)
    Me.gbDayList.Name = "gbDayList"
    Me.gbDayList.Size = New System.Drawing.Size(412, 147)
    Me.gbDayList.TabIndex = 33
    Me.gbDayList.TabStop = False
    Me.gbDayList.Text = "일 견적서 리스트(F11) , 하루전(<-) , 오늘(HOME) , 익일(->)"
    '
    'fGridDayList
    '
    Me.fGridDayList.AllowEditing = False
    Me.fGridDayList.ColumnInfo = resources.GetString("fGridDayList.ColumnInfo")
    Me.fGridDayList.Dock = System.Windows.Forms.DockStyle.Fill
    Me.fGridDayList.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
    Me.fGridDayList.Location = New System.Drawing.Point(3, 17)
    Me.fGridDayList.Name = "fGridDayList"
    Me.fGridDayList.Rows.Count = 1
    Me.fGridDayList.Rows.DefaultSize = 20
    Me.fGridDayList.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.Row
    Me.fGridDayList.Size = New System.Drawing.Size(406, 127)
    Me.fGridDayList.TabIndex = 0
    Me.fGridDayList.TabStop = False
    Me.fGridDayList.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2010Silver
    '
    'lblCurrentMisu
    '
    Me.lblCurrentMisu.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
    Me.lblCurrentMisu.Font = New System.Drawing.Font("굴림", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
    Me.lblCurrentMisu.Location = New System.Drawing.Point(70, 107)
    Me.lblCurrentMisu.Name = "lblCurrentMisu"
    Me.lblCurrentMisu.Size = New System.Drawing.Size(193, 28)
    Me.lblCurrentMisu.TabIndex = 21
    Me.lblCurrentMisu.Text = "0"
    Me.lblCurrentMisu.TextAlign = System.Drawing.ContentAlignment.MiddleRight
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
    'chkUnitPriceTax
    '
    Me.chkUnitPriceTax.AutoSize = True
    Me.chkUnitPriceTax.Location = New System.Drawing.Point(270, 113)
    Me.chkUnitPriceTax.Name = "chkUnitPriceTax"
    Me.chkUnitPriceTax.Size = New System.Drawing.Size(140, 16)
    Me.chkUnitPriceTax.TabIndex = 30
    Me.chkUnitPriceTax.TabStop = False
    Me.chkUnitPriceTax.Text = "VAT포함 단가로 입력"
    Me.chkUnitPriceTax.UseVisualStyleBackColor = True
    '
    'GroupBox3
    '
    Me.GroupBox3.Controls.Add(Me.chkUnitPriceTax)
    Me.GroupBox3.Controls.Add(Me.lblSlipStatus)
    Me.GroupBox3.Controls.Add(Me.Label11)
    Me.GroupBox3.Controls.Add(Me.lblCurrentMisu)
    Me.GroupBox3.Controls.Add(Me.btnNextDay)
    Me.GroupBox3.Controls.Add(Me.btnNextMonth)
    Me.GroupBox3.Controls.Add(Me.btnToDay)
    Me.GroupBox3.Controls.Add(Me.btnPrevDay)
    Me.GroupBox3.Controls.Add(Me.btnPrevMonth)
    Me.GroupBox3.Controls.Add(Me.txtClientName)
    Me.GroupBox3.Controls.Add(Me.lblSlipCode)
    Me.GroupBox3.Controls.Add(Me.lblAddClient)
    Me.GroupBox3.Controls.Add(Me.lblClientCode)
    Me.GroupBox3.Controls.Add(Me.dtSlipDate)
    Me.GroupBox3.Controls.Add(Me.Label3)
    Me.GroupBox3.Controls.Add(Me.Label2)
    Me.GroupBox3.Controls.Add(Me.Label1)
    Me.GroupBox3.Location = New System.Drawing.Point(10, 10)
    Me.GroupBox3.Name = "GroupBox3"
    Me.GroupBox3.Size = New System.Drawing.Size(420, 147)
    Me.GroupBox3.TabIndex = 31
    Me.GroupBox3.TabStop = False
    Me.GroupBox3.Text = "견적 업체 기본 정보"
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
    Me.txtClientName.Location = New System.Drawing.Point(70, 78)
    Me.txtClientName.Margin = New System.Windows.Forms.Padding(0)
    Me.txtClientName.MaxLength = 100
    Me.txtClientName.Name = "txtClientName"
    Me.txtClientName.Size = New System.Drawing.Size(193, 24)
    Me.txtClientName.TabIndex = 1
    Me.txtClientName.WordWrap = False
    '
    'lblSlipCode
    '
    Me.lblSlipCode.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.lblSlipCode.Font = New System.Drawing.Font("굴림", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
    Me.lblSlipCode.Location = New System.Drawing.Point(70, 52)
    Me.lblSlipCode.Name = "lblSlipCode"
    Me.lblSlipCode.Size = New System.Drawing.Size(104, 21)
    Me.lblSlipCode.TabIndex = 12
    Me.lblSlipCode.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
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
    '
    'lblClientCode
    '
    Me.lblClientCode.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.lblClientCode.Font = New System.Drawing.Font("굴림", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
    Me.lblClientCode.Location = New System.Drawing.Point(274, 80)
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
    Me.txtSlipMemo1.Name = "txtSlipMemo1"
    Me.txtSlipMemo1.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
    Me.txtSlipMemo1.Size = New System.Drawing.Size(397, 58)
    Me.txtSlipMemo1.TabIndex = 0
    Me.txtSlipMemo1.Tag = Nothing
    Me.txtSlipMemo1.VerticalAlign = C1.Win.C1Input.VerticalAlignEnum.Middle
    Me.txtSlipMemo1.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2010Blue
    '
    'pnlOption
    '
    Me.pnlOption.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.pnlOption.Controls.Add(Me.chkPrintPreview)
    Me.pnlOption.Controls.Add(Me.chkAutoPrint)
    Me.pnlOption.Location = New System.Drawing.Point(280, 10)
    Me.pnlOption.Name = "pnlOption"
    Me.pnlOption.Size = New System.Drawing.Size(150, 77)
    Me.pnlOption.TabIndex = 43
    Me.pnlOption.Visible = False
    '
    'chkPrintPreview
    '
    Me.chkPrintPreview.AutoSize = True
    Me.chkPrintPreview.Location = New System.Drawing.Point(9, 38)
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
    'btnSlipPrint
    '
    Me.btnSlipPrint.Location = New System.Drawing.Point(423, 519)
    Me.btnSlipPrint.Name = "btnSlipPrint"
    Me.btnSlipPrint.Size = New System.Drawing.Size(129, 31)
    Me.btnSlipPrint.TabIndex = 37
    Me.btnSlipPrint.Text = "거래명세표 인쇄(F2)"
    Me.btnSlipPrint.UseVisualStyleBackColor = True
    '
    'GroupBox4
    '
    Me.GroupBox4.Controls.Add(Me.txtSlipMemo1)
    Me.GroupBox4.Controls.Add(Me.Label4)
    Me.GroupBox4.Location = New System.Drawing.Point(4, 429)
    Me.GroupBox4.Name = "GroupBox4"
    Me.GroupBox4.Size = New System.Drawing.Size(447, 82)
    Me.GroupBox4.TabIndex = 34
    Me.GroupBox4.TabStop = False
    Me.GroupBox4.Text = "내역"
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
    'btnSave
    '
    Me.btnSave.Location = New System.Drawing.Point(149, 519)
    Me.btnSave.Name = "btnSave"
    Me.btnSave.Size = New System.Drawing.Size(116, 31)
    Me.btnSave.TabIndex = 35
    Me.btnSave.Text = "저장(F5)"
    Me.btnSave.UseVisualStyleBackColor = True
    '
    'btnNew
    '
    Me.btnNew.Location = New System.Drawing.Point(7, 519)
    Me.btnNew.Name = "btnNew"
    Me.btnNew.Size = New System.Drawing.Size(92, 31)
    Me.btnNew.TabIndex = 40
    Me.btnNew.Text = "새로작성(F3)"
    Me.btnNew.UseVisualStyleBackColor = True
    '
    'btnSlipCopy
    '
    Me.btnSlipCopy.Location = New System.Drawing.Point(286, 519)
    Me.btnSlipCopy.Name = "btnSlipCopy"
    Me.btnSlipCopy.Size = New System.Drawing.Size(116, 31)
    Me.btnSlipCopy.TabIndex = 36
    Me.btnSlipCopy.Text = "전표복사(F12)"
    Me.btnSlipCopy.UseVisualStyleBackColor = True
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
    Me.fGrid.KeyActionEnter = C1.Win.C1FlexGrid.KeyActionEnum.None
    Me.fGrid.Location = New System.Drawing.Point(3, 17)
    Me.fGrid.Name = "fGrid"
    Me.fGrid.Rows.Count = 2
    Me.fGrid.Rows.DefaultSize = 22
    Me.fGrid.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.RowRange
    Me.fGrid.Size = New System.Drawing.Size(838, 239)
    Me.fGrid.StyleInfo = resources.GetString("fGrid.StyleInfo")
    Me.fGrid.TabIndex = 0
    Me.fGrid.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2010Silver
    '
    'GroupBox5
    '
    Me.GroupBox5.Controls.Add(Me.fGrid)
    Me.GroupBox5.Location = New System.Drawing.Point(4, 162)
    Me.GroupBox5.Name = "GroupBox5"
    Me.GroupBox5.Size = New System.Drawing.Size(844, 259)
    Me.GroupBox5.TabIndex = 32
    Me.GroupBox5.TabStop = False
    Me.GroupBox5.Text = "내역 / 전체에서=<F3:새로작성><F5:저장><F12:전표복사> / 내역에서=<F6:현재줄 이전 매출단가><F7:현재" & _
        "줄 과세/면세 전환><F9:상품등록>"
    '
    'btnExit
    '
    Me.btnExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
    Me.btnExit.Location = New System.Drawing.Point(753, 519)
    Me.btnExit.Name = "btnExit"
    Me.btnExit.Size = New System.Drawing.Size(92, 31)
    Me.btnExit.TabIndex = 39
    Me.btnExit.Text = "닫기(Esc)"
    Me.btnExit.UseVisualStyleBackColor = True
    '
    'lblSlipTotal
    '
    Me.lblSlipTotal.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
    Me.lblSlipTotal.DataType = GetType(Decimal)
    Me.lblSlipTotal.Font = New System.Drawing.Font("굴림", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
    Me.lblSlipTotal.FormatInfo.CustomFormat = "#,##0"
    Me.lblSlipTotal.FormatInfo.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
    Me.lblSlipTotal.FormatInfo.Inherit = CType(216, C1.Win.C1Input.FormatInfoInheritFlags)
    Me.lblSlipTotal.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
    Me.lblSlipTotal.Location = New System.Drawing.Point(66, 24)
    Me.lblSlipTotal.Name = "lblSlipTotal"
    Me.lblSlipTotal.NullText = "0"
    Me.lblSlipTotal.Padding = New System.Windows.Forms.Padding(0, 0, 2, 0)
    Me.lblSlipTotal.Size = New System.Drawing.Size(193, 30)
    Me.lblSlipTotal.TabIndex = 19
    Me.lblSlipTotal.Tag = Nothing
    Me.lblSlipTotal.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.lblSlipTotal.Value = New Decimal(New Integer() {0, 0, 0, 0})
    '
    'Label9
    '
    Me.Label9.AutoSize = True
    Me.Label9.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
    Me.Label9.Location = New System.Drawing.Point(263, 31)
    Me.Label9.Name = "Label9"
    Me.Label9.Size = New System.Drawing.Size(25, 16)
    Me.Label9.TabIndex = 24
    Me.Label9.Text = "원"
    '
    'Label12
    '
    Me.Label12.AutoSize = True
    Me.Label12.Font = New System.Drawing.Font("굴림체", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
    Me.Label12.Location = New System.Drawing.Point(9, 33)
    Me.Label12.Name = "Label12"
    Me.Label12.Size = New System.Drawing.Size(53, 12)
    Me.Label12.TabIndex = 18
    Me.Label12.Text = "전표합계"
    '
    'btnDelete
    '
    Me.btnDelete.Location = New System.Drawing.Point(619, 519)
    Me.btnDelete.Name = "btnDelete"
    Me.btnDelete.Size = New System.Drawing.Size(75, 31)
    Me.btnDelete.TabIndex = 38
    Me.btnDelete.Text = "삭제(F8)"
    Me.btnDelete.UseVisualStyleBackColor = True
    '
    'Panel2
    '
    Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
    Me.Panel2.Controls.Add(Me.Label9)
    Me.Panel2.Controls.Add(Me.lblSlipTotal)
    Me.Panel2.Controls.Add(Me.Label12)
    Me.Panel2.Location = New System.Drawing.Point(457, 429)
    Me.Panel2.Name = "Panel2"
    Me.Panel2.Size = New System.Drawing.Size(290, 82)
    Me.Panel2.TabIndex = 42
    '
    'fmSlipEstimate
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.ClientSize = New System.Drawing.Size(852, 561)
    Me.ControlBox = False
    Me.Controls.Add(Me.gbDayList)
    Me.Controls.Add(Me.GroupBox3)
    Me.Controls.Add(Me.pnlOption)
    Me.Controls.Add(Me.btnSlipPrint)
    Me.Controls.Add(Me.GroupBox4)
    Me.Controls.Add(Me.btnSave)
    Me.Controls.Add(Me.btnNew)
    Me.Controls.Add(Me.btnSlipCopy)
    Me.Controls.Add(Me.GroupBox5)
    Me.Controls.Add(Me.btnExit)
    Me.Controls.Add(Me.btnDelete)
    Me.Controls.Add(Me.Panel2)
    Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
    Me.Name = "fmSlipEstimate"
    Me.Text = "견적서"
    Me.gbDayList.ResumeLayout(False)
    CType(Me.fGridDayList, System.ComponentModel.ISupportInitialize).EndInit()
    Me.GroupBox3.ResumeLayout(False)
    Me.GroupBox3.PerformLayout()
    CType(Me.txtSlipMemo1, System.ComponentModel.ISupportInitialize).EndInit()
    Me.pnlOption.ResumeLayout(False)
    Me.pnlOption.PerformLayout()
    Me.GroupBox4.ResumeLayout(False)
    Me.GroupBox4.PerformLayout()
    CType(Me.fGrid, System.ComponentModel.ISupportInitialize).EndInit()
    Me.GroupBox5.ResumeLayout(False)
    CType(Me.lblSlipTotal, System.ComponentModel.ISupportInitialize).EndInit()
    Me.Panel2.ResumeLayout(False)
    Me.Panel2.PerformLayout()
    Me.ResumeLayout(False)

  End Sub
    Friend WithEvents lblSlipStatus As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents gbDayList As System.Windows.Forms.GroupBox
    Friend WithEvents fGridDayList As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents lblCurrentMisu As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents chkUnitPriceTax As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents btnNextDay As System.Windows.Forms.Button
    Friend WithEvents btnNextMonth As System.Windows.Forms.Button
    Friend WithEvents btnToDay As System.Windows.Forms.Button
    Friend WithEvents btnPrevDay As System.Windows.Forms.Button
    Friend WithEvents btnPrevMonth As System.Windows.Forms.Button
    Friend WithEvents txtClientName As System.Windows.Forms.TextBox
    Friend WithEvents lblSlipCode As System.Windows.Forms.Label
    Friend WithEvents lblAddClient As System.Windows.Forms.Label
    Friend WithEvents lblClientCode As System.Windows.Forms.Label
    Friend WithEvents dtSlipDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtSlipMemo1 As C1.Win.C1Input.C1TextBox
    Friend WithEvents pnlOption As System.Windows.Forms.Panel
    Friend WithEvents chkPrintPreview As System.Windows.Forms.CheckBox
    Friend WithEvents chkAutoPrint As System.Windows.Forms.CheckBox
    Friend WithEvents btnSlipPrint As System.Windows.Forms.Button
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnNew As System.Windows.Forms.Button
    Friend WithEvents btnSlipCopy As System.Windows.Forms.Button
    Friend WithEvents fGrid As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents lblSlipTotal As C1.Win.C1Input.C1Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents btnDelete As System.Windows.Forms.Button
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
End Class
