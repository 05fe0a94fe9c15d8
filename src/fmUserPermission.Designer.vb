<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fmUserPermission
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(fmUserPermission))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnExit = New System.Windows.Forms.Button()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.fGridName = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.사용자이름권한BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.LightERPDataSet = New LightERP.LightERPDataSet()
        Me.fGrid = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.사용자권한BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.사용자권한TableAdapter = New LightERP.LightERPDataSetTableAdapters.사용자권한TableAdapter()
        Me.사용자이름권한TableAdapter = New LightERP.LightERPDataSetTableAdapters.사용자이름권한TableAdapter()
        Me.TableAdapterManager = New LightERP.LightERPDataSetTableAdapters.TableAdapterManager()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.fGridName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.사용자이름권한BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LightERPDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.사용자권한BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.btnExit)
        Me.Panel1.Controls.Add(Me.btnSave)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 611)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1342, 59)
        Me.Panel1.TabIndex = 1
        '
        'btnExit
        '
        Me.btnExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnExit.Location = New System.Drawing.Point(1003, 14)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(148, 31)
        Me.btnExit.TabIndex = 1
        Me.btnExit.Text = "닫기(Esc)"
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'btnSave
        '
        Me.btnSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnSave.Location = New System.Drawing.Point(192, 14)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(148, 31)
        Me.btnSave.TabIndex = 0
        Me.btnSave.Text = "권한 저장"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.fGridName)
        Me.Panel2.Controls.Add(Me.fGrid)
        Me.Panel2.Controls.Add(Me.Panel3)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1342, 611)
        Me.Panel2.TabIndex = 0
        '
        'fGridName
        '
        Me.fGridName.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
        Me.fGridName.AllowSorting = C1.Win.C1FlexGrid.AllowSortingEnum.None
        Me.fGridName.AutoResize = True
        Me.fGridName.ColumnInfo = resources.GetString("fGridName.ColumnInfo")
        Me.fGridName.DataSource = Me.사용자이름권한BindingSource
        Me.fGridName.Dock = System.Windows.Forms.DockStyle.Fill
        Me.fGridName.FocusRect = C1.Win.C1FlexGrid.FocusRectEnum.Inset
        Me.fGridName.Font = New System.Drawing.Font("굴림", 11.0!)
        Me.fGridName.KeyActionEnter = C1.Win.C1FlexGrid.KeyActionEnum.MoveAcross
        Me.fGridName.Location = New System.Drawing.Point(0, 23)
        Me.fGridName.Name = "fGridName"
        Me.fGridName.Rows.Count = 2
        Me.fGridName.Rows.DefaultSize = 23
        Me.fGridName.Rows.Fixed = 2
        Me.fGridName.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.Row
        Me.fGridName.Size = New System.Drawing.Size(1342, 375)
        Me.fGridName.StyleInfo = resources.GetString("fGridName.StyleInfo")
        Me.fGridName.TabIndex = 4
        '
        '사용자이름권한BindingSource
        '
        Me.사용자이름권한BindingSource.DataMember = "사용자이름권한"
        Me.사용자이름권한BindingSource.DataSource = Me.LightERPDataSet
        '
        'LightERPDataSet
        '
        Me.LightERPDataSet.DataSetName = "LightERPDataSet"
        Me.LightERPDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'fGrid
        '
        Me.fGrid.AllowSorting = C1.Win.C1FlexGrid.AllowSortingEnum.None
        Me.fGrid.AutoResize = True
        Me.fGrid.ColumnInfo = resources.GetString("fGrid.ColumnInfo")
        Me.fGrid.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.사용자이름권한BindingSource, "사용자ID", True))
        Me.fGrid.DataSource = Me.사용자권한BindingSource
        Me.fGrid.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.fGrid.Location = New System.Drawing.Point(0, 398)
        Me.fGrid.Name = "fGrid"
        Me.fGrid.Rows.Count = 2
        Me.fGrid.Rows.DefaultSize = 20
        Me.fGrid.Rows.Fixed = 2
        Me.fGrid.Size = New System.Drawing.Size(1342, 213)
        Me.fGrid.TabIndex = 3
        Me.fGrid.Visible = False
        '
        '사용자권한BindingSource
        '
        Me.사용자권한BindingSource.DataMember = "사용자권한"
        Me.사용자권한BindingSource.DataSource = Me.LightERPDataSet
        '
        'Panel3
        '
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(1342, 23)
        Me.Panel3.TabIndex = 0
        '
        '사용자권한TableAdapter
        '
        Me.사용자권한TableAdapter.ClearBeforeFill = True
        '
        '사용자이름권한TableAdapter
        '
        Me.사용자이름권한TableAdapter.ClearBeforeFill = True
        '
        'TableAdapterManager
        '
        Me.TableAdapterManager.BackupDataSetBeforeUpdate = False
        Me.TableAdapterManager.UpdateOrder = LightERP.LightERPDataSetTableAdapters.TableAdapterManager.UpdateOrderOption.InsertUpdateDelete
        Me.TableAdapterManager.매입처코드TableAdapter = Nothing
        Me.TableAdapterManager.매출처코드TableAdapter = Nothing
        Me.TableAdapterManager.사용자권한TableAdapter = Me.사용자권한TableAdapter
        Me.TableAdapterManager.품목코드TableAdapter = Nothing
        Me.TableAdapterManager.현장codeTableAdapter = Nothing
        '
        'fmUserPermission
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnExit
        Me.ClientSize = New System.Drawing.Size(1342, 670)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.KeyPreview = True
        Me.Name = "fmUserPermission"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "사용자 권한 지정"
        Me.TopMost = True
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        CType(Me.fGridName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.사용자이름권한BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LightERPDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.사용자권한BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents LightERPDataSet As LightERP.LightERPDataSet
    Friend WithEvents 사용자권한BindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents 사용자권한TableAdapter As LightERP.LightERPDataSetTableAdapters.사용자권한TableAdapter
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents 사용자이름권한BindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents 사용자이름권한TableAdapter As LightERP.LightERPDataSetTableAdapters.사용자이름권한TableAdapter
    Friend WithEvents TableAdapterManager As LightERP.LightERPDataSetTableAdapters.TableAdapterManager
    Friend WithEvents fGridName As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents fGrid As C1.Win.C1FlexGrid.C1FlexGrid
End Class
