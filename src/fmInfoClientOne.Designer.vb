<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fmInfoClientOne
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
    '수정하려면 Windows Form 디자이너를 사용하여 수정하십시오.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.txtClientEmpPosition = New System.Windows.Forms.TextBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.txtEmailUrl = New System.Windows.Forms.TextBox
        Me.txtHomeUrl = New System.Windows.Forms.TextBox
        Me.txtTelMobile = New System.Windows.Forms.TextBox
        Me.txtTelFax = New System.Windows.Forms.TextBox
        Me.txtTelOffice = New System.Windows.Forms.TextBox
        Me.txtClientEmpName = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.grpCliDefaultInfo = New System.Windows.Forms.GroupBox
        Me.lblFindZipCode = New System.Windows.Forms.Label
        Me.lblClientCode = New System.Windows.Forms.Label
        Me.txtZipCode = New System.Windows.Forms.TextBox
        Me.txtAddressDetail = New System.Windows.Forms.TextBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.cbBoxClientType = New System.Windows.Forms.ComboBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.txtBizType = New System.Windows.Forms.TextBox
        Me.txtBizConditions = New System.Windows.Forms.TextBox
        Me.txtAddress = New System.Windows.Forms.TextBox
        Me.txtNameOwner = New System.Windows.Forms.TextBox
        Me.txtNumCompany = New System.Windows.Forms.TextBox
        Me.txtNameCompany = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.btnExit = New System.Windows.Forms.Button
        Me.btnSave = New System.Windows.Forms.Button
        Me.GroupBox1.SuspendLayout()
        Me.grpCliDefaultInfo.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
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
        Me.GroupBox1.Location = New System.Drawing.Point(413, 15)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(356, 251)
        Me.GroupBox1.TabIndex = 3
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "거래처 기타정보"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label17.Location = New System.Drawing.Point(16, 190)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(329, 12)
        Me.Label17.TabIndex = 39
        Me.Label17.Text = "이메일은 전자세금계산서를 수취할 주소를 입력하세요."
        '
        'txtClientEmpPosition
        '
        Me.txtClientEmpPosition.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.txtClientEmpPosition.Location = New System.Drawing.Point(253, 16)
        Me.txtClientEmpPosition.Name = "txtClientEmpPosition"
        Me.txtClientEmpPosition.Size = New System.Drawing.Size(94, 21)
        Me.txtClientEmpPosition.TabIndex = 1
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(213, 20)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(37, 12)
        Me.Label14.TabIndex = 37
        Me.Label14.Text = "직위 :"
        '
        'txtEmailUrl
        '
        Me.txtEmailUrl.ImeMode = System.Windows.Forms.ImeMode.Alpha
        Me.txtEmailUrl.Location = New System.Drawing.Point(84, 156)
        Me.txtEmailUrl.Name = "txtEmailUrl"
        Me.txtEmailUrl.Size = New System.Drawing.Size(208, 21)
        Me.txtEmailUrl.TabIndex = 6
        '
        'txtHomeUrl
        '
        Me.txtHomeUrl.ImeMode = System.Windows.Forms.ImeMode.Alpha
        Me.txtHomeUrl.Location = New System.Drawing.Point(84, 128)
        Me.txtHomeUrl.Name = "txtHomeUrl"
        Me.txtHomeUrl.Size = New System.Drawing.Size(208, 21)
        Me.txtHomeUrl.TabIndex = 5
        '
        'txtTelMobile
        '
        Me.txtTelMobile.Location = New System.Drawing.Point(84, 100)
        Me.txtTelMobile.Name = "txtTelMobile"
        Me.txtTelMobile.Size = New System.Drawing.Size(140, 21)
        Me.txtTelMobile.TabIndex = 4
        '
        'txtTelFax
        '
        Me.txtTelFax.Location = New System.Drawing.Point(84, 72)
        Me.txtTelFax.Name = "txtTelFax"
        Me.txtTelFax.Size = New System.Drawing.Size(140, 21)
        Me.txtTelFax.TabIndex = 3
        '
        'txtTelOffice
        '
        Me.txtTelOffice.Location = New System.Drawing.Point(84, 44)
        Me.txtTelOffice.Name = "txtTelOffice"
        Me.txtTelOffice.Size = New System.Drawing.Size(140, 21)
        Me.txtTelOffice.TabIndex = 2
        '
        'txtClientEmpName
        '
        Me.txtClientEmpName.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.txtClientEmpName.Location = New System.Drawing.Point(84, 16)
        Me.txtClientEmpName.Name = "txtClientEmpName"
        Me.txtClientEmpName.Size = New System.Drawing.Size(98, 21)
        Me.txtClientEmpName.TabIndex = 0
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(28, 160)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(49, 12)
        Me.Label5.TabIndex = 29
        Me.Label5.Text = "이메일 :"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(16, 132)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(61, 12)
        Me.Label9.TabIndex = 28
        Me.Label9.Text = "홈페이지 :"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(16, 104)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(61, 12)
        Me.Label10.TabIndex = 27
        Me.Label10.Text = "휴대전화 :"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(40, 76)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(37, 12)
        Me.Label11.TabIndex = 26
        Me.Label11.Text = "팩스 :"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(16, 48)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(61, 12)
        Me.Label12.TabIndex = 25
        Me.Label12.Text = "대표전화 :"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(16, 20)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(61, 12)
        Me.Label13.TabIndex = 24
        Me.Label13.Text = "담당자명 :"
        '
        'grpCliDefaultInfo
        '
        Me.grpCliDefaultInfo.Controls.Add(Me.lblFindZipCode)
        Me.grpCliDefaultInfo.Controls.Add(Me.lblClientCode)
        Me.grpCliDefaultInfo.Controls.Add(Me.txtZipCode)
        Me.grpCliDefaultInfo.Controls.Add(Me.txtAddressDetail)
        Me.grpCliDefaultInfo.Controls.Add(Me.Label18)
        Me.grpCliDefaultInfo.Controls.Add(Me.cbBoxClientType)
        Me.grpCliDefaultInfo.Controls.Add(Me.Label16)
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
        Me.grpCliDefaultInfo.Location = New System.Drawing.Point(14, 15)
        Me.grpCliDefaultInfo.Name = "grpCliDefaultInfo"
        Me.grpCliDefaultInfo.Size = New System.Drawing.Size(384, 251)
        Me.grpCliDefaultInfo.TabIndex = 2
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
        Me.lblFindZipCode.Location = New System.Drawing.Point(328, 159)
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
        Me.lblClientCode.Location = New System.Drawing.Point(292, 15)
        Me.lblClientCode.Name = "lblClientCode"
        Me.lblClientCode.Size = New System.Drawing.Size(85, 23)
        Me.lblClientCode.TabIndex = 1
        Me.lblClientCode.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtZipCode
        '
        Me.txtZipCode.Enabled = False
        Me.txtZipCode.Location = New System.Drawing.Point(258, 155)
        Me.txtZipCode.Name = "txtZipCode"
        Me.txtZipCode.Size = New System.Drawing.Size(61, 21)
        Me.txtZipCode.TabIndex = 5
        Me.txtZipCode.TabStop = False
        Me.txtZipCode.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtAddressDetail
        '
        Me.txtAddressDetail.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.txtAddressDetail.Location = New System.Drawing.Point(92, 155)
        Me.txtAddressDetail.Name = "txtAddressDetail"
        Me.txtAddressDetail.Size = New System.Drawing.Size(159, 21)
        Me.txtAddressDetail.TabIndex = 4
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(24, 159)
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
        Me.cbBoxClientType.Location = New System.Drawing.Point(92, 16)
        Me.cbBoxClientType.Name = "cbBoxClientType"
        Me.cbBoxClientType.Size = New System.Drawing.Size(103, 20)
        Me.cbBoxClientType.TabIndex = 0
        Me.cbBoxClientType.TabStop = False
        '
        'Label16
        '
        Me.Label16.AccessibleRole = System.Windows.Forms.AccessibleRole.Document
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(227, 20)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(61, 12)
        Me.Label16.TabIndex = 41
        Me.Label16.Text = "업체코드 :"
        '
        'txtBizType
        '
        Me.txtBizType.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.txtBizType.Location = New System.Drawing.Point(92, 213)
        Me.txtBizType.Name = "txtBizType"
        Me.txtBizType.Size = New System.Drawing.Size(238, 21)
        Me.txtBizType.TabIndex = 7
        '
        'txtBizConditions
        '
        Me.txtBizConditions.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.txtBizConditions.Location = New System.Drawing.Point(92, 185)
        Me.txtBizConditions.Name = "txtBizConditions"
        Me.txtBizConditions.Size = New System.Drawing.Size(238, 21)
        Me.txtBizConditions.TabIndex = 6
        '
        'txtAddress
        '
        Me.txtAddress.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.txtAddress.Location = New System.Drawing.Point(92, 128)
        Me.txtAddress.Name = "txtAddress"
        Me.txtAddress.Size = New System.Drawing.Size(277, 21)
        Me.txtAddress.TabIndex = 3
        '
        'txtNameOwner
        '
        Me.txtNameOwner.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.txtNameOwner.Location = New System.Drawing.Point(92, 100)
        Me.txtNameOwner.Name = "txtNameOwner"
        Me.txtNameOwner.Size = New System.Drawing.Size(147, 21)
        Me.txtNameOwner.TabIndex = 2
        '
        'txtNumCompany
        '
        Me.txtNumCompany.Location = New System.Drawing.Point(92, 72)
        Me.txtNumCompany.Name = "txtNumCompany"
        Me.txtNumCompany.Size = New System.Drawing.Size(173, 21)
        Me.txtNumCompany.TabIndex = 1
        '
        'txtNameCompany
        '
        Me.txtNameCompany.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.txtNameCompany.Location = New System.Drawing.Point(92, 44)
        Me.txtNameCompany.Name = "txtNameCompany"
        Me.txtNameCompany.Size = New System.Drawing.Size(173, 21)
        Me.txtNameCompany.TabIndex = 0
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(48, 217)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(37, 12)
        Me.Label6.TabIndex = 29
        Me.Label6.Text = "종목 :"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(48, 189)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(37, 12)
        Me.Label7.TabIndex = 28
        Me.Label7.Text = "업태 :"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(24, 132)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(61, 12)
        Me.Label8.TabIndex = 27
        Me.Label8.Text = "주      소 :"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(24, 104)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(61, 12)
        Me.Label3.TabIndex = 26
        Me.Label3.Text = "대표자명 :"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(12, 76)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(73, 12)
        Me.Label4.TabIndex = 25
        Me.Label4.Text = "사업자번호 :"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(36, 48)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(49, 12)
        Me.Label2.TabIndex = 24
        Me.Label2.Text = "회사명 :"
        '
        'Label1
        '
        Me.Label1.AccessibleRole = System.Windows.Forms.AccessibleRole.Document
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(24, 20)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(61, 12)
        Me.Label1.TabIndex = 23
        Me.Label1.Text = "거래구분 :"
        '
        'btnExit
        '
        Me.btnExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnExit.Location = New System.Drawing.Point(633, 286)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(103, 32)
        Me.btnExit.TabIndex = 10
        Me.btnExit.Text = "닫기(Esc)"
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'btnSave
        '
        Me.btnSave.Location = New System.Drawing.Point(106, 286)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(103, 32)
        Me.btnSave.TabIndex = 7
        Me.btnSave.Text = "변경 저장(F5)"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'fmInfoClientOne
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnExit
        Me.ClientSize = New System.Drawing.Size(781, 333)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.grpCliDefaultInfo)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.Name = "fmInfoClientOne"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "거래처 정보변경"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.grpCliDefaultInfo.ResumeLayout(False)
        Me.grpCliDefaultInfo.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents txtClientEmpPosition As System.Windows.Forms.TextBox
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
    Friend WithEvents grpCliDefaultInfo As System.Windows.Forms.GroupBox
    Friend WithEvents lblClientCode As System.Windows.Forms.Label
    Friend WithEvents txtZipCode As System.Windows.Forms.TextBox
    Friend WithEvents txtAddressDetail As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents cbBoxClientType As System.Windows.Forms.ComboBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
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
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents lblFindZipCode As System.Windows.Forms.Label
End Class
