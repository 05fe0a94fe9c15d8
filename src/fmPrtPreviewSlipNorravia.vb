Imports C1.C1Excel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class fmPrtPreviewSlipNorravia
    Inherits System.Windows.Forms.Form

    Dim prtDialog As New PrintDialog
    Dim isMorePages As Boolean
    Dim PageCnt As Integer
    Dim rCnt As Integer

    Private MouseWheelCnt As Integer

    Private MaxPageWidth As Integer
    Private MaxPageHeight As Integer

    ''' <summary>
    ''' Fields declared without As are typed Object, so arithmetic on these values is late-bound.
    ''' </summary>
    Dim s1LIne = 0
    Dim s2Line = 113
    Dim MaxX = 164
    Dim MaxY = 232
    Dim leftMargen As Integer = 0
    ''' <summary>
    ''' Array bounds in Visual Basic are upper indices, so this holds 165 by 233 points (0..164,
    ''' 0..232). MaxX and MaxY must stay declared above this line, because field initializers run in
    ''' textual order.
    ''' </summary>
    Dim xyArray(MaxX, MaxY) As Point
    Dim fontSizeMainTitle = 20
    Dim fontSizeItemTitle = 10
    Dim fontSizeContentText = 9

    Dim LineHeight = 5
    ''' <summary>
    ''' These three colours start as Color.Empty and only get real values once initColor runs, so
    ''' any drawing done before that call uses empty colours.
    ''' </summary>
    Dim LineColorTop As Color
    Dim LineColorBottom As Color
    Dim TextColor As Color

    Dim ListLineCnt = 9

    Private Qr2DBarCodeString As String

    ''' <summary>
    ''' The constructor only builds the designer controls and leaves the line and text colours
    ''' unset, so they stay empty until initColor is called.
    ''' </summary>
    Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally still runs the base Dispose if disposing the components throws.
        Try
            ' InitializeComponent never assigns components, so here it stays Nothing and this
            ' branch is skipped; the check keeps Dispose from failing on a null container.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Passing the same flag on lets Form and its base classes release their own resources,
            ' including the child controls added in InitializeComponent.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(fmPrtPreviewSlipNorravia))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnLast = New System.Windows.Forms.Button()
        Me.btnNext = New System.Windows.Forms.Button()
        Me.btnPrev = New System.Windows.Forms.Button()
        Me.btnFirst = New System.Windows.Forms.Button()
        Me.btnExit = New System.Windows.Forms.Button()
        Me.btnSend = New System.Windows.Forms.Button()
        Me.btnScaleFit = New System.Windows.Forms.Button()
        Me.btnScaleDown = New System.Windows.Forms.Button()
        Me.btnScaleUp = New System.Windows.Forms.Button()
        Me.btnPrint = New System.Windows.Forms.Button()
        Me.pdfDoc = New C1.C1Pdf.C1PdfDocument()
        Me.xlsBook = New C1.C1Excel.C1XLBook()
        Me.prtDoc = New System.Drawing.Printing.PrintDocument()
        Me.C1Report1 = New C1.C1Report.C1Report()
        Me.prtPrevewCtrl = New MonoPrintPreviewControl()
        Me.Panel1.SuspendLayout()
        CType(Me.C1Report1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.btnLast)
        Me.Panel1.Controls.Add(Me.btnNext)
        Me.Panel1.Controls.Add(Me.btnPrev)
        Me.Panel1.Controls.Add(Me.btnFirst)
        Me.Panel1.Controls.Add(Me.btnExit)
        Me.Panel1.Controls.Add(Me.btnSend)
        Me.Panel1.Controls.Add(Me.btnScaleFit)
        Me.Panel1.Controls.Add(Me.btnScaleDown)
        Me.Panel1.Controls.Add(Me.btnScaleUp)
        Me.Panel1.Controls.Add(Me.btnPrint)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(775, 45)
        Me.Panel1.TabIndex = 0
        '
        'btnLast
        '
        Me.btnLast.Location = New System.Drawing.Point(563, 7)
        Me.btnLast.Name = "btnLast"
        Me.btnLast.Size = New System.Drawing.Size(38, 31)
        Me.btnLast.TabIndex = 9
        Me.btnLast.Text = ">>|"
        Me.btnLast.UseVisualStyleBackColor = True
        '
        'btnNext
        '
        Me.btnNext.Location = New System.Drawing.Point(525, 7)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Size = New System.Drawing.Size(38, 31)
        Me.btnNext.TabIndex = 8
        Me.btnNext.Text = ">"
        Me.btnNext.UseVisualStyleBackColor = True
        '
        'btnPrev
        '
        Me.btnPrev.Location = New System.Drawing.Point(487, 7)
        Me.btnPrev.Name = "btnPrev"
        Me.btnPrev.Size = New System.Drawing.Size(38, 31)
        Me.btnPrev.TabIndex = 7
        Me.btnPrev.Text = "<"
        Me.btnPrev.UseVisualStyleBackColor = True
        '
        'btnFirst
        '
        Me.btnFirst.Location = New System.Drawing.Point(449, 7)
        Me.btnFirst.Name = "btnFirst"
        Me.btnFirst.Size = New System.Drawing.Size(38, 31)
        Me.btnFirst.TabIndex = 6
        Me.btnFirst.Text = "|<<"
        Me.btnFirst.UseVisualStyleBackColor = True
        '
        'btnExit
        '
        Me.btnExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnExit.Location = New System.Drawing.Point(644, 7)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(112, 31)
        Me.btnExit.TabIndex = 5
        Me.btnExit.Text = "닫기(Esc)"
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'btnSend
        '
        Me.btnSend.Location = New System.Drawing.Point(154, 7)
        Me.btnSend.Name = "btnSend"
        Me.btnSend.Size = New System.Drawing.Size(84, 31)
        Me.btnSend.TabIndex = 1
        Me.btnSend.Text = "전송"
        Me.btnSend.UseVisualStyleBackColor = True
        '
        'btnScaleFit
        '
        Me.btnScaleFit.Location = New System.Drawing.Point(365, 7)
        Me.btnScaleFit.Name = "btnScaleFit"
        Me.btnScaleFit.Size = New System.Drawing.Size(38, 31)
        Me.btnScaleFit.TabIndex = 4
        Me.btnScaleFit.Text = "맞춤"
        Me.btnScaleFit.UseVisualStyleBackColor = True
        '
        'btnScaleDown
        '
        Me.btnScaleDown.Location = New System.Drawing.Point(327, 7)
        Me.btnScaleDown.Name = "btnScaleDown"
        Me.btnScaleDown.Size = New System.Drawing.Size(38, 31)
        Me.btnScaleDown.TabIndex = 3
        Me.btnScaleDown.Text = "축소"
        Me.btnScaleDown.UseVisualStyleBackColor = True
        '
        'btnScaleUp
        '
        Me.btnScaleUp.Location = New System.Drawing.Point(289, 7)
        Me.btnScaleUp.Name = "btnScaleUp"
        Me.btnScaleUp.Size = New System.Drawing.Size(38, 31)
        Me.btnScaleUp.TabIndex = 2
        Me.btnScaleUp.Text = "확대"
        Me.btnScaleUp.UseVisualStyleBackColor = True
        '
        'btnPrint
        '
        Me.btnPrint.Location = New System.Drawing.Point(19, 7)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(123, 31)
        Me.btnPrint.TabIndex = 0
        Me.btnPrint.Text = "인쇄"
        Me.btnPrint.UseVisualStyleBackColor = True
        '
        'pdfDoc
        '
        Me.pdfDoc.RotateAngle = 0.0!
        Me.pdfDoc.UniqueFontsPerPage = False
        Me.pdfDoc.UseFastTextOut = False
        Me.pdfDoc.UseFileCaching = False
        '
        'xlsBook
        '
        Me.xlsBook.CompatibilityMode = C1.C1Excel.CompatibilityMode.Excel2007
        '
        'C1Report1
        '
        Me.C1Report1.DisposeC1Document = True
        Me.C1Report1.EditContext = Nothing
        Me.C1Report1.ReportDefinition = resources.GetString("C1Report1.ReportDefinition")
        Me.C1Report1.ReportName = "C1Report1"
        '
        'prtPrevewCtrl
        '
        Me.prtPrevewCtrl.AutoZoom = False
        Me.prtPrevewCtrl.Cursor = System.Windows.Forms.Cursors.Hand
        Me.prtPrevewCtrl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.prtPrevewCtrl.Location = New System.Drawing.Point(0, 45)
        Me.prtPrevewCtrl.Name = "prtPrevewCtrl"
        Me.prtPrevewCtrl.Size = New System.Drawing.Size(775, 653)
        Me.prtPrevewCtrl.TabIndex = 2
        Me.prtPrevewCtrl.Zoom = 1.0R
        '
        'fmPrtPreviewSlipNorravia
        '
        Me.AcceptButton = Me.btnPrint
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnExit
        Me.ClientSize = New System.Drawing.Size(775, 698)
        Me.Controls.Add(Me.prtPrevewCtrl)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "fmPrtPreviewSlipNorravia"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "매입전표 인쇄 미리보기"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.Panel1.ResumeLayout(False)
        CType(Me.C1Report1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    ''' <summary>
    ''' WithEvents lets handler methods attach to these controls through Handles clauses, and Friend
    ''' makes them reachable from other code in the same assembly.
    ''' </summary>
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btnLast As System.Windows.Forms.Button
    Friend WithEvents btnNext As System.Windows.Forms.Button
    Friend WithEvents btnPrev As System.Windows.Forms.Button
    Friend WithEvents btnFirst As System.Windows.Forms.Button
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents btnSend As System.Windows.Forms.Button
    Friend WithEvents btnScaleFit As System.Windows.Forms.Button
    Friend WithEvents btnScaleDown As System.Windows.Forms.Button
    Friend WithEvents btnScaleUp As System.Windows.Forms.Button
    Friend WithEvents btnPrint As System.Windows.Forms.Button
    Friend WithEvents pdfDoc As C1.C1Pdf.C1PdfDocument
    Friend WithEvents xlsBook As C1.C1Excel.C1XLBook
    Friend WithEvents prtDoc As System.Drawing.Printing.PrintDocument
    Friend WithEvents C1Report1 As C1.C1Report.C1Report
    ''' <summary>
    ''' InitializeComponent adds this control before Panel1, so Panel1 takes the top strip first and
    ''' this Fill-docked preview gets the area below it.
    ''' </summary>
    Friend WithEvents prtPrevewCtrl As MonoPrintPreviewControl

    ''' <summary>
    ''' Colour mode draws top lines red and bottom lines dark blue, while black mode uses black for
    ''' both. Text is black either way.
    ''' </summary>
    Private Sub initColor(ByVal isColor As Boolean)
        If isColor Then
            LineColorTop = Color.Red
            LineColorBottom = Color.DarkBlue
            TextColor = Color.Black
        Else
            LineColorTop = Color.Black
            LineColorBottom = Color.Black
            ' TextColor is set in both branches, so after any call to initColor none of the three
            ' colours is left empty.
            TextColor = Color.Black
        End If
    End Sub
End Class
