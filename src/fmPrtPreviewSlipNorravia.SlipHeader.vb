' Draws the header fields of a slip onto a print page, each field twice: once relative to s1LIne
' and once relative to s2Line, so the upper and lower copies carry the same text. SendValue1 and
' SendValue2 are printed as the slip date and number, and they are also the keys of a query on the
' buy table joined to 업체코드. The fetched row supplies the client name, phone, address, totals and
' memo lines. The three Sub methods each take a page's PrintPageEventArgs and share the form's
' layout fields (leftMargen, LineHeight, MaxX, colours, font size). The query method opens the
' shared OleRdr reader through RunQrySelect and closes it on every path it handles.
Imports System.Drawing.Printing

Partial Public Class fmPrtPreviewSlipNorravia
    Inherits System.Windows.Forms.Form


#Region "전표 정중앙 하단 컴퓨터 정보"
    '전표 정중앙 하단 컴퓨터 정보
    Private Sub DrawBauComputerInformation(ByVal sender As Object, ByVal e As PrintPageEventArgs)

        ' Drawn only against s2Line, so this line appears once, just below the lower copy's memo
        ' rows, which end at s2Line + 100 + LineHeight. The box spans x 10 to MaxX - 10 and is two
        ' units tall, with the text right-aligned at size 8. Changing s2Line or LineHeight moves
        ' it together with the lower copy.
        DrawTextString(e, xyArray(10, s2Line + 101 + LineHeight), xyArray((MaxX - 10), s2Line + 103 + LineHeight), _
                        "프로그램 문의처 / 전화: 010-0000-0000 / www.vendor.example", _
                        "굴림", LineColorBottom, 8, FontStyle.Regular, ContentAlignment.MiddleRight, False, LineColorBottom, 1, False, True, True, True, True, False)

    End Sub
#End Region

#Region "전표번호일자"
    ''' <summary>
    ''' Prints SendValue1 and SendValue2 in stacked four-unit boxes, at rows +9..+13 and +13..+17
    ''' and x 26..45 past leftMargen, once for each copy. DrawSlipMainInfoHalf uses the same two
    ''' values as its WHERE keys, so the date and number printed here name the row whose details
    ''' fill the rest of the header.
    ''' </summary>
    Private Sub DrawSlipDateNumHalf(ByVal sender As Object, ByVal e As PrintPageEventArgs)
        '-- 거래일자 :: Proc :: Slip_Date ::1 :: Header :: Txt 
        DrawTextString(e, xyArray((26 + leftMargen), (s1LIne + 9)), xyArray((45 + leftMargen), (s1LIne + 13)), _
                                                    SendValue1.ToString, _
                                                    "굴림체", TextColor, fontSizeContentText + 1, FontStyle.Regular, ContentAlignment.BottomLeft, False, _
                                                    LineColorTop, 2, False, True, True, True, True, False)
        ' Same box as the line above, shifted to s2Line for the lower copy. Both copies pass
        ' LineColorTop here, while the name and total fields further down switch to
        ' LineColorBottom for the lower copy.
        DrawTextString(e, xyArray((26 + leftMargen), (s2Line + 9)), xyArray((45 + leftMargen), (s2Line + 13)), _
                                                    SendValue1.ToString, _
                                                    "굴림체", TextColor, fontSizeContentText + 1, FontStyle.Regular, ContentAlignment.BottomLeft, False, _
                                                    LineColorTop, 2, False, True, True, True, True, False)

        '-- 거래번호 :: Proc :: Slip_Date_Sn :: Header :: Txt
        DrawTextString(e, xyArray((26 + leftMargen), (s1LIne + 13)), xyArray((45 + leftMargen), (s1LIne + 17)), _
                                                    SendValue2.ToString, _
                                                    "굴림체", TextColor, fontSizeContentText + 1, FontStyle.Regular, ContentAlignment.BottomLeft, False, _
                                                    LineColorTop, 2, False, True, True, True, True, False)
        ' The number box starts where the date box ends (+13), so the two fields sit directly
        ' under each other. For example, with s2Line = 150 the date occupies 159..163 and the
        ' number 163..167.
        DrawTextString(e, xyArray((26 + leftMargen), (s2Line + 13)), xyArray((45 + leftMargen), (s2Line + 17)), _
                                                    SendValue2.ToString, _
                                                    "굴림체", TextColor, fontSizeContentText + 1, FontStyle.Regular, ContentAlignment.BottomLeft, False, _
                                                    LineColorTop, 2, False, True, True, True, True, False)
    End Sub
#End Region

#Region "전표 본문 상단 정보 (Header)"
    '전표 본문 상단 정보 (Header)
    Private Sub DrawSlipMainInfoHalf(ByVal sender As Object, ByVal e As PrintPageEventArgs)
        ' The query text is built line by line with vbCrLf, and the trailing padding spaces are
        ' only layout. Columns the drawing code reads but the buy table does not supply come back
        ' as constants: SLIP_TOTAL_MONEY as 0, and SLIP_MEMO2, SLIP_MEMO3, CLIENT_TEL_MOBILE and
        ' CLIENT_ADDR_DETAIL as empty strings. That way every alias used below exists in the
        ' result.
        Dim cmd As String = ""

        cmd = cmd + "SELECT                                                           " + vbCrLf
        cmd = cmd + "       B.업체명                CLIENT_NAME_COMPANY               " + vbCrLf
        cmd = cmd + "      ,0                       SLIP_TOTAL_MONEY                  " + vbCrLf
        cmd = cmd + "      ,A.비고                  SLIP_MEMO1                        " + vbCrLf
        cmd = cmd + "      ,''                      SLIP_MEMO2                        " + vbCrLf
        cmd = cmd + "      ,''                      SLIP_MEMO3                        " + vbCrLf
        cmd = cmd + "      ,B.전화번호              CLIENT_TEL_OFFICE                 " + vbCrLf
        cmd = cmd + "      ,''                      CLIENT_TEL_MOBILE                 " + vbCrLf
        cmd = cmd + "      ,B.주소                  CLIENT_ADDR                       " + vbCrLf
        cmd = cmd + "      ,''                      CLIENT_ADDR_DETAIL                " + vbCrLf
        cmd = cmd + "FROM                                                             " + vbCrLf
        cmd = cmd + "      buy                     AS   A                             " + vbCrLf
        ' LEFT JOIN keeps the buy row even when its 구입처code has no match in 업체코드. In that case the
        ' client name, phone and address columns come back as NULL, while the buy row's 비고 still
        ' comes through.
        cmd = cmd + "      LEFT JOIN 업체코드      AS   B                             " + vbCrLf
        cmd = cmd + "      ON A.구입처code  = B.업체코드                              " + vbCrLf
        cmd = cmd + "WHERE                                                            " + vbCrLf
        ' Each key is inserted as a quoted literal with any single quote doubled, so a value such
        ' as ab'c becomes 'ab''c' and stays inside the literal.
        cmd = cmd + "      A.구매일 = '" + SendValue1.ToString.Replace("'", "''") + "'                   " + vbCrLf
        cmd = cmd + "      AND                                                        " + vbCrLf
        cmd = cmd + "      A.[Serial No]  = '" + SendValue2.ToString.Replace("'", "''") + "'             " + vbCrLf

        ' Debug.Print is compiled only into builds with DEBUG defined, so the query text reaches
        ' the debugger output and nothing is written in release builds.
        Debug.Print(cmd)
        Try

            ' Only a return of 1 leads to any drawing. 0, -1 and any other value each close the
            ' reader, show the same failure box and leave the page without these header fields.
            Select Case RunQrySelect(cmd, OleRdr)
                Case 0 'failed
                    OleRdr.Close()
                    MessageBox.Show("전표 메인 내역 검색이 실패하였습니다.", "검색 실패", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return
                Case 1 'success
                    ' Only the first row is read; if several buy rows share the date and serial
                    ' number, the others are ignored.
                    OleRdr.Read()

                    '-- 거래처 전화번호 :: Proc :: CLIENT_TEL_OFFICE s1LIne ::18,20 :: Header :: Txt
                    Try
                        ' Each phone and address draw has its own empty Catch, so a failure on one
                        ' of these four fields is dropped and drawing carries on with the next.
                        ' CLIENT_TEL_MOBILE is always an empty string from the query, so an office
                        ' number 123 prints as "전화 : 123//".
                        DrawTextString(e, xyArray(42, (s1LIne + 10)), xyArray(100, (s1LIne + 14)), _
                                                "전화 : " & OleRdr.Item("CLIENT_TEL_OFFICE") & "//" & OleRdr.Item("CLIENT_TEL_MOBILE"), _
                                                 "굴림체", TextColor, fontSizeContentText, FontStyle.Regular, ContentAlignment.BottomLeft, False, _
                                                        LineColorTop, 2, False, True, True, True, True, False)
                    Catch ex As Exception

                    End Try
                    '-- 거래처 정보(주소) :: Proc :: CLIENT_ADDR s1LIne ::20,22 :: Header :: Txt
                    Try
                        ' Trim removes the space left by the empty CLIENT_ADDR_DETAIL, so "주소 :
                        ' Seoul " becomes "주소 : Seoul". Unlike the date, name and total boxes, the
                        ' phone and address boxes use fixed x positions with no leftMargen added.
                        DrawTextString(e, xyArray(38, (s1LIne + 13)), xyArray(119, (s1LIne + 17)), _
                                                Trim("주소 : " & OleRdr.Item("CLIENT_ADDR") & " " & OleRdr.Item("CLIENT_ADDR_DETAIL")), _
                                                 "굴림체", TextColor, fontSizeContentText, FontStyle.Regular, ContentAlignment.BottomLeft, False, _
                                                        LineColorTop, 2, False, True, True, True, True, False)
                    Catch ex As Exception

                    End Try

                    '-- 거래처 전화번호 :: Proc :: CLIENT_TEL_MOBILE s2Line ::18,20 :: Header :: Txt
                    Try
                        ' Lower-copy twin of the phone line. The text is identical, and the colour
                        ' stays LineColorTop rather than LineColorBottom.
                        DrawTextString(e, xyArray(42, (s2Line + 10)), xyArray(100, (s2Line + 14)), _
                                                "전화 : " & OleRdr.Item("CLIENT_TEL_OFFICE") & "//" & OleRdr.Item("CLIENT_TEL_MOBILE"), _
                                                 "굴림체", TextColor, fontSizeContentText, FontStyle.Regular, ContentAlignment.BottomLeft, False, _
                                                        LineColorTop, 2, False, True, True, True, True, False)
                    Catch ex As Exception

                    End Try
                    '-- 거래처 정보(주소) :: Proc :: CLIENT_ADDR s2Line ::20,22 :: Header :: Txt
                    Try
                        DrawTextString(e, xyArray(38, (s2Line + 13)), xyArray(119, (s2Line + 17)), _
                                                Trim("주소 : " & OleRdr.Item("CLIENT_ADDR") & " " & OleRdr.Item("CLIENT_ADDR_DETAIL")), _
                                                 "굴림체", TextColor, fontSizeContentText, FontStyle.Regular, ContentAlignment.BottomLeft, False, _
                                                        LineColorTop, 2, False, True, True, True, True, False)
                    Catch ex As Exception

                    End Try

                    '전표 본문 상단 정보
                    '--------------------------------------------------------------------
                    '-- 거래처 :: Proc :: CLIENT_NAME_COMPANY s1LIne ::18,20 :: Header :: Txt
                    '-- 거래처 :: Proc :: CLIENT_NAME_COMPANY s2Line ::18,20 :: Header :: Txt
                    DrawTextString(e, xyArray((20 + leftMargen), (s1LIne + 18)), xyArray((70 + leftMargen), (s1LIne + 18 + LineHeight)), _
                                                    OleRdr.Item("CLIENT_NAME_COMPANY").ToString, _
                                                    "굴림체", TextColor, fontSizeContentText + 2, FontStyle.Bold, ContentAlignment.BottomLeft, False, _
                                                    LineColorTop, 1, False, True, True, True, False, False)
                    ' Client name for the lower copy, drawn bold at two sizes above
                    ' fontSizeContentText. It is not inside a Try, so an exception here, or in any
                    ' later unguarded draw, jumps to the outer Catch. The fields already drawn
                    ' stay on the page and the rest are skipped.
                    DrawTextString(e, xyArray((20 + leftMargen), (s2Line + 18)), xyArray((70 + leftMargen), (s2Line + 18 + LineHeight)), _
                                                    OleRdr.Item("CLIENT_NAME_COMPANY").ToString, _
                                                    "굴림체", TextColor, fontSizeContentText + 2, FontStyle.Bold, ContentAlignment.BottomLeft, False, _
                                                    LineColorBottom, 1, False, True, True, True, False, False)
                    '-- 합계금액 :: Proc :: SLIP_TOTAL_MONEY s1LIne::2
                    '-- 합계금액 :: Proc :: SLIP_TOTAL_MONEY s2Line::2
                    DrawTextString(e, xyArray((19 + leftMargen), (s1LIne + 23)), xyArray((70 + leftMargen), (s1LIne + 23 + LineHeight)), _
                                                    Format(OleRdr.Item("SLIP_TOTAL_MONEY"), "#,##0"), _
                                                    "굴림체", TextColor, fontSizeContentText + 4, FontStyle.Bold, ContentAlignment.BottomRight, False, _
                                                    LineColorTop, 1, False, False, True, False, False, False)
                    ' SLIP_TOTAL_MONEY is the constant 0 from the query, so "#,##0" renders "0"; a
                    ' value of 1234567 would render as "1,234,567". It is drawn bold at four sizes
                    ' above the content font, right-aligned at x 19..70.
                    DrawTextString(e, xyArray((19 + leftMargen), (s2Line + 23)), xyArray((70 + leftMargen), (s2Line + 23 + LineHeight)), _
                                                    Format(OleRdr.Item("SLIP_TOTAL_MONEY"), "#,##0"), _
                                                    "굴림체", TextColor, fontSizeContentText + 4, FontStyle.Bold, ContentAlignment.BottomRight, False, _
                                                    LineColorBottom, 1, False, False, True, False, False, False)

                    '--------------------------------------------------------------------
                    '-- 공급가액 :: Proc :: 0 s1LIne ::18,20 :: Header :: Txt
                    '-- 공급가액 :: Proc :: 0 s2Line ::18,20 :: Header :: Txt
                    If UCase(Reg_Get_Value("SOFTWARE", REGKEY_APPNAME, "NOT_SLIP_PRINT_MISUMIJI", "False")) = UCase("False") Then
                        ' Reached only when the NOT_SLIP_PRINT_MISUMIJI registry value, read with
                        ' "False" as the last argument, equals "False" ignoring case. So "false"
                        ' or "FALSE" draw these four boxes, while "True" or "1" skip them. The
                        ' supply-value box formats a literal 0, so it always shows "0".
                        DrawTextString(e, xyArray((19 + leftMargen), (s1LIne + 28)), xyArray((43 + leftMargen), (s1LIne + 28 + LineHeight)), _
                                                            Format(0, "#,##0"), _
                                                            "굴림체", TextColor, fontSizeContentText + 2, FontStyle.Regular, ContentAlignment.BottomRight, False, _
                                                            LineColorTop, 1, False, True, True, True, True, False)
                        DrawTextString(e, xyArray((19 + leftMargen), (s2Line + 28)), xyArray((43 + leftMargen), (s2Line + 28 + LineHeight)), _
                                                            Format(0, "#,##0"), _
                                                            "굴림체", TextColor, fontSizeContentText + 2, FontStyle.Regular, ContentAlignment.BottomRight, False, _
                                                            LineColorBottom, 1, False, True, True, True, True, False)

                        '--------------------------------------------------------------------
                        '-- 합계금액 :: Proc :: 0 s1LIne ::18,20 :: Header :: Txt
                        '-- 합계금액 :: Proc :: 0 s2Line ::18,20 :: Header :: Txt
                        DrawTextString(e, xyArray((52 + leftMargen), (s1LIne + 28)), xyArray((78 + leftMargen), (s1LIne + 28 + LineHeight)), _
                                                            Format(OleRdr.Item("SLIP_TOTAL_MONEY"), "#,##0"), _
                                                            "굴림체", TextColor, fontSizeContentText + 2, FontStyle.Regular, ContentAlignment.BottomRight, False, _
                                                            LineColorTop, 1, False, True, True, True, True, False)
                        ' The second pair sits at x 52..78 on the same +28 row as the supply boxes
                        ' at 19..43, leaving a gap between x 43 and 52. It repeats
                        ' SLIP_TOTAL_MONEY, so it also prints 0.
                        DrawTextString(e, xyArray((52 + leftMargen), (s2Line + 28)), xyArray((78 + leftMargen), (s2Line + 28 + LineHeight)), _
                                                            Format(OleRdr.Item("SLIP_TOTAL_MONEY"), "#,##0"), _
                                                            "굴림체", TextColor, fontSizeContentText + 2, FontStyle.Regular, ContentAlignment.BottomRight, False, _
                                                            LineColorBottom, 1, False, True, True, True, True, False)
                    End If
                    '-- 비고1 :: Proc :: "" s1LIne ::94 s2Line::91 :: Header :: Txt
                    DrawTextString(e, xyArray((16 + leftMargen), (s1LIne + 91 + LineHeight)), xyArray((128 + leftMargen), (s1LIne + 94 + LineHeight)), _
                                                                    OleRdr.Item("SLIP_MEMO1"), _
                                                                    "굴림체", TextColor, fontSizeContentText, FontStyle.Regular, ContentAlignment.BottomLeft, False, _
                                                                    LineColorBottom, 1, False, True, True, True, True, False)
                    '-- 비고2 :: Proc :: "" s1Line ::97 :: Header :: Txt
                    DrawTextString(e, xyArray((16 + leftMargen), (s1LIne + 94 + LineHeight)), xyArray((128 + leftMargen), (s1LIne + 97 + LineHeight)), _
                                                                 OleRdr.Item("SLIP_MEMO2"), _
                                                                 "굴림체", TextColor, fontSizeContentText, FontStyle.Regular, ContentAlignment.BottomLeft, False, _
                                                                 LineColorBottom, 1, False, True, True, True, True, False)
                    '-- 비고3 :: Proc :: "" s1Line ::100 :: Header :: Txt
                    DrawTextString(e, xyArray((16 + leftMargen), (s1LIne + 97 + LineHeight)), xyArray((128 + leftMargen), (s1LIne + 100 + LineHeight)), _
                                                                 OleRdr.Item("SLIP_MEMO3"), _
                                                                 "굴림체", TextColor, fontSizeContentText, FontStyle.Regular, ContentAlignment.BottomLeft, False, _
                                                                 LineColorBottom, 1, False, True, True, True, True, False)
                    '-- 비고1 :: Proc :: "" s2Line ::91 :: Header :: Txt
                    DrawTextString(e, xyArray((16 + leftMargen), (s2Line + 91 + LineHeight)), xyArray((128 + leftMargen), (s2Line + 94 + LineHeight)), _
                                                                    OleRdr.Item("SLIP_MEMO1"), _
                                                                    "굴림체", TextColor, fontSizeContentText, FontStyle.Regular, ContentAlignment.BottomLeft, False, _
                                                                    LineColorBottom, 1, False, True, True, True, True, False)
                    '-- 비고2 :: Proc :: "" s2Line ::97 :: Header :: Txt
                    DrawTextString(e, xyArray((16 + leftMargen), (s2Line + 94 + LineHeight)), xyArray((128 + leftMargen), (s2Line + 97 + LineHeight)), _
                                                                 OleRdr.Item("SLIP_MEMO2"), _
                                                                 "굴림체", TextColor, fontSizeContentText, FontStyle.Regular, ContentAlignment.BottomLeft, False, _
                                                                 LineColorBottom, 1, False, True, True, True, True, False)
                    '-- 비고3 :: Proc :: "" s2Line ::100 :: Header :: Txt
                    DrawTextString(e, xyArray((16 + leftMargen), (s2Line + 97 + LineHeight)), xyArray((128 + leftMargen), (s2Line + 100 + LineHeight)), _
                                                                 OleRdr.Item("SLIP_MEMO3"), _
                                                                 "굴림체", TextColor, fontSizeContentText, FontStyle.Regular, ContentAlignment.BottomLeft, False, _
                                                                 LineColorBottom, 1, False, True, True, True, True, False)
                    ' The memo rows above stack in three-unit bands starting at +91, +94 and +97
                    ' past LineHeight for each copy. SLIP_MEMO2 and SLIP_MEMO3 are empty strings
                    ' from the query, so only the buy row's 비고 text appears, in the first band.
                    ' The reader is closed here once every field has been drawn.
                    OleRdr.Close()
                Case -1 '에러발생
                    OleRdr.Close()
                    MessageBox.Show("전표 메인 내역 검색이 실패하였습니다.", "검색 실패", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return
                ' Any return code other than 0, 1 or -1 gets the same handling, so every
                ' non-success result ends with the reader closed and the same message.
                Case Else
                    OleRdr.Close()
                    MessageBox.Show("전표 메인 내역 검색이 실패하였습니다.", "검색 실패", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return
            End Select
        Catch ex As Exception
            ' The exception can come from RunQrySelect before OleRdr holds a reader, or after the
            ' reader has already been closed. Both cases are checked before Close, so the handler
            ' does not raise a second exception.
            If OleRdr IsNot Nothing AndAlso Not OleRdr.IsClosed Then OleRdr.Close()
            MessageBox.Show("전표 메인 내역 검색이 실패하였습니다.", "검색 실패", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' A second box shows the exception message, which is the only place the cause of a
            ' failure is shown. The Return leaves any fields drawn before the exception on the
            ' page.
            MessageBox.Show(ex.Message)
            Return
        End Try
    End Sub
#End Region

End Class
