<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fmInputXlsGds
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(fmInputXlsGds))
        Me.lblFilePath = New System.Windows.Forms.Label()
        Me.btnSelectXlsFile = New System.Windows.Forms.Button()
        Me.fGrid = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.btnSaveToDatabase = New System.Windows.Forms.Button()
        Me.btnExit = New System.Windows.Forms.Button()
        Me.OpenXlsDialog = New System.Windows.Forms.OpenFileDialog()
        Me.chkFirstLineColumnTitle = New System.Windows.Forms.CheckBox()
        CType(Me.fGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblFilePath
        '
        Me.lblFilePath.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblFilePath.Location = New System.Drawing.Point(114, 25)
        Me.lblFilePath.Name = "lblFilePath"
        Me.lblFilePath.Size = New System.Drawing.Size(642, 18)
        Me.lblFilePath.TabIndex = 0
        Me.lblFilePath.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnSelectXlsFile
        '
        Me.btnSelectXlsFile.Location = New System.Drawing.Point(25, 19)
        Me.btnSelectXlsFile.Name = "btnSelectXlsFile"
        Me.btnSelectXlsFile.Size = New System.Drawing.Size(83, 30)
        Me.btnSelectXlsFile.TabIndex = 2
        Me.btnSelectXlsFile.Text = "파일선택"
        Me.btnSelectXlsFile.UseVisualStyleBackColor = True
        '
        'fGrid
        '
        Me.fGrid.AllowSorting = C1.Win.C1FlexGrid.AllowSortingEnum.None
        Me.fGrid.ColumnInfo = resources.GetString("fGrid.ColumnInfo")
        Me.fGrid.Location = New System.Drawing.Point(11, 79)
        Me.fGrid.Name = "fGrid"
        Me.fGrid.Rows.DefaultSize = 20
        Me.fGrid.Size = New System.Drawing.Size(768, 425)
        Me.fGrid.TabIndex = 3
        '
        'btnSaveToDatabase
        '
        Me.btnSaveToDatabase.Location = New System.Drawing.Point(25, 516)
        Me.btnSaveToDatabase.Name = "btnSaveToDatabase"
        Me.btnSaveToDatabase.Size = New System.Drawing.Size(177, 30)
        Me.btnSaveToDatabase.TabIndex = 4
        Me.btnSaveToDatabase.Text = "DB에 저장"
        Me.btnSaveToDatabase.UseVisualStyleBackColor = True
        '
        'btnExit
        '
        Me.btnExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnExit.Location = New System.Drawing.Point(673, 516)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(83, 30)
        Me.btnExit.TabIndex = 5
        Me.btnExit.Text = "닫기(Esc)"
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'OpenXlsDialog
        '
        Me.OpenXlsDialog.FileName = "OpenFileDialog1"
        '
        'chkFirstLineColumnTitle
        '
        Me.chkFirstLineColumnTitle.AutoSize = True
        Me.chkFirstLineColumnTitle.Location = New System.Drawing.Point(115, 53)
        Me.chkFirstLineColumnTitle.Name = "chkFirstLineColumnTitle"
        Me.chkFirstLineColumnTitle.Size = New System.Drawing.Size(132, 16)
        Me.chkFirstLineColumnTitle.TabIndex = 6
        Me.chkFirstLineColumnTitle.Text = "첫번째 줄 컬럼 제목"
        Me.chkFirstLineColumnTitle.UseVisualStyleBackColor = True
        '
        'fmInputXlsGds
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnExit
        Me.ClientSize = New System.Drawing.Size(791, 558)
        Me.ControlBox = False
        Me.Controls.Add(Me.chkFirstLineColumnTitle)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.btnSaveToDatabase)
        Me.Controls.Add(Me.fGrid)
        Me.Controls.Add(Me.btnSelectXlsFile)
        Me.Controls.Add(Me.lblFilePath)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "fmInputXlsGds"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "상품 일괄 입력"
        CType(Me.fGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblFilePath As System.Windows.Forms.Label
    Friend WithEvents btnSelectXlsFile As System.Windows.Forms.Button
    Friend WithEvents fGrid As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents btnSaveToDatabase As System.Windows.Forms.Button
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents OpenXlsDialog As System.Windows.Forms.OpenFileDialog
    Friend WithEvents chkFirstLineColumnTitle As System.Windows.Forms.CheckBox
End Class
