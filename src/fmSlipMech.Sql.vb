' Builds the T-SQL batches that create, rewrite and remove a sales slip, made of a [sale] header
' row and its [sale-sub] line rows, from the form's header controls and the fGrid rows. It also
' wires up the delivery combo, grid focus and loading of production requests. Each Make function
' returns one batch string whose last statement selects the slip number, or "" when building the
' text throws. All values go into the batch as literals through SqlText and SqlNumber. Updates and
' deletes remove the existing lines one row at a time through a cursor before the grid rows are
' inserted again or the header is deleted.
Option Explicit On
Imports C1.Win.C1Command
Imports C1.Win.C1Input
Imports C1.C1Excel
Imports C1.Win.C1Report
Imports C1.Win.C1FlexGrid


Partial Public Class fmSlipMech
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Turns any value into text that can sit between single quotes in the generated SQL: Nothing
    ''' becomes an empty string and each quote is doubled, so O'Neil becomes O''Neil and the literal
    ''' still ends where the batch expects it to.
    ''' </summary>
    Private Function SqlText(ByVal value As Object) As String
        If IsNothing(value) Then Return ""
        Return Replace(value.ToString, "'", "''")
    End Function

    ''' <summary>
    ''' Turns a value into an unquoted SQL number: Nothing becomes "0", and anything else goes
    ''' through CDec, so a non-numeric value throws and the calling Make function returns "".
    ''' </summary>
    Private Function SqlNumber(ByVal value As Object) As String
        If IsNothing(value) Then Return "0"
        ' The invariant culture always writes "." as the decimal separator, so 1234.5 becomes
        ' "1234.5" even when the user's locale would write "1234,5", which SQL would read as two
        ' values.
        Return CDec(value).ToString(System.Globalization.CultureInfo.InvariantCulture)
    End Function

    ''' <summary>
    ''' Returns one batch that computes a new slip number, inserts the header and then one line per
    ''' filled grid row. It ends by selecting the new number, so whoever runs it can read the number
    ''' back as the batch's only result set.
    ''' </summary>
    Private Function MakeSqlNew() As String
        Dim msg As String = ""
        Dim sql As String = ""

        Try
            ' Every variable is declared at the top and no GO separator is ever emitted, so the
            ' whole text runs as a single batch and @NEW_SLIP_NO stays visible to every line
            ' insert below.
            msg &= "-- 변수 선언 시작                                                                         " & vbCrLf
            msg &= "DECLARE @NEW_SLIP_NO             NVARCHAR(50)                                             " & vbCrLf
            msg &= "DECLARE @GDS_CODE                NVARCHAR(50)                                             " & vbCrLf
            msg &= "DECLARE @GDS_PRICE               INT                                                      " & vbCrLf
            msg &= "DECLARE @GDS_DEFAULT_PRICE       INT                                                      " & vbCrLf
            msg &= "DECLARE @GDS_COUNT               INT                                                      " & vbCrLf
            msg &= "DECLARE @SUB_REMARKS             NVARCHAR(100)                                            " & vbCrLf
            msg &= "DECLARE @SUB_REMARKS_OUT         NVARCHAR(100)                                            " & vbCrLf
            msg &= "-- 변수 선언 끝                                                                           " & vbCrLf
            msg &= "SELECT                                                                                    " & vbCrLf
            ' The prefix is the slip date as yyMM. SQL adds left to right: the prefix and the last
            ' four digits concatenate as text, and the "+ 1" then converts that text to an
            ' integer. So if the highest number this month ends in 0012, the result is yyMM0013.
            ' With no slip yet, MAX gives NULL, ISNULL supplies 0000, and the first number is
            ' yyMM0001.
            msg &= "    @NEW_SLIP_NO = '" & Format(dtSlipDate.Value, "yy") & Format(dtSlipDate.Value, "MM") & "' + B.최종발행순번 + 1 --) AS 신규발행순번     " & vbCrLf
            msg &= "FROM                                                                                      " & vbCrLf
            msg &= "(                                                                                        " & vbCrLf
            msg &= "	SELECT                                                                                  " & vbCrLf
            msg &= "		ISNULL(RIGHT(A.최종전표번호,4),'0000') AS 최종발행순번                         " & vbCrLf
            msg &= "	FROM                                                                                    " & vbCrLf
            msg &= "		(                                                                                   " & vbCrLf
            msg &= "		SELECT MAX([sale no]) 최종전표번호                                                  " & vbCrLf
            msg &= "		FROM   [sale]                                                                       " & vbCrLf
            ' The two bounds limit MAX to numbers carrying this month's yyMM prefix. [sale no] is
            ' text, so the range is compared as strings from yyMM0000 to yyMM9999.
            msg &= "		WHERE  [sale no] >= '" & Format(dtSlipDate.Value, "yy") & Format(dtSlipDate.Value, "MM") & "0000'" & vbCrLf
            msg &= "		       AND                                                                                       " & vbCrLf
            msg &= "		       [sale no] <= '" & Format(dtSlipDate.Value, "yy") & Format(dtSlipDate.Value, "MM") & "9999'" & vbCrLf
            msg &= "		) AS A                                                                              " & vbCrLf
            msg &= ") AS B;                                                                                  " & vbCrLf
            msg &= "INSERT INTO [sale]                                                                       " & vbCrLf
            msg &= "(                                                                                        " & vbCrLf
            msg &= "	 [sale no]                                                                              " & vbCrLf
            msg &= "	,[업체code]                                                                             " & vbCrLf
            msg &= "	,[일자]                                                                                 " & vbCrLf
            msg &= "	,[생산의뢰 Number]                                                                      " & vbCrLf
            msg &= "	,[emp_id]                                                                               " & vbCrLf
            msg &= "	-- ,[emp_id_modify]    -- 처음에 전표를 만들때에는 NULL 이 들어감..                     " & vbCrLf
            msg &= "	,output_bill_remark                                                                     " & vbCrLf
            msg &= "	,배송물류code                                                                           " & vbCrLf
            msg &= "	,배송물류값                                                                             " & vbCrLf
            msg &= "	,작성일시           -- 전표의 최초 작성일자 , 이코드는 신규작성이므로 수정일자는 건드리지 않음 " & vbCrLf
            msg &= ")                                                                                        " & vbCrLf
            msg &= "    Values                                                                               " & vbCrLf
            msg &= "(                                                                                        " & vbCrLf
            msg &= "   @NEW_SLIP_NO                                                                          " & vbCrLf
            ' Each text control is trimmed and passed through SqlText inside quotes, so an empty
            ' box stores an empty string rather than NULL.
            msg &= ",'" & SqlText(lblClientCode.Text.Trim) & "'                                                       " & vbCrLf
            ' The slip date is written as a yyyy-MM-dd literal. Only its date part is stored here,
            ' while 작성일시 further down takes the server clock through getdate().
            msg &= ",'" & Format(dtSlipDate.Value, "yyyy-MM-dd") & "'                                        " & vbCrLf
            msg &= ",'" & SqlText(Trim(txtProductionRequest.Text.Trim)) & "'                                          " & vbCrLf
            msg &= ",'" & SqlText(modGlobalVal.Uid) & "'                  --  작업직원ID                                           " & vbCrLf
            msg &= ",'" & SqlText(txtSlipMemo1.Text.Trim) & "'                                                        " & vbCrLf
            ' The selected position in the delivery combo is stored, not its CODE value.
            ' ComboSetup prefixes each display text with that same position number, so the number
            ' the user sees is the one saved.
            msg &= ", " & cbo배송물류코드.SelectedIndex & "                                                  " & vbCrLf
            ' An empty amount box gives Nothing, which SqlNumber writes as 0.
            msg &= ", " & SqlNumber(txt배송물류값.Value) & "                                                            " & vbCrLf
            msg &= ",  getdate()                                                                             " & vbCrLf
            msg &= ");                                                                                       " & vbCrLf
            msg &= "    /* --================================================ */       " & vbCrLf


            ' Row 0 is the grid's header row, so data starts at row 1. A row with no 품목코드 is
            ' skipped and produces no line insert.
            For r As Integer = 1 To fGrid.Rows.Count - 1
                If IsNothing(fGrid.Item(r, "품목코드")) Then Continue For

                ' The same variables are overwritten for every row right before its INSERT, so
                ' each insert reads only that row's values. Text cells go through SqlText and
                ' numeric cells through SqlNumber.
                msg &= "SET @GDS_CODE          =  '" & SqlText(fGrid.Item(r, "품목코드")) & "';  " & vbCrLf
                msg &= "SET @GDS_COUNT         =  " & SqlNumber(fGrid.Item(r, "수량")) & ";        " & vbCrLf
                msg &= "SET @GDS_PRICE         =  " & SqlNumber(fGrid.Item(r, "단가")) & ";        " & vbCrLf
                msg &= "SET @GDS_DEFAULT_PRICE =  " & SqlNumber(fGrid.Item(r, "기본할인단가")) & ";        " & vbCrLf
                msg &= "SET @SUB_REMARKS      =  '" & SqlText(fGrid.Item(r, "내부비고")) & "';  " & vbCrLf
                msg &= "SET @SUB_REMARKS_OUT  =  '" & SqlText(fGrid.Item(r, "출력비고")) & "';  " & vbCrLf
                msg &= "INSERT INTO [sale-sub]                                            " & vbCrLf
                msg &= "    (                                                          " & vbCrLf
                msg &= "     [sale no]                                                 " & vbCrLf
                msg &= "    ,code                                                      " & vbCrLf
                msg &= "    ,수량                                                      " & vbCrLf
                msg &= "    ,단가                                                      " & vbCrLf
                msg &= "    ,기본할인단가                                              " & vbCrLf
                msg &= "    ,remarks                                                   " & vbCrLf
                msg &= "    ,[output_remarks]                                          " & vbCrLf
                msg &= "    )                                                          " & vbCrLf
                msg &= "    VALUES                                                     " & vbCrLf
                msg &= "    (                                                          " & vbCrLf
                ' Every line takes the number computed once at the top of the batch, which ties
                ' all inserted lines to the header inserted just before.
                msg &= "        @NEW_SLIP_NO                                           " & vbCrLf
                msg &= "     ,  @GDS_CODE                                              " & vbCrLf
                msg &= "     ,  @GDS_COUNT                                             " & vbCrLf
                msg &= "     ,  @GDS_PRICE                                             " & vbCrLf
                msg &= "     ,  @GDS_DEFAULT_PRICE                                     " & vbCrLf
                msg &= "     ,  @SUB_REMARKS                                           " & vbCrLf
                msg &= "     ,  @SUB_REMARKS_OUT                                       " & vbCrLf
                msg &= "    );                                                         " & vbCrLf
            Next
            msg &= "/* ------------------------------------------------------------------------  */" & vbCrLf
            ' This SELECT is the batch's final statement and hands the generated slip number back
            ' to the caller.
            msg &= "SELECT @NEW_SLIP_NO;                                           " & vbCrLf
            sql = msg

        Catch ex As Exception
            ' Any exception while building the text, such as CDec rejecting a grid cell, makes the
            ' function return "". A caller has to treat the empty string as a failed build.
            Debug.Print(ex.Message)
            sql = ""
        End Try

        ' The accumulated text is printed even after a failure, so the debug output then shows the
        ' batch up to the point where it stopped.
        Debug.Print(msg)
        Return sql

    End Function
    ''' <summary>
    ''' Returns one batch that rewrites an existing slip: it updates the header, deletes every
    ''' current line of that slip and inserts the grid rows again. It ends by selecting the slip
    ''' number it worked on.
    ''' </summary>
    Private Function MakeSqlUpdate() As String
        Dim msg As String = ""
        Dim sql As String = ""

        Try
            msg = ""
            msg &= "-- 변수 선언 시작                                                                         " & vbCrLf
            msg &= "DECLARE @UPDATE_SLIP_NO     NVARCHAR(50)                                                  " & vbCrLf
            msg &= "DECLARE @GDS_CODE        NVARCHAR(50)                                                     " & vbCrLf
            msg &= "DECLARE @GDS_PRICE       INT                                                              " & vbCrLf
            msg &= "DECLARE @GDS_DEFAULT_PRICE       INT                                                      " & vbCrLf
            msg &= "DECLARE @GDS_COUNT       INT                                                              " & vbCrLf
            msg &= "DECLARE @SUB_REMARKS     NVARCHAR(100)                                                    " & vbCrLf
            msg &= "DECLARE @SUB_REMARKS_OUT NVARCHAR(100)                                                    " & vbCrLf
            msg &= "-- 변수 선언 끝                                                                           " & vbCrLf
            ' The slip to change is identified only by the trimmed text of lblSlipCode, and that
            ' number is never recomputed here.
            msg &= "SET @UPDATE_SLIP_NO = '" & SqlText(lblSlipCode.Text.Trim) & "'                                     " & vbCrLf
            msg &= "-- 전표 번호 만들기 끝...                                                                 " & vbCrLf
            ' 일자 and 작성일시 are left out of the SET list, so the slip keeps its original date and
            ' creation time. emp_id_modify and 수정일시 record the current user and the server time
            ' instead.
            msg &= "UPDATE [sale]                                                                              " & vbCrLf
            msg &= "SET                                                                                       " & vbCrLf
            msg &= "	 [업체code]           ='" & SqlText(lblClientCode.Text.Trim) & "'                                 " & vbCrLf
            msg &= "	,[생산의뢰 Number]    ='" & SqlText(txtProductionRequest.Text.Trim) & "'                                " & vbCrLf
            msg &= "	,[output_bill_remark] ='" & SqlText(txtSlipMemo1.Text.Trim) & "'                              " & vbCrLf
            msg &= "	,[emp_id_modify]      ='" & SqlText(modGlobalVal.Uid) & "'                                                  " & vbCrLf
            msg &= " , 배송물류code = " & cbo배송물류코드.SelectedIndex & "                                " & vbCrLf
            msg &= " , 배송물류값   = " & SqlNumber(txt배송물류값.Value) & "                                          " & vbCrLf
            msg &= " , 수정일시       = getdate()                                                            " & vbCrLf
            msg &= "WHERE                                                                                     " & vbCrLf
            msg &= "    [sale no]  = @UPDATE_SLIP_NO                                                        " & vbCrLf
            msg &= "-----------------------------------------------------------------------                   " & vbCrLf
            msg &= "-- 매입디테일 테이블에서 전표의 상세 리스트 개별 삭제 처리 쿼리                           " & vbCrLf
            msg &= "-----------------------------------------------------------------------                   " & vbCrLf
            ' These variables receive each fetched row's key pair so the loop can delete exactly
            ' that row.
            msg &= "DECLARE @SlipNo     nvarchar(50)                                                          " & vbCrLf
            msg &= "DECLARE @SlipSubNo  int                                                                   " & vbCrLf
            msg &= "-- 변수 선언 끝                                                                           " & vbCrLf
            msg &= "-----------------------------------------------------------------------                   " & vbCrLf
            msg &= "-- 커서 선언 및 사용테이블 정의                                                           " & vbCrLf
            msg &= "-----------------------------------------------------------------------                   " & vbCrLf
            ' The cursor's row set is fixed to this slip's lines as they stand when it opens,
            ' before any new line is inserted.
            msg &= "DECLARE Cur CURSOR FOR                                                                    " & vbCrLf
            msg &= "SELECT SD.[sale no] , SD.subkey FROM [sale-sub] as sd                                    " & vbCrLf
            msg &= "WHERE  SD.[sale no] = @UPDATE_SLIP_NO;                                                  " & vbCrLf
            msg &= "-----------------------------------------------------------------------                   " & vbCrLf
            msg &= "OPEN Cur;                                       -- 커서 오픈                              " & vbCrLf
            msg &= "FETCH NEXT FROM Cur INTO @SlipNo, @SlipSubNo;   -- 최초 레코드 한개 읽어 오기             " & vbCrLf
            msg &= "-----------------------------------------------------------------------                   " & vbCrLf
            msg &= "WHILE @@FETCH_STATUS = 0                                                                  " & vbCrLf
            msg &= "BEGIN                                                                                     " & vbCrLf
            msg &= "    -- 삭제성공이면 트리거 동작하여 재고 변경됨.                                          " & vbCrLf
            ' One DELETE per fetched row, matched on both [sale no] and subkey, so each existing
            ' line is removed as its own statement.
            msg &= "    DELETE FROM [sale-sub]  WHERE [sale no] = @SlipNo AND [SUBKEY] = @SlipSubNo          " & vbCrLf
            msg &= "	FETCH NEXT FROM Cur	INTO @SlipNo, @SlipSubNo;   -- 다음 레코드 한개 읽어 오기            " & vbCrLf
            msg &= "END                                                                                       " & vbCrLf
            msg &= "-----------------------------------------------------------------------                   " & vbCrLf
            msg &= "CLOSE Cur;                                                                                " & vbCrLf
            ' Deallocating drops the name Cur, so the next batch on the same connection can
            ' declare a cursor of that name again.
            msg &= "DEALLOCATE Cur;                                                                           " & vbCrLf
            msg &= "-----------------------------------------------------------------------                   " & vbCrLf
            msg &= "-- 커서 닫고 메모리 해제                                                                  " & vbCrLf
            msg &= "-- 위에서 사용한 지역변수는 아직 살아 있음 , GO 명령을 사용하면 변수들을 사용할 수 없음   " & vbCrLf

            ' The inserts must come after the cursor loop. Lines inserted earlier would already
            ' exist when the cursor opens and would be deleted with the old ones. If the grid has
            ' no filled rows, the slip is left with a header and no lines.
            For r As Integer = 1 To fGrid.Rows.Count - 1
                If IsNothing(fGrid.Item(r, "품목코드")) Then Continue For

                msg &= "SET @GDS_CODE         =  '" & SqlText(fGrid.Item(r, "품목코드")) & "';  " & vbCrLf
                msg &= "SET @GDS_COUNT        =  " & SqlNumber(fGrid.Item(r, "수량")) & ";        " & vbCrLf
                msg &= "SET @GDS_PRICE        =  " & SqlNumber(fGrid.Item(r, "단가")) & ";        " & vbCrLf
                msg &= "SET @GDS_DEFAULT_PRICE =  " & SqlNumber(fGrid.Item(r, "기본할인단가")) & ";        " & vbCrLf
                msg &= "SET @SUB_REMARKS      =  '" & SqlText(fGrid.Item(r, "내부비고")) & "';  " & vbCrLf
                msg &= "SET @SUB_REMARKS_OUT  =  '" & SqlText(fGrid.Item(r, "출력비고")) & "';  " & vbCrLf
                msg &= "INSERT INTO [sale-sub]                                            " & vbCrLf
                msg &= "    (                                                          " & vbCrLf
                msg &= "     [sale no]                                                 " & vbCrLf
                msg &= "    ,code                                                      " & vbCrLf
                msg &= "    ,수량                                                      " & vbCrLf
                msg &= "    ,단가                                                      " & vbCrLf
                msg &= "    ,기본할인단가                                              " & vbCrLf
                msg &= "    ,remarks                                                   " & vbCrLf
                msg &= "    ,[output_remarks]                                          " & vbCrLf
                msg &= "    )                                                          " & vbCrLf
                msg &= "    VALUES                                                     " & vbCrLf
                msg &= "    (                                                          " & vbCrLf
                ' The re-inserted lines reuse the existing slip number, but each gets a fresh row
                ' in [sale-sub], so the old subkey values do not come back.
                msg &= "        @UPDATE_SLIP_NO                                        " & vbCrLf
                msg &= "     ,  @GDS_CODE                                              " & vbCrLf
                msg &= "     ,  @GDS_COUNT                                             " & vbCrLf
                msg &= "     ,  @GDS_PRICE                                             " & vbCrLf
                msg &= "     ,  @GDS_DEFAULT_PRICE                                     " & vbCrLf
                msg &= "     ,  @SUB_REMARKS                                           " & vbCrLf
                msg &= "     ,  @SUB_REMARKS_OUT                                       " & vbCrLf
                msg &= "    );                                                         " & vbCrLf
            Next
            ' Returns the slip number as the batch's result set, matching what MakeSqlNew returns.
            msg &= "SELECT @UPDATE_SLIP_NO;                                           " & vbCrLf
            sql = msg

        Catch ex As Exception
            Debug.Print(ex.Message)
            sql = ""
        End Try

        Debug.Print(msg)
        Return sql

    End Function

    ''' <summary>
    ''' Returns one batch that deletes every line of the slip named in lblSlipCode one row at a
    ''' time, then deletes its header. It ends by selecting that slip number.
    ''' </summary>
    Private Function MakeSqlDelete() As String
        Dim msg As String = ""
        Dim sql As String = ""

        Try
            msg &= "-----------------------------------------------------------------------                   " & vbCrLf
            msg &= "-- 매출디테일 테이블에서 전표의 상세 리스트 개별 삭제 처리 쿼리                           " & vbCrLf
            msg &= "-----------------------------------------------------------------------                   " & vbCrLf
            msg &= "DECLARE @SlipNo     nvarchar(50)                                                          " & vbCrLf
            msg &= "DECLARE @SlipSubNo  int                                                                   " & vbCrLf
            msg &= "-- 변수 선언 끝                                                                           " & vbCrLf
            msg &= "-----------------------------------------------------------------------                   " & vbCrLf
            msg &= "-- 커서 선언 및 사용테이블 정의                                                           " & vbCrLf
            msg &= "-----------------------------------------------------------------------                   " & vbCrLf
            ' @SlipNo has to be set before OPEN, because the cursor's WHERE reads the variable
            ' when the cursor opens.
            msg &= "SET @SlipNo = '" & SqlText(lblSlipCode.Text.Trim) & "';                                            " & vbCrLf
            msg &= "DECLARE Cur CURSOR FOR                                                                    " & vbCrLf
            ' Only subkey is fetched, since the slip number is already fixed in @SlipNo.
            msg &= "SELECT SD.subkey FROM [sale-sub] as sd                                     " & vbCrLf
            msg &= "WHERE  SD.[sale no] = @SlipNo;                                                            " & vbCrLf
            msg &= "-----------------------------------------------------------------------                   " & vbCrLf
            msg &= "OPEN Cur;                              -- 커서 오픈                              " & vbCrLf
            msg &= "FETCH NEXT FROM Cur INTO @SlipSubNo;   -- 최초 레코드 한개 읽어 오기             " & vbCrLf
            msg &= "-----------------------------------------------------------------------                   " & vbCrLf
            msg &= "WHILE @@FETCH_STATUS = 0                                                                  " & vbCrLf
            msg &= "BEGIN                                                                                     " & vbCrLf
            msg &= "    -- 삭제성공이면 트리거 동작하여 재고 변경됨.                                          " & vbCrLf
            msg &= "    DELETE FROM [sale-sub]  WHERE [SALE NO] = @SlipNo AND [SUBKEY] = @SlipSubNo              " & vbCrLf
            msg &= "	FETCH NEXT FROM Cur	INTO @SlipSubNo;   -- 다음 레코드 한개 읽어 오기            " & vbCrLf
            msg &= "END                                                                                       " & vbCrLf
            msg &= "-----------------------------------------------------------------------                   " & vbCrLf
            msg &= "CLOSE Cur;                                                                                " & vbCrLf
            msg &= "DEALLOCATE Cur;                                                                           " & vbCrLf
            msg &= "-----------------------------------------------------------------------                   " & vbCrLf
            msg &= "-- 커서 닫고 메모리 해제                                                                  " & vbCrLf
            msg &= "-----------------------------------------------------------------------                   " & vbCrLf
            msg &= "-- 위에서 사용한 지역변수는 아직 살아 있음 , GO 명령을 사용하면 변수들을 사용할 수 없음   " & vbCrLf
            msg &= "-- 매출마스터 테이블에서 삭제 처리 쿼리                                                   " & vbCrLf
            msg &= "-----------------------------------------------------------------------                   " & vbCrLf
            ' The header is deleted only after the loop has removed every line of the slip.
            msg &= "DELETE FROM SALE  WHERE [SALE NO] = @SlipNo                                               " & vbCrLf
            msg &= "-----------------------------------------------------------------------                   " & vbCrLf
            ' PRINT sends its text as an informational message, not as a result set, so the SELECT
            ' after it is the only row a reader gets back.
            msg &= "PRINT @SlipNo + ' 매출 전표 삭제됨..'                                                     " & vbCrLf
            msg &= "-----------------------------------------------------------------------                   " & vbCrLf
            msg &= "---------------삭제 끝 - 삭제 쿼리 끝...     --------------------------                   " & vbCrLf
            msg &= "SELECT @SlipNo;                                           " & vbCrLf
            sql = msg
        Catch ex As Exception
            ' As in the other builders, a failure returns "" while the debug print below still
            ' shows the partial text.
            Debug.Print(ex.Message)
            sql = ""
        End Try

        Debug.Print(msg)
        Return sql

    End Function

    ''' <summary>
    ''' When the grid gains focus, the current cell is moved off the header row and no further left
    ''' than the 품명 column. For example, entering at row 0 and column 0 lands on row 1 in the 품명
    ''' column.
    ''' </summary>
    Private Sub fGrid_Enter(sender As Object, e As System.EventArgs) Handles fGrid.Enter
        If Me.fGrid.Row < 1 Then Me.fGrid.Row = 1
        If Me.fGrid.Col < Me.fGrid.Cols("품명").Index Then Me.fGrid.Col = Me.fGrid.Cols("품명").Index
    End Sub

    ''' <summary>
    ''' Loads the delivery codes, ordered by CODE, into cbo배송물류코드 and selects the first entry. Any
    ''' error leaves the combo as it was, since the outer Catch ignores every exception.
    ''' </summary>
    Private Sub ComboSetup()
        Dim sql As String
        Dim list배송물류코드 As New ArrayList
        Dim list배송물류값 As New ArrayList
        Dim listDataSource As New ArrayList

        sql = "SELECT                           " & vbCrLf
        sql &= "     CODE               " & vbCrLf
        sql &= "    ,코드명             " & vbCrLf
        sql &= "FROM                    " & vbCrLf
        sql &= "     배송물류코드       " & vbCrLf
        sql &= "ORDER BY                " & vbCrLf
        sql &= "     CODE               " & vbCrLf
        Try

            ' The Case comments give RunQrySelect's results: 0 means no rows, 1 means rows, and -1
            ' means an error. Each branch closes the shared OleRdr, so the reader is released
            ' whichever way the query ends.
            Select Case RunQrySelect(sql, OleRdr)
                Case 0 '데이터 없음
                    OleRdr.Close()
                Case 1 '데이터 있음
                    Dim idx As Integer = 0
                    Do While OleRdr.Read

                        ' The value is the row's CODE and the display text is the running
                        ' position, a colon and 코드명. The first row reads "0:" plus its name, the
                        ' second "1:" plus its name, and so on. That position is what the save
                        ' batches store.
                        listDataSource.Add(New ClsComboDataSource(CStr(OleRdr("CODE")), idx.ToString & ":" & OleRdr("코드명")))
                        idx += 1
                    Loop
                    OleRdr.Close()

                    ' These two strings are the member names the combo reads from each list item
                    ' for its value and its display text. They have to be set along with
                    ' DataSource for the columns below to exist by those names.
                    cbo배송물류코드.ValueMember = "CboValue"
                    cbo배송물류코드.DisplayMember = "CboDisplay"
                    cbo배송물류코드.DataSource = listDataSource

                    ' Only the display text is shown: the value column is hidden, the display
                    ' column is set to the combo's width less 20, and the header row is turned
                    ' off.
                    cbo배송물류코드.Splits(0).DisplayColumns("CboValue").Visible = False
                    cbo배송물류코드.Splits(0).DisplayColumns("CboDisplay").Width = cbo배송물류코드.Width - 20
                    cbo배송물류코드.ColumnHeaders = False

                    Try
                        ' Errors from selecting the first entry are ignored here, which leaves the
                        ' combo with no selection.
                        cbo배송물류코드.SelectedIndex = 0
                    Catch ex As Exception

                    End Try
                Case -1 '에러 발생
                    OleRdr.Close()
                Case Else
                    OleRdr.Close()
            End Select

        Catch ex As Exception

        End Try
    End Sub


    Private Sub cboSite_Enter(sender As Object, e As System.EventArgs) Handles cboSite.Enter, cboLogis.Enter
        ' Handles entry into both cboSite and cboLogis and keeps the SelectedValue from the moment
        ' of entry in StartEditValue, so it can be compared with the value present when the
        ' control validates.
        StartEditValue = CType(sender, C1.Win.C1List.C1Combo).SelectedValue
    End Sub

    Private Sub cboLogis_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles cboLogis.Validating, cboSite.Validating
        If StartEditValue = CType(sender, C1.Win.C1List.C1Combo).SelectedValue Then
        End If
    End Sub

    ''' <summary>
    ''' Opens the production-request finder for the chosen client, then asks whether the picked
    ''' request should be added after the existing slip lines or should replace them. The text that
    ''' AddLoadRequestSlip returns goes into txtProductionRequest.
    ''' </summary>
    Private Sub btnProductionRequestLoad_Click(sender As System.Object, e As System.EventArgs) Handles btnProductionRequestLoad.Click
        ' A client must be chosen first, because its code is what the finder searches by. Without
        ' one, focus moves to the client name box and nothing is loaded.
        If lblClientCode.Text = "" Then
            MessageBox.Show("거래처가 선택되지 않았습니다." & vbCrLf & vbCrLf & "먼저 거래처를 선택하세요.", "거래처 선택 확인", MessageBoxButtons.OK)
            txtClientName.Focus()
            Exit Sub
        End If

        ' Both exchange values are cleared before the finder opens, so a value left over from an
        ' earlier search cannot be read as a new selection.
        InitReciveValue()
        InitSendValue()
        ' SendValue1 carries the client code into the finder form, which ShowDialog opens modally,
        ' so the code after it waits until the finder closes.
        SendValue1 = lblClientCode.Text.Trim
        My.Forms.fmFindProductionRequestByClientNo.ShowDialog()

        ' An empty ReciveValue1 after the dialog closes means no request was picked, so nothing
        ' changes.
        If ReciveValue1 = "" Then
            Exit Sub
        End If


        ' Button3, Cancel, is the default, so pressing Enter leaves the slip unchanged.
        Select Case MessageBox.Show("전표의 마지막줄에 추가 - (예)" & vbCrLf & vbCrLf _
                     & "전표의 전체 입력값 지우고 새로 추가 - (아니오)" & vbCrLf & vbCrLf _
                     & "불러오기 취소는 (취소) 버튼을 누르세요.", "추가 방법 확인", _
                     MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button3)

            Case Windows.Forms.DialogResult.Yes
                ' Yes keeps the current lines and appends the request's lines with AddLast, while
                ' No uses AddNew after clearing what was entered. Both write AddLoadRequestSlip's
                ' returned text into txtProductionRequest.
                txtProductionRequest.Text = AddLoadRequestSlip(ReciveValue1, SlipListAddType.AddLast)
            Case Windows.Forms.DialogResult.No
                txtProductionRequest.Text = AddLoadRequestSlip(ReciveValue1, SlipListAddType.AddNew)
            Case Windows.Forms.DialogResult.Cancel
                Exit Sub
        End Select

    End Sub
End Class
