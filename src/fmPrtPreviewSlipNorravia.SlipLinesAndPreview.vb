' Prints and previews a delivery slip whose item rows, amount totals and page splitting are worked
' out here, with every row drawn twice on one sheet, once in the top half at s1LIne and once in
' the bottom half at s2Line. Load shifts the layout, builds the xyArray grid with PageCalcA4,
' hands prtDoc to the preview control and, depending on a registry value, prints at once. Each
' PrintPage event draws four sections in turn, and DrawSlipSubInfoHalf re-runs its query and uses
' the shared rCnt, ListLineCnt and isMorePages to pick which rows belong on the current page.
' Printing resets these counters, switches prtDoc to a StandardPrintController, prints and then
' disposes the form.
Imports System.Drawing.Printing

Partial Public Class fmPrtPreviewSlipNorravia
    Inherits System.Windows.Forms.Form

    '전표를 출력하기 위한 추가적인 부분은 이쪽에서 함수를 만들어 작업


    Private Sub DrawSlipSubInfoHalf(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        ' Reads the [buy-sub] rows whose Serial No equals SendValue2, draws the current page's
        ' share of them into both halves, and totals every row so each page shows the full slip
        ' amount.
        Dim SqlStr As String
        Dim i As Integer
        Dim n As Integer
        ' Both sums run over all rows, not only those drawn on this page. The query returns a
        ' constant 0 tax column, so the tax sum stays 0.
        Dim GDS_SALE_PRICE_TOTAL_SUM As Decimal
        Dim GDS_SALE_PRICE_TAX_TOTAL_SUM As Decimal

        GDS_SALE_PRICE_TOTAL_SUM = 0
        GDS_SALE_PRICE_TAX_TOTAL_SUM = 0

        SqlStr = ""
        SqlStr = SqlStr & "SELECT                                                     " & vbCrLf
        SqlStr = SqlStr & "       A.구입량                  GDS_CNT                   " & vbCrLf
        SqlStr = SqlStr & "      ,A.구입단가                GDS_UNIT_PRICE            " & vbCrLf
        SqlStr = SqlStr & "      ,(A.구입량 * A.구입단가)   GDS_SALE_PRICE_TOTAL      " & vbCrLf
        ' Tax, row total, standard, type code and barcode are constants here, so every QR segment
        ' gets an empty barcode.
        SqlStr = SqlStr & "      ,0           GDS_SALE_PRICE_TAX_TOTAL                " & vbCrLf
        SqlStr = SqlStr & "      ,0           GDS_SALE_PRICE_ROW_TOTAL                " & vbCrLf
        SqlStr = SqlStr & "      ,B.품명      GDS_NAME                                " & vbCrLf
        SqlStr = SqlStr & "      ,''          GDS_STANDARD                            " & vbCrLf
        SqlStr = SqlStr & "      ,''          GDS_TYPE_CODE                           " & vbCrLf
        SqlStr = SqlStr & "      ,''          GDS_BARCODE                             " & vbCrLf
        SqlStr = SqlStr & "FROM                                                       " & vbCrLf
        SqlStr = SqlStr & "      [buy-sub]              AS A                          " & vbCrLf
        SqlStr = SqlStr & "      LEFT JOIN 품목코드     AS B                          " & vbCrLf
        SqlStr = SqlStr & "      ON A.품목코드  = B.품목코드                          " & vbCrLf
        SqlStr = SqlStr & "WHERE                                                      " & vbCrLf
        ' Doubling single quotes keeps SendValue2 inside the SQL string literal.
        SqlStr = SqlStr & "      A.[Serial No]  = '" & Replace(SendValue2.ToString, "'", "''") & "'       " & vbCrLf
        SqlStr = SqlStr & "ORDER BY                                                   " & vbCrLf
        ' Ordering by subkey keeps the row order the same on every page, which matters because
        ' each PrintPage re-runs this query and skips the rows already printed.
        SqlStr = SqlStr & "	      A.subkey                                            " & vbCrLf
        Debug.Print(SqlStr)

        Try
            ' Only a return of 1 goes on to draw. Every other result closes the reader, shows the
            ' error and leaves this section blank, while PrintPage still draws the sections after
            ' it.
            Select Case RunQrySelect(SqlStr, OleRdr)
                Case -1
                    '데이터 검색 실패
                    OleRdr.Close()
                    MessageBox.Show("전표 상세 내역 검색이 실패하였습니다.", "검색 실패", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                Case -2

                    OleRdr.Close()
                    MessageBox.Show("전표 상세 내역 검색이 실패하였습니다.", "검색 실패", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                Case 1
                    ' The QR string is rebuilt from all rows on each call. A row with count 3 and
                    ' unit price 1500.7 adds "<S>|3|1500<E>", since Int drops the fraction.
                    Qr2DBarCodeString = ""

                    While OleRdr.Read()
                        ' Page rCnt lists rows ListLineCnt * (rCnt - 1) + 1 to ListLineCnt * rCnt; a
                        ' row after them sends the rest to the next page. Every row adds to the totals.
                        n = n + 1
                        ' n starts at 0. With ListLineCnt 10 and rCnt 2, rows 11 to 20 are drawn
                        ' in slots 1 to 10, and row 21 sets isMorePages, which stops any further
                        ' drawing on this pass.
                        If n > ListLineCnt * rCnt Then isMorePages = True
                        If n > ListLineCnt * (rCnt - 1) And Not isMorePages Then
                            ' i is the slot on this page and starts at 1, so the first row's band
                            ' runs from s1LIne + 39 + LineHeight to one LineHeight lower.
                            i = i + 1

                            ' The columns are grid cells 15–82 for the name, 82–95 for the count,
                            ' 95–112 for the unit price and 112–135 for the amount, each shifted
                            ' by leftMargen. The top copy uses LineColorTop.
                            DrawTextString(e, xyArray(15 + leftMargen, s1LIne + 39 + LineHeight * i), xyArray(82 + leftMargen, s1LIne + 39 + LineHeight + LineHeight * i), CStr(OleRdr("GDS_NAME")), "굴림체", TextColor, 9, FontStyle.Regular, ContentAlignment.MiddleLeft, False, LineColorTop, 1, False, True, True, True, True, False)
                            DrawTextString(e, xyArray(82 + leftMargen, s1LIne + 39 + LineHeight * i), xyArray(95 + leftMargen, s1LIne + 39 + LineHeight + LineHeight * i), Format(OleRdr("GDS_CNT"), "#,##0"), "굴림체", TextColor, 9, FontStyle.Regular, ContentAlignment.MiddleRight, False, LineColorTop, 1, False, True, True, True, True, False)
                            DrawTextString(e, xyArray(95 + leftMargen, s1LIne + 39 + LineHeight * i), xyArray(112 + leftMargen, s1LIne + 39 + LineHeight + LineHeight * i), Format(OleRdr("GDS_UNIT_PRICE"), "#,##0"), "굴림체", TextColor, 9, FontStyle.Regular, ContentAlignment.MiddleRight, False, LineColorTop, 1, False, True, True, True, True, False)
                            DrawTextString(e, xyArray(112 + leftMargen, s1LIne + 39 + LineHeight * i), xyArray(135 + leftMargen, s1LIne + 39 + LineHeight + LineHeight * i), Format(OleRdr("GDS_SALE_PRICE_TOTAL"), "#,##0"), "굴림체", TextColor, 9, FontStyle.Regular, ContentAlignment.MiddleRight, False, LineColorTop, 1, False, True, True, True, True, False)

                            ' The same four cells are repeated at s2Line with LineColorBottom for
                            ' the lower copy.
                            DrawTextString(e, xyArray(15 + leftMargen, s2Line + 39 + LineHeight * i), xyArray(82 + leftMargen, s2Line + 39 + LineHeight + LineHeight * i), CStr(OleRdr("GDS_NAME")), "굴림체", TextColor, 9, FontStyle.Regular, ContentAlignment.MiddleLeft, False, LineColorBottom, 1, False, True, True, True, True, False)
                            DrawTextString(e, xyArray(82 + leftMargen, s2Line + 39 + LineHeight * i), xyArray(95 + leftMargen, s2Line + 39 + LineHeight + LineHeight * i), Format(OleRdr("GDS_CNT"), "#,##0"), "굴림체", TextColor, 9, FontStyle.Regular, ContentAlignment.MiddleRight, False, LineColorBottom, 1, False, True, True, True, True, False)
                            DrawTextString(e, xyArray(95 + leftMargen, s2Line + 39 + LineHeight * i), xyArray(112 + leftMargen, s2Line + 39 + LineHeight + LineHeight * i), Format(OleRdr("GDS_UNIT_PRICE"), "#,##0"), "굴림체", TextColor, 9, FontStyle.Regular, ContentAlignment.MiddleRight, False, LineColorBottom, 1, False, True, True, True, True, False)
                            DrawTextString(e, xyArray(112 + leftMargen, s2Line + 39 + LineHeight * i), xyArray(135 + leftMargen, s2Line + 39 + LineHeight + LineHeight * i), Format(OleRdr("GDS_SALE_PRICE_TOTAL"), "#,##0"), "굴림체", TextColor, 9, FontStyle.Regular, ContentAlignment.MiddleRight, False, LineColorBottom, 1, False, True, True, True, True, False)
                        End If

                        GDS_SALE_PRICE_TOTAL_SUM = GDS_SALE_PRICE_TOTAL_SUM + OleRdr("GDS_SALE_PRICE_TOTAL")
                        GDS_SALE_PRICE_TAX_TOTAL_SUM = GDS_SALE_PRICE_TAX_TOTAL_SUM + OleRdr("GDS_SALE_PRICE_TAX_TOTAL")

                        Qr2DBarCodeString = Qr2DBarCodeString & "<S>" & OleRdr("GDS_BARCODE") & "|" & OleRdr("GDS_CNT") & "|" & Int(OleRdr("GDS_UNIT_PRICE")).ToString & "<E>"

                    End While

                    '첫 페이지용 합게 출력
                    DrawTextString(e, xyArray(112 + leftMargen, s1LIne + 39 + LineHeight * (ListLineCnt + 1)), xyArray(135 + leftMargen, s1LIne + 39 + LineHeight + LineHeight * (ListLineCnt + 1)), Format(GDS_SALE_PRICE_TOTAL_SUM, "#,##0"), "굴림체", TextColor, 9, FontStyle.Regular, ContentAlignment.MiddleRight, False, LineColorTop, 1, False, True, True, True, True, False)
                    ' The totals sit in slot ListLineCnt + 1, right under the last possible item
                    ' slot, on every page. The tax cell is drawn only when NOT_SLIP_PRINT_TAX
                    ' reads "False" in any letter case, and a missing key counts as "False".
                    If UCase(Reg_Get_Value("SOFTWARE", REGKEY_APPNAME, "NOT_SLIP_PRINT_TAX", "False")) = UCase("False") Then
                        DrawTextString(e, xyArray(135 + leftMargen, s1LIne + 39 + LineHeight * (ListLineCnt + 1)), xyArray(MaxX - 10 + leftMargen, s1LIne + 39 + LineHeight + LineHeight * (ListLineCnt + 1)), Format(GDS_SALE_PRICE_TAX_TOTAL_SUM, "#,##0"), "굴림체", TextColor, 9, FontStyle.Regular, ContentAlignment.MiddleRight, False, LineColorTop, 1, False, True, True, True, True, False)
                    End If

                    '두번째 페이지용 합계 출력
                    DrawTextString(e, xyArray(112 + leftMargen, s2Line + 39 + LineHeight * (ListLineCnt + 1)), xyArray(135 + leftMargen, s2Line + 39 + LineHeight + LineHeight * (ListLineCnt + 1)), Format(GDS_SALE_PRICE_TOTAL_SUM, "#,##0"), "굴림체", TextColor, 9, FontStyle.Regular, ContentAlignment.MiddleRight, False, LineColorBottom, 1, False, True, True, True, True, False)
                    ' The registry is read again for the lower copy, so both halves follow the
                    ' same setting.
                    If UCase(Reg_Get_Value("SOFTWARE", REGKEY_APPNAME, "NOT_SLIP_PRINT_TAX", "False")) = UCase("False") Then
                        DrawTextString(e, xyArray(135 + leftMargen, s2Line + 39 + LineHeight * (ListLineCnt + 1)), xyArray(MaxX - 10 + leftMargen, s2Line + 39 + LineHeight + LineHeight * (ListLineCnt + 1)), Format(GDS_SALE_PRICE_TAX_TOTAL_SUM, "#,##0"), "굴림체", TextColor, 9, FontStyle.Regular, ContentAlignment.MiddleRight, False, LineColorBottom, 1, False, True, True, True, True, False)
                    End If

                    OleRdr.Close()
                Case Else
                    OleRdr.Close()
                    MessageBox.Show("전표 상세 내역 검색이 실패하였습니다.", "검색 실패", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
            End Select
        Catch ex As Exception
            ' The error is not rethrown, so PrintPage goes on to draw the supplier section.
            MessageBox.Show("전표 상세 내역 검색이 실패하였습니다.", "검색 실패", MessageBoxButtons.OK, MessageBoxIcon.Error)
            MessageBox.Show(ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' Maps grid cell (C, r) to the point (C * 5, r * 5). With leftMargen -3, column 15 lands at x
    ''' = 12 * 5 = 60. The loops include MaxX and MaxY, and this must run before any drawing reads
    ''' xyArray.
    ''' </summary>
    Private Sub PageCalcA4()
        Dim C As Integer
        Dim r As Integer
        Dim ScaleCh As Integer


        ScaleCh = 0

        'A4 페이지를 1(mm) * 1(mm) 로 나누어서 하나의 사각 영역으로 다시 나눔
        For r = 0 To MaxY
            For C = 0 To MaxX
                xyArray(C, r) = New Point(C * 5, r * 5)
            Next
        Next


        '프린터에서 현재 설정된 용지에 출력 가능한 크기를 불러옴
        MaxPageWidth = prtDoc.DefaultPageSettings.PrintableArea.Width
        ' These sizes come from prtDoc's default page settings as they are when this runs, which
        ' is during Load.
        MaxPageHeight = prtDoc.DefaultPageSettings.PrintableArea.Height

    End Sub
    Private Sub prtDoc_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles prtDoc.PrintPage
        ' Mono's printer graphics (not its preview) ignore PageScale and set text in points whatever
        ' the page unit; there, points scaled by 0.72 stand for the 1/100 inch the page is laid out in.
        If Type.GetType("Mono.Runtime") IsNot Nothing AndAlso Not prtDoc.PrintController.IsPreview Then e.Graphics.PageUnit = GraphicsUnit.Point : e.Graphics.ResetTransform() : e.Graphics.ScaleTransform(0.72F, 0.72F)
        Try
            ' isMorePages must be False on entry. DrawSlipSubInfoHalf sets it while choosing the
            ' rows for this page.
            Call initColor(True)

            '헤더 정보(정보 날짜, 번호 | 배송 담당자 | 배송 처 명 )
            Call DrawSlipDateNumHalf(sender, e)
            '메인 정보( 배송지 주소 )
            Call DrawSlipMainInfoHalf(sender, e)
            '서브 정보( 배송되는 작은 리스트들 )
            Call DrawSlipSubInfoHalf(sender, e)
            '꼬리 정보( 공급자 정보 )
            Call DrawSupplyCompanyInformationHalf(sender, e)

            ' rCnt is the page being drawn (1 in Load and btnPrint, and again after the last page),
            ' so after rendering this is the last page index that btnLast and btnNext use.
            PageCnt = rCnt
            ' Every rendered page sends the preview view back to its first page.
            prtPrevewCtrl.StartPage = 0

            ' Each sheet carries both copies; while isMorePages is False, the document ends after
            ' this one.
            e.HasMorePages = isMorePages
            ' With 25 rows and ListLineCnt 10, the events run with rCnt 1, 2 and 3. After page 3,
            ' rCnt goes back to 1, so a later preview render or print starts again from page 1.
            rCnt = IIf(isMorePages, rCnt + 1, 1)
            isMorePages = False
        Catch ex As Exception
            MessageBox.Show("에러 : " & ex.Message, "출력 에러", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try
    End Sub
    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        Dim dresult As DialogResult

        ' The counters are reset here because the preview may already have run through the pages
        ' and changed them.
        rCnt = 1
        PageCnt = 0
        MouseWheelCnt = 0
        isMorePages = False

        ' PRINT_SELECT defaults to "TRUE" and shows the dialog. Cancelling returns without
        ' printing and leaves the form open. When the dialog is skipped, the printer settings
        ' assigned in Load are used.
        If UCase(Reg_Get_Value("SOFTWARE", REGKEY_APPNAME, "PRINT_SELECT", "TRUE")) = UCase("TRUE") Then
            dresult = prtDialog.ShowDialog()
            If dresult = DialogResult.OK Then
                prtDialog.Document = prtDoc
            Else
                Exit Sub
            End If
        End If

        Try
            ' Print errors are dropped here, and the form closes either way. Mono's preview control
            ' leaves its preview controller on the document once it has drawn the pages.
            prtDoc.PrintController = New StandardPrintController
            ' Printing raises PrintPage again from rCnt 1 for every page.
            prtDoc.Print()
        Catch ex As Exception
        End Try

        ' The form is closed after every print attempt, whether it succeeded or failed.
        Call btnExit_Click(sender, e)
    End Sub
    Private Sub fmPrtPreviewSlipNORRAVIA_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Closing the form always disposes it.
        Me.Dispose()
    End Sub
    Private Sub fmPrtPreviewSlipNORRAVIA_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Moves every column three grid cells (15 units) left. The two half offsets move four
        ' cells (20 units) down, and because they are added to the fields, each copy's rows and
        ' totals shift with them.
        leftMargen = -3

        s1LIne = s1LIne + 4
        s2Line = s2Line + 4
        Call PageCalcA4()

        rCnt = 1
        PageCnt = 0
        MouseWheelCnt = 0
        isMorePages = False

        prtDoc.PrinterSettings = prtDialog.PrinterSettings
        prtPrevewCtrl.Document = prtDoc


        ' A value of "0", which is also the default, prints at once and closes the form during
        ' Load, so the preview is never used. Any other value leaves the form open as a preview.
        If Reg_Get_Value("SOFTWARE", REGKEY_APPNAME, "SLIP_PRINTPREVIEWMEIP", "0") = "0" Then

            Try
                Call btnPrint_Click(sender, e)
            Catch ex As Exception
            End Try
        End If

    End Sub
    Private Sub btnScaleUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnScaleUp.Click
        ' Zoom changes in steps of 0.1 and stays below 2.5. Zooming out stops near 0.1, because
        ' the next step would not be above 0.02.
        If prtPrevewCtrl.Zoom + 0.1 < 2.5 Then
            prtPrevewCtrl.Zoom = prtPrevewCtrl.Zoom + 0.1
        End If
    End Sub
    Private Sub btnScaleDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnScaleDown.Click
        If prtPrevewCtrl.Zoom - 0.1 > 0.02 Then
            prtPrevewCtrl.Zoom = prtPrevewCtrl.Zoom - 0.1
        End If
    End Sub
    Private Sub btnScaleFit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnScaleFit.Click
        ' Resets the zoom to a fixed 0.8.
        prtPrevewCtrl.Zoom = 0.8
    End Sub
    Private Sub btnPrev_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrev.Click

        ' StartPage is zero-based, so going back stops at the first page.
        If prtPrevewCtrl.StartPage > 0 Then
            prtPrevewCtrl.StartPage = prtPrevewCtrl.StartPage - 1
        End If

    End Sub
    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click

        ' Moves forward while StartPage is not past PageCnt, the last page index stored by
        ' PrintPage.
        If PageCnt >= prtPrevewCtrl.StartPage Then

            prtPrevewCtrl.StartPage = prtPrevewCtrl.StartPage + 1

        End If
    End Sub
    Private Sub btnFirst_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFirst.Click
        prtPrevewCtrl.StartPage = 0
    End Sub
    Private Sub btnLast_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLast.Click
        ' Jumps to the PageCnt value that PrintPage stored on the final page.
        prtPrevewCtrl.StartPage = PageCnt
    End Sub
    Private Sub fmPrtPreviewSlipNORRAVIA_MouseWheel(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseWheel

    End Sub
    Private Sub fmPrtPreviewSlipNORRAVIA_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' PageDown and PageUp reuse the Next and Previous button handlers.
        Select Case e.KeyCode
            Case Keys.PageDown
                Call btnNext_Click(sender, e)
            Case Keys.PageUp
                Call btnPrev_Click(sender, e)
            Case Keys.Home
            Case Keys.End
        End Select

    End Sub
    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        ' Disposing the form closes it.
        Me.Dispose()
    End Sub
End Class
