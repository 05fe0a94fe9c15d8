<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fmInfoClientMech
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
    '수정하려면 Windows Form 디자이너를 사용하여 수정합니다.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(fmInfoClientMech))
        Me.TextBox14 = New System.Windows.Forms.TextBox()
        Me.ComboBox3 = New System.Windows.Forms.ComboBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnExit = New System.Windows.Forms.Button()
        Me.btnExcel = New System.Windows.Forms.Button()
        Me.btnPrint = New System.Windows.Forms.Button()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.btnNew = New System.Windows.Forms.Button()
        Me.grpCliDefaultInfo = New System.Windows.Forms.GroupBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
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
        Me.fGrid = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.Panel1.SuspendLayout()
        Me.grpCliDefaultInfo.SuspendLayout()
        CType(Me.fGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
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
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.btnExit)
        Me.Panel1.Controls.Add(Me.btnExcel)
        Me.Panel1.Controls.Add(Me.btnPrint)
        Me.Panel1.Controls.Add(Me.btnSave)
        Me.Panel1.Controls.Add(Me.btnNew)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 498)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(885, 72)
        Me.Panel1.TabIndex = 10
        '
        'btnExit
        '
        Me.btnExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnExit.Location = New System.Drawing.Point(687, 20)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(103, 32)
        Me.btnExit.TabIndex = 10
        Me.btnExit.Text = "닫기(Esc)"
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'btnExcel
        '
        Me.btnExcel.Location = New System.Drawing.Point(451, 20)
        Me.btnExcel.Name = "btnExcel"
        Me.btnExcel.Size = New System.Drawing.Size(103, 32)
        Me.btnExcel.TabIndex = 9
        Me.btnExcel.Text = "엑셀파일로.."
        Me.btnExcel.UseVisualStyleBackColor = True
        Me.btnExcel.Visible = False
        '
        'btnPrint
        '
        Me.btnPrint.Location = New System.Drawing.Point(332, 20)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(103, 32)
        Me.btnPrint.TabIndex = 8
        Me.btnPrint.Text = "인쇄"
        Me.btnPrint.UseVisualStyleBackColor = True
        Me.btnPrint.Visible = False
        '
        'btnSave
        '
        Me.btnSave.Location = New System.Drawing.Point(213, 20)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(103, 32)
        Me.btnSave.TabIndex = 7
        Me.btnSave.Text = "저장(F5)"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'btnNew
        '
        Me.btnNew.Location = New System.Drawing.Point(94, 20)
        Me.btnNew.Name = "btnNew"
        Me.btnNew.Size = New System.Drawing.Size(103, 32)
        Me.btnNew.TabIndex = 11
        Me.btnNew.Text = "새로작성(F3)"
        Me.btnNew.UseVisualStyleBackColor = True
        '
        'grpCliDefaultInfo
        '
        Me.grpCliDefaultInfo.Controls.Add(Me.Label10)
        Me.grpCliDefaultInfo.Controls.Add(Me.CheckBox1)
        Me.grpCliDefaultInfo.Controls.Add(Me.TextBox1)
        Me.grpCliDefaultInfo.Controls.Add(Me.Label9)
        Me.grpCliDefaultInfo.Controls.Add(Me.Label5)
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
        Me.grpCliDefaultInfo.Dock = System.Windows.Forms.DockStyle.Left
        Me.grpCliDefaultInfo.Location = New System.Drawing.Point(0, 0)
        Me.grpCliDefaultInfo.Name = "grpCliDefaultInfo"
        Me.grpCliDefaultInfo.Size = New System.Drawing.Size(384, 498)
        Me.grpCliDefaultInfo.TabIndex = 11
        Me.grpCliDefaultInfo.TabStop = False
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(22, 114)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(61, 12)
        Me.Label10.TabIndex = 51
        Me.Label10.Text = "출고정지 :"
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(90, 113)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(88, 16)
        Me.CheckBox1.TabIndex = 50
        Me.CheckBox1.Text = "CheckBox1"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'TextBox1
        '
        Me.TextBox1.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.TextBox1.Location = New System.Drawing.Point(90, 86)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(147, 21)
        Me.TextBox1.TabIndex = 48
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(46, 90)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(37, 12)
        Me.Label9.TabIndex = 49
        Me.Label9.Text = "담당 :"
        '
        'Label5
        '
        Me.Label5.AccessibleRole = System.Windows.Forms.AccessibleRole.Document
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(188, 38)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(67, 12)
        Me.Label5.TabIndex = 47
        Me.Label5.Text = "* 자동 생성"
        '
        'lblFindZipCode
        '
        Me.lblFindZipCode.AutoSize = True
        Me.lblFindZipCode.BackColor = System.Drawing.SystemColors.Control
        Me.lblFindZipCode.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblFindZipCode.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblFindZipCode.ForeColor = System.Drawing.Color.Blue
        Me.lblFindZipCode.Location = New System.Drawing.Point(326, 384)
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
        Me.lblClientCode.Location = New System.Drawing.Point(90, 33)
        Me.lblClientCode.Name = "lblClientCode"
        Me.lblClientCode.Size = New System.Drawing.Size(85, 23)
        Me.lblClientCode.TabIndex = 1
        Me.lblClientCode.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtZipCode
        '
        Me.txtZipCode.Enabled = False
        Me.txtZipCode.Location = New System.Drawing.Point(256, 380)
        Me.txtZipCode.Name = "txtZipCode"
        Me.txtZipCode.Size = New System.Drawing.Size(61, 21)
        Me.txtZipCode.TabIndex = 5
        Me.txtZipCode.TabStop = False
        Me.txtZipCode.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtAddressDetail
        '
        Me.txtAddressDetail.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.txtAddressDetail.Location = New System.Drawing.Point(90, 380)
        Me.txtAddressDetail.Name = "txtAddressDetail"
        Me.txtAddressDetail.Size = New System.Drawing.Size(159, 21)
        Me.txtAddressDetail.TabIndex = 4
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(22, 384)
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
        Me.cbBoxClientType.Location = New System.Drawing.Point(90, 241)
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
        Me.cbBoxClientStatus.Location = New System.Drawing.Point(292, 438)
        Me.cbBoxClientStatus.Name = "cbBoxClientStatus"
        Me.cbBoxClientStatus.Size = New System.Drawing.Size(80, 20)
        Me.cbBoxClientStatus.TabIndex = 8
        '
        'Label16
        '
        Me.Label16.AccessibleRole = System.Windows.Forms.AccessibleRole.Document
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(22, 38)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(61, 12)
        Me.Label16.TabIndex = 41
        Me.Label16.Text = "업체코드 :"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(249, 442)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(37, 12)
        Me.Label15.TabIndex = 37
        Me.Label15.Text = "상태 :"
        '
        'txtBizType
        '
        Me.txtBizType.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.txtBizType.Location = New System.Drawing.Point(90, 438)
        Me.txtBizType.Name = "txtBizType"
        Me.txtBizType.Size = New System.Drawing.Size(147, 21)
        Me.txtBizType.TabIndex = 7
        '
        'txtBizConditions
        '
        Me.txtBizConditions.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.txtBizConditions.Location = New System.Drawing.Point(90, 410)
        Me.txtBizConditions.Name = "txtBizConditions"
        Me.txtBizConditions.Size = New System.Drawing.Size(147, 21)
        Me.txtBizConditions.TabIndex = 6
        '
        'txtAddress
        '
        Me.txtAddress.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.txtAddress.Location = New System.Drawing.Point(90, 353)
        Me.txtAddress.Name = "txtAddress"
        Me.txtAddress.Size = New System.Drawing.Size(277, 21)
        Me.txtAddress.TabIndex = 3
        '
        'txtNameOwner
        '
        Me.txtNameOwner.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.txtNameOwner.Location = New System.Drawing.Point(90, 325)
        Me.txtNameOwner.Name = "txtNameOwner"
        Me.txtNameOwner.Size = New System.Drawing.Size(147, 21)
        Me.txtNameOwner.TabIndex = 2
        '
        'txtNumCompany
        '
        Me.txtNumCompany.Location = New System.Drawing.Point(90, 297)
        Me.txtNumCompany.Name = "txtNumCompany"
        Me.txtNumCompany.Size = New System.Drawing.Size(173, 21)
        Me.txtNumCompany.TabIndex = 1
        '
        'txtNameCompany
        '
        Me.txtNameCompany.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.txtNameCompany.Location = New System.Drawing.Point(90, 59)
        Me.txtNameCompany.Name = "txtNameCompany"
        Me.txtNameCompany.Size = New System.Drawing.Size(173, 21)
        Me.txtNameCompany.TabIndex = 0
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(46, 442)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(37, 12)
        Me.Label6.TabIndex = 29
        Me.Label6.Text = "종목 :"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(46, 414)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(37, 12)
        Me.Label7.TabIndex = 28
        Me.Label7.Text = "업태 :"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(22, 357)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(61, 12)
        Me.Label8.TabIndex = 27
        Me.Label8.Text = "주      소 :"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(22, 329)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(61, 12)
        Me.Label3.TabIndex = 26
        Me.Label3.Text = "대표자명 :"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(10, 301)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(73, 12)
        Me.Label4.TabIndex = 25
        Me.Label4.Text = "사업자번호 :"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(34, 63)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(49, 12)
        Me.Label2.TabIndex = 24
        Me.Label2.Text = "회사명 :"
        '
        'Label1
        '
        Me.Label1.AccessibleRole = System.Windows.Forms.AccessibleRole.Document
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(22, 245)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(61, 12)
        Me.Label1.TabIndex = 23
        Me.Label1.Text = "거래구분 :"
        '
        'fGrid
        '
        Me.fGrid.AllowEditing = False
        Me.fGrid.ColumnInfo = "1,0,0,0,0,100,Columns:"
        Me.fGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.fGrid.FocusRect = C1.Win.C1FlexGrid.FocusRectEnum.Raised
        Me.fGrid.Font = New System.Drawing.Font("굴림", 9.0!)
        Me.fGrid.Location = New System.Drawing.Point(384, 0)
        Me.fGrid.Name = "fGrid"
        Me.fGrid.Rows.Count = 1
        Me.fGrid.Rows.DefaultSize = 20
        Me.fGrid.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.Row
        Me.fGrid.Size = New System.Drawing.Size(501, 498)
        Me.fGrid.StyleInfo = resources.GetString("fGrid.StyleInfo")
        Me.fGrid.TabIndex = 12
        '
        'fmInfoClientMech
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(885, 570)
        Me.ControlBox = False
        Me.Controls.Add(Me.fGrid)
        Me.Controls.Add(Me.grpCliDefaultInfo)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.Name = "fmInfoClientMech"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "매출 거래처 등록정보  - 리스트선택 F11"
        Me.Panel1.ResumeLayout(False)
        Me.grpCliDefaultInfo.ResumeLayout(False)
        Me.grpCliDefaultInfo.PerformLayout()
        CType(Me.fGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TextBox14 As System.Windows.Forms.TextBox
    Friend WithEvents ComboBox3 As System.Windows.Forms.ComboBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents btnExcel As System.Windows.Forms.Button
    Friend WithEvents btnPrint As System.Windows.Forms.Button
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnNew As System.Windows.Forms.Button
    Friend WithEvents grpCliDefaultInfo As System.Windows.Forms.GroupBox
    Friend WithEvents lblFindZipCode As System.Windows.Forms.Label
    Friend WithEvents lblClientCode As System.Windows.Forms.Label
    Friend WithEvents txtZipCode As System.Windows.Forms.TextBox
    Friend WithEvents txtAddressDetail As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents cbBoxClientType As System.Windows.Forms.ComboBox
    Friend WithEvents cbBoxClientStatus As System.Windows.Forms.ComboBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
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
    Friend WithEvents fGrid As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
End Class
