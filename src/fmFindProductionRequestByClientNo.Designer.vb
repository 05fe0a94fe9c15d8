<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fmFindProductionRequestByClientNo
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(fmFindProductionRequestByClientNo))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.lblClientName = New System.Windows.Forms.Label()
        Me.매출처정보조회BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.LightERPDataSet = New LightERP.LightERPDataSet()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.btnExit = New System.Windows.Forms.Button()
        Me.btnSelect = New System.Windows.Forms.Button()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.fGridDayList = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.업체검색생산의뢰BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.C1FlexGrid1 = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.생산의뢰디테일BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.업체검색생산의뢰TableAdapter = New LightERP.LightERPDataSetTableAdapters.업체검색생산의뢰TableAdapter()
        Me.매출처정보조회TableAdapter = New LightERP.LightERPDataSetTableAdapters.매출처정보조회TableAdapter()
        Me.생산의뢰디테일TableAdapter = New LightERP.LightERPDataSetTableAdapters.생산의뢰디테일TableAdapter()
        Me.Panel1.SuspendLayout()
        CType(Me.매출처정보조회BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LightERPDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.fGridDayList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.업체검색생산의뢰BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel4.SuspendLayout()
        CType(Me.C1FlexGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.생산의뢰디테일BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.lblClientName)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1096, 39)
        Me.Panel1.TabIndex = 3
        '
        'lblClientName
        '
        Me.lblClientName.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblClientName.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblClientName.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.매출처정보조회BindingSource, "업체명", True))
        Me.lblClientName.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblClientName.Font = New System.Drawing.Font("굴림", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblClientName.Location = New System.Drawing.Point(150, 0)
        Me.lblClientName.Name = "lblClientName"
        Me.lblClientName.Size = New System.Drawing.Size(618, 39)
        Me.lblClientName.TabIndex = 1
        Me.lblClientName.Text = "업체 지정 안됨"
        Me.lblClientName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '매출처정보조회BindingSource
        '
        Me.매출처정보조회BindingSource.DataMember = "매출처정보조회"
        Me.매출처정보조회BindingSource.DataSource = Me.LightERPDataSet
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
        Me.Label1.Size = New System.Drawing.Size(150, 39)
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
        Me.Panel2.Size = New System.Drawing.Size(1096, 49)
        Me.Panel2.TabIndex = 2
        '
        'btnExit
        '
        Me.btnExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnExit.Location = New System.Drawing.Point(905, 9)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(137, 32)
        Me.btnExit.TabIndex = 1
        Me.btnExit.Text = "취소(Esc)"
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'btnSelect
        '
        Me.btnSelect.Location = New System.Drawing.Point(47, 9)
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
        Me.Panel3.Size = New System.Drawing.Size(406, 394)
        Me.Panel3.TabIndex = 0
        '
        'fGridDayList
        '
        Me.fGridDayList.AllowEditing = False
        Me.fGridDayList.ColumnInfo = resources.GetString("fGridDayList.ColumnInfo")
        Me.fGridDayList.DataSource = Me.업체검색생산의뢰BindingSource
        Me.fGridDayList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.fGridDayList.FocusRect = C1.Win.C1FlexGrid.FocusRectEnum.None
        Me.fGridDayList.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.fGridDayList.KeyActionEnter = C1.Win.C1FlexGrid.KeyActionEnum.None
        Me.fGridDayList.Location = New System.Drawing.Point(0, 0)
        Me.fGridDayList.Name = "fGridDayList"
        Me.fGridDayList.Rows.Count = 1
        Me.fGridDayList.Rows.DefaultSize = 20
        Me.fGridDayList.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.Row
        Me.fGridDayList.Size = New System.Drawing.Size(406, 394)
        Me.fGridDayList.TabIndex = 0
        Me.fGridDayList.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2010Blue
        '
        '업체검색생산의뢰BindingSource
        '
        Me.업체검색생산의뢰BindingSource.DataMember = "업체검색생산의뢰"
        Me.업체검색생산의뢰BindingSource.DataSource = Me.LightERPDataSet
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.C1FlexGrid1)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Location = New System.Drawing.Point(406, 39)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(690, 394)
        Me.Panel4.TabIndex = 1
        '
        'C1FlexGrid1
        '
        Me.C1FlexGrid1.AllowEditing = False
        Me.C1FlexGrid1.ColumnInfo = resources.GetString("C1FlexGrid1.ColumnInfo")
        Me.C1FlexGrid1.DataSource = Me.생산의뢰디테일BindingSource
        Me.C1FlexGrid1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.C1FlexGrid1.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.C1FlexGrid1.KeyActionEnter = C1.Win.C1FlexGrid.KeyActionEnum.None
        Me.C1FlexGrid1.Location = New System.Drawing.Point(0, 0)
        Me.C1FlexGrid1.Name = "C1FlexGrid1"
        Me.C1FlexGrid1.Rows.Count = 1
        Me.C1FlexGrid1.Rows.DefaultSize = 20
        Me.C1FlexGrid1.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.Row
        Me.C1FlexGrid1.Size = New System.Drawing.Size(690, 394)
        Me.C1FlexGrid1.TabIndex = 0
        Me.C1FlexGrid1.TabStop = False
        Me.C1FlexGrid1.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2010Blue
        '
        '생산의뢰디테일BindingSource
        '
        Me.생산의뢰디테일BindingSource.DataMember = "생산의뢰디테일"
        Me.생산의뢰디테일BindingSource.DataSource = Me.LightERPDataSet
        '
        '업체검색생산의뢰TableAdapter
        '
        Me.업체검색생산의뢰TableAdapter.ClearBeforeFill = True
        '
        '매출처정보조회TableAdapter
        '
        Me.매출처정보조회TableAdapter.ClearBeforeFill = True
        '
        '생산의뢰디테일TableAdapter
        '
        Me.생산의뢰디테일TableAdapter.ClearBeforeFill = True
        '
        'fmFindProductionRequestByClientNo
        '
        Me.AcceptButton = Me.btnSelect
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnExit
        Me.ClientSize = New System.Drawing.Size(1096, 482)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "fmFindProductionRequestByClientNo"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "생산의뢰서에서 목록 가져오기"
        Me.Panel1.ResumeLayout(False)
        CType(Me.매출처정보조회BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LightERPDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        CType(Me.fGridDayList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.업체검색생산의뢰BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel4.ResumeLayout(False)
        CType(Me.C1FlexGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.생산의뢰디테일BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents fGridDayList As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents C1FlexGrid1 As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents LightERPDataSet As LightERP.LightERPDataSet
    Friend WithEvents lblClientName As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents 업체검색생산의뢰BindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents 업체검색생산의뢰TableAdapter As LightERP.LightERPDataSetTableAdapters.업체검색생산의뢰TableAdapter
    Friend WithEvents 매출처정보조회BindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents 매출처정보조회TableAdapter As LightERP.LightERPDataSetTableAdapters.매출처정보조회TableAdapter
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents btnSelect As System.Windows.Forms.Button
    Friend WithEvents 생산의뢰디테일BindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents 생산의뢰디테일TableAdapter As LightERP.LightERPDataSetTableAdapters.생산의뢰디테일TableAdapter
End Class
