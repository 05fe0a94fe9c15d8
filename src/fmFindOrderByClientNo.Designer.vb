<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fmFindOrderByClientNo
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(fmFindOrderByClientNo))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lblClientName = New System.Windows.Forms.Label()
        Me.매입처정보조회BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.LightERPDataSet = New LightERP.LightERPDataSet()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.btnExit = New System.Windows.Forms.Button()
        Me.btnSelect = New System.Windows.Forms.Button()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.fGridDayList = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.업체검색구매발주BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.fGridSlipDetail = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.업체검색구매발주TableAdapter = New LightERP.LightERPDataSetTableAdapters.업체검색구매발주TableAdapter()
        Me.매입처정보조회TableAdapter = New LightERP.LightERPDataSetTableAdapters.매입처정보조회TableAdapter()
        Me.Panel1.SuspendLayout()
        CType(Me.매입처정보조회BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LightERPDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.fGridDayList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.업체검색구매발주BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel4.SuspendLayout()
        CType(Me.fGridSlipDetail, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.lblClientName)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1051, 39)
        Me.Panel1.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label2.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label2.Location = New System.Drawing.Point(406, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(645, 39)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "현재일 기준 최대 2개월전 까지의 구매발주서 목록입니다."
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblClientName
        '
        Me.lblClientName.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblClientName.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblClientName.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.매입처정보조회BindingSource, "업체명", True))
        Me.lblClientName.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblClientName.Font = New System.Drawing.Font("굴림", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblClientName.Location = New System.Drawing.Point(144, 0)
        Me.lblClientName.Name = "lblClientName"
        Me.lblClientName.Size = New System.Drawing.Size(262, 39)
        Me.lblClientName.TabIndex = 1
        Me.lblClientName.Text = "업체 지정 안됨"
        Me.lblClientName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '매입처정보조회BindingSource
        '
        Me.매입처정보조회BindingSource.DataMember = "매입처정보조회"
        Me.매입처정보조회BindingSource.DataSource = Me.LightERPDataSet
        '
        'LightERPDataSet
        '
        Me.LightERPDataSet.DataSetName = "LightERPDataSet"
        Me.LightERPDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'Label1
        '
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label1.Font = New System.Drawing.Font("굴림", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label1.Location = New System.Drawing.Point(0, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(144, 39)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "검색 업체명 :"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.btnExit)
        Me.Panel2.Controls.Add(Me.btnSelect)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(0, 433)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1051, 49)
        Me.Panel2.TabIndex = 2
        '
        'btnExit
        '
        Me.btnExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnExit.Location = New System.Drawing.Point(845, 9)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(137, 32)
        Me.btnExit.TabIndex = 1
        Me.btnExit.Text = "취소(Esc)"
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'btnSelect
        '
        Me.btnSelect.Location = New System.Drawing.Point(31, 9)
        Me.btnSelect.Name = "btnSelect"
        Me.btnSelect.Size = New System.Drawing.Size(188, 32)
        Me.btnSelect.TabIndex = 0
        Me.btnSelect.Text = "가져오기 선택"
        Me.btnSelect.UseVisualStyleBackColor = True
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.fGridDayList)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel3.Location = New System.Drawing.Point(0, 39)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(486, 394)
        Me.Panel3.TabIndex = 0
        '
        'fGridDayList
        '
        Me.fGridDayList.AllowEditing = False
        Me.fGridDayList.ColumnInfo = resources.GetString("fGridDayList.ColumnInfo")
        Me.fGridDayList.DataSource = Me.업체검색구매발주BindingSource
        Me.fGridDayList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.fGridDayList.KeyActionEnter = C1.Win.C1FlexGrid.KeyActionEnum.None
        Me.fGridDayList.Location = New System.Drawing.Point(0, 0)
        Me.fGridDayList.Name = "fGridDayList"
        Me.fGridDayList.Rows.Count = 1
        Me.fGridDayList.Rows.DefaultSize = 20
        Me.fGridDayList.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.Row
        Me.fGridDayList.Size = New System.Drawing.Size(486, 394)
        Me.fGridDayList.TabIndex = 0
        Me.fGridDayList.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2007Silver
        '
        '업체검색구매발주BindingSource
        '
        Me.업체검색구매발주BindingSource.DataMember = "업체검색구매발주"
        Me.업체검색구매발주BindingSource.DataSource = Me.LightERPDataSet
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.fGridSlipDetail)
        Me.Panel4.Controls.Add(Me.Label3)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Location = New System.Drawing.Point(486, 39)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(565, 394)
        Me.Panel4.TabIndex = 1
        '
        'fGridSlipDetail
        '
        Me.fGridSlipDetail.ColumnInfo = resources.GetString("fGridSlipDetail.ColumnInfo")
        Me.fGridSlipDetail.Dock = System.Windows.Forms.DockStyle.Fill
        Me.fGridSlipDetail.KeyActionEnter = C1.Win.C1FlexGrid.KeyActionEnum.None
        Me.fGridSlipDetail.Location = New System.Drawing.Point(0, 22)
        Me.fGridSlipDetail.Name = "fGridSlipDetail"
        Me.fGridSlipDetail.Rows.Count = 1
        Me.fGridSlipDetail.Rows.DefaultSize = 20
        Me.fGridSlipDetail.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.Row
        Me.fGridSlipDetail.Size = New System.Drawing.Size(565, 372)
        Me.fGridSlipDetail.TabIndex = 2
        Me.fGridSlipDetail.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2007Silver
        '
        'Label3
        '
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label3.Location = New System.Drawing.Point(0, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Padding = New System.Windows.Forms.Padding(40, 0, 0, 0)
        Me.Label3.Size = New System.Drawing.Size(565, 22)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "** 아무것도 체크하지 않으면 전체를 다 가져오기 합니다."
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '업체검색구매발주TableAdapter
        '
        Me.업체검색구매발주TableAdapter.ClearBeforeFill = True
        '
        '매입처정보조회TableAdapter
        '
        Me.매입처정보조회TableAdapter.ClearBeforeFill = True
        '
        'fmFindOrderByClientNo
        '
        Me.AcceptButton = Me.btnSelect
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnExit
        Me.ClientSize = New System.Drawing.Size(1051, 482)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.Name = "fmFindOrderByClientNo"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "구매발주에서 목록 가져오기-"
        Me.Panel1.ResumeLayout(False)
        CType(Me.매입처정보조회BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LightERPDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        CType(Me.fGridDayList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.업체검색구매발주BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel4.ResumeLayout(False)
        CType(Me.fGridSlipDetail, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents lblClientName As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents btnSelect As System.Windows.Forms.Button
    Friend WithEvents fGridDayList As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents 업체검색구매발주BindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents LightERPDataSet As LightERP.LightERPDataSet
    Friend WithEvents 업체검색구매발주TableAdapter As LightERP.LightERPDataSetTableAdapters.업체검색구매발주TableAdapter
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents 매입처정보조회BindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents 매입처정보조회TableAdapter As LightERP.LightERPDataSetTableAdapters.매입처정보조회TableAdapter
    Friend WithEvents fGridSlipDetail As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents Label3 As System.Windows.Forms.Label
End Class
