' Designer-generated partial form that declares the controls of an options panel, with print check
' boxes, a logistics code combo and text box and timestamp labels, plus a few private state
' fields. The constructor builds the controls, and Dispose releases the component container before
' the base form cleans up.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class fmSlipMech
    Inherits System.Windows.Forms.Form

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Being WithEvents, any handler declared with Handles on these fields attaches when the field
    ''' is assigned, and detaches if it is reassigned.
    ''' </summary>
    Friend WithEvents lblLogisInfoCopy As System.Windows.Forms.Label
    Friend WithEvents lblLogisInfo As System.Windows.Forms.Label
    Friend WithEvents pnlOption As System.Windows.Forms.Panel
    Friend WithEvents chkPrint박스잔량인쇄 As System.Windows.Forms.CheckBox
    Friend WithEvents chkPrint박스인쇄 As System.Windows.Forms.CheckBox
    Friend WithEvents chkPrint소계 As System.Windows.Forms.CheckBox
    Friend WithEvents chkPrint단가 As System.Windows.Forms.CheckBox
    Friend WithEvents btnCloseOption As System.Windows.Forms.Button
    Friend WithEvents chkPrintPreview As System.Windows.Forms.CheckBox
    Friend WithEvents chkAutoPrint As System.Windows.Forms.CheckBox
    Friend WithEvents chkPrint합계별도 As System.Windows.Forms.CheckBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents lbl운송ID추가 As System.Windows.Forms.Label
    Friend WithEvents lbl현장명추가 As System.Windows.Forms.Label
    Friend WithEvents chkLastUnitPrice As System.Windows.Forms.CheckBox
    Friend WithEvents lbl배송물류코드추가 As System.Windows.Forms.Label
    Friend WithEvents cbo배송물류코드 As C1.Win.C1List.C1Combo
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents chkPrint합계포함 As System.Windows.Forms.CheckBox
    Friend WithEvents txt배송물류값 As C1.Win.C1Input.C1TextBox
    Friend WithEvents lbl수정일시 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents lbl작성일시 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label

    Dim tmpGdsKey As String = ""
    Dim StartEditValue As String = ""

    ''' <summary>
    ''' Starts False, and DayListHeight starts at 0 until code assigns it.
    ''' </summary>
    Dim DayListHeightIsBig As Boolean = False
    Dim DayListHeight As Integer

    ''' <summary>
    ''' Every control field stays Nothing until InitializeComponent assigns it, so that call must
    ''' come first.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Managed components are freed only when disposing is True, meaning an explicit
            ' Dispose call and not the finalizer path.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Sits in Finally so the base form is still disposed if components.Dispose throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
