''' <summary>
''' Builds T-SQL batches as text that remove, flag or void purchase (NORRAVIA) and sales (MECH)
''' slips, runs them through modDatabase, and also applies a discount rate to an amount. Each slip
''' method takes the same path: a Select Case on the slip type picks the batch, caller strings go in
''' as quoted literals after SqlText doubles their quotes, the text is echoed by Debug.Print and
''' sent to RunQueryExecute or RunQryUpdate, and the Integer reply becomes a Boolean, with message
''' boxes for errors. SLIP_TYPE_AS and unknown types show a message and exit before any database
''' call. The delete and void batches must read the sub rows and the main total before any row is
''' removed, because those reads drive the reversal of stock and client balance. The module keeps no
''' fields of its own; the only shared value it reads is modGlobalVal.Uid.
''' </summary>
Module modSlipCommonFunction

    ''' <summary>
    ''' Doubles every single quote so the value stays inside the '...' literal it is pasted into:
    ''' O'Neil becomes O''Neil, which T-SQL reads back as O'Neil. Every other character passes
    ''' through unchanged, so callers must still supply text that the target SQL type (DATE, DECIMAL
    ''' or INT) can convert.
    ''' </summary>
    Private Function SqlText(value As String) As String
        Return Replace(value, "'", "''")
    End Function

    ''' <summary>
    ''' Builds and runs one T-SQL batch that removes a purchase (NORRAVIA) or sales (MECH) slip. It
    ''' first undoes the slip's stock movement and the client's payable or receivable, then deletes
    ''' the main and sub rows. It returns True only when RunQueryExecute returns 0. A -1 returns
    ''' False with no message. Any other value, or an exception, shows a message and returns False.
    ''' For the types whose Case is empty, strSql stays empty and is still passed to
    ''' RunQueryExecute.
    ''' </summary>
    Public Function DeleteSlip(SLIP_TYPE As modGlobalVal.enumSlipTypeCode, SLIP_DATE As String, SLIP_ID As String, CLIENT_ID As String) As Boolean
        ' Only a 0 reply sets this to True. The Exit Function branches return the function's own
        ' default, which is also False.
        Dim RtnValue As Boolean = False
        ' Starts at 1, a value that is neither success (0) nor the silent -1. It is overwritten by
        ' the database reply before it is tested, and it is never tested if the call throws.
        Dim RtnLong As Integer = 1

        Dim strSql As String = ""

        ' VB Case blocks do not fall through, so each slip type gets only the text appended in its
        ' own block.
        Select Case SLIP_TYPE
            '家용 매입전표 삭제 구문
            Case modGlobalVal.enumSlipTypeCode.SLIP_TYPE_NORRAVIA
                ' The variables are declared inside the text because the whole string is sent as
                ' one batch. T-SQL variables live for the batch, so the values set below are
                ' visible to every later statement in it.
                strSql &= "DECLARE @SLIP_DATE           DATE;                    " & vbCrLf
                strSql &= "DECLARE @SLIP_ID             DECIMAL(18,0);           " & vbCrLf
                strSql &= "DECLARE @CLIENT_ID           INT;                     " & vbCrLf
                strSql &= "DECLARE @EMP_ID              NVARCHAR(15);            " & vbCrLf
                strSql &= "DECLARE @SERVER_DATETIME     DATETIME;                " & vbCrLf
                strSql &= "DECLARE @GDS_CODE            DECIMAL(15,0);           " & vbCrLf
                strSql &= "DECLARE @GDS_CNT             DECIMAL(18,0);           " & vbCrLf
                strSql &= "DECLARE @SLIP_TOTAL_MONEY    DECIMAL(18,0);           " & vbCrLf
                strSql &= "SET @SERVER_DATETIME  = GETDATE();                    " & vbCrLf
                ' Each value is pasted as a quoted string and converted implicitly to the declared
                ' type: '12' becomes INT 12 for @CLIENT_ID. Text that does not convert, such as
                ' '12a', raises a conversion error at these SETs, which come before every UPDATE
                ' and DELETE in the batch.
                strSql &= "SET @SLIP_DATE    = '" & SqlText(SLIP_DATE) & "';             " & vbCrLf
                strSql &= "SET @SLIP_ID      = '" & SqlText(SLIP_ID) & "';               " & vbCrLf
                strSql &= "SET @CLIENT_ID    = '" & SqlText(CLIENT_ID) & "';              " & vbCrLf
                ' @EMP_ID takes modGlobalVal.Uid through ToString and the same quote doubling.
                ' Assigning to NVARCHAR(15) keeps at most the first 15 characters.
                strSql &= "SET @EMP_ID       = '" & SqlText(modGlobalVal.Uid.ToString()) & "';          " & vbCrLf
                ' The total is read from the main row before anything is deleted, and the MIJI
                ' update below depends on it. If no main row matches, the scalar subquery yields
                ' NULL, because ISNULL only covers a NULL column in a row that exists.
                ' ISNULL(MIJI,0) - NULL then writes NULL into MIJI for that client. If more than
                ' one main row matches, the subquery raises an error.
                strSql &= "SET @SLIP_TOTAL_MONEY  = ( SELECT ISNULL(SLIP_TOTAL_MONEY,0) SLIP_TOTAL_MONEY     " & vbCrLf
                strSql &= "                           FROM  TBL_SLIP_NORRAVIA_MAIN                               " & vbCrLf
                strSql &= "                           WHERE  SLIP_DATE = @SLIP_DATE                           " & vbCrLf
                strSql &= "                                  AND                                              " & vbCrLf
                strSql &= "                                  SLIP_ID   = @SLIP_ID  )  ;                       " & vbCrLf
                strSql &= "-- 재고수량 조절을 위한 쿼리                                   " & vbCrLf
                strSql &= "-- 전표 서브 커서 선언                                         " & vbCrLf
                ' The cursor has to be declared and walked while the sub rows still exist, which
                ' is why the sub DELETE comes last. Reading them after that DELETE would find no
                ' rows and leave stock untouched.
                strSql &= "DECLARE DEL_SLIP_SUB_CURSOR    CURSOR    FOR                  " & vbCrLf
                strSql &= "SELECT GDS_CODE , GDS_CNT                                     " & vbCrLf
                strSql &= "FROM   TBL_SLIP_NORRAVIA_SUB                                      " & vbCrLf
                strSql &= "WHERE  SLIP_DATE = @SLIP_DATE AND SLIP_ID = @SLIP_ID          " & vbCrLf

                strSql &= "-- 커서 열기                                                   " & vbCrLf
                strSql &= "OPEN   DEL_SLIP_SUB_CURSOR                                    " & vbCrLf

                strSql &= "-- 한 줄 가져오기                                              " & vbCrLf
                strSql &= "FETCH NEXT FROM DEL_SLIP_SUB_CURSOR                           " & vbCrLf
                strSql &= "INTO @GDS_CODE , @GDS_CNT                                     " & vbCrLf
                strSql &= "                                                              " & vbCrLf
                ' @@FETCH_STATUS is 0 only after a successful fetch, so a slip with no sub rows
                ' skips the loop entirely. The second FETCH at the end of the body is what moves
                ' the loop forward.
                strSql &= "WHILE @@FETCH_STATUS = 0                                      " & vbCrLf
                strSql &= "    BEGIN                                                     " & vbCrLf
                strSql &= "        UPDATE TBL_CURRENT_GDS_STOCK                          " & vbCrLf
                strSql &= "           SET                                                " & vbCrLf
                ' Each sub row is applied on its own: two rows for the same GDS_CODE with counts 3
                ' and 2 take a STOCK_COUNT_GOOD of 10 down to 5. A GDS_CODE with no row in
                ' TBL_CURRENT_GDS_STOCK matches nothing, and no stock row is created. A NULL
                ' STOCK_COUNT_GOOD stays NULL.
                strSql &= "              STOCK_COUNT_GOOD = STOCK_COUNT_GOOD - @GDS_CNT  " & vbCrLf
                strSql &= "        WHERE  GDS_CODE = @GDS_CODE                           " & vbCrLf
                strSql &= "                                                              " & vbCrLf
                strSql &= "        -- 전표서브 다음 레코드 가져오기                        " & vbCrLf
                strSql &= "        FETCH NEXT FROM DEL_SLIP_SUB_CURSOR                   " & vbCrLf
                strSql &= "        INTO @GDS_CODE , @GDS_CNT                             " & vbCrLf
                strSql &= "    END;                                                      " & vbCrLf
                strSql &= "                                                              " & vbCrLf
                strSql &= "-- 전표 서브 커서 닫기                                         " & vbCrLf
                ' CLOSE then DEALLOCATE release the cursor name, so a later batch on the same
                ' connection can declare DEL_SLIP_SUB_CURSOR again without a name clash.
                strSql &= "CLOSE  DEL_SLIP_SUB_CURSOR;                                   " & vbCrLf
                strSql &= "                                                              " & vbCrLf
                strSql &= "-- 전표 서브 커서 메모리에서 삭제                               " & vbCrLf
                strSql &= "DEALLOCATE  DEL_SLIP_SUB_CURSOR;                              " & vbCrLf
                strSql &= "                                                              " & vbCrLf
                strSql &= "-- 거래처 미지급 처리하기                                      " & vbCrLf
                strSql &= "UPDATE TBL_CURRENT_MIJI                                       " & vbCrLf
                strSql &= "SET                                                           " & vbCrLf
                ' Takes the slip total off the client's MIJI and treats a NULL balance as 0: a
                ' MIJI of 50000 and a total of 12000 leave 38000. The client comes from the
                ' CLIENT_ID argument, not from the slip row. If TBL_CURRENT_MIJI has no row for
                ' it, nothing changes.
                strSql &= "    MIJI = ISNULL(MIJI,0) - @SLIP_TOTAL_MONEY                 " & vbCrLf
                strSql &= "WHERE  CLIENT_ID = @CLIENT_ID;                                " & vbCrLf
                strSql &= "                                                              " & vbCrLf

                strSql &= "-- 메인전표 삭제 " & vbCrLf
                ' Runs only after SLIP_TOTAL_MONEY has been copied into @SLIP_TOTAL_MONEY. Neither
                ' DELETE filters on SLIP_DELETE_STATUS, so a flagged or voided slip is removed the
                ' same way.
                strSql &= "DELETE                                               " & vbCrLf
                strSql &= "    TBL_SLIP_NORRAVIA_MAIN                               " & vbCrLf
                strSql &= "WHERE                                                " & vbCrLf
                strSql &= "    SLIP_DATE = @SLIP_DATE                           " & vbCrLf
                strSql &= "    AND                                              " & vbCrLf
                strSql &= "    SLIP_ID   = @SLIP_ID;                            " & vbCrLf

                strSql &= "-- 서브전표 삭제 " & vbCrLf
                ' If no sub rows match, this deletes nothing and raises no error; the main DELETE
                ' behaves the same way.
                strSql &= "DELETE                                               " & vbCrLf
                strSql &= "    TBL_SLIP_NORRAVIA_SUB                                " & vbCrLf
                strSql &= "WHERE                                                " & vbCrLf
                strSql &= "    SLIP_DATE = @SLIP_DATE                           " & vbCrLf
                strSql &= "    AND                                              " & vbCrLf
                strSql &= "    SLIP_ID   = @SLIP_ID;                            " & vbCrLf


                '家용 매출전표 삭제 구문
            Case modGlobalVal.enumSlipTypeCode.SLIP_TYPE_MECH
                ' Same batch shape as the NORRAVIA case but against the MECH tables, with two
                ' differences: stock is added back instead of subtracted, and the total is taken
                ' off MISU in TBL_CURRENT_MISU instead of MIJI.
                strSql &= "DECLARE @SLIP_DATE           DATE;                    " & vbCrLf
                strSql &= "DECLARE @SLIP_ID             DECIMAL(18,0);           " & vbCrLf
                strSql &= "DECLARE @CLIENT_ID           INT;                     " & vbCrLf
                strSql &= "DECLARE @EMP_ID              NVARCHAR(15);            " & vbCrLf
                strSql &= "DECLARE @SERVER_DATETIME     DATETIME;                " & vbCrLf
                strSql &= "DECLARE @GDS_CODE            DECIMAL(15,0);           " & vbCrLf
                strSql &= "DECLARE @GDS_CNT             DECIMAL(18,0);           " & vbCrLf
                strSql &= "DECLARE @SLIP_TOTAL_MONEY    DECIMAL(18,0);           " & vbCrLf
                strSql &= "SET @SERVER_DATETIME  = GETDATE();                    " & vbCrLf
                strSql &= "SET @SLIP_DATE    = '" & SqlText(SLIP_DATE) & "';             " & vbCrLf
                strSql &= "SET @SLIP_ID      = '" & SqlText(SLIP_ID) & "';               " & vbCrLf
                strSql &= "SET @CLIENT_ID    = '" & SqlText(CLIENT_ID) & "';              " & vbCrLf
                strSql &= "SET @EMP_ID       = '" & SqlText(modGlobalVal.Uid.ToString()) & "';          " & vbCrLf
                ' As in the NORRAVIA branch, a missing main row leaves this NULL, and the MISU
                ' update then writes NULL for the client.
                strSql &= "SET @SLIP_TOTAL_MONEY  = ( SELECT ISNULL(SLIP_TOTAL_MONEY,0) SLIP_TOTAL_MONEY     " & vbCrLf
                strSql &= "                           FROM  TBL_SLIP_MECH_MAIN                               " & vbCrLf
                strSql &= "                           WHERE  SLIP_DATE = @SLIP_DATE                           " & vbCrLf
                strSql &= "                                  AND                                              " & vbCrLf
                strSql &= "                                  SLIP_ID   = @SLIP_ID  )  ;                       " & vbCrLf

                strSql &= "-- 재고수량 조절을 위한 쿼리                                   " & vbCrLf
                strSql &= "-- 전표 서브 커서 선언                                         " & vbCrLf
                strSql &= "DECLARE DEL_SLIP_SUB_CURSOR    CURSOR    FOR                  " & vbCrLf
                strSql &= "SELECT GDS_CODE , GDS_CNT                                     " & vbCrLf
                strSql &= "FROM   TBL_SLIP_MECH_SUB                                      " & vbCrLf
                strSql &= "WHERE  SLIP_DATE = @SLIP_DATE AND SLIP_ID = @SLIP_ID          " & vbCrLf

                strSql &= "-- 커서 열기                                                   " & vbCrLf
                strSql &= "OPEN   DEL_SLIP_SUB_CURSOR                                    " & vbCrLf

                strSql &= "-- 한 줄 가져오기                                              " & vbCrLf
                strSql &= "FETCH NEXT FROM DEL_SLIP_SUB_CURSOR                           " & vbCrLf
                strSql &= "INTO @GDS_CODE , @GDS_CNT                                     " & vbCrLf
                strSql &= "                                                              " & vbCrLf
                strSql &= "WHILE @@FETCH_STATUS = 0                                      " & vbCrLf
                strSql &= "    BEGIN                                                     " & vbCrLf
                strSql &= "        UPDATE TBL_CURRENT_GDS_STOCK                          " & vbCrLf
                strSql &= "           SET                                                " & vbCrLf
                ' Adds the count back: a stock of 4 with sub rows for that code of 3 and 1 ends at
                ' 8.
                strSql &= "              STOCK_COUNT_GOOD = STOCK_COUNT_GOOD + @GDS_CNT  " & vbCrLf
                strSql &= "        WHERE  GDS_CODE = @GDS_CODE                           " & vbCrLf
                strSql &= "                                                              " & vbCrLf
                strSql &= "        -- 전표서브 다음 레코드 가져오기                        " & vbCrLf
                strSql &= "        FETCH NEXT FROM DEL_SLIP_SUB_CURSOR                   " & vbCrLf
                strSql &= "        INTO @GDS_CODE , @GDS_CNT                             " & vbCrLf
                strSql &= "    END;                                                      " & vbCrLf
                strSql &= "                                                              " & vbCrLf
                strSql &= "-- 전표 서브 커서 닫기                                         " & vbCrLf
                strSql &= "CLOSE  DEL_SLIP_SUB_CURSOR;                                   " & vbCrLf
                strSql &= "                                                              " & vbCrLf
                strSql &= "-- 전표 서브 커서 메모리에서 삭제                               " & vbCrLf
                strSql &= "DEALLOCATE  DEL_SLIP_SUB_CURSOR;                              " & vbCrLf
                strSql &= "                                                              " & vbCrLf
                strSql &= "-- 거래처 미수금 처리하기                                      " & vbCrLf
                strSql &= "UPDATE TBL_CURRENT_MISU                                       " & vbCrLf
                strSql &= "SET                                                           " & vbCrLf
                ' A MISU of 30000 and a slip total of 30000 end at 0. A NULL MISU is treated as 0,
                ' so it would end at -30000.
                strSql &= "    MISU = ISNULL(MISU,0) - @SLIP_TOTAL_MONEY                 " & vbCrLf
                strSql &= "WHERE  CLIENT_ID = @CLIENT_ID;                                " & vbCrLf
                strSql &= "                                                              " & vbCrLf

                ' The main row is deleted first and the sub rows last, after the cursor has
                ' finished reading them.
                strSql &= "-- 메인전표 삭제 " & vbCrLf
                strSql &= "DELETE                                               " & vbCrLf
                strSql &= "    TBL_SLIP_MECH_MAIN                               " & vbCrLf
                strSql &= "WHERE                                                " & vbCrLf
                strSql &= "    SLIP_DATE = @SLIP_DATE                           " & vbCrLf
                strSql &= "    AND                                              " & vbCrLf
                strSql &= "    SLIP_ID   = @SLIP_ID;                            " & vbCrLf

                strSql &= "-- 서브전표 삭제 " & vbCrLf
                strSql &= "DELETE                                               " & vbCrLf
                strSql &= "    TBL_SLIP_MECH_SUB                                " & vbCrLf
                strSql &= "WHERE                                                " & vbCrLf
                strSql &= "    SLIP_DATE = @SLIP_DATE                           " & vbCrLf
                strSql &= "    AND                                              " & vbCrLf
                strSql &= "    SLIP_ID   = @SLIP_ID;                            " & vbCrLf


                '금전출납 입금전표
            Case modGlobalVal.enumSlipTypeCode.SLIP_TYPE_MONEY_IN

                '금전출납 출금전표
            Case modGlobalVal.enumSlipTypeCode.SLIP_TYPE_MONEY_OUT

                '家용 매입반품 전표 취소
            Case modGlobalVal.enumSlipTypeCode.SLIP_TYPE_NORRAVIA_RETURN

                '家용 매출반품 전표 취소
            Case modGlobalVal.enumSlipTypeCode.SLIP_TYPE_MECH_RETURN

                '生産의뢰전표 취소
            Case modGlobalVal.enumSlipTypeCode.SLIP_TYPE_PRODUCTION_REQUEST

                '파손신고전표 취소
            Case modGlobalVal.enumSlipTypeCode.SLIP_TYPE_DAMAGE

                '폐기신고전표 취소
            Case modGlobalVal.enumSlipTypeCode.SLIP_TYPE_DISCARD

            ' The fragment appended here is never run. The message box shows, and Exit Function
            ' returns the default False before strSql is printed or sent.
            Case modGlobalVal.enumSlipTypeCode.SLIP_TYPE_AS
                strSql &= "    TBL_SLIP_AS_MAIN                     " & vbCrLf
                MessageBox.Show("SLIP_TYPE_AS 는 아직 지원하지 않습니다.")
                Exit Function

            ' Any enum value not listed above, including an integer cast to the enum, lands here
            ' and returns False without touching the database.
            Case Else
                '잘못된 전표번호
                MessageBox.Show("전표 구분 오류 입니다.")
                Exit Function
        End Select

        ' Debug.Print is compiled only into builds with DEBUG defined, so release builds send the
        ' text without echoing it.
        Debug.Print(strSql)
        Try
            ' The whole text goes in one call and opens no transaction of its own, so whether the
            ' statements commit together depends on RunQueryExecute.
            RtnLong = modDatabase.RunQueryExecute(strSql)
            If RtnLong = 0 Then
                RtnValue = True
            ElseIf RtnLong = -1 Then

            Else
                MessageBox.Show("오류에 의해 처리가 중지되었습니다.")
            End If
        Catch ex As Exception
            ' An exception from the call is shown as its message text. RtnValue is still False, so
            ' the caller gets the same result as for an error code.
            MessageBox.Show(ex.Message)
        End Try

        Return RtnValue
    End Function

    ''' <summary>
    ''' Only flags a NORRAVIA or MECH slip by setting SLIP_DELETE_STATUS to 1 on its main row.
    ''' Unlike DeleteSlip, it reads no sub rows and changes no stock, MIJI, MISU or
    ''' SERVER_DATE_TIME. The reply from RunQryUpdate maps as elsewhere: 0 gives True, -1 gives a
    ''' silent False, and any other value or an exception shows a message and gives False.
    ''' </summary>
    Public Function DeleteSlipRequest(SLIP_TYPE As modGlobalVal.enumSlipTypeCode, SLIP_DATE As String, SLIP_ID As String, CLIENT_ID As String) As Boolean
        Dim RtnValue As Boolean = False
        Dim RtnLong As Integer = 1

        Dim strSql As String = ""

        ' Unlike DeleteSlip, the declarations and SETs are appended before the Select Case. The
        ' listed types with an empty Case therefore still send a batch that only declares and sets
        ' variables and changes no table, and the result depends on what RunQryUpdate replies for
        ' it.
        strSql &= "DECLARE @SLIP_DATE           DATE;                    " & vbCrLf
        strSql &= "DECLARE @SLIP_ID             DECIMAL(18,0);           " & vbCrLf
        strSql &= "DECLARE @CLIENT_ID           INT;                     " & vbCrLf
        strSql &= "DECLARE @EMP_ID              NVARCHAR(15);            " & vbCrLf

        ' A value that does not convert to DATE, DECIMAL(18,0) or INT raises a conversion error
        ' here, before the UPDATE.
        strSql &= "SET @SLIP_DATE    = '" & SqlText(SLIP_DATE) & "';             " & vbCrLf
        strSql &= "SET @SLIP_ID      = '" & SqlText(SLIP_ID) & "';               " & vbCrLf
        strSql &= "SET @CLIENT_ID    = '" & SqlText(CLIENT_ID) & "';              " & vbCrLf
        strSql &= "SET @EMP_ID       = '" & SqlText(modGlobalVal.Uid.ToString()) & "';          " & vbCrLf

        Select Case SLIP_TYPE
            '家용 매입전표 삭제 요청
            Case modGlobalVal.enumSlipTypeCode.SLIP_TYPE_NORRAVIA

                strSql &= "-- 메인전표 삭제 상태값 요청 1 로 변경                 " & vbCrLf
                strSql &= "UPDATE                                               " & vbCrLf
                strSql &= "    TBL_SLIP_NORRAVIA_MAIN                               " & vbCrLf
                strSql &= "SET                                                  " & vbCrLf
                ' This method writes 1, while ModifySlip_Delete_OriginalSlip writes 20 to the same
                ' column. If no main row matches, the UPDATE changes nothing and raises no error.
                strSql &= "     SLIP_DELETE_STATUS = 1                          " & vbCrLf
                strSql &= "WHERE                                                " & vbCrLf
                strSql &= "    SLIP_DATE = @SLIP_DATE                           " & vbCrLf
                strSql &= "    AND                                              " & vbCrLf
                strSql &= "    SLIP_ID   = @SLIP_ID;                            " & vbCrLf

                '家용 매출전표 삭제 요청
            Case modGlobalVal.enumSlipTypeCode.SLIP_TYPE_MECH
                ' Same flag on TBL_SLIP_MECH_MAIN; TBL_SLIP_MECH_SUB is not touched.
                strSql &= "-- 메인전표 삭제 상태값 요청 1 로 변경                 " & vbCrLf
                strSql &= "UPDATE                                               " & vbCrLf
                strSql &= "    TBL_SLIP_MECH_MAIN                               " & vbCrLf
                strSql &= "SET                                                  " & vbCrLf
                strSql &= "     SLIP_DELETE_STATUS = 1                          " & vbCrLf
                strSql &= "WHERE                                                " & vbCrLf
                strSql &= "    SLIP_DATE = @SLIP_DATE                           " & vbCrLf
                strSql &= "    AND                                              " & vbCrLf
                strSql &= "    SLIP_ID   = @SLIP_ID;                            " & vbCrLf

                '금전출납 입금전표
            Case modGlobalVal.enumSlipTypeCode.SLIP_TYPE_MONEY_IN

                '금전출납 출금전표
            Case modGlobalVal.enumSlipTypeCode.SLIP_TYPE_MONEY_OUT

                '家용 매입반품 전표 취소
            Case modGlobalVal.enumSlipTypeCode.SLIP_TYPE_NORRAVIA_RETURN

                '家용 매출반품 전표 취소
            Case modGlobalVal.enumSlipTypeCode.SLIP_TYPE_MECH_RETURN

                '生産의뢰전표 취소
            Case modGlobalVal.enumSlipTypeCode.SLIP_TYPE_PRODUCTION_REQUEST

                '파손신고전표 취소
            Case modGlobalVal.enumSlipTypeCode.SLIP_TYPE_DAMAGE

                '폐기신고전표 취소
            Case modGlobalVal.enumSlipTypeCode.SLIP_TYPE_DISCARD

            ' Exits with the default False before Debug.Print or RunQryUpdate, so the declarations
            ' already in strSql are discarded.
            Case modGlobalVal.enumSlipTypeCode.SLIP_TYPE_AS
                strSql &= "    TBL_SLIP_AS_MAIN                     " & vbCrLf
                MessageBox.Show("SLIP_TYPE_AS 는 아직 지원하지 않습니다.")
                Exit Function

            Case Else
                '잘못된 전표번호
                MessageBox.Show("전표 구분 오류 입니다.")
                Exit Function
        End Select


        Debug.Print(strSql)
        Try
            ' Uses RunQryUpdate rather than the RunQueryExecute that DeleteSlip calls; the reply
            ' is mapped the same way below.
            RtnLong = modDatabase.RunQryUpdate(strSql)
            If RtnLong = 0 Then
                RtnValue = True
            ElseIf RtnLong = -1 Then

            Else
                MessageBox.Show("오류에 의해 처리가 중지되었습니다.")
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

        Return RtnValue
    End Function


    ''' <summary>
    ''' Voids a purchase (NORRAVIA) or sales (MECH) slip ahead of an edit. It sets SLIP_DELETE_STATUS to
    ''' 20, stamps the server time, and reverses stock and the client balance the same way
    ''' DeleteSlip does. The main and sub rows are kept. Nothing checks the current status first, so
    ''' a second call, or a later DeleteSlip on the same slip, reverses the same quantities and
    ''' total again.
    ''' </summary>
    Public Function ModifySlip_Delete_OriginalSlip(SLIP_TYPE As modGlobalVal.enumSlipTypeCode, SLIP_DATE As String, SLIP_ID As String, CLIENT_ID As String) As Boolean
        ' Same result mapping as the other slip methods: only a 0 reply from RunQryUpdate gives
        ' True.
        Dim RtnValue As Boolean = False
        Dim RtnLong As Integer = 1

        Dim strSql As String = ""

        ' As in DeleteSlip, strSql stays empty for the types whose Case is empty, and it is still
        ' printed and passed to RunQryUpdate.
        Select Case SLIP_TYPE
            '家용 매입전표 삭제 요청
            Case modGlobalVal.enumSlipTypeCode.SLIP_TYPE_NORRAVIA
                strSql &= "DECLARE @SLIP_DATE           DATE;                    " & vbCrLf
                strSql &= "DECLARE @SLIP_ID             DECIMAL(18,0);           " & vbCrLf
                strSql &= "DECLARE @CLIENT_ID           INT;                     " & vbCrLf
                strSql &= "DECLARE @EMP_ID              NVARCHAR(15);            " & vbCrLf
                strSql &= "DECLARE @SERVER_DATETIME     DATETIME;                " & vbCrLf
                strSql &= "DECLARE @GDS_CODE            DECIMAL(15,0);           " & vbCrLf
                strSql &= "DECLARE @GDS_CNT             DECIMAL(18,0);           " & vbCrLf
                strSql &= "DECLARE @SLIP_TOTAL_MONEY    DECIMAL(18,0);           " & vbCrLf
                strSql &= "SET @SERVER_DATETIME  = GETDATE();                    " & vbCrLf
                strSql &= "SET @SLIP_DATE    = '" & SqlText(SLIP_DATE) & "';             " & vbCrLf
                strSql &= "SET @SLIP_ID      = '" & SqlText(SLIP_ID) & "';               " & vbCrLf
                strSql &= "SET @CLIENT_ID    = '" & SqlText(CLIENT_ID) & "';              " & vbCrLf
                strSql &= "SET @EMP_ID       = '" & SqlText(modGlobalVal.Uid.ToString()) & "';          " & vbCrLf
                ' Read before the status UPDATE. That UPDATE touches only SLIP_DELETE_STATUS and
                ' SERVER_DATE_TIME, so the total would read the same after it. A missing main row
                ' leaves it NULL, and MIJI is then set to NULL.
                strSql &= "SET @SLIP_TOTAL_MONEY  = ( SELECT ISNULL(SLIP_TOTAL_MONEY,0) SLIP_TOTAL_MONEY     " & vbCrLf
                strSql &= "                           FROM  TBL_SLIP_NORRAVIA_MAIN                               " & vbCrLf
                strSql &= "                           WHERE  SLIP_DATE = @SLIP_DATE                           " & vbCrLf
                strSql &= "                                  AND                                              " & vbCrLf
                strSql &= "                                  SLIP_ID   = @SLIP_ID  )  ;                       " & vbCrLf

                strSql &= "                                                     " & vbCrLf
                strSql &= "-- 메인전표 삭제 상태값 확정 2 로 변경                 " & vbCrLf
                strSql &= "UPDATE                                               " & vbCrLf
                strSql &= "    TBL_SLIP_NORRAVIA_MAIN                               " & vbCrLf
                strSql &= "SET                                                  " & vbCrLf
                ' Writes 20 and stamps SERVER_DATE_TIME with the single GETDATE value captured at
                ' the top of the batch.
                strSql &= "     SLIP_DELETE_STATUS = 20                          " & vbCrLf
                strSql &= "    ,SERVER_DATE_TIME   = @SERVER_DATETIME           " & vbCrLf
                strSql &= "WHERE                                                " & vbCrLf
                strSql &= "    SLIP_DATE = @SLIP_DATE                           " & vbCrLf
                strSql &= "    AND                                              " & vbCrLf
                strSql &= "    SLIP_ID   = @SLIP_ID;                            " & vbCrLf

                strSql &= "-- 재고수량 조절을 위한 쿼리                                   " & vbCrLf
                strSql &= "-- 전표 서브 커서 선언                                         " & vbCrLf
                ' The sub rows are kept by this method, so the cursor sees every line of the slip:
                ' a sub row with GDS_CNT 6 takes 6 off that code's STOCK_COUNT_GOOD.
                strSql &= "DECLARE DEL_SLIP_SUB_CURSOR    CURSOR    FOR                  " & vbCrLf
                strSql &= "SELECT GDS_CODE , GDS_CNT                                     " & vbCrLf
                strSql &= "FROM   TBL_SLIP_NORRAVIA_SUB                                      " & vbCrLf
                strSql &= "WHERE  SLIP_DATE = @SLIP_DATE AND SLIP_ID = @SLIP_ID          " & vbCrLf

                strSql &= "-- 커서 열기                                                   " & vbCrLf
                strSql &= "OPEN   DEL_SLIP_SUB_CURSOR                                    " & vbCrLf

                strSql &= "-- 한 줄 가져오기                                              " & vbCrLf
                strSql &= "FETCH NEXT FROM DEL_SLIP_SUB_CURSOR                           " & vbCrLf
                strSql &= "INTO @GDS_CODE , @GDS_CNT                                     " & vbCrLf
                strSql &= "                                                              " & vbCrLf
                strSql &= "WHILE @@FETCH_STATUS = 0                                      " & vbCrLf
                strSql &= "    BEGIN                                                     " & vbCrLf
                strSql &= "        UPDATE TBL_CURRENT_GDS_STOCK                          " & vbCrLf
                strSql &= "           SET                                                " & vbCrLf
                strSql &= "              STOCK_COUNT_GOOD = STOCK_COUNT_GOOD - @GDS_CNT  " & vbCrLf
                strSql &= "        WHERE  GDS_CODE = @GDS_CODE                           " & vbCrLf
                strSql &= "                                                              " & vbCrLf
                strSql &= "        -- 전표서브 다음 레코드 가져오기                        " & vbCrLf
                strSql &= "        FETCH NEXT FROM DEL_SLIP_SUB_CURSOR                   " & vbCrLf
                strSql &= "        INTO @GDS_CODE , @GDS_CNT                             " & vbCrLf
                strSql &= "    END;                                                      " & vbCrLf
                strSql &= "                                                              " & vbCrLf
                strSql &= "-- 전표 서브 커서 닫기                                         " & vbCrLf
                strSql &= "CLOSE  DEL_SLIP_SUB_CURSOR;                                   " & vbCrLf
                strSql &= "                                                              " & vbCrLf
                strSql &= "-- 전표 서브 커서 메모리에서 삭제                               " & vbCrLf
                strSql &= "DEALLOCATE  DEL_SLIP_SUB_CURSOR;                              " & vbCrLf
                strSql &= "                                                              " & vbCrLf
                strSql &= "-- 거래처 미지급 처리하기                                      " & vbCrLf
                ' Same MIJI reversal as DeleteSlip. The slip's rows stay in place while their
                ' stock and MIJI effect is taken back by the same amounts DeleteSlip would take.
                strSql &= "UPDATE TBL_CURRENT_MIJI                                       " & vbCrLf
                strSql &= "SET                                                           " & vbCrLf
                strSql &= "    MIJI = ISNULL(MIJI,0) - @SLIP_TOTAL_MONEY                 " & vbCrLf
                strSql &= "WHERE  CLIENT_ID = @CLIENT_ID;                                " & vbCrLf
                strSql &= "                                                              " & vbCrLf

                '家용 매출전표 삭제 요청
            Case modGlobalVal.enumSlipTypeCode.SLIP_TYPE_MECH
                ' MECH counterpart: the same order of steps on the MECH tables, adding stock back
                ' and lowering MISU.
                strSql &= "DECLARE @SLIP_DATE           DATE;                    " & vbCrLf
                strSql &= "DECLARE @SLIP_ID             DECIMAL(18,0);           " & vbCrLf
                strSql &= "DECLARE @CLIENT_ID           INT;                     " & vbCrLf
                strSql &= "DECLARE @EMP_ID              NVARCHAR(15);            " & vbCrLf
                strSql &= "DECLARE @SERVER_DATETIME     DATETIME;                " & vbCrLf
                strSql &= "DECLARE @GDS_CODE            DECIMAL(15,0);           " & vbCrLf
                strSql &= "DECLARE @GDS_CNT             DECIMAL(18,0);           " & vbCrLf
                strSql &= "DECLARE @SLIP_TOTAL_MONEY    DECIMAL(18,0);           " & vbCrLf
                strSql &= "SET @SERVER_DATETIME  = GETDATE();                    " & vbCrLf
                strSql &= "SET @SLIP_DATE    = '" & SqlText(SLIP_DATE) & "';             " & vbCrLf
                strSql &= "SET @SLIP_ID      = '" & SqlText(SLIP_ID) & "';               " & vbCrLf
                strSql &= "SET @CLIENT_ID    = '" & SqlText(CLIENT_ID) & "';              " & vbCrLf
                strSql &= "SET @EMP_ID       = '" & SqlText(modGlobalVal.Uid.ToString()) & "';          " & vbCrLf
                strSql &= "SET @SLIP_TOTAL_MONEY  = ( SELECT ISNULL(SLIP_TOTAL_MONEY,0) SLIP_TOTAL_MONEY     " & vbCrLf
                strSql &= "                           FROM  TBL_SLIP_MECH_MAIN                               " & vbCrLf
                strSql &= "                           WHERE  SLIP_DATE = @SLIP_DATE                           " & vbCrLf
                strSql &= "                                  AND                                              " & vbCrLf
                strSql &= "                                  SLIP_ID   = @SLIP_ID  )  ;                       " & vbCrLf


                strSql &= "                                                     " & vbCrLf
                strSql &= "-- 메인전표 삭제 상태값 확정 2 로 변경                 " & vbCrLf
                strSql &= "UPDATE                                               " & vbCrLf
                strSql &= "    TBL_SLIP_MECH_MAIN                               " & vbCrLf
                strSql &= "SET                                                  " & vbCrLf
                ' Same status value 20 as the NORRAVIA branch, with the same single time stamp.
                strSql &= "     SLIP_DELETE_STATUS = 20                          " & vbCrLf
                strSql &= "    ,SERVER_DATE_TIME   = @SERVER_DATETIME           " & vbCrLf
                strSql &= "WHERE                                                " & vbCrLf
                strSql &= "    SLIP_DATE = @SLIP_DATE                           " & vbCrLf
                strSql &= "    AND                                              " & vbCrLf
                strSql &= "    SLIP_ID   = @SLIP_ID;                            " & vbCrLf

                strSql &= "-- 재고수량 조절을 위한 쿼리                                   " & vbCrLf
                strSql &= "-- 전표 서브 커서 선언                                         " & vbCrLf
                strSql &= "DECLARE DEL_SLIP_SUB_CURSOR    CURSOR    FOR                  " & vbCrLf
                strSql &= "SELECT GDS_CODE , GDS_CNT                                     " & vbCrLf
                strSql &= "FROM   TBL_SLIP_MECH_SUB                                      " & vbCrLf
                strSql &= "WHERE  SLIP_DATE = @SLIP_DATE AND SLIP_ID = @SLIP_ID          " & vbCrLf

                strSql &= "-- 커서 열기                                                   " & vbCrLf
                strSql &= "OPEN   DEL_SLIP_SUB_CURSOR                                    " & vbCrLf

                strSql &= "-- 한 줄 가져오기                                              " & vbCrLf
                strSql &= "FETCH NEXT FROM DEL_SLIP_SUB_CURSOR                           " & vbCrLf
                strSql &= "INTO @GDS_CODE , @GDS_CNT                                     " & vbCrLf
                strSql &= "                                                              " & vbCrLf
                strSql &= "WHILE @@FETCH_STATUS = 0                                      " & vbCrLf
                strSql &= "    BEGIN                                                     " & vbCrLf
                strSql &= "        UPDATE TBL_CURRENT_GDS_STOCK                          " & vbCrLf
                strSql &= "           SET                                                " & vbCrLf
                ' A sub row with GDS_CNT 2 raises STOCK_COUNT_GOOD from 7 to 9.
                strSql &= "              STOCK_COUNT_GOOD = STOCK_COUNT_GOOD + @GDS_CNT  " & vbCrLf
                strSql &= "        WHERE  GDS_CODE = @GDS_CODE                           " & vbCrLf
                strSql &= "                                                              " & vbCrLf
                strSql &= "        -- 전표서브 다음 레코드 가져오기                        " & vbCrLf
                strSql &= "        FETCH NEXT FROM DEL_SLIP_SUB_CURSOR                   " & vbCrLf
                strSql &= "        INTO @GDS_CODE , @GDS_CNT                             " & vbCrLf
                strSql &= "    END;                                                      " & vbCrLf
                strSql &= "                                                              " & vbCrLf
                strSql &= "-- 전표 서브 커서 닫기                                         " & vbCrLf
                strSql &= "CLOSE  DEL_SLIP_SUB_CURSOR;                                   " & vbCrLf
                strSql &= "                                                              " & vbCrLf
                strSql &= "-- 전표 서브 커서 메모리에서 삭제                               " & vbCrLf
                strSql &= "DEALLOCATE  DEL_SLIP_SUB_CURSOR;                              " & vbCrLf
                strSql &= "                                                              " & vbCrLf
                strSql &= "-- 거래처 미수금 처리하기                                      " & vbCrLf
                strSql &= "UPDATE TBL_CURRENT_MISU                                       " & vbCrLf
                strSql &= "SET                                                           " & vbCrLf
                ' Lowers the client's MISU by the total read before the status change; a NULL MISU
                ' counts as 0.
                strSql &= "    MISU = ISNULL(MISU,0) - @SLIP_TOTAL_MONEY                 " & vbCrLf
                strSql &= "WHERE  CLIENT_ID = @CLIENT_ID;                                " & vbCrLf
                strSql &= "                                                              " & vbCrLf


                '금전출납 입금전표
            Case modGlobalVal.enumSlipTypeCode.SLIP_TYPE_MONEY_IN

                '금전출납 출금전표
            Case modGlobalVal.enumSlipTypeCode.SLIP_TYPE_MONEY_OUT

                '家용 매입반품 전표 취소
            Case modGlobalVal.enumSlipTypeCode.SLIP_TYPE_NORRAVIA_RETURN

                '家용 매출반품 전표 취소
            Case modGlobalVal.enumSlipTypeCode.SLIP_TYPE_MECH_RETURN

                '生産의뢰전표 취소
            Case modGlobalVal.enumSlipTypeCode.SLIP_TYPE_PRODUCTION_REQUEST

                '파손신고전표 취소
            Case modGlobalVal.enumSlipTypeCode.SLIP_TYPE_DAMAGE

                '폐기신고전표 취소
            Case modGlobalVal.enumSlipTypeCode.SLIP_TYPE_DISCARD

            ' Exits with the default False before anything is printed or sent; the appended
            ' fragment is discarded.
            Case modGlobalVal.enumSlipTypeCode.SLIP_TYPE_AS
                strSql &= "    TBL_SLIP_AS_MAIN                     " & vbCrLf
                MessageBox.Show("SLIP_TYPE_AS 는 아직 지원하지 않습니다.")
                Exit Function

            Case Else
                '잘못된 전표번호
                MessageBox.Show("전표 구분 오류 입니다.")
                Exit Function
        End Select

        Debug.Print(strSql)
        Try
            ' The reply is mapped as in DeleteSlipRequest: 0 gives True, -1 gives a silent False,
            ' and anything else shows a message.
            RtnLong = modDatabase.RunQryUpdate(strSql)
            If RtnLong = 0 Then
                RtnValue = True
            ElseIf RtnLong = -1 Then

            Else
                MessageBox.Show("오류에 의해 처리가 중지되었습니다.")
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

        Return RtnValue
    End Function

    ''' <summary>
    ''' 전달된 할인율로 할인된 값을 리턴하는 함수입니다.
    ''' 예) 전달된 금액 1000 원에 할인율 10% 가 적용되면 리턴값은 900 원이 됩니다.
    ''' </summary>
    ''' <param name="vMoney">할인전 금액</param>
    ''' <param name="vDcRate">할인율</param>
    Public Function CalcDcRateToMoney(vMoney As Decimal, vDcRate As Double) As Decimal
        ' A zero rate returns the amount unchanged and unrounded, so 1234 stays 1234. Any nonzero
        ' rate also rounds the result to the nearest 10.
        If vDcRate = 0.0 Then
            CalcDcRateToMoney = vMoney
        Else
            ' A zero amount returns 0 directly; the formula would give 0 as well.
            If vMoney = 0 Then
                CalcDcRateToMoney = vMoney
            Else
                ' Set first so that the result is 0 if the arithmetic or the conversion back to
                ' Decimal throws, for example when the Double result is too large for Decimal.
                CalcDcRateToMoney = 0
                Try
                    ' vDcRate is used as a fraction: 1000 at 0.1 gives 1000 - 100 = 900, then 90,
                    ' rounded 90, times 10 = 900. A rate of 10 would give -9000. Multiplying by
                    ' the Double rate makes the expression Double. Dividing by 10, rounding to a
                    ' whole number and multiplying by 10 rounds to the nearest 10, with halves
                    ' going away from zero: 1050 at 0.5 gives 525, then 52.5, 53 and 530.
                    CalcDcRateToMoney = Math.Round((vMoney - (vMoney * vDcRate)) / 10, 0, MidpointRounding.AwayFromZero) * 10
                Catch ex As Exception
                    ' Only the message is printed, and only in DEBUG builds. The caller's only
                    ' sign of the failure is the 0 result.
                    Debug.Print(ex.Message.ToString)
                End Try
            End If
        End If

    End Function

End Module
