<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fmGdsNorraviaRemainder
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(fmGdsNorraviaRemainder))
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.btnSaveXls = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtFindKey = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.udFontSize = New System.Windows.Forms.NumericUpDown
        Me.chkHighLightMinus잔량 = New System.Windows.Forms.CheckBox
        Me.chkHighlight현재고 = New System.Windows.Forms.CheckBox
        Me.btnResult = New System.Windows.Forms.Button
        Me.btnExit = New System.Windows.Forms.Button
        Me.fGrid = New C1.Win.C1FlexGrid.C1FlexGrid
        Me.구매발주잔량리스트BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.LightERPDataSet = New LightERP.LightERPDataSet
        Me.구매발주잔량리스트TableAdapter = New LightERP.LightERPDataSetTableAdapters.구매발주잔량리스트TableAdapter
        Me.Panel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.udFontSize, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.구매발주잔량리스트BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LightERPDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.btnSaveXls)
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Controls.Add(Me.btnExit)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1116, 115)
        Me.Panel1.TabIndex = 0
        '
        'btnSaveXls
        '
        Me.btnSaveXls.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSaveXls.Location = New System.Drawing.Point(1002, 28)
        Me.btnSaveXls.Name = "btnSaveXls"
        Me.btnSaveXls.Size = New System.Drawing.Size(104, 27)
        Me.btnSaveXls.TabIndex = 1
        Me.btnSaveXls.Text = "내보내기"
        Me.btnSaveXls.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.txtFindKey)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.udFontSize)
        Me.GroupBox1.Controls.Add(Me.chkHighLightMinus잔량)
        Me.GroupBox1.Controls.Add(Me.chkHighlight현재고)
        Me.GroupBox1.Controls.Add(Me.btnResult)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Left
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(610, 111)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "기능"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(118, 55)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(88, 12)
        Me.Label3.TabIndex = 30
        Me.Label3.Text = "검색업체명(F7)"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(214, 81)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(147, 12)
        Me.Label1.TabIndex = 29
        Me.Label1.Text = "* 업체명 없으면 전체 검색"
        '
        'txtFindKey
        '
        Me.txtFindKey.Font = New System.Drawing.Font("굴림", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtFindKey.Location = New System.Drawing.Point(214, 47)
        Me.txtFindKey.Name = "txtFindKey"
        Me.txtFindKey.Size = New System.Drawing.Size(169, 29)
        Me.txtFindKey.TabIndex = 1
        Me.txtFindKey.WordWrap = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(414, 84)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(53, 12)
        Me.Label2.TabIndex = 23
        Me.Label2.Text = "폰트크기"
        '
        'udFontSize
        '
        Me.udFontSize.Location = New System.Drawing.Point(476, 80)
        Me.udFontSize.Maximum = New Decimal(New Integer() {25, 0, 0, 0})
        Me.udFontSize.Minimum = New Decimal(New Integer() {8, 0, 0, 0})
        Me.udFontSize.Name = "udFontSize"
        Me.udFontSize.Size = New System.Drawing.Size(76, 21)
        Me.udFontSize.TabIndex = 3
        Me.udFontSize.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.udFontSize.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'chkHighLightMinus잔량
        '
        Me.chkHighLightMinus잔량.AutoSize = True
        Me.chkHighLightMinus잔량.Checked = True
        Me.chkHighLightMinus잔량.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkHighLightMinus잔량.Location = New System.Drawing.Point(412, 55)
        Me.chkHighLightMinus잔량.Name = "chkHighLightMinus잔량"
        Me.chkHighLightMinus잔량.Size = New System.Drawing.Size(166, 16)
        Me.chkHighLightMinus잔량.TabIndex = 2
        Me.chkHighLightMinus잔량.Text = "미입고 잔량이 0 이상 강조"
        Me.chkHighLightMinus잔량.UseVisualStyleBackColor = True
        '
        'chkHighlight현재고
        '
        Me.chkHighlight현재고.AutoSize = True
        Me.chkHighlight현재고.Location = New System.Drawing.Point(412, 33)
        Me.chkHighlight현재고.Name = "chkHighlight현재고"
        Me.chkHighlight현재고.Size = New System.Drawing.Size(180, 16)
        Me.chkHighlight현재고.TabIndex = 20
        Me.chkHighlight현재고.Text = "전재고,현재고,재고금액 강조"
        Me.chkHighlight현재고.UseVisualStyleBackColor = True
        Me.chkHighlight현재고.Visible = False
        '
        'btnResult
        '
        Me.btnResult.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnResult.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnResult.Location = New System.Drawing.Point(3, 17)
        Me.btnResult.Name = "btnResult"
        Me.btnResult.Size = New System.Drawing.Size(107, 91)
        Me.btnResult.TabIndex = 0
        Me.btnResult.Text = "검색 시작"
        Me.btnResult.UseVisualStyleBackColor = True
        '
        'btnExit
        '
        Me.btnExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnExit.Location = New System.Drawing.Point(1002, 62)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(104, 27)
        Me.btnExit.TabIndex = 2
        Me.btnExit.Text = "닫기(Esc)"
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'fGrid
        '
        Me.fGrid.AllowEditing = False
        Me.fGrid.AllowFiltering = True
        Me.fGrid.AutoResize = True
        Me.fGrid.ColumnInfo = resources.GetString("fGrid.ColumnInfo")
        Me.fGrid.DataSource = Me.구매발주잔량리스트BindingSource
        Me.fGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.fGrid.Font = New System.Drawing.Font("굴림", 9.0!)
        Me.fGrid.Location = New System.Drawing.Point(0, 115)
        Me.fGrid.Name = "fGrid"
        Me.fGrid.Rows.Count = 1
        Me.fGrid.Rows.DefaultSize = 20
        Me.fGrid.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.Row
        Me.fGrid.Size = New System.Drawing.Size(1116, 483)
        Me.fGrid.StyleInfo = resources.GetString("fGrid.StyleInfo")
        Me.fGrid.TabIndex = 1
        '
        '구매발주잔량리스트BindingSource
        '
        Me.구매발주잔량리스트BindingSource.DataMember = "구매발주잔량리스트"
        Me.구매발주잔량리스트BindingSource.DataSource = Me.LightERPDataSet
        '
        'LightERPDataSet
        '
        Me.LightERPDataSet.DataSetName = "LightERPDataSet"
        Me.LightERPDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        '구매발주잔량리스트TableAdapter
        '
        Me.구매발주잔량리스트TableAdapter.ClearBeforeFill = True
        '
        'fmGdsNorraviaRemainder
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnExit
        Me.ClientSize = New System.Drawing.Size(1116, 598)
        Me.Controls.Add(Me.fGrid)
        Me.Controls.Add(Me.Panel1)
        Me.KeyPreview = True
        Me.Name = "fmGdsNorraviaRemainder"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "구매 주문 잔량 리스트"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.udFontSize, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.구매발주잔량리스트BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LightERPDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btnSaveXls As System.Windows.Forms.Button
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btnResult As System.Windows.Forms.Button
    Friend WithEvents fGrid As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents udFontSize As System.Windows.Forms.NumericUpDown
    Friend WithEvents chkHighLightMinus잔량 As System.Windows.Forms.CheckBox
    Friend WithEvents chkHighlight현재고 As System.Windows.Forms.CheckBox
    Friend WithEvents LightERPDataSet As LightERP.LightERPDataSet
    Friend WithEvents 구매발주잔량리스트BindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents 구매발주잔량리스트TableAdapter As LightERP.LightERPDataSetTableAdapters.구매발주잔량리스트TableAdapter
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtFindKey As System.Windows.Forms.TextBox

End Class
