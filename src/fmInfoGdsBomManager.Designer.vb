<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fmInfoGdsBomManager
    Inherits System.Windows.Forms.Form

    'Form은 Dispose를 재정의하여 구성요소 목록을 정리합니다.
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
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(fmInfoGdsBomManager))
    Me.Panel1 = New System.Windows.Forms.Panel()
    Me.btnExit = New System.Windows.Forms.Button()
    Me.Button4 = New System.Windows.Forms.Button()
    Me.btn새로고침 = New System.Windows.Forms.Button()
    Me.btnModify = New System.Windows.Forms.Button()
    Me.btnAdd = New System.Windows.Forms.Button()
    Me.fGridDetail = New C1.Win.C1FlexGrid.C1FlexGrid()
    Me.Panel2 = New System.Windows.Forms.Panel()
    Me.btn상단새로고침 = New System.Windows.Forms.Button()
    Me.Label1 = New System.Windows.Forms.Label()
    Me.txtFindGds = New System.Windows.Forms.TextBox()
    Me.fGrid = New C1.Win.C1FlexGrid.C1FlexGrid()
    Me.BOM품목코드리스트BindingSource = New System.Windows.Forms.BindingSource(Me.components)
    Me.LightERPDataSet = New LightERP.LightERPDataSet()
    Me.BOM자재코드리스트BindingSource = New System.Windows.Forms.BindingSource(Me.components)
    Me.BOM품목코드리스트TableAdapter = New LightERP.LightERPDataSetTableAdapters.BOM품목코드리스트TableAdapter()
    Me.BOM자재코드리스트TableAdapter = New LightERP.LightERPDataSetTableAdapters.BOM자재코드리스트TableAdapter()
    Me.Panel1.SuspendLayout()
    CType(Me.fGridDetail, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.Panel2.SuspendLayout()
    CType(Me.fGrid, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.BOM품목코드리스트BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LightERPDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.BOM자재코드리스트BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.SuspendLayout()
    '
    'Panel1
    '
    Me.Panel1.Controls.Add(Me.btnExit)
    Me.Panel1.Controls.Add(Me.Button4)
    Me.Panel1.Controls.Add(Me.btn새로고침)
    Me.Panel1.Controls.Add(Me.btnModify)
    Me.Panel1.Controls.Add(Me.btnAdd)
    Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
    Me.Panel1.Location = New System.Drawing.Point(0, 586)
    Me.Panel1.Name = "Panel1"
    Me.Panel1.Size = New System.Drawing.Size(868, 46)
    Me.Panel1.TabIndex = 3
    '
    'btnExit
    '
    Me.btnExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
    Me.btnExit.Location = New System.Drawing.Point(703, 7)
    Me.btnExit.Name = "btnExit"
    Me.btnExit.Size = New System.Drawing.Size(109, 32)
    Me.btnExit.TabIndex = 2
    Me.btnExit.Text = "닫기(Esc)"
    Me.btnExit.UseVisualStyleBackColor = True
    '
    'Button4
    '
    Me.Button4.Location = New System.Drawing.Point(425, 7)
    Me.Button4.Name = "Button4"
    Me.Button4.Size = New System.Drawing.Size(109, 32)
    Me.Button4.TabIndex = 3
    Me.Button4.Text = "Button4"
    Me.Button4.UseVisualStyleBackColor = True
    Me.Button4.Visible = False
    '
    'btn새로고침
    '
    Me.btn새로고침.Location = New System.Drawing.Point(551, 7)
    Me.btn새로고침.Name = "btn새로고침"
    Me.btn새로고침.Size = New System.Drawing.Size(109, 32)
    Me.btn새로고침.TabIndex = 2
    Me.btn새로고침.Text = "하단 새로고침"
    Me.btn새로고침.UseVisualStyleBackColor = True
    '
    'btnModify
    '
    Me.btnModify.Location = New System.Drawing.Point(186, 7)
    Me.btnModify.Name = "btnModify"
    Me.btnModify.Size = New System.Drawing.Size(109, 32)
    Me.btnModify.TabIndex = 1
    Me.btnModify.Text = "BOM 수정"
    Me.btnModify.UseVisualStyleBackColor = True
    '
    'btnAdd
    '
    Me.btnAdd.Location = New System.Drawing.Point(57, 7)
    Me.btnAdd.Name = "btnAdd"
    Me.btnAdd.Size = New System.Drawing.Size(109, 32)
    Me.btnAdd.TabIndex = 0
    Me.btnAdd.Text = "BOM 추가"
    Me.btnAdd.UseVisualStyleBackColor = True
    '
    'fGridDetail
    '
    Me.fGridDetail.AllowEditing = False
    Me.fGridDetail.AllowSorting = C1.Win.C1FlexGrid.AllowSortingEnum.None
    Me.fGridDetail.ColumnInfo = resources.GetString("fGridDetail.ColumnInfo")
    Me.fGridDetail.DataSource = Me.BOM자재코드리스트BindingSource
    Me.fGridDetail.Dock = System.Windows.Forms.DockStyle.Bottom
    Me.fGridDetail.FocusRect = C1.Win.C1FlexGrid.FocusRectEnum.Inset
    Me.fGridDetail.Font = New System.Drawing.Font("굴림", 9.0!)
    Me.fGridDetail.KeyActionEnter = C1.Win.C1FlexGrid.KeyActionEnum.None
    Me.fGridDetail.Location = New System.Drawing.Point(0, 259)
    Me.fGridDetail.Name = "fGridDetail"
    Me.fGridDetail.Rows.Count = 1
    Me.fGridDetail.Rows.DefaultSize = 20
    Me.fGridDetail.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.Row
    Me.fGridDetail.Size = New System.Drawing.Size(868, 327)
    Me.fGridDetail.StyleInfo = resources.GetString("fGridDetail.StyleInfo")
    Me.fGridDetail.SubtotalPosition = C1.Win.C1FlexGrid.SubtotalPositionEnum.BelowData
    Me.fGridDetail.TabIndex = 2
    Me.fGridDetail.TabStop = False
    '
    'Panel2
    '
    Me.Panel2.Controls.Add(Me.btn상단새로고침)
    Me.Panel2.Controls.Add(Me.Label1)
    Me.Panel2.Controls.Add(Me.txtFindGds)
    Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
    Me.Panel2.Location = New System.Drawing.Point(0, 0)
    Me.Panel2.Name = "Panel2"
    Me.Panel2.Size = New System.Drawing.Size(868, 46)
    Me.Panel2.TabIndex = 0
    '
    'btn상단새로고침
    '
    Me.btn상단새로고침.Location = New System.Drawing.Point(551, 8)
    Me.btn상단새로고침.Name = "btn상단새로고침"
    Me.btn상단새로고침.Size = New System.Drawing.Size(109, 32)
    Me.btn상단새로고침.TabIndex = 3
    Me.btn상단새로고침.Text = "상단 새로고침"
    Me.btn상단새로고침.UseVisualStyleBackColor = True
    '
    'Label1
    '
    Me.Label1.AutoSize = True
    Me.Label1.Location = New System.Drawing.Point(23, 18)
    Me.Label1.Name = "Label1"
    Me.Label1.Size = New System.Drawing.Size(149, 12)
    Me.Label1.TabIndex = 1
    Me.Label1.Text = "품목코드 or 품명(F11키) : "
    '
    'txtFindGds
    '
    Me.txtFindGds.Font = New System.Drawing.Font("굴림", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
    Me.txtFindGds.Location = New System.Drawing.Point(178, 13)
    Me.txtFindGds.Name = "txtFindGds"
    Me.txtFindGds.Size = New System.Drawing.Size(293, 23)
    Me.txtFindGds.TabIndex = 0
    '
    'fGrid
    '
    Me.fGrid.AllowEditing = False
    Me.fGrid.AllowFiltering = True
    Me.fGrid.ColumnInfo = resources.GetString("fGrid.ColumnInfo")
    Me.fGrid.DataSource = Me.BOM품목코드리스트BindingSource
    Me.fGrid.Dock = System.Windows.Forms.DockStyle.Fill
    Me.fGrid.FocusRect = C1.Win.C1FlexGrid.FocusRectEnum.Inset
    Me.fGrid.Font = New System.Drawing.Font("굴림", 9.0!)
    Me.fGrid.KeyActionEnter = C1.Win.C1FlexGrid.KeyActionEnum.None
    Me.fGrid.Location = New System.Drawing.Point(0, 46)
    Me.fGrid.Name = "fGrid"
    Me.fGrid.Rows.Count = 1
    Me.fGrid.Rows.DefaultSize = 20
    Me.fGrid.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.Row
    Me.fGrid.Size = New System.Drawing.Size(868, 213)
    Me.fGrid.StyleInfo = resources.GetString("fGrid.StyleInfo")
    Me.fGrid.TabIndex = 1
    Me.fGrid.TabStop = False
    '
    'BOM품목코드리스트BindingSource
    '
    Me.BOM품목코드리스트BindingSource.DataMember = "BOM품목코드리스트"
    Me.BOM품목코드리스트BindingSource.DataSource = Me.LightERPDataSet
    '
    'LightERPDataSet
    '
    Me.LightERPDataSet.DataSetName = "LightERPDataSet"
    Me.LightERPDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
    '
    'BOM자재코드리스트BindingSource
    '
    Me.BOM자재코드리스트BindingSource.DataMember = "BOM자재코드리스트"
    Me.BOM자재코드리스트BindingSource.DataSource = Me.LightERPDataSet
    '
    'BOM품목코드리스트TableAdapter
    '
    Me.BOM품목코드리스트TableAdapter.ClearBeforeFill = True
    '
    'BOM자재코드리스트TableAdapter
    '
    Me.BOM자재코드리스트TableAdapter.ClearBeforeFill = True
    '
    'fmInfoGdsBomManager
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.CancelButton = Me.btnExit
    Me.ClientSize = New System.Drawing.Size(868, 632)
    Me.ControlBox = False
    Me.Controls.Add(Me.fGrid)
    Me.Controls.Add(Me.Panel2)
    Me.Controls.Add(Me.fGridDetail)
    Me.Controls.Add(Me.Panel1)
    Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
    Me.KeyPreview = True
    Me.Name = "fmInfoGdsBomManager"
    Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
    Me.Text = "자재 소요량(BOM Viewer)"
    Me.Panel1.ResumeLayout(False)
    CType(Me.fGridDetail, System.ComponentModel.ISupportInitialize).EndInit()
    Me.Panel2.ResumeLayout(False)
    Me.Panel2.PerformLayout()
    CType(Me.fGrid, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.BOM품목코드리스트BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LightERPDataSet, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.BOM자재코드리스트BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
    Me.ResumeLayout(False)

End Sub
    Friend WithEvents LightERPDataSet As LightERP.LightERPDataSet
    Friend WithEvents BOM품목코드리스트BindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents BOM품목코드리스트TableAdapter As LightERP.LightERPDataSetTableAdapters.BOM품목코드리스트TableAdapter
    Friend WithEvents BOM자재코드리스트BindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents BOM자재코드리스트TableAdapter As LightERP.LightERPDataSetTableAdapters.BOM자재코드리스트TableAdapter
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents fGridDetail As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents fGrid As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents btn새로고침 As System.Windows.Forms.Button
    Friend WithEvents btnModify As System.Windows.Forms.Button
    Friend WithEvents btnAdd As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtFindGds As System.Windows.Forms.TextBox
    Friend WithEvents btn상단새로고침 As System.Windows.Forms.Button
End Class
