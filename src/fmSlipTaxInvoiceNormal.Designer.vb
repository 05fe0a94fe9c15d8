<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fmSlipTaxInvoiceNormal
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(fmSlipTaxInvoiceNormal))
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Label2 = New System.Windows.Forms.Label
        Me.Panel9 = New System.Windows.Forms.Panel
        Me.rbTaxTypeNoTax = New System.Windows.Forms.RadioButton
        Me.rbTaxTypeNormal = New System.Windows.Forms.RadioButton
        Me.Label55 = New System.Windows.Forms.Label
        Me.Panel7 = New System.Windows.Forms.Panel
        Me.rbNumClient = New System.Windows.Forms.RadioButton
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.rbPrintElect = New System.Windows.Forms.RadioButton
        Me.rbPrintPaper = New System.Windows.Forms.RadioButton
        Me.Label1 = New System.Windows.Forms.Label
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.lblClientEmail2 = New System.Windows.Forms.TextBox
        Me.lblClientEmail1 = New System.Windows.Forms.TextBox
        Me.Button4 = New System.Windows.Forms.Button
        Me.Label31 = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.btnFindClient = New System.Windows.Forms.Button
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.lblClientCompanyType = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.lblClientCompanyCondition = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.Button2 = New System.Windows.Forms.Button
        Me.lblClientCompanyAddr = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.lblClientCompanyOwner = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.lblClientCompanyName = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.lblClientCompanyNumber = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.lblMyEmail = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.lblMyCompanyType = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.lblMyCompanyCondition = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.lblMyCompanyAddr = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.lblMyCompanyOwner = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.lblMyCompanyName = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.lblMyCompanyNumber = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.lblSlipTax = New System.Windows.Forms.Label
        Me.Label39 = New System.Windows.Forms.Label
        Me.lblSlipMoney = New System.Windows.Forms.Label
        Me.Label37 = New System.Windows.Forms.Label
        Me.lblSlipTotalMoney = New System.Windows.Forms.Label
        Me.Label35 = New System.Windows.Forms.Label
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.txtSlipMemo = New System.Windows.Forms.TextBox
        Me.Label34 = New System.Windows.Forms.Label
        Me.dtSlipDate = New System.Windows.Forms.DateTimePicker
        Me.Label33 = New System.Windows.Forms.Label
        Me.Label41 = New System.Windows.Forms.Label
        Me.lblClientMisu = New System.Windows.Forms.Label
        Me.fGrid = New C1.Win.C1FlexGrid.C1FlexGrid
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.txtCredit = New C1.Win.C1Input.C1TextBox
        Me.txtBill = New C1.Win.C1Input.C1TextBox
        Me.txtCheck = New C1.Win.C1Input.C1TextBox
        Me.txtCash = New C1.Win.C1Input.C1TextBox
        Me.Panel8 = New System.Windows.Forms.Panel
        Me.rbReceipt = New System.Windows.Forms.RadioButton
        Me.rbRequest = New System.Windows.Forms.RadioButton
        Me.Label54 = New System.Windows.Forms.Label
        Me.Label53 = New System.Windows.Forms.Label
        Me.Label52 = New System.Windows.Forms.Label
        Me.Label51 = New System.Windows.Forms.Label
        Me.Label49 = New System.Windows.Forms.Label
        Me.Label50 = New System.Windows.Forms.Label
        Me.Label43 = New System.Windows.Forms.Label
        Me.Label44 = New System.Windows.Forms.Label
        Me.Label45 = New System.Windows.Forms.Label
        Me.Label46 = New System.Windows.Forms.Label
        Me.Label47 = New System.Windows.Forms.Label
        Me.Label48 = New System.Windows.Forms.Label
        Me.btnSlipNew = New System.Windows.Forms.Button
        Me.btnSlipPreview = New System.Windows.Forms.Button
        Me.btnSlipIssue = New System.Windows.Forms.Button
        Me.btnExit = New System.Windows.Forms.Button
        Me.lblClientID = New System.Windows.Forms.Label
        Me.lblChangeInfoMy = New System.Windows.Forms.Label
        Me.lblChangeInfoClient = New System.Windows.Forms.Label
        Me.Panel1.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.fGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel5.SuspendLayout()
        CType(Me.txtCredit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBill, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCheck, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCash, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel8.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.Panel9)
        Me.Panel1.Controls.Add(Me.Label55)
        Me.Panel1.Controls.Add(Me.Panel7)
        Me.Panel1.Controls.Add(Me.Panel6)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Location = New System.Drawing.Point(12, 12)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(955, 30)
        Me.Panel1.TabIndex = 8
        Me.Panel1.TabStop = True
        '
        'Label2
        '
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label2.Location = New System.Drawing.Point(475, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(107, 30)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "* 공급받는자"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel9
        '
        Me.Panel9.BackColor = System.Drawing.Color.White
        Me.Panel9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel9.Controls.Add(Me.rbTaxTypeNoTax)
        Me.Panel9.Controls.Add(Me.rbTaxTypeNormal)
        Me.Panel9.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel9.Location = New System.Drawing.Point(326, 0)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(149, 30)
        Me.Panel9.TabIndex = 1
        '
        'rbTaxTypeNoTax
        '
        Me.rbTaxTypeNoTax.AutoSize = True
        Me.rbTaxTypeNoTax.Location = New System.Drawing.Point(79, 5)
        Me.rbTaxTypeNoTax.Name = "rbTaxTypeNoTax"
        Me.rbTaxTypeNoTax.Size = New System.Drawing.Size(47, 16)
        Me.rbTaxTypeNoTax.TabIndex = 1
        Me.rbTaxTypeNoTax.Text = "영세"
        Me.rbTaxTypeNoTax.UseVisualStyleBackColor = True
        '
        'rbTaxTypeNormal
        '
        Me.rbTaxTypeNormal.AutoSize = True
        Me.rbTaxTypeNormal.Checked = True
        Me.rbTaxTypeNormal.Location = New System.Drawing.Point(21, 5)
        Me.rbTaxTypeNormal.Name = "rbTaxTypeNormal"
        Me.rbTaxTypeNormal.Size = New System.Drawing.Size(47, 16)
        Me.rbTaxTypeNormal.TabIndex = 0
        Me.rbTaxTypeNormal.TabStop = True
        Me.rbTaxTypeNormal.Text = "일반"
        Me.rbTaxTypeNormal.UseVisualStyleBackColor = True
        '
        'Label55
        '
        Me.Label55.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label55.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label55.Location = New System.Drawing.Point(257, 0)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(69, 30)
        Me.Label55.TabIndex = 4
        Me.Label55.Text = "세액종류"
        Me.Label55.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.Color.White
        Me.Panel7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel7.Controls.Add(Me.rbNumClient)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel7.Location = New System.Drawing.Point(581, 0)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(374, 30)
        Me.Panel7.TabIndex = 2
        '
        'rbNumClient
        '
        Me.rbNumClient.AutoSize = True
        Me.rbNumClient.Checked = True
        Me.rbNumClient.Location = New System.Drawing.Point(34, 5)
        Me.rbNumClient.Name = "rbNumClient"
        Me.rbNumClient.Size = New System.Drawing.Size(107, 16)
        Me.rbNumClient.TabIndex = 0
        Me.rbNumClient.TabStop = True
        Me.rbNumClient.Text = "사업자등록번호"
        Me.rbNumClient.UseVisualStyleBackColor = True
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.White
        Me.Panel6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel6.Controls.Add(Me.rbPrintElect)
        Me.Panel6.Controls.Add(Me.rbPrintPaper)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel6.Location = New System.Drawing.Point(69, 0)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(188, 30)
        Me.Panel6.TabIndex = 0
        '
        'rbPrintElect
        '
        Me.rbPrintElect.AutoSize = True
        Me.rbPrintElect.Location = New System.Drawing.Point(98, 5)
        Me.rbPrintElect.Name = "rbPrintElect"
        Me.rbPrintElect.Size = New System.Drawing.Size(71, 16)
        Me.rbPrintElect.TabIndex = 1
        Me.rbPrintElect.Text = "전자발급"
        Me.rbPrintElect.UseVisualStyleBackColor = True
        '
        'rbPrintPaper
        '
        Me.rbPrintPaper.AutoSize = True
        Me.rbPrintPaper.Checked = True
        Me.rbPrintPaper.Location = New System.Drawing.Point(18, 5)
        Me.rbPrintPaper.Name = "rbPrintPaper"
        Me.rbPrintPaper.Size = New System.Drawing.Size(71, 16)
        Me.rbPrintPaper.TabIndex = 0
        Me.rbPrintPaper.TabStop = True
        Me.rbPrintPaper.Text = "용지발급"
        Me.rbPrintPaper.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label1.Location = New System.Drawing.Point(0, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(69, 30)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "발급구분"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.GroupBox2)
        Me.Panel2.Controls.Add(Me.GroupBox1)
        Me.Panel2.Location = New System.Drawing.Point(12, 72)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(955, 200)
        Me.Panel2.TabIndex = 0
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.White
        Me.GroupBox2.Controls.Add(Me.lblClientEmail2)
        Me.GroupBox2.Controls.Add(Me.lblClientEmail1)
        Me.GroupBox2.Controls.Add(Me.Button4)
        Me.GroupBox2.Controls.Add(Me.Label31)
        Me.GroupBox2.Controls.Add(Me.Label32)
        Me.GroupBox2.Controls.Add(Me.btnFindClient)
        Me.GroupBox2.Controls.Add(Me.Label17)
        Me.GroupBox2.Controls.Add(Me.Label18)
        Me.GroupBox2.Controls.Add(Me.lblClientCompanyType)
        Me.GroupBox2.Controls.Add(Me.Label20)
        Me.GroupBox2.Controls.Add(Me.lblClientCompanyCondition)
        Me.GroupBox2.Controls.Add(Me.Label22)
        Me.GroupBox2.Controls.Add(Me.Button2)
        Me.GroupBox2.Controls.Add(Me.lblClientCompanyAddr)
        Me.GroupBox2.Controls.Add(Me.Label24)
        Me.GroupBox2.Controls.Add(Me.lblClientCompanyOwner)
        Me.GroupBox2.Controls.Add(Me.Label26)
        Me.GroupBox2.Controls.Add(Me.lblClientCompanyName)
        Me.GroupBox2.Controls.Add(Me.Label28)
        Me.GroupBox2.Controls.Add(Me.lblClientCompanyNumber)
        Me.GroupBox2.Controls.Add(Me.Label30)
        Me.GroupBox2.Font = New System.Drawing.Font("굴림", 13.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(481, 6)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(457, 192)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "공급받는자"
        '
        'lblClientEmail2
        '
        Me.lblClientEmail2.BackColor = System.Drawing.Color.OldLace
        Me.lblClientEmail2.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblClientEmail2.Location = New System.Drawing.Point(82, 167)
        Me.lblClientEmail2.Name = "lblClientEmail2"
        Me.lblClientEmail2.Size = New System.Drawing.Size(355, 21)
        Me.lblClientEmail2.TabIndex = 4
        '
        'lblClientEmail1
        '
        Me.lblClientEmail1.BackColor = System.Drawing.Color.OldLace
        Me.lblClientEmail1.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblClientEmail1.Location = New System.Drawing.Point(82, 139)
        Me.lblClientEmail1.Name = "lblClientEmail1"
        Me.lblClientEmail1.Size = New System.Drawing.Size(355, 21)
        Me.lblClientEmail1.TabIndex = 2
        '
        'Button4
        '
        Me.Button4.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Button4.Location = New System.Drawing.Point(343, 24)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(101, 28)
        Me.Button4.TabIndex = 1
        Me.Button4.Text = "이전 발행내역"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Label31
        '
        Me.Label31.BackColor = System.Drawing.Color.White
        Me.Label31.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label31.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label31.ForeColor = System.Drawing.Color.Black
        Me.Label31.Location = New System.Drawing.Point(76, 164)
        Me.Label31.Name = "Label31"
        Me.Label31.Padding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.Label31.Size = New System.Drawing.Size(368, 26)
        Me.Label31.TabIndex = 33
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label32
        '
        Me.Label32.BackColor = System.Drawing.Color.LightCyan
        Me.Label32.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label32.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label32.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label32.Location = New System.Drawing.Point(13, 164)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(61, 26)
        Me.Label32.TabIndex = 32
        Me.Label32.Text = "이메일"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnFindClient
        '
        Me.btnFindClient.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnFindClient.Location = New System.Drawing.Point(259, 24)
        Me.btnFindClient.Name = "btnFindClient"
        Me.btnFindClient.Size = New System.Drawing.Size(85, 28)
        Me.btnFindClient.TabIndex = 0
        Me.btnFindClient.Text = "거래처 검색"
        Me.btnFindClient.UseVisualStyleBackColor = True
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.White
        Me.Label17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label17.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Black
        Me.Label17.Location = New System.Drawing.Point(76, 136)
        Me.Label17.Name = "Label17"
        Me.Label17.Padding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.Label17.Size = New System.Drawing.Size(368, 26)
        Me.Label17.TabIndex = 30
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.LightCyan
        Me.Label18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label18.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label18.Location = New System.Drawing.Point(13, 136)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(61, 26)
        Me.Label18.TabIndex = 29
        Me.Label18.Text = "이메일"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblClientCompanyType
        '
        Me.lblClientCompanyType.BackColor = System.Drawing.Color.White
        Me.lblClientCompanyType.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblClientCompanyType.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblClientCompanyType.ForeColor = System.Drawing.Color.Black
        Me.lblClientCompanyType.Location = New System.Drawing.Point(264, 108)
        Me.lblClientCompanyType.Name = "lblClientCompanyType"
        Me.lblClientCompanyType.Size = New System.Drawing.Size(180, 26)
        Me.lblClientCompanyType.TabIndex = 28
        Me.lblClientCompanyType.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.LightCyan
        Me.Label20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label20.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label20.Location = New System.Drawing.Point(223, 108)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(38, 26)
        Me.Label20.TabIndex = 27
        Me.Label20.Text = "종목"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblClientCompanyCondition
        '
        Me.lblClientCompanyCondition.BackColor = System.Drawing.Color.White
        Me.lblClientCompanyCondition.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblClientCompanyCondition.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblClientCompanyCondition.ForeColor = System.Drawing.Color.Black
        Me.lblClientCompanyCondition.Location = New System.Drawing.Point(76, 108)
        Me.lblClientCompanyCondition.Name = "lblClientCompanyCondition"
        Me.lblClientCompanyCondition.Size = New System.Drawing.Size(144, 26)
        Me.lblClientCompanyCondition.TabIndex = 26
        Me.lblClientCompanyCondition.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.Color.LightCyan
        Me.Label22.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label22.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label22.Location = New System.Drawing.Point(13, 108)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(61, 26)
        Me.Label22.TabIndex = 25
        Me.Label22.Text = "업태"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button2
        '
        Me.Button2.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Button2.Location = New System.Drawing.Point(393, 80)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(51, 26)
        Me.Button2.TabIndex = 24
        Me.Button2.TabStop = False
        Me.Button2.Text = "주소"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'lblClientCompanyAddr
        '
        Me.lblClientCompanyAddr.BackColor = System.Drawing.Color.White
        Me.lblClientCompanyAddr.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblClientCompanyAddr.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblClientCompanyAddr.ForeColor = System.Drawing.Color.Black
        Me.lblClientCompanyAddr.Location = New System.Drawing.Point(76, 80)
        Me.lblClientCompanyAddr.Name = "lblClientCompanyAddr"
        Me.lblClientCompanyAddr.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.lblClientCompanyAddr.Size = New System.Drawing.Size(310, 26)
        Me.lblClientCompanyAddr.TabIndex = 23
        Me.lblClientCompanyAddr.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label24
        '
        Me.Label24.BackColor = System.Drawing.Color.LightCyan
        Me.Label24.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label24.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label24.Location = New System.Drawing.Point(13, 80)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(61, 26)
        Me.Label24.TabIndex = 22
        Me.Label24.Text = "사업장"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblClientCompanyOwner
        '
        Me.lblClientCompanyOwner.BackColor = System.Drawing.Color.White
        Me.lblClientCompanyOwner.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblClientCompanyOwner.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblClientCompanyOwner.ForeColor = System.Drawing.Color.Black
        Me.lblClientCompanyOwner.Location = New System.Drawing.Point(340, 52)
        Me.lblClientCompanyOwner.Name = "lblClientCompanyOwner"
        Me.lblClientCompanyOwner.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.lblClientCompanyOwner.Size = New System.Drawing.Size(104, 26)
        Me.lblClientCompanyOwner.TabIndex = 21
        Me.lblClientCompanyOwner.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label26
        '
        Me.Label26.BackColor = System.Drawing.Color.LightCyan
        Me.Label26.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label26.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label26.Location = New System.Drawing.Point(280, 52)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(59, 26)
        Me.Label26.TabIndex = 20
        Me.Label26.Text = "성명"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblClientCompanyName
        '
        Me.lblClientCompanyName.BackColor = System.Drawing.Color.White
        Me.lblClientCompanyName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblClientCompanyName.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblClientCompanyName.ForeColor = System.Drawing.Color.Black
        Me.lblClientCompanyName.Location = New System.Drawing.Point(76, 52)
        Me.lblClientCompanyName.Name = "lblClientCompanyName"
        Me.lblClientCompanyName.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.lblClientCompanyName.Size = New System.Drawing.Size(203, 26)
        Me.lblClientCompanyName.TabIndex = 19
        Me.lblClientCompanyName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label28
        '
        Me.Label28.BackColor = System.Drawing.Color.LightCyan
        Me.Label28.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label28.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label28.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label28.Location = New System.Drawing.Point(13, 52)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(61, 26)
        Me.Label28.TabIndex = 18
        Me.Label28.Text = "상호"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblClientCompanyNumber
        '
        Me.lblClientCompanyNumber.BackColor = System.Drawing.Color.White
        Me.lblClientCompanyNumber.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblClientCompanyNumber.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblClientCompanyNumber.ForeColor = System.Drawing.Color.Black
        Me.lblClientCompanyNumber.Location = New System.Drawing.Point(76, 25)
        Me.lblClientCompanyNumber.Name = "lblClientCompanyNumber"
        Me.lblClientCompanyNumber.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.lblClientCompanyNumber.Size = New System.Drawing.Size(181, 26)
        Me.lblClientCompanyNumber.TabIndex = 0
        Me.lblClientCompanyNumber.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label30
        '
        Me.Label30.BackColor = System.Drawing.Color.LightCyan
        Me.Label30.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label30.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label30.Location = New System.Drawing.Point(13, 25)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(61, 26)
        Me.Label30.TabIndex = 16
        Me.Label30.Text = "등록번호"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.White
        Me.GroupBox1.Controls.Add(Me.lblMyEmail)
        Me.GroupBox1.Controls.Add(Me.Label16)
        Me.GroupBox1.Controls.Add(Me.lblMyCompanyType)
        Me.GroupBox1.Controls.Add(Me.Label14)
        Me.GroupBox1.Controls.Add(Me.lblMyCompanyCondition)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.lblMyCompanyAddr)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.lblMyCompanyOwner)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.lblMyCompanyName)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.lblMyCompanyNumber)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Font = New System.Drawing.Font("굴림", 13.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(12, 6)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(457, 192)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "공급자"
        '
        'lblMyEmail
        '
        Me.lblMyEmail.BackColor = System.Drawing.Color.White
        Me.lblMyEmail.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblMyEmail.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblMyEmail.ForeColor = System.Drawing.Color.Black
        Me.lblMyEmail.Location = New System.Drawing.Point(76, 136)
        Me.lblMyEmail.Name = "lblMyEmail"
        Me.lblMyEmail.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.lblMyEmail.Size = New System.Drawing.Size(368, 26)
        Me.lblMyEmail.TabIndex = 15
        Me.lblMyEmail.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label16.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.DarkRed
        Me.Label16.Location = New System.Drawing.Point(11, 136)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(61, 26)
        Me.Label16.TabIndex = 14
        Me.Label16.Text = "이메일"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblMyCompanyType
        '
        Me.lblMyCompanyType.BackColor = System.Drawing.Color.White
        Me.lblMyCompanyType.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblMyCompanyType.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblMyCompanyType.ForeColor = System.Drawing.Color.Black
        Me.lblMyCompanyType.Location = New System.Drawing.Point(285, 108)
        Me.lblMyCompanyType.Name = "lblMyCompanyType"
        Me.lblMyCompanyType.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.lblMyCompanyType.Size = New System.Drawing.Size(159, 26)
        Me.lblMyCompanyType.TabIndex = 13
        Me.lblMyCompanyType.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label14.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.DarkRed
        Me.Label14.Location = New System.Drawing.Point(223, 108)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(59, 26)
        Me.Label14.TabIndex = 12
        Me.Label14.Text = "종목"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblMyCompanyCondition
        '
        Me.lblMyCompanyCondition.BackColor = System.Drawing.Color.White
        Me.lblMyCompanyCondition.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblMyCompanyCondition.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblMyCompanyCondition.ForeColor = System.Drawing.Color.Black
        Me.lblMyCompanyCondition.Location = New System.Drawing.Point(76, 108)
        Me.lblMyCompanyCondition.Name = "lblMyCompanyCondition"
        Me.lblMyCompanyCondition.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.lblMyCompanyCondition.Size = New System.Drawing.Size(144, 26)
        Me.lblMyCompanyCondition.TabIndex = 11
        Me.lblMyCompanyCondition.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label12.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.DarkRed
        Me.Label12.Location = New System.Drawing.Point(11, 108)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(61, 26)
        Me.Label12.TabIndex = 10
        Me.Label12.Text = "업태"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblMyCompanyAddr
        '
        Me.lblMyCompanyAddr.BackColor = System.Drawing.Color.White
        Me.lblMyCompanyAddr.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblMyCompanyAddr.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblMyCompanyAddr.ForeColor = System.Drawing.Color.Black
        Me.lblMyCompanyAddr.Location = New System.Drawing.Point(76, 80)
        Me.lblMyCompanyAddr.Name = "lblMyCompanyAddr"
        Me.lblMyCompanyAddr.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.lblMyCompanyAddr.Size = New System.Drawing.Size(368, 26)
        Me.lblMyCompanyAddr.TabIndex = 8
        Me.lblMyCompanyAddr.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label10.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.DarkRed
        Me.Label10.Location = New System.Drawing.Point(11, 80)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(61, 26)
        Me.Label10.TabIndex = 7
        Me.Label10.Text = "사업장"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblMyCompanyOwner
        '
        Me.lblMyCompanyOwner.BackColor = System.Drawing.Color.White
        Me.lblMyCompanyOwner.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblMyCompanyOwner.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblMyCompanyOwner.ForeColor = System.Drawing.Color.Black
        Me.lblMyCompanyOwner.Location = New System.Drawing.Point(340, 52)
        Me.lblMyCompanyOwner.Name = "lblMyCompanyOwner"
        Me.lblMyCompanyOwner.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.lblMyCompanyOwner.Size = New System.Drawing.Size(104, 26)
        Me.lblMyCompanyOwner.TabIndex = 6
        Me.lblMyCompanyOwner.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label8.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.DarkRed
        Me.Label8.Location = New System.Drawing.Point(279, 52)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(59, 26)
        Me.Label8.TabIndex = 5
        Me.Label8.Text = "성명"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblMyCompanyName
        '
        Me.lblMyCompanyName.BackColor = System.Drawing.Color.White
        Me.lblMyCompanyName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblMyCompanyName.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblMyCompanyName.ForeColor = System.Drawing.Color.Black
        Me.lblMyCompanyName.Location = New System.Drawing.Point(76, 52)
        Me.lblMyCompanyName.Name = "lblMyCompanyName"
        Me.lblMyCompanyName.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.lblMyCompanyName.Size = New System.Drawing.Size(202, 26)
        Me.lblMyCompanyName.TabIndex = 4
        Me.lblMyCompanyName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label6.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.DarkRed
        Me.Label6.Location = New System.Drawing.Point(11, 52)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(61, 26)
        Me.Label6.TabIndex = 3
        Me.Label6.Text = "상호"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblMyCompanyNumber
        '
        Me.lblMyCompanyNumber.BackColor = System.Drawing.Color.White
        Me.lblMyCompanyNumber.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblMyCompanyNumber.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblMyCompanyNumber.ForeColor = System.Drawing.Color.Black
        Me.lblMyCompanyNumber.Location = New System.Drawing.Point(76, 25)
        Me.lblMyCompanyNumber.Name = "lblMyCompanyNumber"
        Me.lblMyCompanyNumber.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.lblMyCompanyNumber.Size = New System.Drawing.Size(181, 26)
        Me.lblMyCompanyNumber.TabIndex = 2
        Me.lblMyCompanyNumber.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label3.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.DarkRed
        Me.Label3.Location = New System.Drawing.Point(11, 25)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(61, 26)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "등록번호"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.White
        Me.Panel4.Controls.Add(Me.lblSlipTax)
        Me.Panel4.Controls.Add(Me.Label39)
        Me.Panel4.Controls.Add(Me.lblSlipMoney)
        Me.Panel4.Controls.Add(Me.Label37)
        Me.Panel4.Controls.Add(Me.lblSlipTotalMoney)
        Me.Panel4.Controls.Add(Me.Label35)
        Me.Panel4.Location = New System.Drawing.Point(24, 316)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(926, 33)
        Me.Panel4.TabIndex = 3
        '
        'lblSlipTax
        '
        Me.lblSlipTax.BackColor = System.Drawing.SystemColors.Control
        Me.lblSlipTax.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblSlipTax.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblSlipTax.ForeColor = System.Drawing.Color.Black
        Me.lblSlipTax.Location = New System.Drawing.Point(732, 3)
        Me.lblSlipTax.Name = "lblSlipTax"
        Me.lblSlipTax.Padding = New System.Windows.Forms.Padding(0, 0, 15, 0)
        Me.lblSlipTax.Size = New System.Drawing.Size(185, 27)
        Me.lblSlipTax.TabIndex = 22
        Me.lblSlipTax.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label39
        '
        Me.Label39.BackColor = System.Drawing.SystemColors.Control
        Me.Label39.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label39.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label39.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label39.Location = New System.Drawing.Point(631, 0)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(95, 33)
        Me.Label39.TabIndex = 21
        Me.Label39.Text = "세액"
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblSlipMoney
        '
        Me.lblSlipMoney.BackColor = System.Drawing.SystemColors.Control
        Me.lblSlipMoney.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblSlipMoney.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblSlipMoney.ForeColor = System.Drawing.Color.Black
        Me.lblSlipMoney.Location = New System.Drawing.Point(416, 3)
        Me.lblSlipMoney.Name = "lblSlipMoney"
        Me.lblSlipMoney.Padding = New System.Windows.Forms.Padding(0, 0, 15, 0)
        Me.lblSlipMoney.Size = New System.Drawing.Size(205, 27)
        Me.lblSlipMoney.TabIndex = 20
        Me.lblSlipMoney.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label37
        '
        Me.Label37.BackColor = System.Drawing.SystemColors.Control
        Me.Label37.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label37.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label37.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label37.Location = New System.Drawing.Point(315, 0)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(95, 33)
        Me.Label37.TabIndex = 19
        Me.Label37.Text = "공급가액"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblSlipTotalMoney
        '
        Me.lblSlipTotalMoney.BackColor = System.Drawing.SystemColors.Control
        Me.lblSlipTotalMoney.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblSlipTotalMoney.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblSlipTotalMoney.ForeColor = System.Drawing.Color.Black
        Me.lblSlipTotalMoney.Location = New System.Drawing.Point(101, 3)
        Me.lblSlipTotalMoney.Name = "lblSlipTotalMoney"
        Me.lblSlipTotalMoney.Padding = New System.Windows.Forms.Padding(0, 0, 15, 0)
        Me.lblSlipTotalMoney.Size = New System.Drawing.Size(205, 27)
        Me.lblSlipTotalMoney.TabIndex = 18
        Me.lblSlipTotalMoney.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label35
        '
        Me.Label35.BackColor = System.Drawing.SystemColors.Control
        Me.Label35.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label35.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label35.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label35.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label35.Location = New System.Drawing.Point(0, 0)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(95, 33)
        Me.Label35.TabIndex = 17
        Me.Label35.Text = "합계금액"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.White
        Me.Panel3.Controls.Add(Me.txtSlipMemo)
        Me.Panel3.Controls.Add(Me.Label34)
        Me.Panel3.Controls.Add(Me.dtSlipDate)
        Me.Panel3.Controls.Add(Me.Label33)
        Me.Panel3.Location = New System.Drawing.Point(24, 276)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(926, 37)
        Me.Panel3.TabIndex = 1
        Me.Panel3.TabStop = True
        '
        'txtSlipMemo
        '
        Me.txtSlipMemo.BackColor = System.Drawing.Color.OldLace
        Me.txtSlipMemo.Font = New System.Drawing.Font("굴림", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtSlipMemo.Location = New System.Drawing.Point(551, 7)
        Me.txtSlipMemo.Name = "txtSlipMemo"
        Me.txtSlipMemo.Size = New System.Drawing.Size(355, 24)
        Me.txtSlipMemo.TabIndex = 1
        '
        'Label34
        '
        Me.Label34.BackColor = System.Drawing.SystemColors.Control
        Me.Label34.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label34.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label34.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label34.Location = New System.Drawing.Point(482, 6)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(61, 26)
        Me.Label34.TabIndex = 18
        Me.Label34.Text = "비고"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'dtSlipDate
        '
        Me.dtSlipDate.CalendarFont = New System.Drawing.Font("굴림", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.dtSlipDate.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.dtSlipDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtSlipDate.Location = New System.Drawing.Point(76, 6)
        Me.dtSlipDate.Name = "dtSlipDate"
        Me.dtSlipDate.Size = New System.Drawing.Size(196, 26)
        Me.dtSlipDate.TabIndex = 0
        '
        'Label33
        '
        Me.Label33.BackColor = System.Drawing.SystemColors.Control
        Me.Label33.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label33.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label33.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label33.Location = New System.Drawing.Point(11, 6)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(61, 26)
        Me.Label33.TabIndex = 16
        Me.Label33.Text = "작성일자"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label41.Location = New System.Drawing.Point(620, 50)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(99, 16)
        Me.Label41.TabIndex = 7
        Me.Label41.Text = "현재 미수금"
        '
        'lblClientMisu
        '
        Me.lblClientMisu.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblClientMisu.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblClientMisu.Location = New System.Drawing.Point(732, 47)
        Me.lblClientMisu.Name = "lblClientMisu"
        Me.lblClientMisu.Padding = New System.Windows.Forms.Padding(0, 0, 15, 0)
        Me.lblClientMisu.Size = New System.Drawing.Size(219, 22)
        Me.lblClientMisu.TabIndex = 8
        Me.lblClientMisu.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'fGrid
        '
        Me.fGrid.AllowResizing = C1.Win.C1FlexGrid.AllowResizingEnum.None
        Me.fGrid.ColumnInfo = resources.GetString("fGrid.ColumnInfo")
        Me.fGrid.Font = New System.Drawing.Font("굴림", 12.0!)
        Me.fGrid.KeyActionEnter = C1.Win.C1FlexGrid.KeyActionEnum.MoveAcross
        Me.fGrid.Location = New System.Drawing.Point(24, 351)
        Me.fGrid.Name = "fGrid"
        Me.fGrid.Rows.Count = 5
        Me.fGrid.Rows.DefaultSize = 25
        Me.fGrid.Size = New System.Drawing.Size(927, 133)
        Me.fGrid.StyleInfo = resources.GetString("fGrid.StyleInfo")
        Me.fGrid.TabIndex = 2
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.White
        Me.Panel5.Controls.Add(Me.txtCredit)
        Me.Panel5.Controls.Add(Me.txtBill)
        Me.Panel5.Controls.Add(Me.txtCheck)
        Me.Panel5.Controls.Add(Me.txtCash)
        Me.Panel5.Controls.Add(Me.Panel8)
        Me.Panel5.Controls.Add(Me.Label49)
        Me.Panel5.Controls.Add(Me.Label50)
        Me.Panel5.Controls.Add(Me.Label43)
        Me.Panel5.Controls.Add(Me.Label44)
        Me.Panel5.Controls.Add(Me.Label45)
        Me.Panel5.Controls.Add(Me.Label46)
        Me.Panel5.Controls.Add(Me.Label47)
        Me.Panel5.Controls.Add(Me.Label48)
        Me.Panel5.Location = New System.Drawing.Point(24, 486)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(926, 54)
        Me.Panel5.TabIndex = 3
        Me.Panel5.TabStop = True
        '
        'txtCredit
        '
        Me.txtCredit.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtCredit.CustomFormat = "#,###,###,##0"
        Me.txtCredit.DataType = GetType(Integer)
        Me.txtCredit.DisplayFormat.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.txtCredit.DisplayFormat.Inherit = CType(212, C1.Win.C1Input.FormatInfoInheritFlags)
        Me.txtCredit.DisplayFormat.NullText = "0"
        Me.txtCredit.EditFormat.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.txtCredit.EditFormat.Inherit = CType(212, C1.Win.C1Input.FormatInfoInheritFlags)
        Me.txtCredit.EditFormat.NullText = "0"
        Me.txtCredit.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtCredit.Location = New System.Drawing.Point(467, 31)
        Me.txtCredit.Name = "txtCredit"
        Me.txtCredit.Padding = New System.Windows.Forms.Padding(0, 0, 5, 0)
        Me.txtCredit.Size = New System.Drawing.Size(145, 19)
        Me.txtCredit.TabIndex = 3
        Me.txtCredit.Tag = Nothing
        Me.txtCredit.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtBill
        '
        Me.txtBill.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtBill.CustomFormat = "#,###,###,##0"
        Me.txtBill.DataType = GetType(Integer)
        Me.txtBill.DisplayFormat.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.txtBill.DisplayFormat.Inherit = CType(212, C1.Win.C1Input.FormatInfoInheritFlags)
        Me.txtBill.DisplayFormat.NullText = "0"
        Me.txtBill.EditFormat.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.txtBill.EditFormat.Inherit = CType(212, C1.Win.C1Input.FormatInfoInheritFlags)
        Me.txtBill.EditFormat.NullText = "0"
        Me.txtBill.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtBill.Location = New System.Drawing.Point(313, 31)
        Me.txtBill.Name = "txtBill"
        Me.txtBill.Padding = New System.Windows.Forms.Padding(0, 0, 5, 0)
        Me.txtBill.Size = New System.Drawing.Size(145, 19)
        Me.txtBill.TabIndex = 2
        Me.txtBill.Tag = Nothing
        Me.txtBill.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCheck
        '
        Me.txtCheck.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtCheck.CustomFormat = "#,###,###,##0"
        Me.txtCheck.DataType = GetType(Integer)
        Me.txtCheck.DisplayFormat.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.txtCheck.DisplayFormat.Inherit = CType(212, C1.Win.C1Input.FormatInfoInheritFlags)
        Me.txtCheck.DisplayFormat.NullText = "0"
        Me.txtCheck.EditFormat.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.txtCheck.EditFormat.Inherit = CType(212, C1.Win.C1Input.FormatInfoInheritFlags)
        Me.txtCheck.EditFormat.NullText = "0"
        Me.txtCheck.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtCheck.Location = New System.Drawing.Point(159, 31)
        Me.txtCheck.Name = "txtCheck"
        Me.txtCheck.Padding = New System.Windows.Forms.Padding(0, 0, 5, 0)
        Me.txtCheck.Size = New System.Drawing.Size(145, 19)
        Me.txtCheck.TabIndex = 1
        Me.txtCheck.Tag = Nothing
        Me.txtCheck.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCash
        '
        Me.txtCash.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtCash.CustomFormat = "#,###,###,##0"
        Me.txtCash.DataType = GetType(Integer)
        Me.txtCash.DisplayFormat.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.txtCash.DisplayFormat.Inherit = CType(212, C1.Win.C1Input.FormatInfoInheritFlags)
        Me.txtCash.DisplayFormat.NullText = "0"
        Me.txtCash.EditFormat.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.txtCash.EditFormat.Inherit = CType(212, C1.Win.C1Input.FormatInfoInheritFlags)
        Me.txtCash.EditFormat.NullText = "0"
        Me.txtCash.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtCash.FormatType = C1.Win.C1Input.FormatTypeEnum.Currency
        Me.txtCash.Location = New System.Drawing.Point(5, 31)
        Me.txtCash.Name = "txtCash"
        Me.txtCash.Padding = New System.Windows.Forms.Padding(0, 0, 5, 0)
        Me.txtCash.Size = New System.Drawing.Size(145, 19)
        Me.txtCash.TabIndex = 0
        Me.txtCash.Tag = Nothing
        Me.txtCash.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Panel8
        '
        Me.Panel8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel8.Controls.Add(Me.rbReceipt)
        Me.Panel8.Controls.Add(Me.rbRequest)
        Me.Panel8.Controls.Add(Me.Label54)
        Me.Panel8.Controls.Add(Me.Label53)
        Me.Panel8.Controls.Add(Me.Label52)
        Me.Panel8.Controls.Add(Me.Label51)
        Me.Panel8.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel8.Location = New System.Drawing.Point(614, 0)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(312, 54)
        Me.Panel8.TabIndex = 4
        Me.Panel8.TabStop = True
        '
        'rbReceipt
        '
        Me.rbReceipt.AutoSize = True
        Me.rbReceipt.Location = New System.Drawing.Point(149, 29)
        Me.rbReceipt.Name = "rbReceipt"
        Me.rbReceipt.Size = New System.Drawing.Size(47, 16)
        Me.rbReceipt.TabIndex = 1
        Me.rbReceipt.Text = "영수"
        Me.rbReceipt.UseVisualStyleBackColor = True
        '
        'rbRequest
        '
        Me.rbRequest.AutoSize = True
        Me.rbRequest.Checked = True
        Me.rbRequest.Location = New System.Drawing.Point(149, 7)
        Me.rbRequest.Name = "rbRequest"
        Me.rbRequest.Size = New System.Drawing.Size(47, 16)
        Me.rbRequest.TabIndex = 0
        Me.rbRequest.TabStop = True
        Me.rbRequest.Text = "청구"
        Me.rbRequest.UseVisualStyleBackColor = True
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Location = New System.Drawing.Point(233, 20)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(17, 12)
        Me.Label54.TabIndex = 30
        Me.Label54.Text = "함"
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Font = New System.Drawing.Font("굴림", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label53.Location = New System.Drawing.Point(205, 13)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(22, 27)
        Me.Label53.TabIndex = 29
        Me.Label53.Text = ")"
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Font = New System.Drawing.Font("굴림", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label52.Location = New System.Drawing.Point(120, 13)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(22, 27)
        Me.Label52.TabIndex = 28
        Me.Label52.Text = "("
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Location = New System.Drawing.Point(61, 20)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(57, 12)
        Me.Label51.TabIndex = 27
        Me.Label51.Text = "이 금액을"
        '
        'Label49
        '
        Me.Label49.BackColor = System.Drawing.SystemColors.Control
        Me.Label49.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label49.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label49.ForeColor = System.Drawing.Color.Black
        Me.Label49.Location = New System.Drawing.Point(462, 27)
        Me.Label49.Name = "Label49"
        Me.Label49.Padding = New System.Windows.Forms.Padding(0, 0, 15, 0)
        Me.Label49.Size = New System.Drawing.Size(155, 27)
        Me.Label49.TabIndex = 24
        Me.Label49.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label50
        '
        Me.Label50.BackColor = System.Drawing.SystemColors.Control
        Me.Label50.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label50.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label50.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label50.Location = New System.Drawing.Point(462, 0)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(155, 27)
        Me.Label50.TabIndex = 23
        Me.Label50.Text = "외상미수금"
        Me.Label50.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label43
        '
        Me.Label43.BackColor = System.Drawing.SystemColors.Control
        Me.Label43.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label43.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label43.ForeColor = System.Drawing.Color.Black
        Me.Label43.Location = New System.Drawing.Point(308, 27)
        Me.Label43.Name = "Label43"
        Me.Label43.Padding = New System.Windows.Forms.Padding(0, 0, 15, 0)
        Me.Label43.Size = New System.Drawing.Size(155, 27)
        Me.Label43.TabIndex = 22
        Me.Label43.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label44
        '
        Me.Label44.BackColor = System.Drawing.SystemColors.Control
        Me.Label44.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label44.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label44.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label44.Location = New System.Drawing.Point(308, 0)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(155, 27)
        Me.Label44.TabIndex = 21
        Me.Label44.Text = "어음"
        Me.Label44.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label45
        '
        Me.Label45.BackColor = System.Drawing.SystemColors.Control
        Me.Label45.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label45.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label45.ForeColor = System.Drawing.Color.Black
        Me.Label45.Location = New System.Drawing.Point(154, 27)
        Me.Label45.Name = "Label45"
        Me.Label45.Padding = New System.Windows.Forms.Padding(0, 0, 15, 0)
        Me.Label45.Size = New System.Drawing.Size(155, 27)
        Me.Label45.TabIndex = 20
        Me.Label45.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label46
        '
        Me.Label46.BackColor = System.Drawing.SystemColors.Control
        Me.Label46.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label46.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label46.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label46.Location = New System.Drawing.Point(154, 0)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(155, 27)
        Me.Label46.TabIndex = 19
        Me.Label46.Text = "수표"
        Me.Label46.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label47
        '
        Me.Label47.BackColor = System.Drawing.SystemColors.Control
        Me.Label47.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label47.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label47.ForeColor = System.Drawing.Color.Black
        Me.Label47.Location = New System.Drawing.Point(0, 27)
        Me.Label47.Name = "Label47"
        Me.Label47.Padding = New System.Windows.Forms.Padding(0, 0, 15, 0)
        Me.Label47.Size = New System.Drawing.Size(155, 27)
        Me.Label47.TabIndex = 18
        Me.Label47.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label48
        '
        Me.Label48.BackColor = System.Drawing.SystemColors.Control
        Me.Label48.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label48.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label48.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label48.Location = New System.Drawing.Point(0, 0)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(155, 27)
        Me.Label48.TabIndex = 17
        Me.Label48.Text = "현금"
        Me.Label48.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnSlipNew
        '
        Me.btnSlipNew.Location = New System.Drawing.Point(24, 550)
        Me.btnSlipNew.Name = "btnSlipNew"
        Me.btnSlipNew.Size = New System.Drawing.Size(132, 29)
        Me.btnSlipNew.TabIndex = 7
        Me.btnSlipNew.Text = "새로 작성"
        Me.btnSlipNew.UseVisualStyleBackColor = True
        '
        'btnSlipPreview
        '
        Me.btnSlipPreview.Location = New System.Drawing.Point(178, 550)
        Me.btnSlipPreview.Name = "btnSlipPreview"
        Me.btnSlipPreview.Size = New System.Drawing.Size(132, 29)
        Me.btnSlipPreview.TabIndex = 4
        Me.btnSlipPreview.Text = "미리보기"
        Me.btnSlipPreview.UseVisualStyleBackColor = True
        '
        'btnSlipIssue
        '
        Me.btnSlipIssue.Location = New System.Drawing.Point(332, 550)
        Me.btnSlipIssue.Name = "btnSlipIssue"
        Me.btnSlipIssue.Size = New System.Drawing.Size(132, 29)
        Me.btnSlipIssue.TabIndex = 5
        Me.btnSlipIssue.Text = "발급"
        Me.btnSlipIssue.UseVisualStyleBackColor = True
        '
        'btnExit
        '
        Me.btnExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnExit.Location = New System.Drawing.Point(827, 550)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(124, 29)
        Me.btnExit.TabIndex = 6
        Me.btnExit.Text = "닫기(Esc)"
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'lblClientID
        '
        Me.lblClientID.AutoSize = True
        Me.lblClientID.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblClientID.Location = New System.Drawing.Point(400, 50)
        Me.lblClientID.Name = "lblClientID"
        Me.lblClientID.Size = New System.Drawing.Size(0, 16)
        Me.lblClientID.TabIndex = 9
        '
        'lblChangeInfoMy
        '
        Me.lblChangeInfoMy.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblChangeInfoMy.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblChangeInfoMy.Font = New System.Drawing.Font("굴림", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblChangeInfoMy.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblChangeInfoMy.Location = New System.Drawing.Point(28, 48)
        Me.lblChangeInfoMy.Name = "lblChangeInfoMy"
        Me.lblChangeInfoMy.Size = New System.Drawing.Size(79, 24)
        Me.lblChangeInfoMy.TabIndex = 17
        Me.lblChangeInfoMy.Text = "정보수정"
        Me.lblChangeInfoMy.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblChangeInfoClient
        '
        Me.lblChangeInfoClient.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblChangeInfoClient.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblChangeInfoClient.Font = New System.Drawing.Font("굴림", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblChangeInfoClient.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblChangeInfoClient.Location = New System.Drawing.Point(499, 48)
        Me.lblChangeInfoClient.Name = "lblChangeInfoClient"
        Me.lblChangeInfoClient.Size = New System.Drawing.Size(79, 24)
        Me.lblChangeInfoClient.TabIndex = 18
        Me.lblChangeInfoClient.Text = "정보수정"
        Me.lblChangeInfoClient.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'fmSlipTaxInvoiceNormal
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnExit
        Me.ClientSize = New System.Drawing.Size(979, 588)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblChangeInfoClient)
        Me.Controls.Add(Me.lblChangeInfoMy)
        Me.Controls.Add(Me.lblClientID)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.btnSlipIssue)
        Me.Controls.Add(Me.btnSlipPreview)
        Me.Controls.Add(Me.btnSlipNew)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.fGrid)
        Me.Controls.Add(Me.lblClientMisu)
        Me.Controls.Add(Me.Label41)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "fmSlipTaxInvoiceNormal"
        Me.Text = "세금계산서 발급"
        Me.Panel1.ResumeLayout(False)
        Me.Panel9.ResumeLayout(False)
        Me.Panel9.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        CType(Me.fGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel5.ResumeLayout(False)
        CType(Me.txtCredit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBill, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCheck, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCash, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents rbNumClient As System.Windows.Forms.RadioButton
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents rbPrintElect As System.Windows.Forms.RadioButton
    Friend WithEvents rbPrintPaper As System.Windows.Forms.RadioButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents btnFindClient As System.Windows.Forms.Button
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents lblClientCompanyType As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents lblClientCompanyCondition As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents lblClientCompanyAddr As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents lblClientCompanyOwner As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents lblClientCompanyName As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents lblClientCompanyNumber As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents lblMyEmail As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents lblMyCompanyType As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents lblMyCompanyCondition As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents lblMyCompanyAddr As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents lblMyCompanyOwner As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents lblMyCompanyName As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents lblMyCompanyNumber As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents dtSlipDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents lblSlipTax As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents lblSlipMoney As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents lblSlipTotalMoney As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents txtSlipMemo As System.Windows.Forms.TextBox
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents lblClientMisu As System.Windows.Forms.Label
    Friend WithEvents fGrid As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents rbReceipt As System.Windows.Forms.RadioButton
    Friend WithEvents rbRequest As System.Windows.Forms.RadioButton
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents rbTaxTypeNoTax As System.Windows.Forms.RadioButton
    Friend WithEvents rbTaxTypeNormal As System.Windows.Forms.RadioButton
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents btnSlipNew As System.Windows.Forms.Button
    Friend WithEvents btnSlipPreview As System.Windows.Forms.Button
    Friend WithEvents btnSlipIssue As System.Windows.Forms.Button
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents lblClientEmail2 As System.Windows.Forms.TextBox
    Friend WithEvents lblClientEmail1 As System.Windows.Forms.TextBox
    Friend WithEvents txtCredit As C1.Win.C1Input.C1TextBox
    Friend WithEvents txtBill As C1.Win.C1Input.C1TextBox
    Friend WithEvents txtCheck As C1.Win.C1Input.C1TextBox
    Friend WithEvents txtCash As C1.Win.C1Input.C1TextBox
    Friend WithEvents lblClientID As System.Windows.Forms.Label
    Friend WithEvents lblChangeInfoMy As System.Windows.Forms.Label
    Friend WithEvents lblChangeInfoClient As System.Windows.Forms.Label
End Class
