<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fmInfoGdsBomAddModify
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(fmInfoGdsBomAddModify))
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.btnNew = New System.Windows.Forms.Button
        Me.btnExit = New System.Windows.Forms.Button
        Me.btnSave = New System.Windows.Forms.Button
        Me.fGridDetail = New C1.Win.C1FlexGrid.C1FlexGrid
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.lbl품목코드 = New System.Windows.Forms.Label
        Me.lbl품명 = New System.Windows.Forms.Label
        Me.btnSelect = New System.Windows.Forms.Button
        Me.lblBomState = New System.Windows.Forms.Label
        Me.btnGdsAdd = New System.Windows.Forms.Button
        Me.lbl상태 = New System.Windows.Forms.Label
        Me.lbl계정 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Panel1.SuspendLayout()
        CType(Me.fGridDetail, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.btnNew)
        Me.Panel1.Controls.Add(Me.btnExit)
        Me.Panel1.Controls.Add(Me.btnSave)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 486)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(868, 46)
        Me.Panel1.TabIndex = 9
        '
        'btnNew
        '
        Me.btnNew.Location = New System.Drawing.Point(196, 7)
        Me.btnNew.Name = "btnNew"
        Me.btnNew.Size = New System.Drawing.Size(109, 32)
        Me.btnNew.TabIndex = 5
        Me.btnNew.Text = "새로 작성"
        Me.btnNew.UseVisualStyleBackColor = True
        '
        'btnExit
        '
        Me.btnExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnExit.Location = New System.Drawing.Point(703, 7)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(109, 32)
        Me.btnExit.TabIndex = 4
        Me.btnExit.Text = "취소(Esc)"
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'btnSave
        '
        Me.btnSave.Location = New System.Drawing.Point(57, 7)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(109, 32)
        Me.btnSave.TabIndex = 0
        Me.btnSave.Text = "BOM 저장"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'fGridDetail
        '
        Me.fGridDetail.AllowSorting = C1.Win.C1FlexGrid.AllowSortingEnum.None
        Me.fGridDetail.ColumnInfo = resources.GetString("fGridDetail.ColumnInfo")
        Me.fGridDetail.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.fGridDetail.FocusRect = C1.Win.C1FlexGrid.FocusRectEnum.Inset
        Me.fGridDetail.Font = New System.Drawing.Font("굴림", 9.0!)
        Me.fGridDetail.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.fGridDetail.KeyActionEnter = C1.Win.C1FlexGrid.KeyActionEnum.MoveAcross
        Me.fGridDetail.Location = New System.Drawing.Point(0, 111)
        Me.fGridDetail.Name = "fGridDetail"
        Me.fGridDetail.Rows.Count = 2
        Me.fGridDetail.Rows.DefaultSize = 20
        Me.fGridDetail.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.Cell
        Me.fGridDetail.Size = New System.Drawing.Size(868, 375)
        Me.fGridDetail.StyleInfo = resources.GetString("fGridDetail.StyleInfo")
        Me.fGridDetail.TabIndex = 10
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(34, 23)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(61, 12)
        Me.Label2.TabIndex = 13
        Me.Label2.Text = "품목코드 :"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(34, 53)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(61, 12)
        Me.Label5.TabIndex = 15
        Me.Label5.Text = "품      명 :"
        '
        'lbl품목코드
        '
        Me.lbl품목코드.BackColor = System.Drawing.SystemColors.ControlLight
        Me.lbl품목코드.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl품목코드.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lbl품목코드.Location = New System.Drawing.Point(108, 16)
        Me.lbl품목코드.Name = "lbl품목코드"
        Me.lbl품목코드.Padding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.lbl품목코드.Size = New System.Drawing.Size(185, 27)
        Me.lbl품목코드.TabIndex = 17
        Me.lbl품목코드.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl품명
        '
        Me.lbl품명.BackColor = System.Drawing.SystemColors.ControlLight
        Me.lbl품명.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl품명.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lbl품명.Location = New System.Drawing.Point(108, 46)
        Me.lbl품명.Name = "lbl품명"
        Me.lbl품명.Padding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.lbl품명.Size = New System.Drawing.Size(717, 27)
        Me.lbl품명.TabIndex = 18
        Me.lbl품명.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnSelect
        '
        Me.btnSelect.Location = New System.Drawing.Point(299, 16)
        Me.btnSelect.Name = "btnSelect"
        Me.btnSelect.Size = New System.Drawing.Size(78, 27)
        Me.btnSelect.TabIndex = 19
        Me.btnSelect.Text = "검색"
        Me.btnSelect.UseVisualStyleBackColor = True
        '
        'lblBomState
        '
        Me.lblBomState.AutoSize = True
        Me.lblBomState.Location = New System.Drawing.Point(209, 85)
        Me.lblBomState.Name = "lblBomState"
        Me.lblBomState.Size = New System.Drawing.Size(0, 12)
        Me.lblBomState.TabIndex = 20
        '
        'btnGdsAdd
        '
        Me.btnGdsAdd.Location = New System.Drawing.Point(383, 16)
        Me.btnGdsAdd.Name = "btnGdsAdd"
        Me.btnGdsAdd.Size = New System.Drawing.Size(78, 27)
        Me.btnGdsAdd.TabIndex = 21
        Me.btnGdsAdd.Text = "품목추가"
        Me.btnGdsAdd.UseVisualStyleBackColor = True
        '
        'lbl상태
        '
        Me.lbl상태.AutoSize = True
        Me.lbl상태.Font = New System.Drawing.Font("굴림", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lbl상태.Location = New System.Drawing.Point(231, 84)
        Me.lbl상태.Name = "lbl상태"
        Me.lbl상태.Size = New System.Drawing.Size(0, 14)
        Me.lbl상태.TabIndex = 22
        '
        'lbl계정
        '
        Me.lbl계정.BackColor = System.Drawing.SystemColors.ControlLight
        Me.lbl계정.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl계정.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lbl계정.Location = New System.Drawing.Point(108, 78)
        Me.lbl계정.Name = "lbl계정"
        Me.lbl계정.Size = New System.Drawing.Size(84, 27)
        Me.lbl계정.TabIndex = 24
        Me.lbl계정.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(34, 85)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(61, 12)
        Me.Label3.TabIndex = 25
        Me.Label3.Text = "계      정 :"
        '
        'fmInfoGdsBomAddModify
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnExit
        Me.ClientSize = New System.Drawing.Size(868, 532)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.lbl계정)
        Me.Controls.Add(Me.lbl상태)
        Me.Controls.Add(Me.btnGdsAdd)
        Me.Controls.Add(Me.lblBomState)
        Me.Controls.Add(Me.btnSelect)
        Me.Controls.Add(Me.lbl품명)
        Me.Controls.Add(Me.lbl품목코드)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.fGridDetail)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.Name = "fmInfoGdsBomAddModify"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "BOM 추가 / 수정"
        Me.Panel1.ResumeLayout(False)
        CType(Me.fGridDetail, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents fGridDetail As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lbl품목코드 As System.Windows.Forms.Label
    Friend WithEvents lbl품명 As System.Windows.Forms.Label
    Friend WithEvents btnNew As System.Windows.Forms.Button
    Friend WithEvents btnSelect As System.Windows.Forms.Button
    Friend WithEvents lblBomState As System.Windows.Forms.Label
    Friend WithEvents btnGdsAdd As System.Windows.Forms.Button
    Friend WithEvents lbl상태 As System.Windows.Forms.Label
    Friend WithEvents lbl계정 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
End Class
