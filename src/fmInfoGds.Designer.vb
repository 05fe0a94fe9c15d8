<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fmInfoGds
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(fmInfoGds))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnRefresh = New System.Windows.Forms.Button()
        Me.btnExport = New System.Windows.Forms.Button()
        Me.btnExit = New System.Windows.Forms.Button()
        Me.btnImport = New System.Windows.Forms.Button()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.btnNew = New System.Windows.Forms.Button()
        Me.grpCliDefaultInfo = New System.Windows.Forms.GroupBox()
        Me.lbl품명수정 = New System.Windows.Forms.Label()
        Me.lbl품명Working = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.lblCopyInfo = New System.Windows.Forms.Label()
        Me.txt직전작업코드 = New C1.Win.C1Input.C1TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.lbl품목코드 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.cbo계정 = New System.Windows.Forms.ComboBox()
        Me.계정목록BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.LightERPDataSet = New LightERP.LightERPDataSet()
        Me.lbl계정추가 = New System.Windows.Forms.Label()
        Me.cbo아이템 = New System.Windows.Forms.ComboBox()
        Me.아이템목록BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.cbo그룹 = New System.Windows.Forms.ComboBox()
        Me.그룹목록BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.txt포장수량 = New C1.Win.C1Input.C1TextBox()
        Me.chk단종여부 = New System.Windows.Forms.CheckBox()
        Me.chk재고유무 = New System.Windows.Forms.CheckBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtPP = New C1.Win.C1Input.C1TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtUP = New C1.Win.C1Input.C1TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.lbl아이템추가 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txt단위 = New C1.Win.C1Input.C1TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lbl그룹추가 = New System.Windows.Forms.Label()
        Me.lblEditType = New System.Windows.Forms.Label()
        Me.txt품명 = New C1.Win.C1Input.C1TextBox()
        Me.txt품목코드 = New C1.Win.C1Input.C1TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lblGdsType = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.품목코드BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.품목코드TableAdapter = New LightERP.LightERPDataSetTableAdapters.품목코드TableAdapter()
        Me.그룹목록TableAdapter = New LightERP.LightERPDataSetTableAdapters.그룹목록TableAdapter()
        Me.아이템목록TableAdapter = New LightERP.LightERPDataSetTableAdapters.아이템목록TableAdapter()
        Me.계정목록TableAdapter = New LightERP.LightERPDataSetTableAdapters.계정목록TableAdapter()
        Me.Splitter1 = New System.Windows.Forms.Splitter()
        Me.txtFindKey = New System.Windows.Forms.TextBox()
        Me.fGrid = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.Panel1.SuspendLayout()
        Me.grpCliDefaultInfo.SuspendLayout()
        CType(Me.txt직전작업코드, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.계정목록BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LightERPDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.아이템목록BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.그룹목록BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt포장수량, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtUP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt단위, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt품명, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt품목코드, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.품목코드BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.btnRefresh)
        Me.Panel1.Controls.Add(Me.btnExport)
        Me.Panel1.Controls.Add(Me.btnExit)
        Me.Panel1.Controls.Add(Me.btnImport)
        Me.Panel1.Controls.Add(Me.btnSave)
        Me.Panel1.Controls.Add(Me.btnNew)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 552)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(998, 47)
        Me.Panel1.TabIndex = 1
        '
        'btnRefresh
        '
        Me.btnRefresh.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnRefresh.Location = New System.Drawing.Point(670, 9)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Size = New System.Drawing.Size(106, 28)
        Me.btnRefresh.TabIndex = 122
        Me.btnRefresh.TabStop = False
        Me.btnRefresh.Text = "새로고침"
        Me.btnRefresh.UseVisualStyleBackColor = True
        '
        'btnExport
        '
        Me.btnExport.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnExport.Location = New System.Drawing.Point(525, 9)
        Me.btnExport.Name = "btnExport"
        Me.btnExport.Size = New System.Drawing.Size(105, 28)
        Me.btnExport.TabIndex = 2
        Me.btnExport.Text = "내보내기"
        Me.btnExport.UseVisualStyleBackColor = True
        '
        'btnExit
        '
        Me.btnExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnExit.Location = New System.Drawing.Point(853, 7)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(103, 32)
        Me.btnExit.TabIndex = 3
        Me.btnExit.Text = "닫기(Esc)"
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'btnImport
        '
        Me.btnImport.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnImport.Location = New System.Drawing.Point(414, 9)
        Me.btnImport.Name = "btnImport"
        Me.btnImport.Size = New System.Drawing.Size(105, 28)
        Me.btnImport.TabIndex = 1
        Me.btnImport.Text = "가져오기"
        Me.btnImport.UseVisualStyleBackColor = True
        Me.btnImport.Visible = False
        '
        'btnSave
        '
        Me.btnSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnSave.Location = New System.Drawing.Point(257, 9)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(106, 28)
        Me.btnSave.TabIndex = 0
        Me.btnSave.Text = "저장(F5)"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'btnNew
        '
        Me.btnNew.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnNew.Location = New System.Drawing.Point(75, 9)
        Me.btnNew.Name = "btnNew"
        Me.btnNew.Size = New System.Drawing.Size(106, 28)
        Me.btnNew.TabIndex = 4
        Me.btnNew.Text = "새로작성(F3)"
        Me.btnNew.UseVisualStyleBackColor = True
        '
        'grpCliDefaultInfo
        '
        Me.grpCliDefaultInfo.Controls.Add(Me.lbl품명수정)
        Me.grpCliDefaultInfo.Controls.Add(Me.lbl품명Working)
        Me.grpCliDefaultInfo.Controls.Add(Me.Label15)
        Me.grpCliDefaultInfo.Controls.Add(Me.Label13)
        Me.grpCliDefaultInfo.Controls.Add(Me.Label14)
        Me.grpCliDefaultInfo.Controls.Add(Me.lblCopyInfo)
        Me.grpCliDefaultInfo.Controls.Add(Me.txt직전작업코드)
        Me.grpCliDefaultInfo.Controls.Add(Me.Label12)
        Me.grpCliDefaultInfo.Controls.Add(Me.Label5)
        Me.grpCliDefaultInfo.Controls.Add(Me.lbl품목코드)
        Me.grpCliDefaultInfo.Controls.Add(Me.Label7)
        Me.grpCliDefaultInfo.Controls.Add(Me.cbo계정)
        Me.grpCliDefaultInfo.Controls.Add(Me.lbl계정추가)
        Me.grpCliDefaultInfo.Controls.Add(Me.cbo아이템)
        Me.grpCliDefaultInfo.Controls.Add(Me.cbo그룹)
        Me.grpCliDefaultInfo.Controls.Add(Me.txt포장수량)
        Me.grpCliDefaultInfo.Controls.Add(Me.chk단종여부)
        Me.grpCliDefaultInfo.Controls.Add(Me.chk재고유무)
        Me.grpCliDefaultInfo.Controls.Add(Me.Label11)
        Me.grpCliDefaultInfo.Controls.Add(Me.txtPP)
        Me.grpCliDefaultInfo.Controls.Add(Me.Label9)
        Me.grpCliDefaultInfo.Controls.Add(Me.txtUP)
        Me.grpCliDefaultInfo.Controls.Add(Me.Label21)
        Me.grpCliDefaultInfo.Controls.Add(Me.Label22)
        Me.grpCliDefaultInfo.Controls.Add(Me.Label23)
        Me.grpCliDefaultInfo.Controls.Add(Me.lbl아이템추가)
        Me.grpCliDefaultInfo.Controls.Add(Me.Label6)
        Me.grpCliDefaultInfo.Controls.Add(Me.txt단위)
        Me.grpCliDefaultInfo.Controls.Add(Me.Label4)
        Me.grpCliDefaultInfo.Controls.Add(Me.lbl그룹추가)
        Me.grpCliDefaultInfo.Controls.Add(Me.lblEditType)
        Me.grpCliDefaultInfo.Controls.Add(Me.txt품명)
        Me.grpCliDefaultInfo.Controls.Add(Me.txt품목코드)
        Me.grpCliDefaultInfo.Controls.Add(Me.Label10)
        Me.grpCliDefaultInfo.Controls.Add(Me.Label1)
        Me.grpCliDefaultInfo.Controls.Add(Me.Label18)
        Me.grpCliDefaultInfo.Controls.Add(Me.Label8)
        Me.grpCliDefaultInfo.Controls.Add(Me.Label3)
        Me.grpCliDefaultInfo.Controls.Add(Me.lblGdsType)
        Me.grpCliDefaultInfo.Controls.Add(Me.Label2)
        Me.grpCliDefaultInfo.Dock = System.Windows.Forms.DockStyle.Left
        Me.grpCliDefaultInfo.Location = New System.Drawing.Point(0, 0)
        Me.grpCliDefaultInfo.Name = "grpCliDefaultInfo"
        Me.grpCliDefaultInfo.Size = New System.Drawing.Size(483, 552)
        Me.grpCliDefaultInfo.TabIndex = 0
        Me.grpCliDefaultInfo.TabStop = False
        '
        'lbl품명수정
        '
        Me.lbl품명수정.BackColor = System.Drawing.SystemColors.Control
        Me.lbl품명수정.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl품명수정.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbl품명수정.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lbl품명수정.Location = New System.Drawing.Point(403, 79)
        Me.lbl품명수정.Name = "lbl품명수정"
        Me.lbl품명수정.Size = New System.Drawing.Size(72, 24)
        Me.lbl품명수정.TabIndex = 121
        Me.lbl품명수정.Text = "품명수정"
        Me.lbl품명수정.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl품명Working
        '
        Me.lbl품명Working.BackColor = System.Drawing.SystemColors.Control
        Me.lbl품명Working.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl품명Working.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lbl품명Working.Location = New System.Drawing.Point(87, 79)
        Me.lbl품명Working.Name = "lbl품명Working"
        Me.lbl품명Working.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.lbl품명Working.Size = New System.Drawing.Size(310, 24)
        Me.lbl품명Working.TabIndex = 120
        Me.lbl품명Working.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.SystemColors.Control
        Me.Label15.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label15.Location = New System.Drawing.Point(308, 54)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(145, 12)
        Me.Label15.TabIndex = 119
        Me.Label15.Text = "새로작성시 자동 생성됨"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(255, 302)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(63, 12)
        Me.Label13.TabIndex = 118
        Me.Label13.Text = "(판매단가)"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(255, 338)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(63, 12)
        Me.Label14.TabIndex = 117
        Me.Label14.Text = "(구입단가)"
        '
        'lblCopyInfo
        '
        Me.lblCopyInfo.BackColor = System.Drawing.SystemColors.Control
        Me.lblCopyInfo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblCopyInfo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblCopyInfo.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblCopyInfo.Location = New System.Drawing.Point(233, 20)
        Me.lblCopyInfo.Name = "lblCopyInfo"
        Me.lblCopyInfo.Size = New System.Drawing.Size(69, 21)
        Me.lblCopyInfo.TabIndex = 116
        Me.lblCopyInfo.Text = "내용복사"
        Me.lblCopyInfo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txt직전작업코드
        '
        Me.txt직전작업코드.AutoSize = False
        Me.txt직전작업코드.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt직전작업코드.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txt직전작업코드.DateTimeInput = False
        Me.txt직전작업코드.DisplayFormat.Inherit = CType(212, C1.Win.C1Input.FormatInfoInheritFlags)
        Me.txt직전작업코드.EditFormat.Inherit = CType(212, C1.Win.C1Input.FormatInfoInheritFlags)
        Me.txt직전작업코드.Font = New System.Drawing.Font("굴림", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txt직전작업코드.ImeMode = System.Windows.Forms.ImeMode.Alpha
        Me.txt직전작업코드.Location = New System.Drawing.Point(87, 20)
        Me.txt직전작업코드.MaxLength = 40
        Me.txt직전작업코드.Name = "txt직전작업코드"
        Me.txt직전작업코드.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.txt직전작업코드.ReadOnly = True
        Me.txt직전작업코드.Size = New System.Drawing.Size(144, 21)
        Me.txt직전작업코드.TabIndex = 115
        Me.txt직전작업코드.TabStop = False
        Me.txt직전작업코드.Tag = Nothing
        Me.txt직전작업코드.VerticalAlign = C1.Win.C1Input.VerticalAlignEnum.Center
        Me.txt직전작업코드.VisualStyle = C1.Win.C1Input.VisualStyle.Office2010Blue
        Me.txt직전작업코드.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2010Blue
        Me.txt직전작업코드.WordWrap = False
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.SystemColors.Control
        Me.Label12.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label12.Location = New System.Drawing.Point(3, 24)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(83, 12)
        Me.Label12.TabIndex = 114
        Me.Label12.Text = "직전작업코드"
        '
        'Label5
        '
        Me.Label5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label5.Location = New System.Drawing.Point(357, 15)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(117, 12)
        Me.Label5.TabIndex = 113
        Me.Label5.Text = "품목 검색(F7) -->"
        '
        'lbl품목코드
        '
        Me.lbl품목코드.BackColor = System.Drawing.SystemColors.Control
        Me.lbl품목코드.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl품목코드.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lbl품목코드.Location = New System.Drawing.Point(87, 48)
        Me.lbl품목코드.Name = "lbl품목코드"
        Me.lbl품목코드.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.lbl품목코드.Size = New System.Drawing.Size(215, 24)
        Me.lbl품목코드.TabIndex = 112
        Me.lbl품목코드.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.SystemColors.Control
        Me.Label7.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label7.Location = New System.Drawing.Point(9, 54)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(72, 12)
        Me.Label7.TabIndex = 111
        Me.Label7.Text = "품목 코드 :"
        '
        'cbo계정
        '
        Me.cbo계정.BackColor = System.Drawing.SystemColors.Window
        Me.cbo계정.DataSource = Me.계정목록BindingSource
        Me.cbo계정.DisplayMember = "계정명"
        Me.cbo계정.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo계정.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cbo계정.FormattingEnabled = True
        Me.cbo계정.Location = New System.Drawing.Point(87, 190)
        Me.cbo계정.Name = "cbo계정"
        Me.cbo계정.Size = New System.Drawing.Size(208, 20)
        Me.cbo계정.TabIndex = 3
        Me.cbo계정.ValueMember = "계정명"
        '
        '계정목록BindingSource
        '
        Me.계정목록BindingSource.DataMember = "계정목록"
        Me.계정목록BindingSource.DataSource = Me.LightERPDataSet
        '
        'LightERPDataSet
        '
        Me.LightERPDataSet.DataSetName = "LightERPDataSet"
        Me.LightERPDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'lbl계정추가
        '
        Me.lbl계정추가.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl계정추가.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbl계정추가.Font = New System.Drawing.Font("굴림", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lbl계정추가.Location = New System.Drawing.Point(304, 190)
        Me.lbl계정추가.Name = "lbl계정추가"
        Me.lbl계정추가.Size = New System.Drawing.Size(39, 21)
        Me.lbl계정추가.TabIndex = 109
        Me.lbl계정추가.Text = "+"
        Me.lbl계정추가.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl계정추가.Visible = False
        '
        'cbo아이템
        '
        Me.cbo아이템.BackColor = System.Drawing.SystemColors.Window
        Me.cbo아이템.DataSource = Me.아이템목록BindingSource
        Me.cbo아이템.DisplayMember = "아이템명"
        Me.cbo아이템.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo아이템.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cbo아이템.FormattingEnabled = True
        Me.cbo아이템.Location = New System.Drawing.Point(87, 262)
        Me.cbo아이템.Name = "cbo아이템"
        Me.cbo아이템.Size = New System.Drawing.Size(208, 20)
        Me.cbo아이템.TabIndex = 5
        Me.cbo아이템.ValueMember = "아이템명"
        '
        '아이템목록BindingSource
        '
        Me.아이템목록BindingSource.DataMember = "아이템목록"
        Me.아이템목록BindingSource.DataSource = Me.LightERPDataSet
        '
        'cbo그룹
        '
        Me.cbo그룹.BackColor = System.Drawing.SystemColors.Window
        Me.cbo그룹.DataSource = Me.그룹목록BindingSource
        Me.cbo그룹.DisplayMember = "그룹명"
        Me.cbo그룹.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo그룹.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cbo그룹.FormattingEnabled = True
        Me.cbo그룹.Location = New System.Drawing.Point(87, 226)
        Me.cbo그룹.Name = "cbo그룹"
        Me.cbo그룹.Size = New System.Drawing.Size(208, 20)
        Me.cbo그룹.TabIndex = 4
        Me.cbo그룹.ValueMember = "그룹명"
        '
        '그룹목록BindingSource
        '
        Me.그룹목록BindingSource.DataMember = "그룹목록"
        Me.그룹목록BindingSource.DataSource = Me.LightERPDataSet
        '
        'txt포장수량
        '
        Me.txt포장수량.AutoSize = False
        Me.txt포장수량.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt포장수량.CustomFormat = "#,###,###,##0"
        Me.txt포장수량.DataType = GetType(Integer)
        Me.txt포장수량.DateTimeInput = False
        Me.txt포장수량.DisplayFormat.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.txt포장수량.DisplayFormat.Inherit = CType(212, C1.Win.C1Input.FormatInfoInheritFlags)
        Me.txt포장수량.DisplayFormat.NullText = "0"
        Me.txt포장수량.EditFormat.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.txt포장수량.EditFormat.Inherit = CType(212, C1.Win.C1Input.FormatInfoInheritFlags)
        Me.txt포장수량.EditFormat.NullText = "0"
        Me.txt포장수량.Font = New System.Drawing.Font("굴림", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txt포장수량.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.txt포장수량.Location = New System.Drawing.Point(87, 406)
        Me.txt포장수량.MaxLength = 13
        Me.txt포장수량.Name = "txt포장수량"
        Me.txt포장수량.NullText = "0"
        Me.txt포장수량.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.txt포장수량.Size = New System.Drawing.Size(139, 21)
        Me.txt포장수량.TabIndex = 10
        Me.txt포장수량.Tag = Nothing
        Me.txt포장수량.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt포장수량.VerticalAlign = C1.Win.C1Input.VerticalAlignEnum.Center
        Me.txt포장수량.VisualStyle = C1.Win.C1Input.VisualStyle.Office2010Blue
        Me.txt포장수량.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2010Blue
        '
        'chk단종여부
        '
        Me.chk단종여부.AutoSize = True
        Me.chk단종여부.Location = New System.Drawing.Point(305, 372)
        Me.chk단종여부.Name = "chk단종여부"
        Me.chk단종여부.Size = New System.Drawing.Size(76, 16)
        Me.chk단종여부.TabIndex = 9
        Me.chk단종여부.Text = "  단 종 됨"
        Me.chk단종여부.UseVisualStyleBackColor = True
        '
        'chk재고유무
        '
        Me.chk재고유무.AutoSize = True
        Me.chk재고유무.Location = New System.Drawing.Point(91, 372)
        Me.chk재고유무.Name = "chk재고유무"
        Me.chk재고유무.Size = New System.Drawing.Size(84, 16)
        Me.chk재고유무.TabIndex = 8
        Me.chk재고유무.Text = "  재고 있음"
        Me.chk재고유무.UseVisualStyleBackColor = True
        '
        'Label11
        '
        Me.Label11.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label11.Location = New System.Drawing.Point(8, 447)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(452, 12)
        Me.Label11.TabIndex = 102
        Me.Label11.Text = "* 품목 삭제시 기존 자료와 연결이 끊어지므로 삭제대신 단종처리를 하세요."
        '
        'txtPP
        '
        Me.txtPP.AutoSize = False
        Me.txtPP.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPP.CustomFormat = "#,###,###,##0"
        Me.txtPP.DataType = GetType(Integer)
        Me.txtPP.DateTimeInput = False
        Me.txtPP.DisplayFormat.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.txtPP.DisplayFormat.Inherit = CType(212, C1.Win.C1Input.FormatInfoInheritFlags)
        Me.txtPP.DisplayFormat.NullText = "0"
        Me.txtPP.EditFormat.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.txtPP.EditFormat.Inherit = CType(212, C1.Win.C1Input.FormatInfoInheritFlags)
        Me.txtPP.EditFormat.NullText = "0"
        Me.txtPP.Font = New System.Drawing.Font("굴림", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtPP.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.txtPP.Location = New System.Drawing.Point(87, 334)
        Me.txtPP.MaxLength = 13
        Me.txtPP.Name = "txtPP"
        Me.txtPP.NullText = "0"
        Me.txtPP.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.txtPP.Size = New System.Drawing.Size(139, 21)
        Me.txtPP.TabIndex = 7
        Me.txtPP.Tag = Nothing
        Me.txtPP.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPP.VerticalAlign = C1.Win.C1Input.VerticalAlignEnum.Center
        Me.txtPP.VisualStyle = C1.Win.C1Input.VisualStyle.Office2010Blue
        Me.txtPP.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2010Blue
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(232, 338)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(17, 12)
        Me.Label9.TabIndex = 100
        Me.Label9.Text = "원"
        '
        'txtUP
        '
        Me.txtUP.AutoSize = False
        Me.txtUP.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtUP.CustomFormat = "#,###,###,##0"
        Me.txtUP.DataType = GetType(Integer)
        Me.txtUP.DateTimeInput = False
        Me.txtUP.DisplayFormat.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.txtUP.DisplayFormat.Inherit = CType(212, C1.Win.C1Input.FormatInfoInheritFlags)
        Me.txtUP.DisplayFormat.NullText = "0"
        Me.txtUP.EditFormat.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.txtUP.EditFormat.Inherit = CType(212, C1.Win.C1Input.FormatInfoInheritFlags)
        Me.txtUP.EditFormat.NullText = "0"
        Me.txtUP.Font = New System.Drawing.Font("굴림", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtUP.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.txtUP.Location = New System.Drawing.Point(87, 298)
        Me.txtUP.MaxLength = 13
        Me.txtUP.Name = "txtUP"
        Me.txtUP.NullText = "0"
        Me.txtUP.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.txtUP.Size = New System.Drawing.Size(139, 21)
        Me.txtUP.TabIndex = 6
        Me.txtUP.Tag = Nothing
        Me.txtUP.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtUP.VerticalAlign = C1.Win.C1Input.VerticalAlignEnum.Center
        Me.txtUP.VisualStyle = C1.Win.C1Input.VisualStyle.Office2010Blue
        Me.txtUP.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2010Blue
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(232, 302)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(17, 12)
        Me.Label21.TabIndex = 99
        Me.Label21.Text = "원"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(42, 338)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(39, 12)
        Me.Label22.TabIndex = 98
        Me.Label22.Text = "P/P  :"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(42, 302)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(39, 12)
        Me.Label23.TabIndex = 97
        Me.Label23.Text = "U/P  :"
        '
        'lbl아이템추가
        '
        Me.lbl아이템추가.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl아이템추가.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbl아이템추가.Font = New System.Drawing.Font("굴림", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lbl아이템추가.Location = New System.Drawing.Point(304, 262)
        Me.lbl아이템추가.Name = "lbl아이템추가"
        Me.lbl아이템추가.Size = New System.Drawing.Size(39, 21)
        Me.lbl아이템추가.TabIndex = 94
        Me.lbl아이템추가.Text = "+"
        Me.lbl아이템추가.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl아이템추가.Visible = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(38, 266)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(43, 12)
        Me.Label6.TabIndex = 93
        Me.Label6.Text = "ITEM :"
        '
        'txt단위
        '
        Me.txt단위.AutoSize = False
        Me.txt단위.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt단위.DateTimeInput = False
        Me.txt단위.DisplayFormat.Inherit = CType(212, C1.Win.C1Input.FormatInfoInheritFlags)
        Me.txt단위.EditFormat.Inherit = CType(212, C1.Win.C1Input.FormatInfoInheritFlags)
        Me.txt단위.Font = New System.Drawing.Font("굴림", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txt단위.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.txt단위.Location = New System.Drawing.Point(87, 153)
        Me.txt단위.MaxLength = 50
        Me.txt단위.Name = "txt단위"
        Me.txt단위.NullText = """"""
        Me.txt단위.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.txt단위.Size = New System.Drawing.Size(208, 21)
        Me.txt단위.TabIndex = 2
        Me.txt단위.Tag = Nothing
        Me.txt단위.VerticalAlign = C1.Win.C1Input.VerticalAlignEnum.Center
        Me.txt단위.VisualStyle = C1.Win.C1Input.VisualStyle.Office2010Blue
        Me.txt단위.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2010Blue
        Me.txt단위.WordWrap = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(16, 157)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(65, 12)
        Me.Label4.TabIndex = 91
        Me.Label4.Text = "품목 단위 :"
        '
        'lbl그룹추가
        '
        Me.lbl그룹추가.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl그룹추가.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbl그룹추가.Font = New System.Drawing.Font("굴림", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lbl그룹추가.Location = New System.Drawing.Point(304, 226)
        Me.lbl그룹추가.Name = "lbl그룹추가"
        Me.lbl그룹추가.Size = New System.Drawing.Size(39, 21)
        Me.lbl그룹추가.TabIndex = 88
        Me.lbl그룹추가.Text = "+"
        Me.lbl그룹추가.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl그룹추가.Visible = False
        '
        'lblEditType
        '
        Me.lblEditType.AutoSize = True
        Me.lblEditType.Location = New System.Drawing.Point(12, 32)
        Me.lblEditType.Name = "lblEditType"
        Me.lblEditType.Size = New System.Drawing.Size(0, 12)
        Me.lblEditType.TabIndex = 82
        '
        'txt품명
        '
        Me.txt품명.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt품명.AutoSize = False
        Me.txt품명.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt품명.DateTimeInput = False
        Me.txt품명.DisplayFormat.Inherit = CType(212, C1.Win.C1Input.FormatInfoInheritFlags)
        Me.txt품명.EditFormat.Inherit = CType(212, C1.Win.C1Input.FormatInfoInheritFlags)
        Me.txt품명.Font = New System.Drawing.Font("굴림", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txt품명.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.txt품명.Location = New System.Drawing.Point(87, 117)
        Me.txt품명.MaxLength = 50
        Me.txt품명.Name = "txt품명"
        Me.txt품명.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.txt품명.Size = New System.Drawing.Size(390, 21)
        Me.txt품명.TabIndex = 1
        Me.txt품명.Tag = Nothing
        Me.txt품명.VerticalAlign = C1.Win.C1Input.VerticalAlignEnum.Center
        Me.txt품명.VisualStyle = C1.Win.C1Input.VisualStyle.Office2010Blue
        Me.txt품명.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2010Blue
        Me.txt품명.WordWrap = False
        '
        'txt품목코드
        '
        Me.txt품목코드.AutoSize = False
        Me.txt품목코드.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt품목코드.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txt품목코드.DateTimeInput = False
        Me.txt품목코드.DisplayFormat.Inherit = CType(212, C1.Win.C1Input.FormatInfoInheritFlags)
        Me.txt품목코드.EditFormat.Inherit = CType(212, C1.Win.C1Input.FormatInfoInheritFlags)
        Me.txt품목코드.Font = New System.Drawing.Font("굴림", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txt품목코드.ImeMode = System.Windows.Forms.ImeMode.Alpha
        Me.txt품목코드.Location = New System.Drawing.Point(104, 68)
        Me.txt품목코드.MaxLength = 40
        Me.txt품목코드.Name = "txt품목코드"
        Me.txt품목코드.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.txt품목코드.ReadOnly = True
        Me.txt품목코드.Size = New System.Drawing.Size(215, 21)
        Me.txt품목코드.TabIndex = 0
        Me.txt품목코드.Tag = Nothing
        Me.txt품목코드.VerticalAlign = C1.Win.C1Input.VerticalAlignEnum.Center
        Me.txt품목코드.Visible = False
        Me.txt품목코드.VisualStyle = C1.Win.C1Input.VisualStyle.Office2010Blue
        Me.txt품목코드.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2010Blue
        Me.txt품목코드.WordWrap = False
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(226, 374)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(69, 12)
        Me.Label10.TabIndex = 57
        Me.Label10.Text = "단종 여부  :"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label1.Location = New System.Drawing.Point(9, 85)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(72, 12)
        Me.Label1.TabIndex = 47
        Me.Label1.Text = "현재 품명 :"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(16, 410)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(65, 12)
        Me.Label18.TabIndex = 45
        Me.Label18.Text = "포장 수량 :"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(16, 374)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(65, 12)
        Me.Label8.TabIndex = 27
        Me.Label8.Text = "재고 유무 :"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(44, 194)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(37, 12)
        Me.Label3.TabIndex = 26
        Me.Label3.Text = "계정 :"
        '
        'lblGdsType
        '
        Me.lblGdsType.AutoSize = True
        Me.lblGdsType.Location = New System.Drawing.Point(44, 230)
        Me.lblGdsType.Name = "lblGdsType"
        Me.lblGdsType.Size = New System.Drawing.Size(37, 12)
        Me.lblGdsType.TabIndex = 25
        Me.lblGdsType.Text = "그룹 :"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label2.Location = New System.Drawing.Point(35, 121)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(46, 12)
        Me.Label2.TabIndex = 24
        Me.Label2.Text = "품 명 :"
        '
        '품목코드BindingSource
        '
        Me.품목코드BindingSource.DataMember = "품목코드"
        Me.품목코드BindingSource.DataSource = Me.LightERPDataSet
        '
        '품목코드TableAdapter
        '
        Me.품목코드TableAdapter.ClearBeforeFill = True
        '
        '그룹목록TableAdapter
        '
        Me.그룹목록TableAdapter.ClearBeforeFill = True
        '
        '아이템목록TableAdapter
        '
        Me.아이템목록TableAdapter.ClearBeforeFill = True
        '
        '계정목록TableAdapter
        '
        Me.계정목록TableAdapter.ClearBeforeFill = True
        '
        'Splitter1
        '
        Me.Splitter1.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Splitter1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Splitter1.Location = New System.Drawing.Point(483, 0)
        Me.Splitter1.Name = "Splitter1"
        Me.Splitter1.Size = New System.Drawing.Size(7, 552)
        Me.Splitter1.TabIndex = 3
        Me.Splitter1.TabStop = False
        '
        'txtFindKey
        '
        Me.txtFindKey.Dock = System.Windows.Forms.DockStyle.Top
        Me.txtFindKey.Font = New System.Drawing.Font("굴림", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtFindKey.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.txtFindKey.Location = New System.Drawing.Point(490, 0)
        Me.txtFindKey.Name = "txtFindKey"
        Me.txtFindKey.Size = New System.Drawing.Size(508, 29)
        Me.txtFindKey.TabIndex = 2
        Me.txtFindKey.WordWrap = False
        '
        'fGrid
        '
        Me.fGrid.AllowEditing = False
        Me.fGrid.AllowFiltering = True
        Me.fGrid.ColumnInfo = resources.GetString("fGrid.ColumnInfo")
        Me.fGrid.DataSource = Me.품목코드BindingSource
        Me.fGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.fGrid.FocusRect = C1.Win.C1FlexGrid.FocusRectEnum.Inset
        Me.fGrid.Font = New System.Drawing.Font("굴림", 9.0!)
        Me.fGrid.KeyActionEnter = C1.Win.C1FlexGrid.KeyActionEnum.None
        Me.fGrid.Location = New System.Drawing.Point(490, 29)
        Me.fGrid.Name = "fGrid"
        Me.fGrid.Rows.Count = 1
        Me.fGrid.Rows.DefaultSize = 20
        Me.fGrid.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.Row
        Me.fGrid.Size = New System.Drawing.Size(508, 523)
        Me.fGrid.StyleInfo = resources.GetString("fGrid.StyleInfo")
        Me.fGrid.TabIndex = 3
        Me.fGrid.TabStop = False
        Me.fGrid.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2010Blue
        '
        'fmInfoGds
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnExit
        Me.ClientSize = New System.Drawing.Size(998, 599)
        Me.Controls.Add(Me.fGrid)
        Me.Controls.Add(Me.txtFindKey)
        Me.Controls.Add(Me.Splitter1)
        Me.Controls.Add(Me.grpCliDefaultInfo)
        Me.Controls.Add(Me.Panel1)
        Me.KeyPreview = True
        Me.Name = "fmInfoGds"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "품목 정보 설정 - 리스트선택 F11"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.Panel1.ResumeLayout(False)
        Me.grpCliDefaultInfo.ResumeLayout(False)
        Me.grpCliDefaultInfo.PerformLayout()
        CType(Me.txt직전작업코드, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.계정목록BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LightERPDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        ' Mono's BindingSource takes a sort only once its DataSet has ended its initialisation.
        Me.계정목록BindingSource.Sort = "계정ID"
        CType(Me.아이템목록BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.그룹목록BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt포장수량, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt단위, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt품명, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt품목코드, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.품목코드BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btnExport As System.Windows.Forms.Button
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents btnImport As System.Windows.Forms.Button
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnNew As System.Windows.Forms.Button
    Friend WithEvents grpCliDefaultInfo As System.Windows.Forms.GroupBox
    Friend WithEvents txtPP As C1.Win.C1Input.C1TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtUP As C1.Win.C1Input.C1TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents lbl아이템추가 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txt단위 As C1.Win.C1Input.C1TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lbl그룹추가 As System.Windows.Forms.Label
    Friend WithEvents lblEditType As System.Windows.Forms.Label
    Friend WithEvents txt품명 As C1.Win.C1Input.C1TextBox
    Friend WithEvents txt품목코드 As C1.Win.C1Input.C1TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lblGdsType As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents chk재고유무 As System.Windows.Forms.CheckBox
    Friend WithEvents txt포장수량 As C1.Win.C1Input.C1TextBox
    Friend WithEvents chk단종여부 As System.Windows.Forms.CheckBox
    Friend WithEvents LightERPDataSet As LightERP.LightERPDataSet
    Friend WithEvents 품목코드BindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents 품목코드TableAdapter As LightERP.LightERPDataSetTableAdapters.품목코드TableAdapter
    Friend WithEvents 그룹목록BindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents 그룹목록TableAdapter As LightERP.LightERPDataSetTableAdapters.그룹목록TableAdapter
    Friend WithEvents 아이템목록BindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents 아이템목록TableAdapter As LightERP.LightERPDataSetTableAdapters.아이템목록TableAdapter
    Friend WithEvents cbo아이템 As System.Windows.Forms.ComboBox
    Friend WithEvents cbo그룹 As System.Windows.Forms.ComboBox
    Friend WithEvents cbo계정 As System.Windows.Forms.ComboBox
    Friend WithEvents lbl계정추가 As System.Windows.Forms.Label
    Friend WithEvents 계정목록BindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents 계정목록TableAdapter As LightERP.LightERPDataSetTableAdapters.계정목록TableAdapter
    Friend WithEvents lbl품목코드 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Splitter1 As System.Windows.Forms.Splitter
    Friend WithEvents txtFindKey As System.Windows.Forms.TextBox
    Friend WithEvents fGrid As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txt직전작업코드 As C1.Win.C1Input.C1TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents lblCopyInfo As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents btnRefresh As System.Windows.Forms.Button
    Friend WithEvents lbl품명Working As System.Windows.Forms.Label
    Friend WithEvents lbl품명수정 As System.Windows.Forms.Label
End Class
