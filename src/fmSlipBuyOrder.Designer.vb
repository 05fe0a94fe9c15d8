<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fmSlipBuyOrder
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(fmSlipBuyOrder))
        Me.fGridDayList = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.일발주리스트BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.LightERPDataSet = New LightERP.LightERPDataSet()
        Me.lblSlipStatus = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btnDelete = New System.Windows.Forms.Button()
        Me.gbDayList = New System.Windows.Forms.GroupBox()
        Me.btnNextDay = New System.Windows.Forms.Button()
        Me.btnNextMonth = New System.Windows.Forms.Button()
        Me.btnSlipPrint = New System.Windows.Forms.Button()
        Me.btnExit = New System.Windows.Forms.Button()
        Me.btnToDay = New System.Windows.Forms.Button()
        Me.btnPrevDay = New System.Windows.Forms.Button()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.btnNew = New System.Windows.Forms.Button()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.fGrid = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.btnPrevMonth = New System.Windows.Forms.Button()
        Me.txtClientName = New System.Windows.Forms.TextBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.lblVisibleReleaseDate = New System.Windows.Forms.Label()
        Me.txtLogisName = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.lblOption = New System.Windows.Forms.Label()
        Me.pnlOption = New System.Windows.Forms.Panel()
        Me.btnCloseOption = New System.Windows.Forms.Button()
        Me.chkPrintPreview = New System.Windows.Forms.CheckBox()
        Me.chkAutoPrint = New System.Windows.Forms.CheckBox()
        Me.txtSiteName = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.dtReleaseDate = New System.Windows.Forms.DateTimePicker()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.lblFax = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lblTel = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.lblClientEmp = New System.Windows.Forms.Label()
        Me.lblSlipCode = New System.Windows.Forms.Label()
        Me.lblAddClient = New System.Windows.Forms.Label()
        Me.lblClientCode = New System.Windows.Forms.Label()
        Me.dtSlipDate = New System.Windows.Forms.DateTimePicker()
        Me.lblMiJiJung = New System.Windows.Forms.Label()
        Me.일발주리스트TableAdapter = New LightERP.LightERPDataSetTableAdapters.일발주리스트TableAdapter()
        CType(Me.fGridDayList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.일발주리스트BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LightERPDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbDayList.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        CType(Me.fGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        Me.pnlOption.SuspendLayout()
        Me.SuspendLayout()
        '
        'fGridDayList
        '
        Me.fGridDayList.AllowEditing = False
        Me.fGridDayList.ColumnInfo = resources.GetString("fGridDayList.ColumnInfo")
        Me.fGridDayList.DataSource = Me.일발주리스트BindingSource
        Me.fGridDayList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.fGridDayList.ExtendLastCol = True
        Me.fGridDayList.FocusRect = C1.Win.C1FlexGrid.FocusRectEnum.Solid
        Me.fGridDayList.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.fGridDayList.Location = New System.Drawing.Point(3, 17)
        Me.fGridDayList.Name = "fGridDayList"
        Me.fGridDayList.Rows.Count = 1
        Me.fGridDayList.Rows.DefaultSize = 20
        Me.fGridDayList.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.Row
        Me.fGridDayList.Size = New System.Drawing.Size(468, 220)
        Me.fGridDayList.TabIndex = 0
        Me.fGridDayList.TabStop = False
        Me.fGridDayList.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2010Silver
        '
        '일발주리스트BindingSource
        '
        Me.일발주리스트BindingSource.DataMember = "일발주리스트"
        Me.일발주리스트BindingSource.DataSource = Me.LightERPDataSet
        '
        'LightERPDataSet
        '
        Me.LightERPDataSet.DataSetName = "LightERPDataSet"
        Me.LightERPDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'lblSlipStatus
        '
        Me.lblSlipStatus.BackColor = System.Drawing.Color.White
        Me.lblSlipStatus.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblSlipStatus.Font = New System.Drawing.Font("굴림", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblSlipStatus.ForeColor = System.Drawing.Color.Red
        Me.lblSlipStatus.Location = New System.Drawing.Point(175, 51)
        Me.lblSlipStatus.Name = "lblSlipStatus"
        Me.lblSlipStatus.Size = New System.Drawing.Size(132, 21)
        Me.lblSlipStatus.TabIndex = 25
        Me.lblSlipStatus.Text = "전표작성중"
        Me.lblSlipStatus.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblSlipStatus.Visible = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(7, 82)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(57, 12)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "거  래  처"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(7, 55)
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
        'btnDelete
        '
        Me.btnDelete.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnDelete.Location = New System.Drawing.Point(460, 583)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(139, 31)
        Me.btnDelete.TabIndex = 20
        Me.btnDelete.Text = "삭제(F9)"
        Me.btnDelete.UseVisualStyleBackColor = True
        '
        'gbDayList
        '
        Me.gbDayList.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbDayList.Controls.Add(Me.fGridDayList)
        Me.gbDayList.Location = New System.Drawing.Point(506, 10)
        Me.gbDayList.Name = "gbDayList"
        Me.gbDayList.Size = New System.Drawing.Size(474, 240)
        Me.gbDayList.TabIndex = 14
        Me.gbDayList.TabStop = False
        Me.gbDayList.Text = "일 발주 리스트(F11) , 하루전(<-) , 오늘(HOME) , 익일(->)"
        '
        'btnNextDay
        '
        Me.btnNextDay.Location = New System.Drawing.Point(355, 23)
        Me.btnNextDay.Name = "btnNextDay"
        Me.btnNextDay.Size = New System.Drawing.Size(29, 23)
        Me.btnNextDay.TabIndex = 18
        Me.btnNextDay.TabStop = False
        Me.btnNextDay.Text = ">"
        Me.btnNextDay.UseVisualStyleBackColor = True
        '
        'btnNextMonth
        '
        Me.btnNextMonth.Location = New System.Drawing.Point(384, 23)
        Me.btnNextMonth.Name = "btnNextMonth"
        Me.btnNextMonth.Size = New System.Drawing.Size(29, 23)
        Me.btnNextMonth.TabIndex = 17
        Me.btnNextMonth.TabStop = False
        Me.btnNextMonth.Text = ">>"
        Me.btnNextMonth.UseVisualStyleBackColor = True
        '
        'btnSlipPrint
        '
        Me.btnSlipPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnSlipPrint.Location = New System.Drawing.Point(313, 583)
        Me.btnSlipPrint.Name = "btnSlipPrint"
        Me.btnSlipPrint.Size = New System.Drawing.Size(139, 31)
        Me.btnSlipPrint.TabIndex = 19
        Me.btnSlipPrint.Text = "구매 발주서 인쇄(F7)"
        Me.btnSlipPrint.UseVisualStyleBackColor = True
        '
        'btnExit
        '
        Me.btnExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnExit.Location = New System.Drawing.Point(885, 583)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(92, 31)
        Me.btnExit.TabIndex = 21
        Me.btnExit.Text = "닫기(Esc)"
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'btnToDay
        '
        Me.btnToDay.Location = New System.Drawing.Point(326, 23)
        Me.btnToDay.Name = "btnToDay"
        Me.btnToDay.Size = New System.Drawing.Size(29, 23)
        Me.btnToDay.TabIndex = 16
        Me.btnToDay.TabStop = False
        Me.btnToDay.Text = "="
        Me.btnToDay.UseVisualStyleBackColor = True
        '
        'btnPrevDay
        '
        Me.btnPrevDay.Location = New System.Drawing.Point(297, 23)
        Me.btnPrevDay.Name = "btnPrevDay"
        Me.btnPrevDay.Size = New System.Drawing.Size(29, 23)
        Me.btnPrevDay.TabIndex = 15
        Me.btnPrevDay.TabStop = False
        Me.btnPrevDay.Text = "<"
        Me.btnPrevDay.UseVisualStyleBackColor = True
        '
        'btnSave
        '
        Me.btnSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnSave.Location = New System.Drawing.Point(166, 583)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(139, 31)
        Me.btnSave.TabIndex = 17
        Me.btnSave.Text = "저장(F5)"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'btnNew
        '
        Me.btnNew.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnNew.Location = New System.Drawing.Point(19, 583)
        Me.btnNew.Name = "btnNew"
        Me.btnNew.Size = New System.Drawing.Size(139, 31)
        Me.btnNew.TabIndex = 22
        Me.btnNew.Text = "새로작성(F3)"
        Me.btnNew.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox5.Controls.Add(Me.fGrid)
        Me.GroupBox5.Location = New System.Drawing.Point(4, 266)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(976, 311)
        Me.GroupBox5.TabIndex = 15
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "<F3:새로작성><F5:저장>"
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
        Me.fGrid.Size = New System.Drawing.Size(970, 291)
        Me.fGrid.StyleInfo = resources.GetString("fGrid.StyleInfo")
        Me.fGrid.TabIndex = 0
        Me.fGrid.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2010Silver
        '
        'btnPrevMonth
        '
        Me.btnPrevMonth.Location = New System.Drawing.Point(268, 23)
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
        Me.txtClientName.Location = New System.Drawing.Point(70, 76)
        Me.txtClientName.Margin = New System.Windows.Forms.Padding(0)
        Me.txtClientName.MaxLength = 100
        Me.txtClientName.Name = "txtClientName"
        Me.txtClientName.Size = New System.Drawing.Size(273, 24)
        Me.txtClientName.TabIndex = 1
        Me.txtClientName.WordWrap = False
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.lblVisibleReleaseDate)
        Me.GroupBox3.Controls.Add(Me.txtLogisName)
        Me.GroupBox3.Controls.Add(Me.Label5)
        Me.GroupBox3.Controls.Add(Me.lblOption)
        Me.GroupBox3.Controls.Add(Me.pnlOption)
        Me.GroupBox3.Controls.Add(Me.txtSiteName)
        Me.GroupBox3.Controls.Add(Me.Label8)
        Me.GroupBox3.Controls.Add(Me.dtReleaseDate)
        Me.GroupBox3.Controls.Add(Me.Label9)
        Me.GroupBox3.Controls.Add(Me.Label6)
        Me.GroupBox3.Controls.Add(Me.lblFax)
        Me.GroupBox3.Controls.Add(Me.Label4)
        Me.GroupBox3.Controls.Add(Me.lblTel)
        Me.GroupBox3.Controls.Add(Me.Label11)
        Me.GroupBox3.Controls.Add(Me.lblClientEmp)
        Me.GroupBox3.Controls.Add(Me.lblSlipStatus)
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
        Me.GroupBox3.Controls.Add(Me.lblMiJiJung)
        Me.GroupBox3.Location = New System.Drawing.Point(10, 10)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(490, 240)
        Me.GroupBox3.TabIndex = 0
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "구매 발주서 기본 정보"
        '
        'lblVisibleReleaseDate
        '
        Me.lblVisibleReleaseDate.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblVisibleReleaseDate.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblVisibleReleaseDate.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblVisibleReleaseDate.Location = New System.Drawing.Point(345, 103)
        Me.lblVisibleReleaseDate.Name = "lblVisibleReleaseDate"
        Me.lblVisibleReleaseDate.Size = New System.Drawing.Size(93, 24)
        Me.lblVisibleReleaseDate.TabIndex = 55
        Me.lblVisibleReleaseDate.Text = "납기지정(F8)"
        Me.lblVisibleReleaseDate.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtLogisName
        '
        Me.txtLogisName.BackColor = System.Drawing.SystemColors.Window
        Me.txtLogisName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtLogisName.Font = New System.Drawing.Font("굴림", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtLogisName.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.txtLogisName.Location = New System.Drawing.Point(70, 158)
        Me.txtLogisName.Margin = New System.Windows.Forms.Padding(0)
        Me.txtLogisName.MaxLength = 100
        Me.txtLogisName.Name = "txtLogisName"
        Me.txtLogisName.Size = New System.Drawing.Size(368, 24)
        Me.txtLogisName.TabIndex = 4
        Me.txtLogisName.WordWrap = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(7, 164)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(57, 12)
        Me.Label5.TabIndex = 54
        Me.Label5.Text = "배  송  지"
        '
        'lblOption
        '
        Me.lblOption.AutoSize = True
        Me.lblOption.Location = New System.Drawing.Point(153, 1)
        Me.lblOption.Name = "lblOption"
        Me.lblOption.Size = New System.Drawing.Size(91, 12)
        Me.lblOption.TabIndex = 51
        Me.lblOption.Text = "옵션(Ctrl + F11)"
        '
        'pnlOption
        '
        Me.pnlOption.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlOption.Controls.Add(Me.btnCloseOption)
        Me.pnlOption.Controls.Add(Me.chkPrintPreview)
        Me.pnlOption.Controls.Add(Me.chkAutoPrint)
        Me.pnlOption.Location = New System.Drawing.Point(141, 20)
        Me.pnlOption.Name = "pnlOption"
        Me.pnlOption.Size = New System.Drawing.Size(150, 105)
        Me.pnlOption.TabIndex = 50
        Me.pnlOption.Visible = False
        '
        'btnCloseOption
        '
        Me.btnCloseOption.Location = New System.Drawing.Point(9, 69)
        Me.btnCloseOption.Name = "btnCloseOption"
        Me.btnCloseOption.Size = New System.Drawing.Size(126, 24)
        Me.btnCloseOption.TabIndex = 2
        Me.btnCloseOption.Text = "닫기(Esc)"
        Me.btnCloseOption.UseVisualStyleBackColor = True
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
        'txtSiteName
        '
        Me.txtSiteName.BackColor = System.Drawing.SystemColors.Window
        Me.txtSiteName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtSiteName.Font = New System.Drawing.Font("굴림", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtSiteName.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.txtSiteName.Location = New System.Drawing.Point(70, 130)
        Me.txtSiteName.Margin = New System.Windows.Forms.Padding(0)
        Me.txtSiteName.MaxLength = 100
        Me.txtSiteName.Name = "txtSiteName"
        Me.txtSiteName.Size = New System.Drawing.Size(368, 24)
        Me.txtSiteName.TabIndex = 3
        Me.txtSiteName.WordWrap = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(7, 136)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(57, 12)
        Me.Label8.TabIndex = 49
        Me.Label8.Text = "현  장  명"
        '
        'dtReleaseDate
        '
        Me.dtReleaseDate.Font = New System.Drawing.Font("굴림", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.dtReleaseDate.Location = New System.Drawing.Point(70, 103)
        Me.dtReleaseDate.Name = "dtReleaseDate"
        Me.dtReleaseDate.Size = New System.Drawing.Size(194, 24)
        Me.dtReleaseDate.TabIndex = 2
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(7, 109)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(57, 12)
        Me.Label9.TabIndex = 47
        Me.Label9.Text = "납  기  일"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(273, 214)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(28, 12)
        Me.Label6.TabIndex = 45
        Me.Label6.Text = "FAX"
        '
        'lblFax
        '
        Me.lblFax.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblFax.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblFax.Location = New System.Drawing.Point(311, 210)
        Me.lblFax.Name = "lblFax"
        Me.lblFax.Size = New System.Drawing.Size(166, 21)
        Me.lblFax.TabIndex = 44
        Me.lblFax.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(7, 215)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(53, 12)
        Me.Label4.TabIndex = 43
        Me.Label4.Text = "전화번호"
        '
        'lblTel
        '
        Me.lblTel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTel.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblTel.Location = New System.Drawing.Point(70, 210)
        Me.lblTel.Name = "lblTel"
        Me.lblTel.Size = New System.Drawing.Size(166, 21)
        Me.lblTel.TabIndex = 42
        Me.lblTel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(7, 189)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(57, 12)
        Me.Label11.TabIndex = 41
        Me.Label11.Text = "담  당  자"
        '
        'lblClientEmp
        '
        Me.lblClientEmp.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblClientEmp.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblClientEmp.Location = New System.Drawing.Point(70, 185)
        Me.lblClientEmp.Name = "lblClientEmp"
        Me.lblClientEmp.Size = New System.Drawing.Size(407, 21)
        Me.lblClientEmp.TabIndex = 40
        Me.lblClientEmp.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblSlipCode
        '
        Me.lblSlipCode.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblSlipCode.Font = New System.Drawing.Font("굴림", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblSlipCode.Location = New System.Drawing.Point(70, 51)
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
        Me.lblAddClient.Location = New System.Drawing.Point(345, 51)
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
        Me.lblClientCode.Location = New System.Drawing.Point(345, 77)
        Me.lblClientCode.Name = "lblClientCode"
        Me.lblClientCode.Size = New System.Drawing.Size(93, 24)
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
        'lblMiJiJung
        '
        Me.lblMiJiJung.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblMiJiJung.Font = New System.Drawing.Font("굴림", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblMiJiJung.ForeColor = System.Drawing.Color.Red
        Me.lblMiJiJung.Location = New System.Drawing.Point(70, 103)
        Me.lblMiJiJung.Name = "lblMiJiJung"
        Me.lblMiJiJung.Size = New System.Drawing.Size(194, 24)
        Me.lblMiJiJung.TabIndex = 52
        Me.lblMiJiJung.Text = "미  지  정"
        Me.lblMiJiJung.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '일발주리스트TableAdapter
        '
        Me.일발주리스트TableAdapter.ClearBeforeFill = True
        '
        'fmSlipBuyOrder
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnExit
        Me.ClientSize = New System.Drawing.Size(984, 626)
        Me.Controls.Add(Me.btnDelete)
        Me.Controls.Add(Me.gbDayList)
        Me.Controls.Add(Me.btnSlipPrint)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.btnNew)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.GroupBox3)
        Me.KeyPreview = True
        Me.Name = "fmSlipBuyOrder"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "구매 발주서"
        CType(Me.fGridDayList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.일발주리스트BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LightERPDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbDayList.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        CType(Me.fGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.pnlOption.ResumeLayout(False)
        Me.pnlOption.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents fGridDayList As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents lblSlipStatus As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnDelete As System.Windows.Forms.Button
    Friend WithEvents gbDayList As System.Windows.Forms.GroupBox
    Friend WithEvents btnNextDay As System.Windows.Forms.Button
    Friend WithEvents btnNextMonth As System.Windows.Forms.Button
    Friend WithEvents btnSlipPrint As System.Windows.Forms.Button
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents btnToDay As System.Windows.Forms.Button
    Friend WithEvents btnPrevDay As System.Windows.Forms.Button
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnNew As System.Windows.Forms.Button
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents fGrid As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents btnPrevMonth As System.Windows.Forms.Button
    Friend WithEvents txtClientName As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents lblSlipCode As System.Windows.Forms.Label
    Friend WithEvents lblAddClient As System.Windows.Forms.Label
    Friend WithEvents lblClientCode As System.Windows.Forms.Label
    Friend WithEvents dtSlipDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtSiteName As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents dtReleaseDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents lblFax As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lblTel As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents lblClientEmp As System.Windows.Forms.Label
    Friend WithEvents pnlOption As System.Windows.Forms.Panel
    Friend WithEvents chkPrintPreview As System.Windows.Forms.CheckBox
    Friend WithEvents chkAutoPrint As System.Windows.Forms.CheckBox
    Friend WithEvents lblOption As System.Windows.Forms.Label
    Friend WithEvents btnCloseOption As System.Windows.Forms.Button
    Friend WithEvents 일발주리스트BindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents LightERPDataSet As LightERP.LightERPDataSet
    Friend WithEvents 일발주리스트TableAdapter As LightERP.LightERPDataSetTableAdapters.일발주리스트TableAdapter
    Friend WithEvents lblMiJiJung As System.Windows.Forms.Label
    Friend WithEvents txtLogisName As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lblVisibleReleaseDate As System.Windows.Forms.Label
End Class
