<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fmInfoEmp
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

    '참고: 다음 프로시저는 Windows Form 디자이너 필수 사항입니다.
    '수정하려면 Windows Form 디자이너를 사용하십시오.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(fmInfoEmp))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.btnExit = New System.Windows.Forms.Button()
        Me.fGrid = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.사용자BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.LightERPDataSet = New LightERP.LightERPDataSet()
        Me.txtUserID = New System.Windows.Forms.TextBox()
        Me.txtUserName = New System.Windows.Forms.TextBox()
        Me.txtUserTel = New System.Windows.Forms.TextBox()
        Me.grpBox = New System.Windows.Forms.GroupBox()
        Me.rdoBtnWorkRetire = New System.Windows.Forms.RadioButton()
        Me.rdoBtnWrokSuspend = New System.Windows.Forms.RadioButton()
        Me.rdoBtnWorking = New System.Windows.Forms.RadioButton()
        Me.btnNew = New System.Windows.Forms.Button()
        Me.txtUserTelExtension = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.사용자TableAdapter = New LightERP.LightERPDataSetTableAdapters.사용자TableAdapter()
        CType(Me.fGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.사용자BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LightERPDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpBox.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(395, 375)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(56, 12)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "사용자 ID"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(124, 375)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(69, 12)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "사용자 이름"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(124, 413)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(41, 12)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "연락처"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(124, 452)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(69, 12)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "사용자 상태"
        '
        'btnSave
        '
        Me.btnSave.Location = New System.Drawing.Point(275, 492)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(118, 32)
        Me.btnSave.TabIndex = 5
        Me.btnSave.Text = "저장"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'btnExit
        '
        Me.btnExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnExit.Location = New System.Drawing.Point(643, 492)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(118, 32)
        Me.btnExit.TabIndex = 6
        Me.btnExit.Text = "닫기(Esc)"
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'fGrid
        '
        Me.fGrid.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
        Me.fGrid.AllowEditing = False
        Me.fGrid.ColumnInfo = resources.GetString("fGrid.ColumnInfo")
        Me.fGrid.DataSource = Me.사용자BindingSource
        Me.fGrid.Dock = System.Windows.Forms.DockStyle.Top
        Me.fGrid.FocusRect = C1.Win.C1FlexGrid.FocusRectEnum.Heavy
        Me.fGrid.Location = New System.Drawing.Point(0, 0)
        Me.fGrid.Name = "fGrid"
        Me.fGrid.Rows.Count = 1
        Me.fGrid.Rows.DefaultSize = 20
        Me.fGrid.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.Row
        Me.fGrid.Size = New System.Drawing.Size(912, 351)
        Me.fGrid.TabIndex = 8
        Me.fGrid.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2007Blue
        '
        '사용자BindingSource
        '
        Me.사용자BindingSource.DataMember = "사용자"
        Me.사용자BindingSource.DataSource = Me.LightERPDataSet
        '
        'LightERPDataSet
        '
        Me.LightERPDataSet.DataSetName = "LightERPDataSet"
        Me.LightERPDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'txtUserID
        '
        Me.txtUserID.ImeMode = System.Windows.Forms.ImeMode.Alpha
        Me.txtUserID.Location = New System.Drawing.Point(456, 371)
        Me.txtUserID.MaxLength = 15
        Me.txtUserID.Name = "txtUserID"
        Me.txtUserID.Size = New System.Drawing.Size(169, 21)
        Me.txtUserID.TabIndex = 1
        '
        'txtUserName
        '
        Me.txtUserName.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.txtUserName.Location = New System.Drawing.Point(199, 371)
        Me.txtUserName.MaxLength = 20
        Me.txtUserName.Name = "txtUserName"
        Me.txtUserName.Size = New System.Drawing.Size(169, 21)
        Me.txtUserName.TabIndex = 0
        '
        'txtUserTel
        '
        Me.txtUserTel.Location = New System.Drawing.Point(199, 409)
        Me.txtUserTel.MaxLength = 20
        Me.txtUserTel.Name = "txtUserTel"
        Me.txtUserTel.Size = New System.Drawing.Size(169, 21)
        Me.txtUserTel.TabIndex = 2
        '
        'grpBox
        '
        Me.grpBox.Controls.Add(Me.rdoBtnWorkRetire)
        Me.grpBox.Controls.Add(Me.rdoBtnWrokSuspend)
        Me.grpBox.Controls.Add(Me.rdoBtnWorking)
        Me.grpBox.Location = New System.Drawing.Point(199, 438)
        Me.grpBox.Name = "grpBox"
        Me.grpBox.Size = New System.Drawing.Size(174, 33)
        Me.grpBox.TabIndex = 4
        Me.grpBox.TabStop = False
        '
        'rdoBtnWorkRetire
        '
        Me.rdoBtnWorkRetire.AutoSize = True
        Me.rdoBtnWorkRetire.Location = New System.Drawing.Point(118, 11)
        Me.rdoBtnWorkRetire.Name = "rdoBtnWorkRetire"
        Me.rdoBtnWorkRetire.Size = New System.Drawing.Size(47, 16)
        Me.rdoBtnWorkRetire.TabIndex = 2
        Me.rdoBtnWorkRetire.Tag = "3"
        Me.rdoBtnWorkRetire.Text = "퇴사"
        Me.rdoBtnWorkRetire.UseVisualStyleBackColor = True
        '
        'rdoBtnWrokSuspend
        '
        Me.rdoBtnWrokSuspend.AutoSize = True
        Me.rdoBtnWrokSuspend.Location = New System.Drawing.Point(63, 11)
        Me.rdoBtnWrokSuspend.Name = "rdoBtnWrokSuspend"
        Me.rdoBtnWrokSuspend.Size = New System.Drawing.Size(47, 16)
        Me.rdoBtnWrokSuspend.TabIndex = 1
        Me.rdoBtnWrokSuspend.Tag = "2"
        Me.rdoBtnWrokSuspend.Text = "휴직"
        Me.rdoBtnWrokSuspend.UseVisualStyleBackColor = True
        '
        'rdoBtnWorking
        '
        Me.rdoBtnWorking.AutoSize = True
        Me.rdoBtnWorking.Checked = True
        Me.rdoBtnWorking.Location = New System.Drawing.Point(8, 11)
        Me.rdoBtnWorking.Name = "rdoBtnWorking"
        Me.rdoBtnWorking.Size = New System.Drawing.Size(47, 16)
        Me.rdoBtnWorking.TabIndex = 0
        Me.rdoBtnWorking.TabStop = True
        Me.rdoBtnWorking.Tag = "1"
        Me.rdoBtnWorking.Text = "재직"
        Me.rdoBtnWorking.UseVisualStyleBackColor = True
        '
        'btnNew
        '
        Me.btnNew.Location = New System.Drawing.Point(151, 492)
        Me.btnNew.Name = "btnNew"
        Me.btnNew.Size = New System.Drawing.Size(118, 32)
        Me.btnNew.TabIndex = 7
        Me.btnNew.Text = "새로작성"
        Me.btnNew.UseVisualStyleBackColor = True
        '
        'txtUserTelExtension
        '
        Me.txtUserTelExtension.Location = New System.Drawing.Point(456, 409)
        Me.txtUserTelExtension.MaxLength = 20
        Me.txtUserTelExtension.Name = "txtUserTelExtension"
        Me.txtUserTelExtension.Size = New System.Drawing.Size(169, 21)
        Me.txtUserTelExtension.TabIndex = 3
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(395, 413)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(53, 12)
        Me.Label5.TabIndex = 9
        Me.Label5.Text = "직통내선"
        '
        '사용자TableAdapter
        '
        Me.사용자TableAdapter.ClearBeforeFill = True
        '
        'fmInfoEmp
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnExit
        Me.ClientSize = New System.Drawing.Size(912, 536)
        Me.ControlBox = False
        Me.Controls.Add(Me.txtUserTelExtension)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.btnNew)
        Me.Controls.Add(Me.grpBox)
        Me.Controls.Add(Me.txtUserTel)
        Me.Controls.Add(Me.txtUserName)
        Me.Controls.Add(Me.txtUserID)
        Me.Controls.Add(Me.fGrid)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "fmInfoEmp"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "사용자 등록정보"
        CType(Me.fGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.사용자BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LightERPDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpBox.ResumeLayout(False)
        Me.grpBox.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents fGrid As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents txtUserID As System.Windows.Forms.TextBox
    Friend WithEvents txtUserName As System.Windows.Forms.TextBox
    Friend WithEvents txtUserTel As System.Windows.Forms.TextBox
    Friend WithEvents grpBox As System.Windows.Forms.GroupBox
    Friend WithEvents rdoBtnWorkRetire As System.Windows.Forms.RadioButton
    Friend WithEvents rdoBtnWrokSuspend As System.Windows.Forms.RadioButton
    Friend WithEvents rdoBtnWorking As System.Windows.Forms.RadioButton
    Friend WithEvents btnNew As System.Windows.Forms.Button
    Friend WithEvents LightERPDataSet As LightERP.LightERPDataSet
    Friend WithEvents txtUserTelExtension As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents 사용자BindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents 사용자TableAdapter As LightERP.LightERPDataSetTableAdapters.사용자TableAdapter
End Class
