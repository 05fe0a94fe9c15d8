-- LightERP database LIGHTERP: stored procedures the report screens call (CommandType.StoredProcedure).
-- @시작일/@종료일 are dates as text ('yyyy-MM-dd'); both ends are included.

-- 거래처별 그룹별 매출집계 (period): one row per customer and item group with the quantity and
-- amount (수량 x 단가) sold in the period.
CREATE PROCEDURE dbo.[기간별업체별그룹별_매출현황]
    @시작일 NVARCHAR(10),
    @종료일 NVARCHAR(10)
AS
BEGIN
    SELECT 헤더.[업체code]                                   AS 업체코드,
           ISNULL(매출처.[업체명], N'업체명 미지정')         AS 업체명,
           ISNULL(품목.[그룹], N'미지정')                    AS 그룹,
           CAST(SUM(ISNULL(서브.[수량], 0)) AS DECIMAL(18,0)) AS 판매수량,
           SUM(CAST(ISNULL(서브.[수량], 0) AS DECIMAL(18,0)) * ISNULL(서브.[단가], 0)) AS 판매금액
    FROM dbo.[sale-sub] AS 서브
         INNER JOIN dbo.[sale] AS 헤더 ON 서브.[sale no] = 헤더.[sale no]
         LEFT JOIN dbo.[매출처code] AS 매출처 ON 헤더.[업체code] = 매출처.[업체code]
         LEFT JOIN dbo.[품목코드] AS 품목 ON 서브.[code] = 품목.[품목코드]
    WHERE 헤더.[일자] >= CAST(@시작일 AS DATE)
      AND 헤더.[일자] <= CAST(@종료일 AS DATE)
    GROUP BY 헤더.[업체code], ISNULL(매출처.[업체명], N'업체명 미지정'), ISNULL(품목.[그룹], N'미지정')
    ORDER BY ISNULL(매출처.[업체명], N'업체명 미지정'), 헤더.[업체code], ISNULL(품목.[그룹], N'미지정')
END
GO

-- 월간 품목 수불 조회: the stock ledger of one product over the period. The first row ('이월')
-- carries the opening stock: TBL_GDS_마감재고.전월수량 of the start month plus the movements from
-- the 1st of that month to the day before @시작일. Then one row per slip line in date order; 전재고 is
-- the stock before the line and 잔량 the stock after it (생산, 매입, 반품 add; 매출 takes away).
CREATE PROCEDURE dbo.[기간별품목_재고수불추적]
    @시작일       NVARCHAR(10),
    @종료일       NVARCHAR(10),
    @검색품목코드 NVARCHAR(50)
AS
BEGIN
    DECLARE @전재고 DECIMAL(18,0)
    SET @전재고 = ISNULL((SELECT SUM([전월수량]) FROM dbo.[TBL_GDS_마감재고]
                          WHERE [작업년월] = LEFT(@시작일, 7) AND [품목코드] = @검색품목코드), 0)
                + ISNULL((SELECT SUM(CASE WHEN 내역.수불구분 = N'매출' THEN -내역.수량 ELSE 내역.수량 END)
                          FROM dbo.[품목수불내역] AS 내역
                          WHERE 내역.품목코드 = @검색품목코드
                            AND 내역.일자 >= CAST(LEFT(@시작일, 7) + '-01' AS DATE)
                            AND 내역.일자 <  CAST(@시작일 AS DATE)), 0)

    SELECT 수불.전표번호, 수불.일자, 수불.수불구분,
           @검색품목코드                         AS 품목코드,
           ISNULL(품목.[item], '')               AS 아이템,
           ISNULL(품목.[계정], '')               AS 계정,
           ISNULL(품목.[그룹], '')               AS 그룹,
           ISNULL(품목.[품명], '')               AS 품명,
           @전재고 + ISNULL((SELECT SUM(CASE WHEN 앞.수불구분 = N'매출' THEN -앞.수량 ELSE 앞.수량 END)
                             FROM dbo.[품목수불내역] AS 앞
                             WHERE 앞.품목코드 = @검색품목코드
                               AND 앞.일자 >= CAST(@시작일 AS DATE)
                               AND 앞.일자 <= CAST(@종료일 AS DATE)
                               AND 앞.정렬키 < 수불.정렬키), 0) AS 전재고,
           수불.생산수량, 수불.매입수량, 수불.반품수량, 수불.매출수량,
           @전재고 + ISNULL((SELECT SUM(CASE WHEN 앞.수불구분 = N'매출' THEN -앞.수량 ELSE 앞.수량 END)
                             FROM dbo.[품목수불내역] AS 앞
                             WHERE 앞.품목코드 = @검색품목코드
                               AND 앞.일자 >= CAST(@시작일 AS DATE)
                               AND 앞.일자 <= CAST(@종료일 AS DATE)
                               AND 앞.정렬키 <= 수불.정렬키), 0) AS 잔량,
           수불.매출액
    FROM (
        SELECT N'' AS 전표번호, CAST(CAST(@시작일 AS DATE) AS DATETIME) AS 일자, N'이월' AS 수불구분, N'' AS 정렬키,
               0 AS 생산수량, 0 AS 매입수량, 0 AS 반품수량, 0 AS 매출수량, CAST(0 AS DECIMAL(18,0)) AS 매출액
        UNION ALL
        SELECT 내역.전표번호, 내역.일자, 내역.수불구분, 내역.정렬키,
               CASE WHEN 내역.수불구분 = N'생산' THEN 내역.수량 ELSE 0 END,
               CASE WHEN 내역.수불구분 = N'매입' THEN 내역.수량 ELSE 0 END,
               CASE WHEN 내역.수불구분 = N'반품' THEN 내역.수량 ELSE 0 END,
               CASE WHEN 내역.수불구분 = N'매출' THEN 내역.수량 ELSE 0 END,
               내역.금액
        FROM dbo.[품목수불내역] AS 내역
        WHERE 내역.품목코드 = @검색품목코드
          AND 내역.일자 >= CAST(@시작일 AS DATE)
          AND 내역.일자 <= CAST(@종료일 AS DATE)
    ) AS 수불
    LEFT JOIN dbo.[품목코드] AS 품목 ON 품목.[품목코드] = @검색품목코드
    ORDER BY 수불.정렬키
END
GO

-- 월간 자재 수불 조회: the same ledger for a part, opening stock from TBL_GDS_마감재고_자재. A 생산
-- line naming the part is the part used in production, so 생산 and 매출 take away; 매입, 반품 add.
CREATE PROCEDURE dbo.[기간별자재_재고수불추적]
    @시작일       NVARCHAR(10),
    @종료일       NVARCHAR(10),
    @검색자재코드 NVARCHAR(50)
AS
BEGIN
    DECLARE @전재고 DECIMAL(18,0)
    SET @전재고 = ISNULL((SELECT SUM([전월수량]) FROM dbo.[TBL_GDS_마감재고_자재]
                          WHERE [작업년월] = LEFT(@시작일, 7) AND [품목코드] = @검색자재코드), 0)
                + ISNULL((SELECT SUM(CASE WHEN 내역.수불구분 = N'생산' OR 내역.수불구분 = N'매출' THEN -내역.수량 ELSE 내역.수량 END)
                          FROM dbo.[품목수불내역] AS 내역
                          WHERE 내역.품목코드 = @검색자재코드
                            AND 내역.일자 >= CAST(LEFT(@시작일, 7) + '-01' AS DATE)
                            AND 내역.일자 <  CAST(@시작일 AS DATE)), 0)

    SELECT 수불.전표번호, 수불.일자, 수불.수불구분,
           ISNULL(품목.[item], '')               AS 아이템,
           ISNULL(품목.[계정], '')               AS 계정,
           ISNULL(품목.[그룹], '')               AS 그룹,
           ISNULL(품목.[품명], '')               AS 자재명,
           @검색자재코드                         AS 자재코드,
           @전재고 + ISNULL((SELECT SUM(CASE WHEN 앞.수불구분 = N'생산' OR 앞.수불구분 = N'매출' THEN -앞.수량 ELSE 앞.수량 END)
                             FROM dbo.[품목수불내역] AS 앞
                             WHERE 앞.품목코드 = @검색자재코드
                               AND 앞.일자 >= CAST(@시작일 AS DATE)
                               AND 앞.일자 <= CAST(@종료일 AS DATE)
                               AND 앞.정렬키 < 수불.정렬키), 0) AS 전재고,
           수불.생산수량, 수불.매입수량, 수불.반품수량, 수불.매출수량,
           @전재고 + ISNULL((SELECT SUM(CASE WHEN 앞.수불구분 = N'생산' OR 앞.수불구분 = N'매출' THEN -앞.수량 ELSE 앞.수량 END)
                             FROM dbo.[품목수불내역] AS 앞
                             WHERE 앞.품목코드 = @검색자재코드
                               AND 앞.일자 >= CAST(@시작일 AS DATE)
                               AND 앞.일자 <= CAST(@종료일 AS DATE)
                               AND 앞.정렬키 <= 수불.정렬키), 0) AS 잔량,
           수불.매출액
    FROM (
        SELECT N'' AS 전표번호, CAST(CAST(@시작일 AS DATE) AS DATETIME) AS 일자, N'이월' AS 수불구분, N'' AS 정렬키,
               0 AS 생산수량, 0 AS 매입수량, 0 AS 반품수량, 0 AS 매출수량, CAST(0 AS DECIMAL(18,0)) AS 매출액
        UNION ALL
        SELECT 내역.전표번호, 내역.일자, 내역.수불구분, 내역.정렬키,
               CASE WHEN 내역.수불구분 = N'생산' THEN 내역.수량 ELSE 0 END,
               CASE WHEN 내역.수불구분 = N'매입' THEN 내역.수량 ELSE 0 END,
               CASE WHEN 내역.수불구분 = N'반품' THEN 내역.수량 ELSE 0 END,
               CASE WHEN 내역.수불구분 = N'매출' THEN 내역.수량 ELSE 0 END,
               내역.금액
        FROM dbo.[품목수불내역] AS 내역
        WHERE 내역.품목코드 = @검색자재코드
          AND 내역.일자 >= CAST(@시작일 AS DATE)
          AND 내역.일자 <= CAST(@종료일 AS DATE)
    ) AS 수불
    LEFT JOIN dbo.[품목코드] AS 품목 ON 품목.[품목코드] = @검색자재코드
    ORDER BY 수불.정렬키
END
GO
