' Builds a sales slip (전표) for the slip number in modGlobalVal.SendValue2 and prints it, either
' through the on-form preview control or straight to the printer. On load it reads the header row
' and the detail-row count with SQL over SALE, SALE-SUB and related tables, works out the page
' count at RPP rows per page, and opens a forward-only data reader over the detail rows. Each
' PrintPage call advances CurrentPage, draws the header and page counter, and reads up to RPP rows
' from that shared reader, so the reader's position carries the page break from one page to the
' next. Every element is drawn twice, once offset by s1LIne and once by s2Line, which puts two
' copies of the same slip on one sheet; all positions come from the xyArray grid that PageCalcA4
' fills. Printing uses up the reader, so a real print after the preview has to reset CurrentPage
' and reload the reader, which ManualPrint does.
Imports System.Drawing.Printing

Public Class fmPrtPreviewSlipMech

    '프린트 다이어로그를 사용할 일이 생길까봐...
    Dim prtDialog As New PrintDialog

    Dim isMorePages As Boolean
    Dim PageCnt As Integer
    Dim rCnt As Integer
    Dim MouseWheelCnt As Integer
    Dim MaxPageWidth As Integer                     '출력 한계 폭
    Dim MaxPageHeight As Integer                    '출력 한계 높이

    ''' <summary>
    ''' Grid row where the first copy of the slip starts. Load adds 4, so it is 4 while printing,
    ''' and every vertical index in the drawing methods is offset by it.
    ''' </summary>
    Dim s1LIne = 0        '전표 1의 라인
    ''' <summary>
    ''' Grid row where the second copy starts: 113 at first and 117 after Load's shift. That keeps
    ''' the second copy 113 rows, or 565 layout units, below the first.
    ''' </summary>
    Dim s2Line = 33 + 80     '전표 2의 라인
    ''' <summary>
    ''' The grid runs from column 0 to 164 and from row 0 to 232 (41*4 and 58*4). At 5 units per
    ''' step it spans 820 by 1160 layout units. Every index used in drawing, margins included, must
    ''' stay inside these ranges, or the array access throws.
    ''' </summary>
    Dim MaxX = 41 * 4
    Dim MaxY = 58 * 4
    ''' <summary>
    ''' Margins are counted in grid steps and added straight to array indexes, so a value of 2 moves
    ''' text by 10 layout units. The widest column used with leftMargen is MaxX - 9 (155), so
    ''' leftMargen above 9 leaves the grid. The second copy's remark box reaches row 222 before
    ''' TopMargen is added, so TopMargen above 10 leaves it.
    ''' </summary>
    Dim leftMargen As Integer = 0
    Dim TopMargen As Integer = 0
    ''' <summary>
    ''' Every element stays Point(0,0) until PageCalcA4 runs, so any drawing done before Load would
    ''' put everything in the top-left corner.
    ''' </summary>
    Dim xyArray(MaxX, MaxY) As Point                '마진을 계산한 x,y 좌표점 배열...

    ''' <summary>
    ''' Point sizes. Most header and page-counter text uses fontSizeContentText plus 1 to 5. The
    ''' detail rows pass a fixed 9.
    ''' </summary>
    Dim fontSizeMainTitle = 20
    Dim fontSizeItemTitle = 10
    Dim fontSizeContentText = 9
    ''' <summary>
    ''' Height of one detail row, and of most header boxes, in grid rows: 5 rows is 25 layout units.
    ''' </summary>
    Dim LineHeight = 5
    ''' <summary>
    ''' initColor sets these. The Top colour goes with the first copy and the Bottom colour with the
    ''' second, although a few calls for the second copy pass LineColorTop.
    ''' </summary>
    Dim LineColorTop As Color
    Dim LineColorBottom As Color
    Dim TextColor As Color
    Dim ListLineCnt = 9            '전표, 전표와 전표사이 중간에 거듭 그어지는 라인수...

    Dim Qr2DBarCodeString As String
    ''' <summary>
    ''' One reader is shared by all pages of one print pass. Each PrintPage reads on from where the
    ''' previous page stopped, so it must be reopened before any new pass over the pages.
    ''' </summary>
    Dim PrtRdr As OleDb.OleDbDataReader

    ''' <summary>
    ''' Filled from GetPrintDataReaderCount in Load and used only to derive MaxPage.
    ''' </summary>
    Dim TotalRecordCnt As Integer = 0                    '전표에 보여져야 할 전체 레코드수 
    Dim CurrentPage As Integer = 0                       '현재 인쇄되고 있는 페이지...  
    ''' <summary>
    ''' Also the upper bound of the detail loop in prtDoc_PrintPage, and so the slot number handed
    ''' to DrawSlipDetailLine. The ninth slot on the first copy ends at grid row 93, and the remark
    ''' box starts at row 100, so only one more row fits without overlap.
    ''' </summary>
    Dim RPP As Integer = 9                               '한페이지당 인쇄되는 레코드수...
    Dim MinPage As Integer = 1                           '인쇄되어 질 총 페이지
    ''' <summary>
    ''' Replaced in Load by the page count worked out from TotalRecordCnt. The value 5 only stands
    ''' until then.
    ''' </summary>
    Dim MaxPage As Integer = 5                           '인쇄되어 질 총 페이지

    ''' <summary>
    ''' One row of PrintMakeQuery's result. 박스수량 is a string because the query returns text such as
    ''' "2/1", "-" or an empty string, not a number.
    ''' </summary>
    Public Structure tSlipDetail
        Dim 품명 As String
        Dim 박스수량 As String
        Dim 낱개수량 As Decimal
        Dim 단가 As Decimal
        Dim 소계 As Decimal
        Dim 품목비고 As String
    End Structure
    ''' <summary>
    ''' Filled by GetHeaderFooterInfo. 사업자번호 is read from the column aliased 등록번호, and 전표합계 is the
    ''' SQL sum of quantity times price.
    ''' </summary>
    Public Structure tSlipHeader
        Dim 전표일자 As String
        Dim 전표번호 As String
        Dim 사업자번호 As String
        Dim 상호 As String
        Dim 성명 As String
        Dim 주소 As String
        Dim 전화 As String
        Dim 팩스 As String
        Dim 전표비고 As String
        Dim 전표합계 As Decimal
    End Structure

    ''' <summary>
    ''' SlipHeader is loaded once in Load and reused on every page. SlipDetail is overwritten for
    ''' each row before it is drawn.
    ''' </summary>
    Dim SlipHeader As tSlipHeader
    Dim SlipDetail As tSlipDetail

    ''' <summary>
    ''' Returns the SQL for the detail rows of one slip, in subkey order. The columns are 품명, 박스수량,
    ''' 낱개수량, 단가, 소계 and 품목비고, the names prtDoc_PrintPage reads. Two settings decide how 박스수량 is
    ''' computed.
    ''' </summary>
    Private Function PrintMakeQuery(ByVal SlipNo As String) As String

        Dim QryStr As String = ""

        QryStr += "-- 서브가 많은 SALE-SUB 14101509 14030025 14090064 14070085 14070206 14071293 14100010 14100714        " & vbCrLf
        QryStr += "SELECT                                                                                                 " & vbCrLf
        QryStr += "     --------------------------------------  전표 중단 디테일 ------------------------------           " & vbCrLf
        QryStr += "      GDS.품명                AS 품명                                                                  " & vbCrLf
        ' Chooses one of three forms of 박스수량 when the SQL is built. DrawSlipDetailLine reads the
        ' same 박스인쇄 setting again at draw time and only prints this column when it is "1", so the
        ' two reads must agree.
        If Reg_Get_Value("SOFTWARE", REGKEY_APPNAME, "SLIP_MECH_PRINT박스인쇄", "0") = "1" Then
            If Reg_Get_Value("SOFTWARE", REGKEY_APPNAME, "SLIP_MECH_PRINT박스잔량인쇄", "0") = "1" Then
                QryStr += "     ,CASE                                                                                             " & vbCrLf
                QryStr += "         WHEN GDS.포장수량 IS NULL THEN '-'                                                            " & vbCrLf
                QryStr += "         WHEN GDS.포장수량 = 0     THEN '-'                                                            " & vbCrLf
                ' Quotient and remainder joined by a slash. With integer columns, 수량 25 and 포장수량
                ' 12 give "2/1", and 수량 5 gives "0/5". A missing or zero pack size gives "-", and
                ' the outer ISNULL turns a NULL result into "-" as well.
                QryStr += "         ELSE ISNULL(CAST( SD.수량/ISNULL(GDS.포장수량,0) AS nvarchar(5) ) + '/' + CAST( SD.수량%ISNULL(GDS.포장수량,0) AS NVARCHAR(5)) ,'-')    " & vbCrLf
                QryStr += "      END                     AS 박스수량       -- 포장수량이 더많으면 0/몇개 이런식으로 표시됨...     " & vbCrLf
            Else
                QryStr += "     ,CASE                                                                                " & vbCrLf
                QryStr += "         WHEN GDS.포장수량 IS NULL THEN '-'                                               " & vbCrLf
                QryStr += "         WHEN GDS.포장수량 = 0     THEN '-'                                               " & vbCrLf
                ' Same guard against a missing or zero pack size, but only the quotient is shown:
                ' 25 with a pack size of 12 gives "2".
                QryStr += "         ELSE ISNULL(CAST( SD.수량/ISNULL(GDS.포장수량,0) AS nvarchar(5) ) , '-' )        " & vbCrLf
                QryStr += "      END                     AS 박스수량       -- 포장수량외 잔여수량 표시안함..         " & vbCrLf
            End If
        Else
            ' An empty column keeps the 박스수량 name in the result, so prtDoc_PrintPage can read it
            ' whatever the setting.
            QryStr += "     ,''                      AS  박스수량                                                    " & vbCrLf
        End If

        QryStr += "     ,isnull(SD.수량	,0)      AS 낱개수량                                                         " & vbCrLf
        QryStr += "     ,isnull(SD.단가	,0)      AS 단가                                                             " & vbCrLf
        ' The subtotal is computed in SQL with the same ISNULL rule GetHeaderFooterInfo uses for
        ' 전표합계. The row subtotals therefore add up to the printed total.
        QryStr += "     ,( isnull(SD.수량 ,0) * isnull(SD.단가 ,0) )    AS 소계                                      " & vbCrLf

        QryStr += "     ,SD.OUTPUT_REMARKS	     AS 품목비고                                                         " & vbCrLf
        QryStr += "     ------------------------------------------------------------------------------------         " & vbCrLf
        QryStr += "FROM                                                                                              " & vbCrLf
        QryStr += "    [SALE-SUB]  AS SD                                                                             " & vbCrLf
        ' The joins are LEFT joins, but the WHERE test on SM.[SALE NO] keeps only detail rows that
        ' have a matching SALE row.
        QryStr += "    LEFT OUTER JOIN  SALE AS SM                                                                   " & vbCrLf
        QryStr += "    ON SD.[SALE NO] = SM.[SALE NO]                                                                " & vbCrLf
        QryStr += "    left outer join 품목코드 as GDS                                                               " & vbCrLf
        QryStr += "    on SD.code = GDS.품목코드                                                                     " & vbCrLf
        QryStr += "    LEFT OUTER JOIN 매출처code AS CLI                                                             " & vbCrLf
        QryStr += "    ON SM.업체code = CLI.업체code                                                                 " & vbCrLf
        QryStr += "WHERE                                                                                             " & vbCrLf
        ' Doubles any single quote in the slip number so the value stays inside the quoted SQL
        ' literal.
        QryStr += "      SM.[SALE NO] = '" & Replace(SlipNo, "'", "''") & "'                                                             " & vbCrLf
        QryStr += "ORDER BY                                                                                          " & vbCrLf
        ' A fixed row order means the preview and a later real print split rows into pages the
        ' same way.
        QryStr += "     SD.subkey                                                                                    " & vbCrLf
        QryStr += "                                                                                                  " & vbCrLf

        ' Debug.Print is compiled only into debug builds, so release builds do not write the query
        ' out.
        Debug.Print(QryStr)

        Return QryStr

    End Function

    ''' <summary>
    ''' Rdr is ByRef so RunQrySelect can hand back the reader it opens. Callers test it for Nothing
    ''' afterwards and treat that as no data.
    ''' </summary>
    Private Sub LoadPrintDataReader(ByRef Rdr As OleDb.OleDbDataReader, ByVal QryStr As String)

        modDatabase.RunQrySelect(QryStr, Rdr)

    End Sub

    ''' <summary>
    ''' Returns how many SALE-SUB rows belong to the slip. Load divides this by RPP to get the page
    ''' count, and the result is 0 when no reader comes back.
    ''' </summary>
    Private Function GetPrintDataReaderCount(ByVal SlipNo As String) As Integer

        Dim myCnt As Integer = 0

        Dim Rdr As OleDb.OleDbDataReader
        Dim QryStr As String
        Dim tCnt As Integer = 0

        Rdr = Nothing

        ' Counts detail rows straight from SALE-SUB, without the joins PrintMakeQuery uses. The
        ' count always comes back as a single row.
        QryStr = "SELECT ISNULL(COUNT(*),0) AS 내역건수 FROM [SALE-SUB] WHERE [SALE NO] = '" & Replace(SlipNo, "'", "''") & "'"

        modDatabase.RunQrySelect(QryStr, Rdr)
        ' With no reader the count is 0, which later makes MaxPage 0.
        If IsNothing(Rdr) Then

            Try
                Rdr.Close()
            Catch ex As Exception

            End Try

            myCnt = 0

        Else

            ' COUNT always yields exactly one row, so the single Read is not checked.
            Rdr.Read()
            tCnt = Rdr("내역건수")
            Try
                Rdr.Close()
            Catch ex As Exception

            End Try
            myCnt = tCnt

        End If

        Return myCnt

    End Function

    ''' <summary>
    ''' Returns the slip's header fields and total, taken from one grouped row. On any failure it
    ''' shows a message and returns Nothing, which for this structure means every string field is
    ''' Nothing and the total is 0.
    ''' </summary>
    Private Function GetHeaderFooterInfo(ByVal SlipNo As String) As tSlipHeader

        Dim Rdr As OleDb.OleDbDataReader

        Dim QryStr As String
        Dim MyStruct As tSlipHeader
        MyStruct = New tSlipHeader
        Rdr = Nothing


        QryStr = ""
        QryStr += "-- 서브가 많은 SALE-SUB 14101509 14030025 14090064 14070085 14070206    " & vbCrLf
        QryStr += "SELECT                                                                  " & vbCrLf
        QryStr += "     SM.일자                                        AS 전표일자         " & vbCrLf
        QryStr += "    ,SM.[SALE NO]                                   AS 전표번호         " & vbCrLf
        QryStr += "    ,isnull(CLI.사업자번호,'')                      AS 등록번호         " & vbCrLf
        QryStr += "    ,isnull(CLI.업체명,'')                          AS 상호             " & vbCrLf
        QryStr += "    ,isnull(CLI.대표자,'')                          AS 성명             " & vbCrLf
        QryStr += "    ,isnull(CLI.주소,'')                            AS 주소             " & vbCrLf
        QryStr += "    ,isnull(CLI.전화,'')                            AS 전화             " & vbCrLf
        QryStr += "    ,isnull(CLI.팩스,'')                            AS 팩스             " & vbCrLf
        QryStr += "    ,isnull(SM.output_bill_remark,'')               AS 전표비고         " & vbCrLf
        ' The total is summed over all detail rows of the slip. GROUP BY on the header columns
        ' collapses those rows into one row per slip.
        QryStr += "    ,SUM(ISNULL(SD.수량,0) * ISNULL(SD.단가,0))     AS 전표합계         " & vbCrLf
        QryStr += "FROM                                                                    " & vbCrLf
        QryStr += "    [SALE-SUB]  AS SD                                                   " & vbCrLf
        QryStr += "    LEFT OUTER JOIN  SALE AS SM                                         " & vbCrLf
        QryStr += "    ON SD.[SALE NO] = SM.[SALE NO]                                      " & vbCrLf
        QryStr += "    LEFT OUTER JOIN 품목코드 AS GDS                                     " & vbCrLf
        QryStr += "    ON SD.CODE = GDS.품목코드                                           " & vbCrLf
        QryStr += "    LEFT OUTER JOIN 매출처CODE AS CLI                                   " & vbCrLf
        QryStr += "    ON SM.업체CODE = CLI.업체CODE                                       " & vbCrLf
        QryStr += "WHERE SM.[SALE NO] = '" & Replace(SlipNo, "'", "''") & "'                                   " & vbCrLf
        QryStr += "GROUP BY                                                                " & vbCrLf
        QryStr += "     SM.일자,SM.[SALE NO],CLI.사업자번호,CLI.업체명                     " & vbCrLf
        QryStr += "    ,CLI.대표자,CLI.주소,CLI.전화,CLI.팩스,SM.output_bill_remark        " & vbCrLf
        modDatabase.RunQrySelect(QryStr, Rdr)

        Try
            If IsNothing(Rdr) Then
                ' Returning Nothing from a function typed as a structure gives the structure's
                ' default value, not a null reference.
                Return Nothing
            End If


            ' A slip with no SALE-SUB rows produces no grouped row at all. Reading a column then
            ' throws, and the catch below shows the loading-error message.
            Rdr.Read()
            MyStruct.전표일자 = Rdr("전표일자")
            MyStruct.전표번호 = Rdr("전표번호")
            MyStruct.사업자번호 = Rdr("등록번호")
            MyStruct.상호 = Rdr("상호")
            MyStruct.성명 = Rdr("성명")
            MyStruct.주소 = Rdr("주소")
            MyStruct.전화 = Rdr("전화")
            MyStruct.팩스 = Rdr("팩스")
            MyStruct.전표비고 = Rdr("전표비고")
            MyStruct.전표합계 = Rdr("전표합계")
            Return MyStruct

        Catch ex As Exception

            Try
                Rdr.Close()
            Catch ex2 As Exception

            End Try

            MessageBox.Show("전표헤더 로딩 에러 : " & ex.Message, "오류", MessageBoxButtons.OK)

            Return Nothing

        Finally

            ' The Finally block also runs after both Return statements, so the reader is closed on
            ' every path. Close errors are ignored.
            Try
                Rdr.Close()
            Catch ex As Exception

            End Try

        End Try


    End Function

    ''' <summary>
    ''' Load calls this with True, which gives a red first copy, a dark-blue second copy and black
    ''' text. False makes everything black.
    ''' </summary>
    Private Sub initColor(ByVal isColor As Boolean)

        If isColor = True Then

            LineColorTop = Color.Red
            LineColorBottom = Color.DarkBlue
            TextColor = Color.Black

        Else

            LineColorTop = Color.Black
            LineColorBottom = Color.Black
            TextColor = Color.Black

        End If

    End Sub

    ''' <summary>
    ''' Draws the supplier block, built from the modGlobalVal CM fields, on both copies. It uses the
    ''' same fields and boxes as the start of DrawSlipHeaderInfo, except that the address and terms
    ''' lines sit one grid row lower (28 and 33 instead of 27 and 32).
    ''' </summary>
    Private Sub DrawSupplyCompanyInformationHalf(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        '======고정 헤더 인쇄 새 양식====================

        DrawTextString(e, xyArray(95 + leftMargen, s1LIne + 18 + TopMargen), xyArray(MaxX - 10 + leftMargen, s1LIne + 18 + LineHeight + TopMargen), _
                      modGlobalVal.CMNUM.ToString(), "굴림체", TextColor, fontSizeContentText + 4, FontStyle.Bold, ContentAlignment.BottomCenter, _
                      False, LineColorTop, 1, False, True, True, True, True, False)
        '-----------------------------------------------------------------------------------------------------------------------


        DrawTextString(e, xyArray(96 + leftMargen, s1LIne + 23 + TopMargen), xyArray(MaxX - 35 + leftMargen, s1LIne + 23 + LineHeight + TopMargen), _
                     modGlobalVal.CMNAME.ToString(), "굴림체", TextColor, fontSizeContentText + 2, FontStyle.Bold, ContentAlignment.BottomLeft, _
                     False, LineColorTop, 1, False, True, True, True, True, False)

        DrawTextString(e, xyArray(MaxX - 28 + leftMargen, s1LIne + 23 + TopMargen), xyArray(MaxX - 10 + leftMargen, s1LIne + 23 + LineHeight + TopMargen), _
                     modGlobalVal.CMOWNER.ToString(), "굴림체", TextColor, fontSizeContentText + 1, FontStyle.Regular, ContentAlignment.BottomLeft, _
                     False, LineColorTop, 1, False, True, True, True, True, False)

        DrawTextString(e, xyArray(96 + leftMargen, s1LIne + 28 + TopMargen), xyArray(MaxX - 10 + leftMargen, s1LIne + 28 + LineHeight + TopMargen), _
                      modGlobalVal.CMADDR.ToString(), "굴림체", TextColor, fontSizeContentText, FontStyle.Regular, ContentAlignment.BottomLeft, _
                      False, LineColorTop, 1, False, True, True, True, True, False)

        DrawTextString(e, xyArray(95 + leftMargen, s1LIne + 33 + TopMargen), xyArray(MaxX - 50 + leftMargen, s1LIne + 33 + LineHeight + TopMargen), _
                    modGlobalVal.CMCONDITIONS.ToString(), "굴림체", TextColor, fontSizeContentText, FontStyle.Regular, ContentAlignment.BottomLeft, _
                    False, LineColorTop, 1, False, True, True, True, True, False)


        DrawTextString(e, xyArray(MaxX - 44 + leftMargen, s1LIne + 33 + TopMargen), xyArray(MaxX - 10 + leftMargen, s1LIne + 33 + LineHeight + TopMargen), _
                    modGlobalVal.CMTYPE.ToString(), "굴림체", TextColor, fontSizeContentText, FontStyle.Regular, ContentAlignment.BottomLeft, _
                    False, LineColorTop, 1, False, True, True, True, True, False)


        '-----------------------------------------------------------------------------------------------------------------------
        DrawTextString(e, xyArray(95 + leftMargen, s2Line + 18 + TopMargen), xyArray(MaxX - 10 + leftMargen, s2Line + 18 + LineHeight + TopMargen), _
                      modGlobalVal.CMNUM.ToString(), "굴림체", TextColor, fontSizeContentText + 4, FontStyle.Bold, ContentAlignment.BottomCenter, _
                      False, LineColorBottom, 1, False, True, True, True, True, False)


        DrawTextString(e, xyArray(96 + leftMargen, s2Line + 23 + TopMargen), xyArray(MaxX - 35 + leftMargen, s2Line + 23 + LineHeight + TopMargen), _
                    modGlobalVal.CMNAME.ToString(), "굴림체", TextColor, fontSizeContentText + 2, FontStyle.Bold, ContentAlignment.BottomLeft, _
                    False, LineColorBottom, 1, False, True, True, True, True, False)

        DrawTextString(e, xyArray(MaxX - 28 + leftMargen, s2Line + 23 + TopMargen), xyArray(MaxX - 10 + leftMargen, s2Line + 23 + LineHeight + TopMargen), _
                     modGlobalVal.CMOWNER.ToString(), "굴림체", TextColor, fontSizeContentText + 1, FontStyle.Regular, ContentAlignment.BottomLeft, _
                     False, LineColorBottom, 1, False, True, True, True, True, False)

        DrawTextString(e, xyArray(96 + leftMargen, s2Line + 28 + TopMargen), xyArray(MaxX - 10 + leftMargen, s2Line + 28 + LineHeight + TopMargen), _
                      modGlobalVal.CMADDR.ToString(), "굴림체", TextColor, fontSizeContentText, FontStyle.Regular, ContentAlignment.BottomLeft, _
                      False, LineColorBottom, 1, False, True, True, True, True, False)

        DrawTextString(e, xyArray(95 + leftMargen, s2Line + 33 + TopMargen), xyArray(MaxX - 50 + leftMargen, s2Line + 33 + LineHeight + TopMargen), _
                     modGlobalVal.CMCONDITIONS.ToString(), "굴림체", TextColor, fontSizeContentText, FontStyle.Regular, ContentAlignment.BottomLeft, _
                     False, LineColorBottom, 1, False, True, True, True, True, False)


        DrawTextString(e, xyArray(MaxX - 44 + leftMargen, s2Line + 33 + TopMargen), xyArray(MaxX - 10 + leftMargen, s2Line + 33 + LineHeight + TopMargen), _
                    modGlobalVal.CMTYPE.ToString(), "굴림체", TextColor, fontSizeContentText, FontStyle.Regular, ContentAlignment.BottomLeft, _
                    False, LineColorBottom, 1, False, True, True, True, True, False)


        ' The phone and fax labels print as empty text when the value is empty. These boxes use
        ' fixed columns 115 to 142 with no leftMargen, so they stay put when the left margin
        ' changes.
        DrawTextString(e, xyArray(115, s1LIne + 10 + TopMargen), xyArray(142, s1LIne + 14 + TopMargen), _
                   IIf(modGlobalVal.CMTEL.ToString = "", "", "전화: " & modGlobalVal.CMTEL.ToString()), _
                   "굴림체", TextColor, fontSizeContentText, FontStyle.Regular, ContentAlignment.BottomRight, _
                   False, LineColorBottom, 2, False, True, True, True, True, False)

        DrawTextString(e, xyArray(115, s1LIne + 13 + TopMargen), xyArray(142, s1LIne + 17 + TopMargen), _
                    IIf(modGlobalVal.CMFAX.ToString = "", "", "팩스: " & modGlobalVal.CMFAX.ToString()), _
                    "굴림체", TextColor, fontSizeContentText, FontStyle.Regular, ContentAlignment.BottomRight, _
                    False, LineColorBottom, 2, False, True, True, True, True, False)

        DrawTextString(e, xyArray(115, s2Line + 10 + TopMargen), xyArray(142, s2Line + 14 + TopMargen), _
                   IIf(modGlobalVal.CMTEL.ToString = "", "", "전화: " & modGlobalVal.CMTEL.ToString()), _
                   "굴림체", TextColor, fontSizeContentText, FontStyle.Regular, ContentAlignment.BottomRight, _
                   False, LineColorBottom, 2, False, True, True, True, True, False)

        DrawTextString(e, xyArray(115, s2Line + 13 + TopMargen), xyArray(142, s2Line + 17 + TopMargen), _
                    IIf(modGlobalVal.CMFAX.ToString = "", "", "팩스: " & modGlobalVal.CMFAX.ToString()), _
                    "굴림체", TextColor, fontSizeContentText, FontStyle.Regular, ContentAlignment.BottomRight, _
                    False, LineColorBottom, 2, False, True, True, True, True, False)

        '=======================================================
    End Sub

    ''' <summary>
    ''' Draws one right-aligned line of fixed contact text just below the second copy's remark area,
    ''' at grid rows 225 to 227 once Load's shift is applied.
    ''' </summary>
    Private Sub DrawBrinoFenInformation(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)


        '======고정 헤더 인쇄 새 양식====================
        DrawTextString(e, xyArray(10, 101 + LineHeight + s2Line + TopMargen), xyArray(MaxX - 10, 103 + LineHeight + s2Line + TopMargen), "프로그램 문의처 / 전화: 000-0000-0000 / www.support.example", "굴림", LineColorBottom, 8, FontStyle.Regular, ContentAlignment.MiddleRight, _
                       False, LineColorBottom, 1, False, True, True, True, True, False)


    End Sub

    ''' <summary>
    ''' Fills the coordinate grid, giving each step 5 layout units on both axes, and records the
    ''' printer's printable size. It must run before any page is drawn.
    ''' </summary>
    Private Sub PageCalcA4()
        Dim r, c As Integer

        c = 0

        For r = 0 To MaxY
            For c = 0 To MaxX
                ' Column c maps to x = c*5 and row r to y = r*5. For example, xyArray(15, 48) is
                ' Point(75, 240).
                xyArray(c, r) = New Point(c * 5, r * 5)

            Next
        Next

        ' Taken from prtDoc's default page settings at the moment Load runs.
        MaxPageWidth = prtDoc.DefaultPageSettings.PrintableArea.Width       '출력 한계 폭
        MaxPageHeight = prtDoc.DefaultPageSettings.PrintableArea.Height     '출력 한계 높이


    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click

        ManualPrint()
        ' Printing from the button closes the form afterwards, by going through btnExit_Click.
        btnExit_Click(sender, e)

    End Sub

    ''' <summary>
    ''' Checks print permission, optionally lets the user choose a printer, then reopens the detail
    ''' reader and prints the whole document from page 1. A preview pass has already used up the
    ''' reader and advanced CurrentPage, which is why both are reset here.
    ''' </summary>
    Private Sub ManualPrint()

        '=== 프린트 권한체크 =================================================================
        If Not (UserPermission.P_REPORTPRINT) Then
            ' Without the permission flag the method stops here, before any dialog or reader work.
            MessageBox.Show("인쇄 권한이 부족합니다. 관리자에게 문의하세요.", "권한 부족", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        '======================================================================================

        If UCase(Reg_Get_Value("SOFTWARE", REGKEY_APPNAME, "PRINT_SELECT", "TRUE")) = UCase("TRUE") Then
            ' The printer dialog is shown only when the PRINT_SELECT setting equals "TRUE",
            ' ignoring case; it is "TRUE" when no value is stored. Any other value prints to the
            ' current printer settings with no prompt.
            Dim r As DialogResult
            r = prtDialog.ShowDialog()

            '프린트를 선택한경우...
            If r = DialogResult.OK Then
                ' The document is attached to the dialog only after the user confirms.
                prtDialog.Document = prtDoc
            Else    '취소인경우...
                ' A cancel disposes the dialog and prints nothing.
                prtDialog.Dispose()
                Exit Sub
            End If

        End If

        Try

            ' Page numbering and the HasMorePages test both start again from CurrentPage = 0.
            CurrentPage = 0
            Try
                ' The reader may still be open after the preview read through it. If it is already
                ' closed or Nothing, the error is only logged.
                PrtRdr.Close()
            Catch ex As Exception
                Debug.Print("혹시몰라 한번더 Close 시켜서 발생한 오류임...")
            End Try
            ' A data reader reads forward only, so a new one has to be opened before printing.
            ' Otherwise every detail slot would come out empty.
            PrtRdr = Nothing

            'LOAD READER
            LoadPrintDataReader(PrtRdr, PrintMakeQuery(modGlobalVal.SendValue2))
            ' Mono's preview control leaves its preview controller on the document once it has drawn
            ' the pages.
            prtDoc.PrintController = New StandardPrintController
            ' StandardPrintController gives a controller whose IsPreview is False, which is what
            ' turns on the Mono-only scaling in prtDoc_PrintPage.
            prtDoc.Print()

            Try
                prtDialog.Dispose()
            Catch ex As Exception
            End Try
        Catch ex As Exception
            ' Any error while loading or printing is only logged to the debug output, so the user
            ' sees nothing.
            Debug.Print(ex.Message)
        End Try


    End Sub

    Private Sub fmPrtPreviewSlipMech_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        Try
            PrtRdr.Close()
        Catch ex As Exception

        End Try

        ' Disposes the form right after releasing the reader.
        Me.Dispose()

    End Sub

    ''' <summary>
    ''' Reads the margin settings, builds the grid, loads the header and the row count, works out
    ''' MaxPage and opens the detail reader. It then either hands the document to the preview
    ''' control or prints straight away and disposes the form.
    ''' </summary>
    Private Sub fmPrtPreviewSlipMech_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        ' Values are grid steps; both default to 0 when no setting is stored.
        leftMargen = Reg_Get_Value("SOFTWARE", REGKEY_APPNAME, "SLIP_PRINTMECHMARGIN_LEFT", 0)
        TopMargen = Reg_Get_Value("SOFTWARE", REGKEY_APPNAME, "SLIP_PRINTMECHMARGIN_TOP", 0)

        ' Moves both copies down 4 grid rows (20 layout units). Load runs once per form, so the
        ' shift is applied only once.
        s1LIne += 4
        s2Line += 4

        ' Must come before the preview control gets the document, because drawing reads xyArray.
        PageCalcA4()

        rCnt = 1
        PageCnt = 0
        MouseWheelCnt = 0
        isMorePages = False

        initColor(True)

        ' The document takes its printer settings from the dialog's settings object.
        prtDoc.PrinterSettings = prtDialog.PrinterSettings

        ' The header is fetched once, before paging, and reused on every page.
        SlipHeader = GetHeaderFooterInfo(modGlobalVal.SendValue2)
        TotalRecordCnt = GetPrintDataReaderCount(modGlobalVal.SendValue2)

        ' Rounds up to whole pages: \ is integer division and / is floating division. For 20 rows,
        ' 20 \ 9 = 2 and 20 / 9 ≈ 2.22, so MaxPage becomes 3. For 18 rows both give 2, so it stays
        ' 2. For 0 rows MaxPage is 0.
        MaxPage = TotalRecordCnt \ RPP

        If TotalRecordCnt \ RPP <> TotalRecordCnt / RPP Then
            MaxPage += 1
        End If

        PrtRdr = Nothing
        LoadPrintDataReader(PrtRdr, PrintMakeQuery(modGlobalVal.SendValue2))
        ' With no reader the form shows a message and stays open without a document.
        If IsNothing(PrtRdr) Then

            MessageBox.Show("인쇄할 전표가 없습니다. 관리자에게 문의하세요.", "인쇄 오류", MessageBoxButtons.OK)

            Exit Sub
        Else
            If modGlobalVal.PrintPreviewType = True Then

                ' Assigning the document makes the preview control render the pages. That runs
                ' prtDoc_PrintPage once per page and uses up PrtRdr.
                prtPrevewCtrl.Document = prtDoc

            Else

                ' Direct-print mode: ManualPrint opens its own reader, and the form is then
                ' disposed without ever showing a preview.
                ManualPrint()
                Try
                    PrtRdr.Close()
                Catch ex As Exception

                End Try

                Me.Dispose()

            End If

        End If

    End Sub


    Private Sub btnScaleUp_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnScaleUp.Click


        ' Zoom grows in 0.1 steps and refuses any step that would reach 2.5. Starting from 0.9,
        ' the largest zoom reached is about 2.4.
        If Me.prtPrevewCtrl.Zoom + 0.1 >= 2.5 Then
            Exit Sub
        End If

        Me.prtPrevewCtrl.Zoom = Me.prtPrevewCtrl.Zoom + 0.1

    End Sub

    Private Sub btnScaleDown_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnScaleDown.Click

        ' Refuses any step that would reach 0.1 or less, so the smallest zoom reached is about
        ' 0.2.
        If Me.prtPrevewCtrl.Zoom - 0.1 <= 0.1 Then
            Exit Sub
        End If

        Me.prtPrevewCtrl.Zoom = Me.prtPrevewCtrl.Zoom - 0.1

    End Sub

    Private Sub btnScaleFit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnScaleFit.Click
        ' Resets to a fixed 0.9, whatever the window size.
        Me.prtPrevewCtrl.Zoom = 0.9
    End Sub

    Private Sub btnPrev_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrev.Click


        Try
            ' If the preview control rejects the new start page, the catch falls back to the first
            ' page.
            Me.prtPrevewCtrl.StartPage = Me.prtPrevewCtrl.StartPage - 1
        Catch ex As Exception
            Me.prtPrevewCtrl.StartPage = 0
        End Try


    End Sub

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click

        Try
            Me.prtPrevewCtrl.StartPage = Me.prtPrevewCtrl.StartPage + 1
        Catch ex As Exception
            ' If moving forward is rejected, the catch jumps to the last page, MaxPage - 1.
            Me.prtPrevewCtrl.StartPage = MaxPage - 1
        End Try

    End Sub

    Private Sub btnFirst_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFirst.Click
        Me.prtPrevewCtrl.StartPage = 0
    End Sub

    Private Sub btnLast_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLast.Click
        ' Math.Max keeps the index at 0 when MaxPage is 0.
        Me.prtPrevewCtrl.StartPage = Math.Max(0, MaxPage - 1)
    End Sub

    Private Sub fmPrtPreviewSlipMech_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseWheel
    End Sub

    Private Sub fmPrtPreviewSlipMech_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown

        ' Numeric-keypad plus and minus zoom, and PageDown and PageUp turn pages. They reuse the
        ' button handlers, so the same limits apply.
        Select Case e.KeyCode
            Case Keys.Add
                btnScaleUp_Click(sender, e)
            Case Keys.Subtract
                btnScaleDown_Click(sender, e)
            Case Keys.PageDown
                btnNext_Click(sender, e)
            Case Keys.PageUp
                btnPrev_Click(sender, e)
            Case Keys.Home

            Case Keys.End

        End Select

    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click

        Try
            ' The reader is closed before the form is disposed, and errors from an already closed
            ' or missing reader are ignored.
            PrtRdr.Close()
        Catch ex As Exception

        End Try

        Me.Dispose()

    End Sub

    ''' <summary>
    ''' Draws the page counter, SendValue1 and the slip number on both copies, in the column from
    ''' grid 26 to 45. CurrentPage has already been incremented, so the first page reads "(1/3)"
    ''' when MaxPage is 3.
    ''' </summary>
    Private Sub DrawSlipDateNumPageNum(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)

        '날짜,전표번호,pageNum...

        DrawTextString(e, xyArray(26 + leftMargen, 3 + s1LIne + TopMargen), xyArray(45 + leftMargen, 11 + s1LIne + TopMargen), _
                            "(" & CurrentPage & "/" & MaxPage & ")", "굴림체", TextColor, fontSizeContentText + 1, FontStyle.Regular, ContentAlignment.MiddleLeft, _
                            False, LineColorTop, 2, False, True, True, True, True, False)


        ' The second copy repeats the counter at the same columns, moved down by s2Line, and also
        ' uses LineColorTop.
        DrawTextString(e, xyArray(26 + leftMargen, 3 + s2Line + TopMargen), xyArray(45 + leftMargen, 11 + s2Line + TopMargen), _
                           "(" & CurrentPage & "/" & MaxPage & ")", "굴림체", TextColor, fontSizeContentText + 1, FontStyle.Regular, ContentAlignment.MiddleLeft, _
                           False, LineColorTop, 2, False, True, True, True, True, False)


        DrawTextString(e, xyArray(26 + leftMargen, 8 + s1LIne + TopMargen), xyArray(45 + leftMargen, 12 + s1LIne + TopMargen), _
                           modGlobalVal.SendValue1.ToString(), "굴림체", TextColor, fontSizeContentText + 1, FontStyle.Regular, ContentAlignment.BottomLeft, _
                           False, LineColorTop, 2, False, True, True, True, True, False)

        DrawTextString(e, xyArray(26 + leftMargen, 8 + s2Line + TopMargen), xyArray(45 + leftMargen, 12 + s2Line + TopMargen), _
                            modGlobalVal.SendValue1.ToString(), "굴림체", TextColor, fontSizeContentText + 1, FontStyle.Regular, ContentAlignment.BottomLeft, _
                            False, LineColorTop, 2, False, True, True, True, True, False)

        ' SendValue2 is also the slip number used in every query, so the printed number always
        ' matches the rows shown.
        DrawTextString(e, xyArray(26 + leftMargen, 12 + s1LIne + TopMargen), xyArray(45 + leftMargen, 16 + s1LIne + TopMargen), _
                            modGlobalVal.SendValue2.ToString(), "굴림체", TextColor, fontSizeContentText + 1, FontStyle.Regular, ContentAlignment.BottomLeft, _
                            False, LineColorTop, 2, False, True, True, True, True, False)


        DrawTextString(e, xyArray(26 + leftMargen, 12 + s2Line + TopMargen), xyArray(45 + leftMargen, 16 + s2Line + TopMargen), _
                            modGlobalVal.SendValue2.ToString(), "굴림체", TextColor, fontSizeContentText + 1, FontStyle.Regular, ContentAlignment.BottomLeft, _
                            False, LineColorTop, 2, False, True, True, True, True, False)

    End Sub

    ''' <summary>
    ''' Draws the supplier block, the customer's name, phone and address, the optional total and the
    ''' slip remark on both copies. If any draw call throws, the rest of the header is skipped and
    ''' an error box is shown, but the page loop carries on with the detail rows.
    ''' </summary>
    Private Sub DrawSlipHeaderInfo(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs, ByVal HeaderInfo As tSlipHeader)

        Try

            ' The supplier fields come from modGlobalVal, not from HeaderInfo, so they are the
            ' same on every slip.
            DrawTextString(e, xyArray(95 + leftMargen, s1LIne + 18 + TopMargen), xyArray(MaxX - 10 + leftMargen, s1LIne + 18 + LineHeight + TopMargen), _
                          modGlobalVal.CMNUM.ToString(), "굴림체", TextColor, fontSizeContentText + 4, FontStyle.Bold, ContentAlignment.BottomCenter, _
                          False, LineColorTop, 1, False, True, True, True, True, False)
            '-----------------------------------------------------------------------------------------------------------------------


            DrawTextString(e, xyArray(96 + leftMargen, s1LIne + 23 + TopMargen), xyArray(MaxX - 35 + leftMargen, s1LIne + 23 + LineHeight + TopMargen), _
                         modGlobalVal.CMNAME.ToString(), "굴림체", TextColor, fontSizeContentText + 2, FontStyle.Bold, ContentAlignment.BottomLeft, _
                         False, LineColorTop, 1, False, True, True, True, True, False)

            DrawTextString(e, xyArray(MaxX - 28 + leftMargen, s1LIne + 23 + TopMargen), xyArray(MaxX - 10 + leftMargen, s1LIne + 23 + LineHeight + TopMargen), _
                         modGlobalVal.CMOWNER.ToString(), "굴림체", TextColor, fontSizeContentText + 1, FontStyle.Regular, ContentAlignment.BottomLeft, _
                         False, LineColorTop, 1, False, True, True, True, True, False)

            DrawTextString(e, xyArray(96 + leftMargen, s1LIne + 27 + TopMargen), xyArray(MaxX - 10 + leftMargen, s1LIne + 27 + LineHeight + TopMargen), _
                          modGlobalVal.CMADDR.ToString(), "굴림체", TextColor, fontSizeContentText, FontStyle.Regular, ContentAlignment.BottomLeft, _
                          False, LineColorTop, 1, False, True, True, True, True, False)

            DrawTextString(e, xyArray(96 + leftMargen, s1LIne + 32 + TopMargen), xyArray(MaxX - 50 + leftMargen, s1LIne + 32 + LineHeight + TopMargen), _
                        modGlobalVal.CMCONDITIONS.ToString(), "굴림체", TextColor, fontSizeContentText, FontStyle.Regular, ContentAlignment.BottomLeft, _
                        False, LineColorTop, 1, False, True, True, True, True, False)


            DrawTextString(e, xyArray(MaxX - 43 + leftMargen, s1LIne + 32 + TopMargen), xyArray(MaxX - 9 + leftMargen, s1LIne + 32 + LineHeight + TopMargen), _
                        modGlobalVal.CMTYPE.ToString(), "굴림체", TextColor, fontSizeContentText, FontStyle.Regular, ContentAlignment.BottomLeft, _
                        False, LineColorTop, 1, False, True, True, True, True, False)


            '----------------------------------------------------------------------------------------------------------------
            DrawTextString(e, xyArray(95 + leftMargen, s2Line + 18 + TopMargen), xyArray(MaxX - 10 + leftMargen, s2Line + 18 + LineHeight + TopMargen), _
                          modGlobalVal.CMNUM.ToString(), "굴림체", TextColor, fontSizeContentText + 4, FontStyle.Bold, ContentAlignment.BottomCenter, _
                          False, LineColorBottom, 1, False, True, True, True, True, False)


            DrawTextString(e, xyArray(96 + leftMargen, s2Line + 23 + TopMargen), xyArray(MaxX - 35 + leftMargen, s2Line + 23 + LineHeight + TopMargen), _
                        modGlobalVal.CMNAME.ToString(), "굴림체", TextColor, fontSizeContentText + 2, FontStyle.Bold, ContentAlignment.BottomLeft, _
                        False, LineColorBottom, 1, False, True, True, True, True, False)

            DrawTextString(e, xyArray(MaxX - 28 + leftMargen, s2Line + 23 + TopMargen), xyArray(MaxX - 10 + leftMargen, s2Line + 23 + LineHeight + TopMargen), _
                         modGlobalVal.CMOWNER.ToString(), "굴림체", TextColor, fontSizeContentText + 1, FontStyle.Regular, ContentAlignment.BottomLeft, _
                         False, LineColorBottom, 1, False, True, True, True, True, False)

            DrawTextString(e, xyArray(96 + leftMargen, s2Line + 27 + TopMargen), xyArray(MaxX - 10 + leftMargen, s2Line + 27 + LineHeight + TopMargen), _
                          modGlobalVal.CMADDR.ToString(), "굴림체", TextColor, fontSizeContentText, FontStyle.Regular, ContentAlignment.BottomLeft, _
                          False, LineColorBottom, 1, False, True, True, True, True, False)

            DrawTextString(e, xyArray(96 + leftMargen, s2Line + 32 + TopMargen), xyArray(MaxX - 50 + leftMargen, s2Line + 32 + LineHeight + TopMargen), _
                     modGlobalVal.CMCONDITIONS.ToString(), "굴림체", TextColor, fontSizeContentText, FontStyle.Regular, ContentAlignment.BottomLeft, _
                     False, LineColorBottom, 1, False, True, True, True, True, False)

            DrawTextString(e, xyArray(MaxX - 43 + leftMargen, s2Line + 32 + TopMargen), xyArray(MaxX - 9 + leftMargen, s2Line + 32 + LineHeight + TopMargen), _
                        modGlobalVal.CMTYPE.ToString(), "굴림체", TextColor, fontSizeContentText, FontStyle.Regular, ContentAlignment.BottomLeft, _
                        False, LineColorBottom, 1, False, True, True, True, True, False)

            ' Fixed columns with no leftMargen. A left-margin setting moves the surrounding text
            ' but not these boxes.
            DrawTextString(e, xyArray(115, s1LIne + 10 + TopMargen), xyArray(142, s1LIne + 14 + TopMargen), _
                        IIf(modGlobalVal.CMTEL.ToString = "", "", "전화: " & modGlobalVal.CMTEL.ToString()), _
                        "굴림체", TextColor, fontSizeContentText, FontStyle.Regular, ContentAlignment.BottomRight, _
                        False, LineColorBottom, 2, False, True, True, True, True, False)

            DrawTextString(e, xyArray(115, s1LIne + 13 + TopMargen), xyArray(142, s1LIne + 17 + TopMargen), _
                        IIf(modGlobalVal.CMFAX.ToString = "", "", "팩스: " & modGlobalVal.CMFAX.ToString()), _
                        "굴림체", TextColor, fontSizeContentText, FontStyle.Regular, ContentAlignment.BottomRight, _
                        False, LineColorBottom, 2, False, True, True, True, True, False)

            DrawTextString(e, xyArray(115, s2Line + 10 + TopMargen), xyArray(142, s2Line + 14 + TopMargen), _
                       IIf(modGlobalVal.CMTEL.ToString = "", "", "전화: " & modGlobalVal.CMTEL.ToString()), _
                       "굴림체", TextColor, fontSizeContentText, FontStyle.Regular, ContentAlignment.BottomRight, _
                       False, LineColorBottom, 2, False, True, True, True, True, False)

            DrawTextString(e, xyArray(115, s2Line + 13 + TopMargen), xyArray(142, s2Line + 17 + TopMargen), _
                        IIf(modGlobalVal.CMFAX.ToString = "", "", "팩스: " & modGlobalVal.CMFAX.ToString()), _
                        "굴림체", TextColor, fontSizeContentText, FontStyle.Regular, ContentAlignment.BottomRight, _
                        False, LineColorBottom, 2, False, True, True, True, True, False)

            ' The customer's phone and address use fixed columns too, and on both copies they are
            ' drawn with LineColorTop.
            DrawTextString(e, xyArray(42, s1LIne + 10 + TopMargen), xyArray(100, s1LIne + 14 + TopMargen), _
                    HeaderInfo.전화, "굴림체", TextColor, fontSizeContentText, FontStyle.Regular, ContentAlignment.BottomLeft, _
                    False, LineColorTop, 2, False, True, True, True, True, False)

            DrawTextString(e, xyArray(42, s2Line + 10 + TopMargen), xyArray(100, s2Line + 14 + TopMargen), _
                    HeaderInfo.전화, "굴림체", TextColor, fontSizeContentText, FontStyle.Regular, ContentAlignment.BottomLeft, _
                    False, LineColorTop, 2, False, True, True, True, True, False)


            DrawTextString(e, xyArray(38, s1LIne + 13 + TopMargen), xyArray(119, s1LIne + 17 + TopMargen), _
                        HeaderInfo.주소, "굴림체", TextColor, fontSizeContentText, FontStyle.Regular, ContentAlignment.BottomLeft, _
                        False, LineColorTop, 2, False, True, True, True, True, False)

            DrawTextString(e, xyArray(38, s2Line + 13 + TopMargen), xyArray(119, s2Line + 17 + TopMargen), _
                       HeaderInfo.주소, "굴림체", TextColor, fontSizeContentText, FontStyle.Regular, ContentAlignment.BottomLeft, _
                       False, LineColorTop, 2, False, True, True, True, True, False)

            '전표1--------------------------------------------------------------------------------
            DrawTextString(e, xyArray(20 + leftMargen, 18 + s1LIne + TopMargen), xyArray(70 + leftMargen, 18 + LineHeight + s1LIne + TopMargen), _
                HeaderInfo.상호, "굴림체", TextColor, fontSizeContentText + 2, FontStyle.Bold, ContentAlignment.BottomLeft, _
                False, LineColorTop, 1, False, True, True, True, False, False)

            '전표2-----------------------------------------------------------------------------------
            DrawTextString(e, xyArray(20 + leftMargen, 18 + s2Line + TopMargen), xyArray(70 + leftMargen, 18 + LineHeight + s2Line + TopMargen), _
            HeaderInfo.상호, "굴림체", TextColor, fontSizeContentText + 2, FontStyle.Bold, ContentAlignment.BottomLeft, _
            False, LineColorBottom, 1, False, True, True, True, False, False)

            '전표1-----------------------------------------------------------------------------------
            If modGlobalFunction.Reg_Get_Value("SOFTWARE", REGKEY_APPNAME, "SLIP_MECH_PRINT합계", "0") = "1" Then

                ' The 합계 setting is checked first, so when both total settings are "1" only the
                ' VAT-exclusive amount prints. VB strings have no escape sequences, so "\" is
                ' printed as written, followed by the total formatted as "#,##0".
                DrawTextString(e, xyArray(19 + leftMargen, 22 + s1LIne + TopMargen), xyArray(70 + leftMargen, 23 + LineHeight + s1LIne + TopMargen), _
                "(VAT별도) \" & Format(HeaderInfo.전표합계, "#,##0"), "굴림체", TextColor, fontSizeContentText + 5, FontStyle.Bold, ContentAlignment.BottomRight, _
                False, LineColorTop, 1, False, False, True, False, False, False)

                '전표2-----------------------------------------------------------------------------------
                DrawTextString(e, xyArray(19 + leftMargen, 22 + s2Line + TopMargen), xyArray(70 + leftMargen, 23 + LineHeight + s2Line + TopMargen), _
                "(VAT별도) \" & Format(HeaderInfo.전표합계, "#,##0"), "굴림체", TextColor, fontSizeContentText + 5, FontStyle.Bold, ContentAlignment.BottomRight, _
                False, LineColorBottom, 1, False, False, True, False, False, False)

            ElseIf modGlobalFunction.Reg_Get_Value("SOFTWARE", REGKEY_APPNAME, "SLIP_MECH_PRINT합계포함", "0") = "1" Then

                ' The VAT-inclusive figure is the stored total times 1.1, rounded by the format:
                ' 10,000 prints as 11,000 and 12,345 as 13,580.
                DrawTextString(e, xyArray(19 + leftMargen, 22 + s1LIne + TopMargen), xyArray(70 + leftMargen, 23 + LineHeight + s1LIne + TopMargen), _
                "(VAT포함) \" & Format((HeaderInfo.전표합계) * 1.1, "#,##0"), "굴림체", TextColor, fontSizeContentText + 5, FontStyle.Bold, ContentAlignment.BottomRight, _
                False, LineColorTop, 1, False, False, True, False, False, False)

                '전표2-----------------------------------------------------------------------------------
                DrawTextString(e, xyArray(19 + leftMargen, 22 + s2Line + TopMargen), xyArray(70 + leftMargen, 23 + LineHeight + s2Line + TopMargen), _
                "(VAT포함) \" & Format((HeaderInfo.전표합계) * 1.1, "#,##0"), "굴림체", TextColor, fontSizeContentText + 5, FontStyle.Bold, ContentAlignment.BottomRight, _
                False, LineColorBottom, 1, False, False, True, False, False, False)


            End If


            '전표1 전표비고 영역--------------------------------------------------------------------
            DrawTextString(e, xyArray(16 + leftMargen, 91 + LineHeight + s1LIne + TopMargen), xyArray(128 + leftMargen, 100 + LineHeight + s1LIne + TopMargen), _
            HeaderInfo.전표비고, "굴림체", TextColor, fontSizeContentText, FontStyle.Regular, ContentAlignment.BottomLeft, _
            False, LineColorBottom, 1, False, True, True, True, True, False)


            '전표2 전표비고 영역--------------------------------------------------------------------
            DrawTextString(e, xyArray(16 + leftMargen, 91 + LineHeight + s2Line + TopMargen), xyArray(128 + leftMargen, 100 + LineHeight + s2Line + TopMargen), _
            HeaderInfo.전표비고, "굴림체", TextColor, fontSizeContentText, FontStyle.Regular, ContentAlignment.BottomLeft, _
            False, LineColorBottom, 1, False, True, True, True, True, False)

        Catch ex As Exception

            ' The error is shown to the user and also written to the debug output.
            MessageBox.Show("인쇄중 오류가 발생했습니다." & vbCrLf & ex.Message, "인쇄오류", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Debug.Print(ex.Message)

        End Try


    End Sub

    ''' <summary>
    ''' Draws one detail row in slot lpCnt on both copies. The row band runs from grid row 39 +
    ''' lpCnt*5 to 39 + (lpCnt+1)*5, plus the copy offset and TopMargen; slot 1 on the first copy
    ''' covers rows 48 to 53. The columns are 15–82 for the name, 82–95 for quantity, 95–112 for
    ''' unit price and 112–135 for the subtotal.
    ''' </summary>
    Private Sub DrawSlipDetailLine(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs, _
                                   ByVal DetailInfo As tSlipDetail, ByVal lpCnt As Integer)



        Dim LineStartPos As Integer = 22

        '제품명..
        DrawTextString(e, xyArray(15 + leftMargen, 39 + (lpCnt) * LineHeight + s1LIne + TopMargen), xyArray(82 + leftMargen, 39 + (lpCnt + 1) * LineHeight + s1LIne + TopMargen), _
                 DetailInfo.품명, "굴림체", TextColor, 9, FontStyle.Regular, ContentAlignment.MiddleLeft, _
                 False, LineColorTop, 1, False, True, True, True, True, False)

        ' The second copy uses the same columns and rows, moved down by s2Line.
        DrawTextString(e, xyArray(15 + leftMargen, 39 + (lpCnt) * LineHeight + s2Line + TopMargen), xyArray(82 + leftMargen, 39 + (lpCnt + 1) * LineHeight + s2Line + TopMargen), _
                DetailInfo.품명, "굴림체", TextColor, 9, FontStyle.Regular, ContentAlignment.MiddleLeft, _
                False, LineColorTop, 1, False, True, True, True, True, False)

        '박스수량....
        '==== 박스수량 인쇄 옵션에따라 처리....
        If Reg_Get_Value("SOFTWARE", REGKEY_APPNAME, "SLIP_MECH_PRINT박스인쇄", "0") = "1" Then
            ' With box printing on, the quantity column shows the query's 박스수량 text. Otherwise it
            ' shows the piece count formatted as "#,##0".
            DrawTextString(e, xyArray(82 + leftMargen, 39 + (lpCnt) * LineHeight + s1LIne + TopMargen), xyArray(95 + leftMargen, 39 + (lpCnt + 1) * LineHeight + s1LIne + TopMargen), _
                     DetailInfo.박스수량, "굴림체", TextColor, 9, FontStyle.Regular, ContentAlignment.MiddleRight, _
                     False, LineColorTop, 1, False, True, True, True, True, False)

            DrawTextString(e, xyArray(82 + leftMargen, 39 + (lpCnt) * LineHeight + s2Line + TopMargen), xyArray(95 + leftMargen, 39 + (lpCnt + 1) * LineHeight + s2Line + TopMargen), _
                DetailInfo.박스수량, "굴림체", TextColor, 9, FontStyle.Regular, ContentAlignment.MiddleRight, _
                False, LineColorBottom, 1, False, True, True, True, True, False)
        Else
            DrawTextString(e, xyArray(82 + leftMargen, 39 + (lpCnt) * LineHeight + s1LIne + TopMargen), xyArray(95 + leftMargen, 39 + (lpCnt + 1) * LineHeight + s1LIne + TopMargen), _
                     Format(DetailInfo.낱개수량, "#,##0"), "굴림체", TextColor, 9, FontStyle.Regular, ContentAlignment.MiddleRight, _
                     False, LineColorTop, 1, False, True, True, True, True, False)

            DrawTextString(e, xyArray(82 + leftMargen, 39 + (lpCnt) * LineHeight + s2Line + TopMargen), xyArray(95 + leftMargen, 39 + (lpCnt + 1) * LineHeight + s2Line + TopMargen), _
                Format(DetailInfo.낱개수량, "#,##0"), "굴림체", TextColor, 9, FontStyle.Regular, ContentAlignment.MiddleRight, _
                False, LineColorBottom, 1, False, True, True, True, True, False)
        End If
        '==== 박스수량 인쇄 옵션에따라 처리....=================

        If Reg_Get_Value("SOFTWARE", REGKEY_APPNAME, "SLIP_MECH_PRINT단가", "0") = "1" Then
            '단가....
            DrawTextString(e, xyArray(95 + leftMargen, 39 + (lpCnt) * LineHeight + s1LIne + TopMargen), xyArray(112 + leftMargen, 39 + (lpCnt + 1) * LineHeight + s1LIne + TopMargen), _
                     Format(DetailInfo.단가, "#,##0"), "굴림체", TextColor, 9, FontStyle.Regular, ContentAlignment.MiddleRight, _
                     False, LineColorTop, 1, False, True, True, True, True, False)

            ' Unit price and subtotal each print only when their setting is "1". The setting is
            ' read again for every row, so a change takes effect from the next row drawn.
            DrawTextString(e, xyArray(95 + leftMargen, 39 + (lpCnt) * LineHeight + s2Line + TopMargen), xyArray(112 + leftMargen, 39 + (lpCnt + 1) * LineHeight + s2Line + TopMargen), _
                Format(DetailInfo.단가, "#,##0"), "굴림체", TextColor, 9, FontStyle.Regular, ContentAlignment.MiddleRight, _
                False, LineColorBottom, 1, False, True, True, True, True, False)

        End If

        If Reg_Get_Value("SOFTWARE", REGKEY_APPNAME, "SLIP_MECH_PRINT소계", "0") = "1" Then
            '소계....
            DrawTextString(e, xyArray(112 + leftMargen, 39 + (lpCnt) * LineHeight + s1LIne + TopMargen), xyArray(135 + leftMargen, 39 + (lpCnt + 1) * LineHeight + s1LIne + TopMargen), _
                    Format(DetailInfo.소계, "#,##0"), "굴림체", TextColor, 9, FontStyle.Regular, ContentAlignment.MiddleRight, _
                    False, LineColorTop, 1, False, True, True, True, True, False)

            DrawTextString(e, xyArray(112 + leftMargen, 39 + (lpCnt) * LineHeight + s2Line + TopMargen), xyArray(135 + leftMargen, 39 + (lpCnt + 1) * LineHeight + s2Line + TopMargen), _
                Format(DetailInfo.소계, "#,##0"), "굴림체", TextColor, 9, FontStyle.Regular, ContentAlignment.MiddleRight, _
                False, LineColorBottom, 1, False, True, True, True, True, False)
        End If
    End Sub


    ''' <summary>
    ''' Draws one page. It bumps CurrentPage, draws the header and counter, then fills up to RPP
    ''' slots from the shared reader, and stops the job once CurrentPage reaches MaxPage.
    ''' </summary>
    Private Sub prtDoc_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles prtDoc.PrintPage


        Dim nLine As Integer = 5
        Dim i As Integer

        ' 1 point is 1/72 inch, so 100 layout units (1 inch) equal 72 points. Scaling by 0.72
        ' turns the layout's 1/100-inch coordinates into the points Mono draws in.
        Dim g As Graphics = e.Graphics
        ' Mono's printer graphics (not its preview) ignore PageScale and set text in points whatever
        ' the page unit; there, points scaled by 0.72 stand for the 1/100 inch the page is laid out in.
        If Type.GetType("Mono.Runtime") IsNot Nothing AndAlso Not prtDoc.PrintController.IsPreview Then g.PageUnit = GraphicsUnit.Point : g.ResetTransform() : g.ScaleTransform(0.72F, 0.72F)
        ' Incremented before drawing, so the counter text and the HasMorePages test both see this
        ' page's 1-based number.
        CurrentPage += 1

        Try

            '전표 날짜,번호,페이지
            DrawSlipDateNumPageNum(sender, e)

            '전표 헤더데이터....
            DrawSlipHeaderInfo(sender, e, SlipHeader)

            ' Slots are numbered from 1, and DrawSlipDetailLine turns the slot number into the row
            ' position.
            For i = 1 To RPP

                Try
                    ' HasRows stays True after the last row has been read. Read then returns False
                    ' and the column access throws, so the inner catch absorbs it and the
                    ' remaining slots on the final page stay blank.
                    If PrtRdr.HasRows Then
                        PrtRdr.Read()

                        SlipDetail.품명 = PrtRdr("품명").ToString()
                        ' The query never returns NULL for 박스수량, 낱개수량, 단가 or 소계. 품명 and 품목비고 go
                        ' through ToString, so a DBNull there becomes an empty string.
                        SlipDetail.박스수량 = PrtRdr("박스수량")
                        SlipDetail.낱개수량 = PrtRdr("낱개수량")
                        SlipDetail.단가 = PrtRdr("단가")
                        SlipDetail.소계 = PrtRdr("소계")
                        SlipDetail.품목비고 = PrtRdr("품목비고").ToString()

                        DrawSlipDetailLine(sender, e, SlipDetail, i)

                    End If
                Catch ex As Exception

                    ' A failure on one row is only logged, and the loop moves on to the next slot.
                    Debug.Print(ex.Message)

                End Try

            Next

            ' With MaxPage 3, pages 1 and 2 ask for more and page 3 ends the job. With MaxPage 0,
            ' the first page ends it, showing only the header.
            If CurrentPage >= MaxPage Then
                e.HasMorePages = False
            Else
                e.HasMorePages = True
            End If

        Catch ex As Exception

            ' Errors from the header or page-counter calls show a message. HasMorePages is then
            ' left unset, so the job stops after this page.
            MessageBox.Show("에러 : " & ex.Message, "출력 에러", MessageBoxButtons.OK, _
                            MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)

        End Try

    End Sub


    ''' <summary>
    ''' Runs when any print pass ends, preview or real, and sends the preview back to its first
    ''' page.
    ''' </summary>
    Private Sub prtDoc_EndPrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles prtDoc.EndPrint

        '프린트 종료 이벤트에서 이렇게 묘수를...아...  
        Me.prtPrevewCtrl.StartPage = 0

    End Sub

End Class
