-- LightERP database LIGHTERP: the scalar function, the stock movement views and the monthly
-- table-valued functions that the report screens and the month closings call.
-- Dates arrive as text 'yyyy-MM-dd' (first day of the month); slip dates carry no time part.

-- First day of the month after @작업년월일 ('2024-02-01' -> '2024-03-01'). The closings keep
-- LEFT(...,7) of it as the next month's key, so it returns text.
CREATE FUNCTION dbo.[익월시작일] (@작업년월일 NVARCHAR(10))
RETURNS NVARCHAR(10)
AS
BEGIN
    RETURN CASE WHEN SUBSTRING(@작업년월일, 6, 2) = '12'
                THEN CAST(CAST(LEFT(@작업년월일, 4) AS INT) + 1 AS NVARCHAR(4)) + '-01-01'
                ELSE LEFT(@작업년월일, 5) + RIGHT('0' + CAST(CAST(SUBSTRING(@작업년월일, 6, 2) AS INT) + 1 AS NVARCHAR(2)), 2) + '-01'
           END
END
GO

-- Every stock movement of an item, one row per slip line: 생산 (생산-sub.생산량, written by the
-- production-complete and ballast-usage slips), 매입 (buy-sub.구입량), 반품 (return-sub.수량),
-- 매출 (sale-sub.수량, with its amount 수량 x 단가). 수량 is as written on the slip (not signed).
-- 정렬키 orders the movements by date, then 생산/매입/반품/매출, then slip number and line.
CREATE VIEW dbo.[품목수불내역]
AS
SELECT 서브.[품목코드]                  AS 품목코드,
       헤더.[생산일]                    AS 일자,
       N'생산'                          AS 수불구분,
       헤더.[Serial No]                 AS 전표번호,
       서브.[subkey]                    AS subkey,
       ISNULL(서브.[생산량], 0)         AS 수량,
       CAST(0 AS DECIMAL(18,0))         AS 금액,
       CONVERT(NVARCHAR(10), 헤더.[생산일], 120) + '1' + 헤더.[Serial No] + '|' + RIGHT('0000000000' + CAST(서브.[subkey] AS NVARCHAR(10)), 10) AS 정렬키
FROM dbo.[생산-sub] AS 서브 INNER JOIN dbo.[생산] AS 헤더 ON 서브.[Serial No] = 헤더.[Serial No]
UNION ALL
SELECT 서브.[품목코드], 헤더.[구매일], N'매입', 헤더.[Serial No], 서브.[subkey],
       ISNULL(서브.[구입량], 0), CAST(0 AS DECIMAL(18,0)),
       CONVERT(NVARCHAR(10), 헤더.[구매일], 120) + '2' + 헤더.[Serial No] + '|' + RIGHT('0000000000' + CAST(서브.[subkey] AS NVARCHAR(10)), 10)
FROM dbo.[buy-sub] AS 서브 INNER JOIN dbo.[buy] AS 헤더 ON 서브.[Serial No] = 헤더.[Serial No]
UNION ALL
SELECT 서브.[품목 code], 헤더.[일자], N'반품', 헤더.[return no], 서브.[subkey],
       ISNULL(서브.[수량], 0), CAST(0 AS DECIMAL(18,0)),
       CONVERT(NVARCHAR(10), 헤더.[일자], 120) + '3' + 헤더.[return no] + '|' + RIGHT('0000000000' + CAST(서브.[subkey] AS NVARCHAR(10)), 10)
FROM dbo.[return-sub] AS 서브 INNER JOIN dbo.[return] AS 헤더 ON 서브.[return no] = 헤더.[return no]
UNION ALL
SELECT 서브.[code], 헤더.[일자], N'매출', 헤더.[sale no], 서브.[subkey],
       ISNULL(서브.[수량], 0), CAST(ISNULL(서브.[수량], 0) AS DECIMAL(18,0)) * ISNULL(서브.[단가], 0),
       CONVERT(NVARCHAR(10), 헤더.[일자], 120) + '4' + 헤더.[sale no] + '|' + RIGHT('0000000000' + CAST(서브.[subkey] AS NVARCHAR(10)), 10)
FROM dbo.[sale-sub] AS 서브 INNER JOIN dbo.[sale] AS 헤더 ON 서브.[sale no] = 헤더.[sale no]
GO

-- Products (계정 제품/상품), month of @작업년월일: opening stock 전재고 = TBL_GDS_마감재고.전월수량 of
-- that month (written by closing the month before), the month's movements, and
-- 현재고 = 전재고 + 생산 + 매입 + 반품 - 매출, valued at the purchase price [p/p].
CREATE FUNCTION dbo.[재고수불_월간전체] (@작업년월일 NVARCHAR(10))
RETURNS TABLE
AS
RETURN
SELECT 집계.품목코드, 집계.아이템, 집계.계정, 집계.그룹, 집계.상품명,
       집계.전재고, 집계.생산수량, 집계.매입수량, 집계.반품수량, 집계.매출수량,
       집계.전재고 + 집계.생산수량 + 집계.매입수량 + 집계.반품수량 - 집계.매출수량 AS 현재고,
       집계.매입단가,
       (집계.전재고 + 집계.생산수량 + 집계.매입수량 + 집계.반품수량 - 집계.매출수량) * 집계.매입단가 AS 재고금액,
       집계.매출액
FROM (
    SELECT 품목.[품목코드]                        AS 품목코드,
           ISNULL(품목.[item], '')                AS 아이템,
           ISNULL(품목.[계정], '')                AS 계정,
           ISNULL(품목.[그룹], '')                AS 그룹,
           품목.[품명]                            AS 상품명,
           CAST(ISNULL(마감.[전월수량], 0) AS DECIMAL(18,0)) AS 전재고,
           CAST(ISNULL(수불.생산수량, 0) AS DECIMAL(18,0))   AS 생산수량,
           CAST(ISNULL(수불.매입수량, 0) AS DECIMAL(18,0))   AS 매입수량,
           CAST(ISNULL(수불.반품수량, 0) AS DECIMAL(18,0))   AS 반품수량,
           CAST(ISNULL(수불.매출수량, 0) AS DECIMAL(18,0))   AS 매출수량,
           CAST(ISNULL(품목.[p/p], 0) AS DECIMAL(18,0))      AS 매입단가,
           CAST(ISNULL(수불.매출액, 0) AS DECIMAL(18,0))     AS 매출액
    FROM dbo.[품목코드] AS 품목
         LEFT JOIN dbo.[TBL_GDS_마감재고] AS 마감
           ON 마감.[품목코드] = 품목.[품목코드] AND 마감.[작업년월] = LEFT(@작업년월일, 7)
         LEFT JOIN (
            SELECT 내역.품목코드,
                   SUM(CASE WHEN 내역.수불구분 = N'생산' THEN 내역.수량 ELSE 0 END) AS 생산수량,
                   SUM(CASE WHEN 내역.수불구분 = N'매입' THEN 내역.수량 ELSE 0 END) AS 매입수량,
                   SUM(CASE WHEN 내역.수불구분 = N'반품' THEN 내역.수량 ELSE 0 END) AS 반품수량,
                   SUM(CASE WHEN 내역.수불구분 = N'매출' THEN 내역.수량 ELSE 0 END) AS 매출수량,
                   SUM(내역.금액) AS 매출액
            FROM dbo.[품목수불내역] AS 내역
            WHERE 내역.일자 >= CAST(@작업년월일 AS DATE)
              AND 내역.일자 <  CAST(dbo.[익월시작일](@작업년월일) AS DATE)
            GROUP BY 내역.품목코드
         ) AS 수불
           ON 수불.품목코드 = 품목.[품목코드]
    WHERE 품목.[계정] = N'제품' OR 품목.[계정] = N'상품'
) AS 집계
GO

-- Closing stock of each product for the month; the stock closing stores it as next month's 전월수량.
CREATE FUNCTION dbo.[재고마감_월간전체] (@작업년월일 NVARCHAR(10))
RETURNS TABLE
AS
RETURN
SELECT 수불.품목코드, 수불.현재고
FROM dbo.[재고수불_월간전체](@작업년월일) AS 수불
GO

-- Parts (every 계정 other than 제품/상품), month of @작업년월일: opening stock from
-- TBL_GDS_마감재고_자재. A 생산 line naming a part is that part used in production (the ballast-usage
-- slip), so 현재고 = 전재고 - 생산 + 매입 + 반품 - 매출.
CREATE FUNCTION dbo.[자재재고수불_월간전체] (@작업년월일 NVARCHAR(10))
RETURNS TABLE
AS
RETURN
SELECT 집계.ITEM, 집계.자재코드, 집계.계정, 집계.그룹, 집계.자재명,
       집계.전재고, 집계.생산수량, 집계.매입수량, 집계.반품수량, 집계.매출수량,
       집계.전재고 - 집계.생산수량 + 집계.매입수량 + 집계.반품수량 - 집계.매출수량 AS 현재고,
       집계.매입단가,
       (집계.전재고 - 집계.생산수량 + 집계.매입수량 + 집계.반품수량 - 집계.매출수량) * 집계.매입단가 AS 재고금액,
       집계.매출액
FROM (
    SELECT ISNULL(품목.[item], '')                AS ITEM,
           품목.[품목코드]                        AS 자재코드,
           ISNULL(품목.[계정], '')                AS 계정,
           ISNULL(품목.[그룹], '')                AS 그룹,
           품목.[품명]                            AS 자재명,
           CAST(ISNULL(마감.[전월수량], 0) AS DECIMAL(18,0)) AS 전재고,
           CAST(ISNULL(수불.생산수량, 0) AS DECIMAL(18,0))   AS 생산수량,
           CAST(ISNULL(수불.매입수량, 0) AS DECIMAL(18,0))   AS 매입수량,
           CAST(ISNULL(수불.반품수량, 0) AS DECIMAL(18,0))   AS 반품수량,
           CAST(ISNULL(수불.매출수량, 0) AS DECIMAL(18,0))   AS 매출수량,
           CAST(ISNULL(품목.[p/p], 0) AS DECIMAL(18,0))      AS 매입단가,
           CAST(ISNULL(수불.매출액, 0) AS DECIMAL(18,0))     AS 매출액
    FROM dbo.[품목코드] AS 품목
         LEFT JOIN dbo.[TBL_GDS_마감재고_자재] AS 마감
           ON 마감.[품목코드] = 품목.[품목코드] AND 마감.[작업년월] = LEFT(@작업년월일, 7)
         LEFT JOIN (
            SELECT 내역.품목코드,
                   SUM(CASE WHEN 내역.수불구분 = N'생산' THEN 내역.수량 ELSE 0 END) AS 생산수량,
                   SUM(CASE WHEN 내역.수불구분 = N'매입' THEN 내역.수량 ELSE 0 END) AS 매입수량,
                   SUM(CASE WHEN 내역.수불구분 = N'반품' THEN 내역.수량 ELSE 0 END) AS 반품수량,
                   SUM(CASE WHEN 내역.수불구분 = N'매출' THEN 내역.수량 ELSE 0 END) AS 매출수량,
                   SUM(내역.금액) AS 매출액
            FROM dbo.[품목수불내역] AS 내역
            WHERE 내역.일자 >= CAST(@작업년월일 AS DATE)
              AND 내역.일자 <  CAST(dbo.[익월시작일](@작업년월일) AS DATE)
            GROUP BY 내역.품목코드
         ) AS 수불
           ON 수불.품목코드 = 품목.[품목코드]
    WHERE ISNULL(품목.[계정], '') <> N'제품' AND ISNULL(품목.[계정], '') <> N'상품'
) AS 집계
GO

-- Closing parts stock for the month, keyed 품목코드 as the parts closing joins it.
CREATE FUNCTION dbo.[자재재고마감_월간전체] (@작업년월일 NVARCHAR(10))
RETURNS TABLE
AS
RETURN
SELECT 수불.자재코드 AS 품목코드, 수불.현재고
FROM dbo.[자재재고수불_월간전체](@작업년월일) AS 수불
GO

-- Receivables of every customer for the month of @작업년월일, as the column names state:
-- 1 = TBL_CLI_마감미수.전월미수 of the month, 2 = sales (sale-sub 수량 x 단가), 3 = returns
-- (return-sub 수량 x 단가), 4 = 2 - 3, 5 = 4 x 1.1 (VAT added, rounded to won), 6 = receipts
-- (col-sub.금액), current = 1 + 5 - 6.
CREATE FUNCTION dbo.[미수현황_월간전체] (@작업년월일 NVARCHAR(10))
RETURNS TABLE
AS
RETURN
SELECT 집계.업체코드, 집계.담당, 집계.업체명,
       집계.전미수                                     AS [1.전미수],
       집계.매출액                                     AS [2.매출액],
       집계.반품액                                     AS [3.반품액],
       집계.매출액 - 집계.반품액                       AS [4.공급가(2-3)],
       CAST((집계.매출액 - 집계.반품액) * 1.1 AS DECIMAL(18,0)) AS [5.합계액(4*1.1)],
       집계.입금액                                     AS [6.입금액],
       집계.전미수 + CAST((집계.매출액 - 집계.반품액) * 1.1 AS DECIMAL(18,0)) - 집계.입금액 AS [현재미수(1+5)-6]
FROM (
    SELECT 매출처.[업체code]                               AS 업체코드,
           ISNULL(매출처.[담당], '')                       AS 담당,
           ISNULL(매출처.[업체명], '')                     AS 업체명,
           CAST(ISNULL(마감.[전월미수], 0) AS DECIMAL(18,0)) AS 전미수,
           CAST(ISNULL(매출.금액, 0) AS DECIMAL(18,0))     AS 매출액,
           CAST(ISNULL(반품.금액, 0) AS DECIMAL(18,0))     AS 반품액,
           CAST(ISNULL(입금.금액, 0) AS DECIMAL(18,0))     AS 입금액
    FROM dbo.[매출처code] AS 매출처
         LEFT JOIN dbo.[TBL_CLI_마감미수] AS 마감
           ON 마감.[업체코드] = 매출처.[업체code] AND 마감.[작업년월] = LEFT(@작업년월일, 7)
         LEFT JOIN (
            SELECT 헤더.[업체code] AS 업체코드,
                   SUM(CAST(ISNULL(서브.[수량], 0) AS DECIMAL(18,0)) * ISNULL(서브.[단가], 0)) AS 금액
            FROM dbo.[sale-sub] AS 서브 INNER JOIN dbo.[sale] AS 헤더 ON 서브.[sale no] = 헤더.[sale no]
            WHERE 헤더.[일자] >= CAST(@작업년월일 AS DATE)
              AND 헤더.[일자] <  CAST(dbo.[익월시작일](@작업년월일) AS DATE)
            GROUP BY 헤더.[업체code]
         ) AS 매출 ON 매출.업체코드 = 매출처.[업체code]
         LEFT JOIN (
            SELECT 헤더.[업체code] AS 업체코드,
                   SUM(CAST(ISNULL(서브.[수량], 0) AS DECIMAL(18,0)) * ISNULL(서브.[단가], 0)) AS 금액
            FROM dbo.[return-sub] AS 서브 INNER JOIN dbo.[return] AS 헤더 ON 서브.[return no] = 헤더.[return no]
            WHERE 헤더.[일자] >= CAST(@작업년월일 AS DATE)
              AND 헤더.[일자] <  CAST(dbo.[익월시작일](@작업년월일) AS DATE)
            GROUP BY 헤더.[업체code]
         ) AS 반품 ON 반품.업체코드 = 매출처.[업체code]
         LEFT JOIN (
            SELECT 헤더.[매출처코드] AS 업체코드,
                   SUM(CAST(ISNULL(서브.[금액], 0) AS DECIMAL(18,0))) AS 금액
            FROM dbo.[col-sub] AS 서브 INNER JOIN dbo.[col-main] AS 헤더 ON 서브.[Col No] = 헤더.[Col No]
            WHERE 헤더.[수금일] >= CAST(@작업년월일 AS DATE)
              AND 헤더.[수금일] <  CAST(dbo.[익월시작일](@작업년월일) AS DATE)
            GROUP BY 헤더.[매출처코드]
         ) AS 입금 ON 입금.업체코드 = 매출처.[업체code]
) AS 집계
GO

-- Closing receivable of each customer for the month; the receivables closing stores it as next
-- month's 전월미수.
CREATE FUNCTION dbo.[미수마감_월간전체] (@작업년월일 NVARCHAR(10))
RETURNS TABLE
AS
RETURN
SELECT 미수.업체코드, 미수.[현재미수(1+5)-6] AS 현재미수
FROM dbo.[미수현황_월간전체](@작업년월일) AS 미수
GO
