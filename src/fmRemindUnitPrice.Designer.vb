<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fmRemindUnitPrice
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(fmRemindUnitPrice))
        Me.btnExit = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.lbl업체코드 = New System.Windows.Forms.Label()
        Me.lbl품명 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.lbl품목코드 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lbl업체명 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.C1FlexGrid1 = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.이전거래단가조회BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.LightERPDataSet = New LightERP.LightERPDataSet()
        Me.이전거래단가조회TableAdapter = New LightERP.LightERPDataSetTableAdapters.이전거래단가조회TableAdapter()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Panel1.SuspendLayout()
        CType(Me.C1FlexGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.이전거래단가조회BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LightERPDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnExit
        '
        Me.btnExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnExit.Location = New System.Drawing.Point(544, 456)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(117, 29)
        Me.btnExit.TabIndex = 2
        Me.btnExit.Text = "취소(Esc)"
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.lbl업체코드)
        Me.Panel1.Controls.Add(Me.lbl품명)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.lbl품목코드)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.lbl업체명)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(702, 94)
        Me.Panel1.TabIndex = 3
        '
        'lbl업체코드
        '
        Me.lbl업체코드.AutoSize = True
        Me.lbl업체코드.Location = New System.Drawing.Point(344, 18)
        Me.lbl업체코드.Name = "lbl업체코드"
        Me.lbl업체코드.Size = New System.Drawing.Size(66, 12)
        Me.lbl업체코드.TabIndex = 6
        Me.lbl업체코드.Text = "lbl업체코드"
        Me.lbl업체코드.Visible = False
        '
        'lbl품명
        '
        Me.lbl품명.BackColor = System.Drawing.SystemColors.Info
        Me.lbl품명.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl품명.Location = New System.Drawing.Point(76, 55)
        Me.lbl품명.Name = "lbl품명"
        Me.lbl품명.Size = New System.Drawing.Size(363, 21)
        Me.lbl품명.TabIndex = 5
        Me.lbl품명.Text = "lbl품명"
        Me.lbl품명.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(8, 59)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(65, 12)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "품       명 :"
        '
        'lbl품목코드
        '
        Me.lbl품목코드.AutoSize = True
        Me.lbl품목코드.Location = New System.Drawing.Point(76, 39)
        Me.lbl품목코드.Name = "lbl품목코드"
        Me.lbl품목코드.Size = New System.Drawing.Size(66, 12)
        Me.lbl품목코드.TabIndex = 3
        Me.lbl품목코드.Text = "lbl품목코드"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(8, 39)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(65, 12)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "품목 코드 :"
        '
        'lbl업체명
        '
        Me.lbl업체명.BackColor = System.Drawing.SystemColors.Info
        Me.lbl업체명.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl업체명.Location = New System.Drawing.Point(76, 14)
        Me.lbl업체명.Name = "lbl업체명"
        Me.lbl업체명.Size = New System.Drawing.Size(262, 21)
        Me.lbl업체명.TabIndex = 1
        Me.lbl업체명.Text = "lbl업체명"
        Me.lbl업체명.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(8, 18)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(65, 12)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "업  체  명 :"
        '
        'C1FlexGrid1
        '
        Me.C1FlexGrid1.AllowEditing = False
        Me.C1FlexGrid1.AllowSorting = C1.Win.C1FlexGrid.AllowSortingEnum.None
        Me.C1FlexGrid1.ColumnInfo = resources.GetString("C1FlexGrid1.ColumnInfo")
        Me.C1FlexGrid1.DataSource = Me.이전거래단가조회BindingSource
        Me.C1FlexGrid1.Dock = System.Windows.Forms.DockStyle.Top
        Me.C1FlexGrid1.ExtendLastCol = True
        Me.C1FlexGrid1.KeyActionEnter = C1.Win.C1FlexGrid.KeyActionEnum.None
        Me.C1FlexGrid1.Location = New System.Drawing.Point(0, 94)
        Me.C1FlexGrid1.Name = "C1FlexGrid1"
        Me.C1FlexGrid1.Rows.Count = 1
        Me.C1FlexGrid1.Rows.DefaultSize = 20
        Me.C1FlexGrid1.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.Row
        Me.C1FlexGrid1.Size = New System.Drawing.Size(702, 359)
        Me.C1FlexGrid1.TabIndex = 0
        '
        '이전거래단가조회BindingSource
        '
        Me.이전거래단가조회BindingSource.DataMember = "이전거래단가조회"
        Me.이전거래단가조회BindingSource.DataSource = Me.LightERPDataSet
        '
        'LightERPDataSet
        '
        Me.LightERPDataSet.DataSetName = "LightERPDataSet"
        Me.LightERPDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        '이전거래단가조회TableAdapter
        '
        Me.이전거래단가조회TableAdapter.ClearBeforeFill = True
        '
        'Button1
        '
        Me.Button1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button1.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button1.Location = New System.Drawing.Point(41, 458)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(117, 29)
        Me.Button1.TabIndex = 4
        Me.Button1.Text = "가져오기"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'fmRemindUnitPrice
        '
        Me.AcceptButton = Me.Button1
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnExit
        Me.ClientSize = New System.Drawing.Size(702, 492)
        Me.ControlBox = False
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.C1FlexGrid1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.btnExit)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "fmRemindUnitPrice"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "이전 거래 단가"
        Me.TopMost = True
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.C1FlexGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.이전거래단가조회BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LightERPDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lbl품명 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lbl품목코드 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lbl업체명 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents C1FlexGrid1 As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents lbl업체코드 As System.Windows.Forms.Label
    Friend WithEvents 이전거래단가조회BindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents LightERPDataSet As LightERP.LightERPDataSet
    Friend WithEvents 이전거래단가조회TableAdapter As LightERP.LightERPDataSetTableAdapters.이전거래단가조회TableAdapter
    Friend WithEvents Button1 As System.Windows.Forms.Button
End Class
