<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fmInfoClientNorravia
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(fmInfoClientNorravia))
        Me.grpCliDefaultInfo = New System.Windows.Forms.GroupBox()
        Me.lblFindZipCode = New System.Windows.Forms.Label()
        Me.lblClientCode = New System.Windows.Forms.Label()
        Me.txtZipCode = New System.Windows.Forms.TextBox()
        Me.txtAddressDetail = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.cbBoxClientType = New System.Windows.Forms.ComboBox()
        Me.cbBoxClientStatus = New System.Windows.Forms.ComboBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.txtBizType = New System.Windows.Forms.TextBox()
        Me.txtBizConditions = New System.Windows.Forms.TextBox()
        Me.txtAddress = New System.Windows.Forms.TextBox()
        Me.txtNameOwner = New System.Windows.Forms.TextBox()
        Me.txtNumCompany = New System.Windows.Forms.TextBox()
        Me.txtNameCompany = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.lblSendEmail = New System.Windows.Forms.Label()
        Me.lblHomeOpen = New System.Windows.Forms.Label()
        Me.lblSendMsg = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.txtClientEmpPosition = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.txtEmailUrl = New System.Windows.Forms.TextBox()
        Me.txtHomeUrl = New System.Windows.Forms.TextBox()
        Me.txtTelMobile = New System.Windows.Forms.TextBox()
        Me.txtTelFax = New System.Windows.Forms.TextBox()
        Me.txtTelOffice = New System.Windows.Forms.TextBox()
        Me.txtClientEmpName = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.btnNew = New System.Windows.Forms.Button()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.btnPrint = New System.Windows.Forms.Button()
        Me.btnExcel = New System.Windows.Forms.Button()
        Me.btnExit = New System.Windows.Forms.Button()
        Me.TextBox14 = New System.Windows.Forms.TextBox()
        Me.ComboBox3 = New System.Windows.Forms.ComboBox()
        Me.fGrid = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.grpCliDefaultInfo.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.fGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'grpCliDefaultInfo
        '
        Me.grpCliDefaultInfo.Controls.Add(Me.lblFindZipCode)
        Me.grpCliDefaultInfo.Controls.Add(Me.lblClientCode)
        Me.grpCliDefaultInfo.Controls.Add(Me.txtZipCode)
        Me.grpCliDefaultInfo.Controls.Add(Me.txtAddressDetail)
        Me.grpCliDefaultInfo.Controls.Add(Me.Label18)
        Me.grpCliDefaultInfo.Controls.Add(Me.cbBoxClientType)
        Me.grpCliDefaultInfo.Controls.Add(Me.cbBoxClientStatus)
        Me.grpCliDefaultInfo.Controls.Add(Me.Label16)
        Me.grpCliDefaultInfo.Controls.Add(Me.Label15)
        Me.grpCliDefaultInfo.Controls.Add(Me.txtBizType)
        Me.grpCliDefaultInfo.Controls.Add(Me.txtBizConditions)
        Me.grpCliDefaultInfo.Controls.Add(Me.txtAddress)
        Me.grpCliDefaultInfo.Controls.Add(Me.txtNameOwner)
        Me.grpCliDefaultInfo.Controls.Add(Me.txtNumCompany)
        Me.grpCliDefaultInfo.Controls.Add(Me.txtNameCompany)
        Me.grpCliDefaultInfo.Controls.Add(Me.Label6)
        Me.grpCliDefaultInfo.Controls.Add(Me.Label7)
        Me.grpCliDefaultInfo.Controls.Add(Me.Label8)
        Me.grpCliDefaultInfo.Controls.Add(Me.Label3)
        Me.grpCliDefaultInfo.Controls.Add(Me.Label4)
        Me.grpCliDefaultInfo.Controls.Add(Me.Label2)
        Me.grpCliDefaultInfo.Controls.Add(Me.Label1)
        Me.grpCliDefaultInfo.Location = New System.Drawing.Point(12, 265)
        Me.grpCliDefaultInfo.Name = "grpCliDefaultInfo"
        Me.grpCliDefaultInfo.Size = New System.Drawing.Size(384, 251)
        Me.grpCliDefaultInfo.TabIndex = 0
        Me.grpCliDefaultInfo.TabStop = False
        Me.grpCliDefaultInfo.Text = "거래처 기초정보"
        '
        'lblFindZipCode
        '
        Me.lblFindZipCode.AutoSize = True
        Me.lblFindZipCode.BackColor = System.Drawing.SystemColors.Control
        Me.lblFindZipCode.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblFindZipCode.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblFindZipCode.ForeColor = System.Drawing.Color.Blue
        Me.lblFindZipCode.Location = New System.Drawing.Point(326, 162)
        Me.lblFindZipCode.Name = "lblFindZipCode"
        Me.lblFindZipCode.Size = New System.Drawing.Size(53, 12)
        Me.lblFindZipCode.TabIndex = 46
        Me.lblFindZipCode.Text = "우편번호"
        '
        'lblClientCode
        '
        Me.lblClientCode.AccessibleRole = System.Windows.Forms.AccessibleRole.Document
        Me.lblClientCode.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblClientCode.Font = New System.Drawing.Font("굴림", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblClientCode.Location = New System.Drawing.Point(290, 18)
        Me.lblClientCode.Name = "lblClientCode"
        Me.lblClientCode.Size = New System.Drawing.Size(85, 23)
        Me.lblClientCode.TabIndex = 1
        Me.lblClientCode.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtZipCode
        '
        Me.txtZipCode.Enabled = False
        Me.txtZipCode.Location = New System.Drawing.Point(256, 158)
        Me.txtZipCode.Name = "txtZipCode"
        Me.txtZipCode.Size = New System.Drawing.Size(61, 21)
        Me.txtZipCode.TabIndex = 5
        Me.txtZipCode.TabStop = False
        Me.txtZipCode.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtAddressDetail
        '
        Me.txtAddressDetail.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.txtAddressDetail.Location = New System.Drawing.Point(90, 158)
        Me.txtAddressDetail.Name = "txtAddressDetail"
        Me.txtAddressDetail.Size = New System.Drawing.Size(159, 21)
        Me.txtAddressDetail.TabIndex = 4
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(22, 162)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(61, 12)
        Me.Label18.TabIndex = 45
        Me.Label18.Text = "상세주소 :"
        '
        'cbBoxClientType
        '
        Me.cbBoxClientType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbBoxClientType.FormattingEnabled = True
        Me.cbBoxClientType.Items.AddRange(New Object() {"공통", "매입", "매출", "소매"})
        Me.cbBoxClientType.Location = New System.Drawing.Point(90, 19)
        Me.cbBoxClientType.Name = "cbBoxClientType"
        Me.cbBoxClientType.Size = New System.Drawing.Size(103, 20)
        Me.cbBoxClientType.TabIndex = 0
        Me.cbBoxClientType.TabStop = False
        '
        'cbBoxClientStatus
        '
        Me.cbBoxClientStatus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbBoxClientStatus.FormattingEnabled = True
        Me.cbBoxClientStatus.Items.AddRange(New Object() {"거래진행", "거래중지"})
        Me.cbBoxClientStatus.Location = New System.Drawing.Point(292, 216)
        Me.cbBoxClientStatus.Name = "cbBoxClientStatus"
        Me.cbBoxClientStatus.Size = New System.Drawing.Size(80, 20)
        Me.cbBoxClientStatus.TabIndex = 8
        '
        'Label16
        '
        Me.Label16.AccessibleRole = System.Windows.Forms.AccessibleRole.Document
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(225, 23)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(61, 12)
        Me.Label16.TabIndex = 41
        Me.Label16.Text = "업체코드 :"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(249, 220)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(37, 12)
        Me.Label15.TabIndex = 37
        Me.Label15.Text = "상태 :"
        '
        'txtBizType
        '
        Me.txtBizType.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.txtBizType.Location = New System.Drawing.Point(90, 216)
        Me.txtBizType.Name = "txtBizType"
        Me.txtBizType.Size = New System.Drawing.Size(147, 21)
        Me.txtBizType.TabIndex = 7
        '
        'txtBizConditions
        '
        Me.txtBizConditions.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.txtBizConditions.Location = New System.Drawing.Point(90, 188)
        Me.txtBizConditions.Name = "txtBizConditions"
        Me.txtBizConditions.Size = New System.Drawing.Size(147, 21)
        Me.txtBizConditions.TabIndex = 6
        '
        'txtAddress
        '
        Me.txtAddress.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.txtAddress.Location = New System.Drawing.Point(90, 131)
        Me.txtAddress.Name = "txtAddress"
        Me.txtAddress.Size = New System.Drawing.Size(277, 21)
        Me.txtAddress.TabIndex = 3
        '
        'txtNameOwner
        '
        Me.txtNameOwner.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.txtNameOwner.Location = New System.Drawing.Point(90, 103)
        Me.txtNameOwner.Name = "txtNameOwner"
        Me.txtNameOwner.Size = New System.Drawing.Size(147, 21)
        Me.txtNameOwner.TabIndex = 2
        '
        'txtNumCompany
        '
        Me.txtNumCompany.Location = New System.Drawing.Point(90, 75)
        Me.txtNumCompany.Name = "txtNumCompany"
        Me.txtNumCompany.Size = New System.Drawing.Size(173, 21)
        Me.txtNumCompany.TabIndex = 1
        '
        'txtNameCompany
        '
        Me.txtNameCompany.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.txtNameCompany.Location = New System.Drawing.Point(90, 47)
        Me.txtNameCompany.Name = "txtNameCompany"
        Me.txtNameCompany.Size = New System.Drawing.Size(173, 21)
        Me.txtNameCompany.TabIndex = 0
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(46, 220)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(37, 12)
        Me.Label6.TabIndex = 29
        Me.Label6.Text = "종목 :"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(46, 192)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(37, 12)
        Me.Label7.TabIndex = 28
        Me.Label7.Text = "업태 :"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(22, 135)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(61, 12)
        Me.Label8.TabIndex = 27
        Me.Label8.Text = "주      소 :"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(22, 107)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(61, 12)
        Me.Label3.TabIndex = 26
        Me.Label3.Text = "대표자명 :"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(10, 79)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(73, 12)
        Me.Label4.TabIndex = 25
        Me.Label4.Text = "사업자번호 :"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(34, 51)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(49, 12)
        Me.Label2.TabIndex = 24
        Me.Label2.Text = "회사명 :"
        '
        'Label1
        '
        Me.Label1.AccessibleRole = System.Windows.Forms.AccessibleRole.Document
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(22, 23)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(61, 12)
        Me.Label1.TabIndex = 23
        Me.Label1.Text = "거래구분 :"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.lblSendEmail)
        Me.GroupBox1.Controls.Add(Me.lblHomeOpen)
        Me.GroupBox1.Controls.Add(Me.lblSendMsg)
        Me.GroupBox1.Controls.Add(Me.Label17)
        Me.GroupBox1.Controls.Add(Me.txtClientEmpPosition)
        Me.GroupBox1.Controls.Add(Me.Label14)
        Me.GroupBox1.Controls.Add(Me.txtEmailUrl)
        Me.GroupBox1.Controls.Add(Me.txtHomeUrl)
        Me.GroupBox1.Controls.Add(Me.txtTelMobile)
        Me.GroupBox1.Controls.Add(Me.txtTelFax)
        Me.GroupBox1.Controls.Add(Me.txtTelOffice)
        Me.GroupBox1.Controls.Add(Me.txtClientEmpName)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Location = New System.Drawing.Point(406, 265)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(400, 251)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "거래처 기타정보"
        '
        'lblSendEmail
        '
        Me.lblSendEmail.AutoSize = True
        Me.lblSendEmail.BackColor = System.Drawing.SystemColors.Control
        Me.lblSendEmail.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblSendEmail.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblSendEmail.ForeColor = System.Drawing.Color.Blue
        Me.lblSendEmail.Location = New System.Drawing.Point(292, 163)
        Me.lblSendEmail.Name = "lblSendEmail"
        Me.lblSendEmail.Size = New System.Drawing.Size(53, 12)
        Me.lblSendEmail.TabIndex = 49
        Me.lblSendEmail.Text = "편지쓰기"
        '
        'lblHomeOpen
        '
        Me.lblHomeOpen.AutoSize = True
        Me.lblHomeOpen.BackColor = System.Drawing.SystemColors.Control
        Me.lblHomeOpen.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblHomeOpen.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblHomeOpen.ForeColor = System.Drawing.Color.Blue
        Me.lblHomeOpen.Location = New System.Drawing.Point(292, 135)
        Me.lblHomeOpen.Name = "lblHomeOpen"
        Me.lblHomeOpen.Size = New System.Drawing.Size(29, 12)
        Me.lblHomeOpen.TabIndex = 48
        Me.lblHomeOpen.Text = "열기"
        '
        'lblSendMsg
        '
        Me.lblSendMsg.AutoSize = True
        Me.lblSendMsg.BackColor = System.Drawing.SystemColors.Control
        Me.lblSendMsg.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblSendMsg.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblSendMsg.ForeColor = System.Drawing.Color.Blue
        Me.lblSendMsg.Location = New System.Drawing.Point(292, 107)
        Me.lblSendMsg.Name = "lblSendMsg"
        Me.lblSendMsg.Size = New System.Drawing.Size(53, 12)
        Me.lblSendMsg.TabIndex = 47
        Me.lblSendMsg.Text = "문자전송"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label17.Location = New System.Drawing.Point(14, 193)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(329, 12)
        Me.Label17.TabIndex = 39
        Me.Label17.Text = "이메일은 전자세금계산서를 수취할 주소를 입력하세요."
        '
        'txtClientEmpPosition
        '
        Me.txtClientEmpPosition.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.txtClientEmpPosition.Location = New System.Drawing.Point(251, 19)
        Me.txtClientEmpPosition.Name = "txtClientEmpPosition"
        Me.txtClientEmpPosition.Size = New System.Drawing.Size(94, 21)
        Me.txtClientEmpPosition.TabIndex = 1
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(211, 23)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(37, 12)
        Me.Label14.TabIndex = 37
        Me.Label14.Text = "직위 :"
        '
        'txtEmailUrl
        '
        Me.txtEmailUrl.ImeMode = System.Windows.Forms.ImeMode.Alpha
        Me.txtEmailUrl.Location = New System.Drawing.Point(82, 159)
        Me.txtEmailUrl.Name = "txtEmailUrl"
        Me.txtEmailUrl.Size = New System.Drawing.Size(208, 21)
        Me.txtEmailUrl.TabIndex = 6
        '
        'txtHomeUrl
        '
        Me.txtHomeUrl.ImeMode = System.Windows.Forms.ImeMode.Alpha
        Me.txtHomeUrl.Location = New System.Drawing.Point(82, 131)
        Me.txtHomeUrl.Name = "txtHomeUrl"
        Me.txtHomeUrl.Size = New System.Drawing.Size(208, 21)
        Me.txtHomeUrl.TabIndex = 5
        '
        'txtTelMobile
        '
        Me.txtTelMobile.Location = New System.Drawing.Point(82, 103)
        Me.txtTelMobile.Name = "txtTelMobile"
        Me.txtTelMobile.Size = New System.Drawing.Size(140, 21)
        Me.txtTelMobile.TabIndex = 4
        '
        'txtTelFax
        '
        Me.txtTelFax.Location = New System.Drawing.Point(82, 75)
        Me.txtTelFax.Name = "txtTelFax"
        Me.txtTelFax.Size = New System.Drawing.Size(140, 21)
        Me.txtTelFax.TabIndex = 3
        '
        'txtTelOffice
        '
        Me.txtTelOffice.Location = New System.Drawing.Point(82, 47)
        Me.txtTelOffice.Name = "txtTelOffice"
        Me.txtTelOffice.Size = New System.Drawing.Size(140, 21)
        Me.txtTelOffice.TabIndex = 2
        '
        'txtClientEmpName
        '
        Me.txtClientEmpName.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.txtClientEmpName.Location = New System.Drawing.Point(82, 19)
        Me.txtClientEmpName.Name = "txtClientEmpName"
        Me.txtClientEmpName.Size = New System.Drawing.Size(98, 21)
        Me.txtClientEmpName.TabIndex = 0
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(26, 163)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(49, 12)
        Me.Label5.TabIndex = 29
        Me.Label5.Text = "이메일 :"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(14, 135)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(61, 12)
        Me.Label9.TabIndex = 28
        Me.Label9.Text = "홈페이지 :"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(14, 107)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(61, 12)
        Me.Label10.TabIndex = 27
        Me.Label10.Text = "휴대전화 :"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(38, 79)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(37, 12)
        Me.Label11.TabIndex = 26
        Me.Label11.Text = "팩스 :"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(14, 51)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(61, 12)
        Me.Label12.TabIndex = 25
        Me.Label12.Text = "대표전화 :"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(14, 23)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(61, 12)
        Me.Label13.TabIndex = 24
        Me.Label13.Text = "담당자명 :"
        '
        'btnNew
        '
        Me.btnNew.Location = New System.Drawing.Point(39, 528)
        Me.btnNew.Name = "btnNew"
        Me.btnNew.Size = New System.Drawing.Size(103, 32)
        Me.btnNew.TabIndex = 6
        Me.btnNew.Text = "새로작성(F3)"
        Me.btnNew.UseVisualStyleBackColor = True
        '
        'btnSave
        '
        Me.btnSave.Location = New System.Drawing.Point(158, 528)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(103, 32)
        Me.btnSave.TabIndex = 2
        Me.btnSave.Text = "저장(F5)"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'btnPrint
        '
        Me.btnPrint.Location = New System.Drawing.Point(277, 528)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(103, 32)
        Me.btnPrint.TabIndex = 3
        Me.btnPrint.Text = "인쇄"
        Me.btnPrint.UseVisualStyleBackColor = True
        Me.btnPrint.Visible = False
        '
        'btnExcel
        '
        Me.btnExcel.Location = New System.Drawing.Point(396, 528)
        Me.btnExcel.Name = "btnExcel"
        Me.btnExcel.Size = New System.Drawing.Size(103, 32)
        Me.btnExcel.TabIndex = 4
        Me.btnExcel.Text = "엑셀파일로.."
        Me.btnExcel.UseVisualStyleBackColor = True
        Me.btnExcel.Visible = False
        '
        'btnExit
        '
        Me.btnExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnExit.Location = New System.Drawing.Point(632, 528)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(103, 32)
        Me.btnExit.TabIndex = 5
        Me.btnExit.Text = "닫기(Esc)"
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'TextBox14
        '
        Me.TextBox14.Enabled = False
        Me.TextBox14.Location = New System.Drawing.Point(293, 19)
        Me.TextBox14.Name = "TextBox14"
        Me.TextBox14.Size = New System.Drawing.Size(63, 21)
        Me.TextBox14.TabIndex = 42
        '
        'ComboBox3
        '
        Me.ComboBox3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox3.FormattingEnabled = True
        Me.ComboBox3.Items.AddRange(New Object() {"공통", "매입", "매출", "소매"})
        Me.ComboBox3.Location = New System.Drawing.Point(90, 19)
        Me.ComboBox3.Name = "ComboBox3"
        Me.ComboBox3.Size = New System.Drawing.Size(103, 20)
        Me.ComboBox3.TabIndex = 44
        '
        'fGrid
        '
        Me.fGrid.AllowEditing = False
        Me.fGrid.ColumnInfo = "1,0,0,0,0,100,Columns:"
        Me.fGrid.Dock = System.Windows.Forms.DockStyle.Top
        Me.fGrid.FocusRect = C1.Win.C1FlexGrid.FocusRectEnum.Inset
        Me.fGrid.Font = New System.Drawing.Font("굴림", 9.0!)
        Me.fGrid.Location = New System.Drawing.Point(0, 0)
        Me.fGrid.Name = "fGrid"
        Me.fGrid.Rows.Count = 1
        Me.fGrid.Rows.DefaultSize = 20
        Me.fGrid.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.Row
        Me.fGrid.Size = New System.Drawing.Size(818, 259)
        Me.fGrid.StyleInfo = resources.GetString("fGrid.StyleInfo")
        Me.fGrid.TabIndex = 9
        '
        'fmInfoClientNorravia
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnExit
        Me.ClientSize = New System.Drawing.Size(818, 570)
        Me.ControlBox = False
        Me.Controls.Add(Me.fGrid)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.btnExcel)
        Me.Controls.Add(Me.btnPrint)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.btnNew)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.grpCliDefaultInfo)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.Name = "fmInfoClientNorravia"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "매입 거래처 등록정보  - 리스트선택 F11"
        Me.grpCliDefaultInfo.ResumeLayout(False)
        Me.grpCliDefaultInfo.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.fGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents grpCliDefaultInfo As System.Windows.Forms.GroupBox
    Friend WithEvents txtBizType As System.Windows.Forms.TextBox
    Friend WithEvents txtBizConditions As System.Windows.Forms.TextBox
    Friend WithEvents txtAddress As System.Windows.Forms.TextBox
    Friend WithEvents txtNameOwner As System.Windows.Forms.TextBox
    Friend WithEvents txtNumCompany As System.Windows.Forms.TextBox
    Friend WithEvents txtNameCompany As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents txtEmailUrl As System.Windows.Forms.TextBox
    Friend WithEvents txtHomeUrl As System.Windows.Forms.TextBox
    Friend WithEvents txtTelMobile As System.Windows.Forms.TextBox
    Friend WithEvents txtTelFax As System.Windows.Forms.TextBox
    Friend WithEvents txtTelOffice As System.Windows.Forms.TextBox
    Friend WithEvents txtClientEmpName As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txtClientEmpPosition As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents btnNew As System.Windows.Forms.Button
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnPrint As System.Windows.Forms.Button
    Friend WithEvents btnExcel As System.Windows.Forms.Button
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents cbBoxClientType As System.Windows.Forms.ComboBox
    Friend WithEvents cbBoxClientStatus As System.Windows.Forms.ComboBox
    Friend WithEvents TextBox14 As System.Windows.Forms.TextBox
    Friend WithEvents ComboBox3 As System.Windows.Forms.ComboBox
    Friend WithEvents txtZipCode As System.Windows.Forms.TextBox
    Friend WithEvents txtAddressDetail As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents lblClientCode As System.Windows.Forms.Label
    Friend WithEvents lblFindZipCode As System.Windows.Forms.Label
    Friend WithEvents lblSendEmail As System.Windows.Forms.Label
    Friend WithEvents lblHomeOpen As System.Windows.Forms.Label
    Friend WithEvents lblSendMsg As System.Windows.Forms.Label
    Friend WithEvents fGrid As C1.Win.C1FlexGrid.C1FlexGrid
End Class
