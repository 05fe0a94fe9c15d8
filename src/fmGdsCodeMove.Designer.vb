<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fmGdsCodeMove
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(fmGdsCodeMove))
        Me.fGrid = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtTagetStartCode = New C1.Win.C1Input.C1TextBox()
        Me.btnMove = New System.Windows.Forms.Button()
        Me.btnExit = New System.Windows.Forms.Button()
        Me.btnXlsSave = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        CType(Me.fGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTagetStartCode, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'fGrid
        '
        Me.fGrid.AllowEditing = False
        Me.fGrid.ColumnInfo = resources.GetString("fGrid.ColumnInfo")
        Me.fGrid.Dock = System.Windows.Forms.DockStyle.Top
        Me.fGrid.FocusRect = C1.Win.C1FlexGrid.FocusRectEnum.None
        Me.fGrid.Location = New System.Drawing.Point(0, 0)
        Me.fGrid.Name = "fGrid"
        Me.fGrid.Rows.Count = 1
        Me.fGrid.Rows.DefaultSize = 20
        Me.fGrid.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.Row
        Me.fGrid.Size = New System.Drawing.Size(693, 369)
        Me.fGrid.TabIndex = 0
        Me.fGrid.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2010Silver
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(37, 410)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(97, 12)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "목표 시작 코드 : "
        '
        'txtTagetStartCode
        '
        Me.txtTagetStartCode.AutoSize = False
        Me.txtTagetStartCode.BorderColor = System.Drawing.Color.FromArgb(CType(CType(177, Byte), Integer), CType(CType(187, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtTagetStartCode.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtTagetStartCode.CustomFormat = "##############0"
        Me.txtTagetStartCode.DataType = GetType(Decimal)
        Me.txtTagetStartCode.DateTimeInput = False
        Me.txtTagetStartCode.DisplayFormat.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.txtTagetStartCode.DisplayFormat.Inherit = CType(212, C1.Win.C1Input.FormatInfoInheritFlags)
        Me.txtTagetStartCode.DisplayFormat.NullText = "0"
        Me.txtTagetStartCode.EditFormat.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.txtTagetStartCode.EditFormat.Inherit = CType(212, C1.Win.C1Input.FormatInfoInheritFlags)
        Me.txtTagetStartCode.EditFormat.NullText = "0"
        Me.txtTagetStartCode.Font = New System.Drawing.Font("굴림", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtTagetStartCode.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.txtTagetStartCode.Location = New System.Drawing.Point(135, 402)
        Me.txtTagetStartCode.Name = "txtTagetStartCode"
        Me.txtTagetStartCode.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.txtTagetStartCode.Size = New System.Drawing.Size(200, 28)
        Me.txtTagetStartCode.TabIndex = 1
        Me.txtTagetStartCode.Tag = Nothing
        Me.txtTagetStartCode.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtTagetStartCode.VerticalAlign = C1.Win.C1Input.VerticalAlignEnum.Top
        Me.txtTagetStartCode.VisualStyle = C1.Win.C1Input.VisualStyle.Office2010Blue
        Me.txtTagetStartCode.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2010Blue
        '
        'btnMove
        '
        Me.btnMove.Location = New System.Drawing.Point(39, 442)
        Me.btnMove.Name = "btnMove"
        Me.btnMove.Size = New System.Drawing.Size(154, 29)
        Me.btnMove.TabIndex = 2
        Me.btnMove.Text = "코드 이동 시작"
        Me.btnMove.UseVisualStyleBackColor = True
        '
        'btnExit
        '
        Me.btnExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnExit.Location = New System.Drawing.Point(481, 442)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(97, 29)
        Me.btnExit.TabIndex = 4
        Me.btnExit.Text = "닫기(Esc)"
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'btnXlsSave
        '
        Me.btnXlsSave.Location = New System.Drawing.Point(213, 442)
        Me.btnXlsSave.Name = "btnXlsSave"
        Me.btnXlsSave.Size = New System.Drawing.Size(122, 29)
        Me.btnXlsSave.TabIndex = 3
        Me.btnXlsSave.Text = "엑셀파일 저장"
        Me.btnXlsSave.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(48, 376)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(531, 12)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "안내 : 코드이동은 많은 시스템 자원을 사용합니다. 한번에 최대 100개 까지 만 이동을 지원합니다."
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(341, 410)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(97, 12)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "현재 선택 줄 수 :"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label4.Location = New System.Drawing.Point(444, 408)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(16, 16)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "0"
        '
        'fmGdsCodeMove
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnExit
        Me.ClientSize = New System.Drawing.Size(693, 486)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.btnXlsSave)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.btnMove)
        Me.Controls.Add(Me.txtTagetStartCode)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.fGrid)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "fmGdsCodeMove"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "상품 코드 이동"
        CType(Me.fGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTagetStartCode, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents fGrid As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtTagetStartCode As C1.Win.C1Input.C1TextBox
    Friend WithEvents btnMove As System.Windows.Forms.Button
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents btnXlsSave As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
End Class
