' Loads a named layout from Reports\Report.xml into a C1Report, connects it to the shared OLE
' connection and fills report-specific text, parameters or record source from shared values. It
' then either shows the report in the preview control or prints it at once. ReportName,
' PrintPreviewType, ReportPara1, ReportUserData1-4 and ReportQuery must be set before the form
' loads.
Imports C1.C1Report

Public Class fmReport

    ''' <summary>
    ''' Declared WithEvents so that tcReport_InitializeParametersDialog can supply parameter values
    ''' when the report asks for them.
    ''' </summary>
    Private WithEvents tcReport As C1.C1Report.C1Report = New C1.C1Report.C1Report

    Private Sub fmReport_Disposed(sender As Object, e As System.EventArgs) Handles Me.Disposed
        ' Resets the shared flag, so a later report prints directly unless its caller turns
        ' preview on again.
        PrintPreviewType = False

    End Sub

    Private Sub fmReport_FormClosed(sender As System.Object, e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' The registry value PRINT_SELECT defaults to TRUE and is compared case-insensitively, so the
    ''' printer dialog shows unless the value is set to something else; Cancel returns without
    ''' printing.
    ''' </summary>
    Private Sub ManualPrint()
        If ReportName = "" Then Exit Sub
        Dim PrtDialog As New PrintDialog
        Dim Res As DialogResult
        '프린터 선택을 팝업 형식으로 할 경우.. 레지스트리 참조
        If UCase(Reg_Get_Value("SOFTWARE", REGKEY_APPNAME, "PRINT_SELECT", "TRUE")) = UCase("TRUE") Then
            '프린터를 선택한다
            Res = PrtDialog.ShowDialog()
            'OK를 누르면 프린트 객체에 프린터 설정
            If Res = DialogResult.OK Then
                tcReport.Document.PrinterSettings = PrtDialog.PrinterSettings
            Else
                PrtDialog.Dispose()
                Exit Sub
            End If
        End If
        ' prtDoc is shared, so after printing it still refers to this report's document.
        prtDoc = tcReport.Document
        prtDoc.Print()

        Try
            PrtDialog.Dispose()
        Catch ex As Exception
            Exit Try
        End Try
    End Sub

    Private Sub fmReport_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Select Case e.KeyCode
            Case Keys.Escape
                e.Handled = True
                Me.Dispose()
            Case Keys.Enter

                e.Handled = True
                ' In preview mode, Enter prints the shown report and then closes the form.
                ManualPrint()

                Me.Dispose()
        End Select

    End Sub

    Private Sub fmReport_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Me.crPreview.Visible = False
        If ReportName = "" Then
            MessageBox.Show("보고서 이름이 지정되지 않았습니다." + vbCrLf + vbCrLf + _
                            "보고서 형식 파일을 업데이트하세요.", _
                            "보고서 이름 오류", _
                            MessageBoxButtons.OK, MessageBoxIcon.Error)

            Me.crPreview.Document = Nothing
            Me.Dispose()
            Exit Sub
        End If

        Try
            Try
                ' Loads the layout whose name matches ReportName; a missing file or name falls to
                ' the Catch below, which shows the message and closes the form.
                tcReport.Load(Application.StartupPath.ToString + "\Reports\Report.xml", ReportName)
                'ODBC 연결 : 파일 경로도 지정 가능(MS JET일 경우만)
                tcReport.DataSource.ConnectionString = OleConnectString.ConnectionString

                crPreview.Dock = DockStyle.Fill
                crPreview.PreviewPane.ZoomMode = C1.Win.C1Preview.ZoomModeEnum.Custom
                crPreview.PreviewNavigationPanel.Visible = False
                Me.Cursor = Cursors.WaitCursor

                ' Runs after Load, because the fields exist only then, and before the report is
                ' previewed or printed. For the period summary report, the record source is
                ' replaced by ReportQuery.
                Select Case ReportName
                    Case "발주서양식"
                        '발주서 양식
                        Me.tcReport.Fields("lblEmpTel").Text = "TEL : " + ReportUserData1 + " " + ReportUserData2 + "  / 내선직통 : " + ReportUserData3 + " "
                        Me.tcReport.Fields("lblMemo").Text = ReportUserData4
                    Case "생산의뢰서"

                    Case "기간별생산의뢰서집계표"
                        Me.tcReport.DataSource.RecordSource = ReportQuery
                    Case "기타"
                End Select

                If PrintPreviewType = True Then
                    crPreview.Document = Me.tcReport
                    Me.crPreview.Visible = True
                Else
                    ManualPrint()

                    Me.Cursor = Cursors.Default
                    Me.Dispose()
                End If
                Me.Cursor = Cursors.Default

            Catch ex As Exception
                MessageBox.Show(ex.Message)
                Me.Dispose()
            End Try
        Finally
            ' Restores the cursor even when loading failed.
            Cursor.Current = Cursors.Default
        End Try

    End Sub

    Private Sub tcReport_InitializeParametersDialog(ByVal sender As Object, ByVal e As C1.C1Report.DialogEventArgs) Handles tcReport.InitializeParametersDialog
        ' Only the two slip reports get SlipNo from ReportPara1; other reports keep their
        ' parameter defaults.
        e.ShowDialog = False    '화면에는 보여지지 않게함.

        Select Case ReportName
            Case "발주서양식"
                e.Parameters("SlipNo").Value = ReportPara1
            Case "생산의뢰서"
                e.Parameters("SlipNo").Value = ReportPara1
            Case "기타"
        End Select

    End Sub


End Class
