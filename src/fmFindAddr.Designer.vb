<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fmFindAddr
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(fmFindAddr))
        Me.fGrid = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.btnSelect = New System.Windows.Forms.Button()
        Me.btnExit = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtFindKey = New System.Windows.Forms.TextBox()
        Me.btnStartFind = New System.Windows.Forms.Button()
        CType(Me.fGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'fGrid
        '
        Me.fGrid.AllowEditing = False
        Me.fGrid.ColumnInfo = resources.GetString("fGrid.ColumnInfo")
        Me.fGrid.FocusRect = C1.Win.C1FlexGrid.FocusRectEnum.None
        Me.fGrid.Location = New System.Drawing.Point(9, 50)
        Me.fGrid.Name = "fGrid"
        Me.fGrid.Rows.Count = 1
        Me.fGrid.Rows.DefaultSize = 20
        Me.fGrid.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.Row
        Me.fGrid.Size = New System.Drawing.Size(516, 250)
        Me.fGrid.TabIndex = 2
        Me.fGrid.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2010Silver
        '
        'btnSelect
        '
        Me.btnSelect.Location = New System.Drawing.Point(59, 310)
        Me.btnSelect.Name = "btnSelect"
        Me.btnSelect.Size = New System.Drawing.Size(174, 29)
        Me.btnSelect.TabIndex = 3
        Me.btnSelect.Text = "선택"
        Me.btnSelect.UseVisualStyleBackColor = True
        '
        'btnExit
        '
        Me.btnExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnExit.Location = New System.Drawing.Point(302, 310)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(174, 29)
        Me.btnExit.TabIndex = 4
        Me.btnExit.Text = "취소(Esc)"
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(46, 21)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(111, 12)
        Me.Label1.TabIndex = 12
        Me.Label1.Text = "검색키(읍,면,동,리)"
        '
        'txtFindKey
        '
        Me.txtFindKey.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtFindKey.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.txtFindKey.Location = New System.Drawing.Point(170, 14)
        Me.txtFindKey.Name = "txtFindKey"
        Me.txtFindKey.Size = New System.Drawing.Size(203, 26)
        Me.txtFindKey.TabIndex = 0
        '
        'btnStartFind
        '
        Me.btnStartFind.Location = New System.Drawing.Point(388, 13)
        Me.btnStartFind.Name = "btnStartFind"
        Me.btnStartFind.Size = New System.Drawing.Size(79, 29)
        Me.btnStartFind.TabIndex = 1
        Me.btnStartFind.Text = "검색시작"
        Me.btnStartFind.UseVisualStyleBackColor = True
        '
        'fmFindAddr
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnExit
        Me.ClientSize = New System.Drawing.Size(534, 353)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnStartFind)
        Me.Controls.Add(Me.txtFindKey)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.btnSelect)
        Me.Controls.Add(Me.fGrid)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "fmFindAddr"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "주소검색"
        CType(Me.fGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents fGrid As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents btnSelect As System.Windows.Forms.Button
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtFindKey As System.Windows.Forms.TextBox
    Friend WithEvents btnStartFind As System.Windows.Forms.Button
End Class
