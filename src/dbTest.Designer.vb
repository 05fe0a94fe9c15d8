<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dbTest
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dbTest))
        Me.LightERPDataSet = New LightERP.LightERPDataSet
        Me.구매발주디테일BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.구매발주디테일TableAdapter = New LightERP.LightERPDataSetTableAdapters.구매발주디테일TableAdapter
        Me.TableAdapterManager = New LightERP.LightERPDataSetTableAdapters.TableAdapterManager
        Me.구매발주디테일BindingNavigator = New System.Windows.Forms.BindingNavigator(Me.components)
        Me.BindingNavigatorAddNewItem = New System.Windows.Forms.ToolStripButton
        Me.BindingNavigatorCountItem = New System.Windows.Forms.ToolStripLabel
        Me.BindingNavigatorDeleteItem = New System.Windows.Forms.ToolStripButton
        Me.BindingNavigatorMoveFirstItem = New System.Windows.Forms.ToolStripButton
        Me.BindingNavigatorMovePreviousItem = New System.Windows.Forms.ToolStripButton
        Me.BindingNavigatorSeparator = New System.Windows.Forms.ToolStripSeparator
        Me.BindingNavigatorPositionItem = New System.Windows.Forms.ToolStripTextBox
        Me.BindingNavigatorSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.BindingNavigatorMoveNextItem = New System.Windows.Forms.ToolStripButton
        Me.BindingNavigatorMoveLastItem = New System.Windows.Forms.ToolStripButton
        Me.BindingNavigatorSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.구매발주디테일BindingNavigatorSaveItem = New System.Windows.Forms.ToolStripButton
        Me.FillToolStrip = New System.Windows.Forms.ToolStrip
        Me.SlipNoToolStripLabel = New System.Windows.Forms.ToolStripLabel
        Me.SlipNoToolStripTextBox = New System.Windows.Forms.ToolStripTextBox
        Me.FillToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.구매발주디테일C1FlexGrid = New C1.Win.C1FlexGrid.C1FlexGrid
        Me.Button1 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.Button3 = New System.Windows.Forms.Button
        CType(Me.LightERPDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.구매발주디테일BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.구매발주디테일BindingNavigator, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.구매발주디테일BindingNavigator.SuspendLayout()
        Me.FillToolStrip.SuspendLayout()
        CType(Me.구매발주디테일C1FlexGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LightERPDataSet
        '
        Me.LightERPDataSet.DataSetName = "LightERPDataSet"
        Me.LightERPDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        '구매발주디테일BindingSource
        '
        Me.구매발주디테일BindingSource.DataMember = "구매발주디테일"
        Me.구매발주디테일BindingSource.DataSource = Me.LightERPDataSet
        '
        '구매발주디테일TableAdapter
        '
        Me.구매발주디테일TableAdapter.ClearBeforeFill = True
        '
        'TableAdapterManager
        '
        Me.TableAdapterManager.BackupDataSetBeforeUpdate = False
        Me.TableAdapterManager.Connection = Nothing
        Me.TableAdapterManager.UpdateOrder = LightERP.LightERPDataSetTableAdapters.TableAdapterManager.UpdateOrderOption.InsertUpdateDelete
        Me.TableAdapterManager.매입처코드TableAdapter = Nothing
        Me.TableAdapterManager.매출처코드TableAdapter = Nothing
        Me.TableAdapterManager.품목코드TableAdapter = Nothing
        Me.TableAdapterManager.현장codeTableAdapter = Nothing
        '
        '구매발주디테일BindingNavigator
        '
        Me.구매발주디테일BindingNavigator.AddNewItem = Me.BindingNavigatorAddNewItem
        Me.구매발주디테일BindingNavigator.BindingSource = Me.구매발주디테일BindingSource
        Me.구매발주디테일BindingNavigator.CountItem = Me.BindingNavigatorCountItem
        Me.구매발주디테일BindingNavigator.DeleteItem = Me.BindingNavigatorDeleteItem
        Me.구매발주디테일BindingNavigator.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BindingNavigatorMoveFirstItem, Me.BindingNavigatorMovePreviousItem, Me.BindingNavigatorSeparator, Me.BindingNavigatorPositionItem, Me.BindingNavigatorCountItem, Me.BindingNavigatorSeparator1, Me.BindingNavigatorMoveNextItem, Me.BindingNavigatorMoveLastItem, Me.BindingNavigatorSeparator2, Me.BindingNavigatorAddNewItem, Me.BindingNavigatorDeleteItem, Me.구매발주디테일BindingNavigatorSaveItem})
        Me.구매발주디테일BindingNavigator.Location = New System.Drawing.Point(0, 0)
        Me.구매발주디테일BindingNavigator.MoveFirstItem = Me.BindingNavigatorMoveFirstItem
        Me.구매발주디테일BindingNavigator.MoveLastItem = Me.BindingNavigatorMoveLastItem
        Me.구매발주디테일BindingNavigator.MoveNextItem = Me.BindingNavigatorMoveNextItem
        Me.구매발주디테일BindingNavigator.MovePreviousItem = Me.BindingNavigatorMovePreviousItem
        Me.구매발주디테일BindingNavigator.Name = "구매발주디테일BindingNavigator"
        Me.구매발주디테일BindingNavigator.PositionItem = Me.BindingNavigatorPositionItem
        Me.구매발주디테일BindingNavigator.Size = New System.Drawing.Size(701, 25)
        Me.구매발주디테일BindingNavigator.TabIndex = 0
        Me.구매발주디테일BindingNavigator.Text = "BindingNavigator1"
        '
        'BindingNavigatorAddNewItem
        '
        Me.BindingNavigatorAddNewItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorAddNewItem.Image = CType(resources.GetObject("BindingNavigatorAddNewItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorAddNewItem.Name = "BindingNavigatorAddNewItem"
        Me.BindingNavigatorAddNewItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorAddNewItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorAddNewItem.Text = "새로 추가"
        '
        'BindingNavigatorCountItem
        '
        Me.BindingNavigatorCountItem.Name = "BindingNavigatorCountItem"
        Me.BindingNavigatorCountItem.Size = New System.Drawing.Size(27, 22)
        Me.BindingNavigatorCountItem.Text = "/{0}"
        Me.BindingNavigatorCountItem.ToolTipText = "전체 항목 수"
        '
        'BindingNavigatorDeleteItem
        '
        Me.BindingNavigatorDeleteItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorDeleteItem.Image = CType(resources.GetObject("BindingNavigatorDeleteItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorDeleteItem.Name = "BindingNavigatorDeleteItem"
        Me.BindingNavigatorDeleteItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorDeleteItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorDeleteItem.Text = "삭제"
        '
        'BindingNavigatorMoveFirstItem
        '
        Me.BindingNavigatorMoveFirstItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveFirstItem.Image = CType(resources.GetObject("BindingNavigatorMoveFirstItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveFirstItem.Name = "BindingNavigatorMoveFirstItem"
        Me.BindingNavigatorMoveFirstItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMoveFirstItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMoveFirstItem.Text = "처음으로 이동"
        '
        'BindingNavigatorMovePreviousItem
        '
        Me.BindingNavigatorMovePreviousItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMovePreviousItem.Image = CType(resources.GetObject("BindingNavigatorMovePreviousItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMovePreviousItem.Name = "BindingNavigatorMovePreviousItem"
        Me.BindingNavigatorMovePreviousItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMovePreviousItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMovePreviousItem.Text = "이전으로 이동"
        '
        'BindingNavigatorSeparator
        '
        Me.BindingNavigatorSeparator.Name = "BindingNavigatorSeparator"
        Me.BindingNavigatorSeparator.Size = New System.Drawing.Size(6, 25)
        '
        'BindingNavigatorPositionItem
        '
        Me.BindingNavigatorPositionItem.AccessibleName = "위치"
        Me.BindingNavigatorPositionItem.AutoSize = False
        Me.BindingNavigatorPositionItem.Name = "BindingNavigatorPositionItem"
        Me.BindingNavigatorPositionItem.Size = New System.Drawing.Size(50, 23)
        Me.BindingNavigatorPositionItem.Text = "0"
        Me.BindingNavigatorPositionItem.ToolTipText = "현재 위치"
        '
        'BindingNavigatorSeparator1
        '
        Me.BindingNavigatorSeparator1.Name = "BindingNavigatorSeparator1"
        Me.BindingNavigatorSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'BindingNavigatorMoveNextItem
        '
        Me.BindingNavigatorMoveNextItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveNextItem.Image = CType(resources.GetObject("BindingNavigatorMoveNextItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveNextItem.Name = "BindingNavigatorMoveNextItem"
        Me.BindingNavigatorMoveNextItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMoveNextItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMoveNextItem.Text = "다음으로 이동"
        '
        'BindingNavigatorMoveLastItem
        '
        Me.BindingNavigatorMoveLastItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveLastItem.Image = CType(resources.GetObject("BindingNavigatorMoveLastItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveLastItem.Name = "BindingNavigatorMoveLastItem"
        Me.BindingNavigatorMoveLastItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMoveLastItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMoveLastItem.Text = "마지막으로 이동"
        '
        'BindingNavigatorSeparator2
        '
        Me.BindingNavigatorSeparator2.Name = "BindingNavigatorSeparator2"
        Me.BindingNavigatorSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        '구매발주디테일BindingNavigatorSaveItem
        '
        Me.구매발주디테일BindingNavigatorSaveItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.구매발주디테일BindingNavigatorSaveItem.Enabled = False
        Me.구매발주디테일BindingNavigatorSaveItem.Image = CType(resources.GetObject("구매발주디테일BindingNavigatorSaveItem.Image"), System.Drawing.Image)
        Me.구매발주디테일BindingNavigatorSaveItem.Name = "구매발주디테일BindingNavigatorSaveItem"
        Me.구매발주디테일BindingNavigatorSaveItem.Size = New System.Drawing.Size(23, 22)
        Me.구매발주디테일BindingNavigatorSaveItem.Text = "데이터 저장"
        '
        'FillToolStrip
        '
        Me.FillToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SlipNoToolStripLabel, Me.SlipNoToolStripTextBox, Me.FillToolStripButton})
        Me.FillToolStrip.Location = New System.Drawing.Point(0, 25)
        Me.FillToolStrip.Name = "FillToolStrip"
        Me.FillToolStrip.Size = New System.Drawing.Size(701, 25)
        Me.FillToolStrip.TabIndex = 1
        Me.FillToolStrip.Text = "FillToolStrip"
        '
        'SlipNoToolStripLabel
        '
        Me.SlipNoToolStripLabel.Name = "SlipNoToolStripLabel"
        Me.SlipNoToolStripLabel.Size = New System.Drawing.Size(46, 22)
        Me.SlipNoToolStripLabel.Text = "SlipNo:"
        '
        'SlipNoToolStripTextBox
        '
        Me.SlipNoToolStripTextBox.Name = "SlipNoToolStripTextBox"
        Me.SlipNoToolStripTextBox.Size = New System.Drawing.Size(100, 25)
        '
        'FillToolStripButton
        '
        Me.FillToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.FillToolStripButton.Name = "FillToolStripButton"
        Me.FillToolStripButton.Size = New System.Drawing.Size(26, 22)
        Me.FillToolStripButton.Text = "Fill"
        '
        '구매발주디테일C1FlexGrid
        '
        Me.구매발주디테일C1FlexGrid.ColumnInfo = resources.GetString("구매발주디테일C1FlexGrid.ColumnInfo")
        Me.구매발주디테일C1FlexGrid.DataSource = Me.구매발주디테일BindingSource
        Me.구매발주디테일C1FlexGrid.Location = New System.Drawing.Point(28, 68)
        Me.구매발주디테일C1FlexGrid.Name = "구매발주디테일C1FlexGrid"
        Me.구매발주디테일C1FlexGrid.Rows.Count = 1
        Me.구매발주디테일C1FlexGrid.Rows.DefaultSize = 20
        Me.구매발주디테일C1FlexGrid.Size = New System.Drawing.Size(646, 370)
        Me.구매발주디테일C1FlexGrid.TabIndex = 2
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(50, 453)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 3
        Me.Button1.Text = "Button1"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(141, 453)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(75, 23)
        Me.Button2.TabIndex = 4
        Me.Button2.Text = "Button2"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(232, 453)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(75, 23)
        Me.Button3.TabIndex = 5
        Me.Button3.Text = "Button3"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'dbTest
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(701, 499)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.구매발주디테일C1FlexGrid)
        Me.Controls.Add(Me.FillToolStrip)
        Me.Controls.Add(Me.구매발주디테일BindingNavigator)
        Me.Name = "dbTest"
        Me.Text = "dbTest"
        CType(Me.LightERPDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.구매발주디테일BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.구매발주디테일BindingNavigator, System.ComponentModel.ISupportInitialize).EndInit()
        Me.구매발주디테일BindingNavigator.ResumeLayout(False)
        Me.구매발주디테일BindingNavigator.PerformLayout()
        Me.FillToolStrip.ResumeLayout(False)
        Me.FillToolStrip.PerformLayout()
        CType(Me.구매발주디테일C1FlexGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LightERPDataSet As LightERP.LightERPDataSet
    Friend WithEvents 구매발주디테일BindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents 구매발주디테일TableAdapter As LightERP.LightERPDataSetTableAdapters.구매발주디테일TableAdapter
    Friend WithEvents TableAdapterManager As LightERP.LightERPDataSetTableAdapters.TableAdapterManager
    Friend WithEvents 구매발주디테일BindingNavigator As System.Windows.Forms.BindingNavigator
    Friend WithEvents BindingNavigatorAddNewItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorCountItem As System.Windows.Forms.ToolStripLabel
    Friend WithEvents BindingNavigatorDeleteItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorMoveFirstItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorMovePreviousItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BindingNavigatorPositionItem As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents BindingNavigatorSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BindingNavigatorMoveNextItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorMoveLastItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 구매발주디테일BindingNavigatorSaveItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents FillToolStrip As System.Windows.Forms.ToolStrip
    Friend WithEvents SlipNoToolStripLabel As System.Windows.Forms.ToolStripLabel
    Friend WithEvents SlipNoToolStripTextBox As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents FillToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents 구매발주디테일C1FlexGrid As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
End Class
