-- LightERP database LIGHTERP: tables.
-- Loaded into an empty database in file-name order; batches are separated by lines holding only GO.
-- Names, columns and types follow what the program's SQL and its typed DataSet read and write.
-- Slip headers get their numbers (yyMMnnnn) from the program; every slip line table has an
-- IDENTITY subkey that the program reads back and deletes by.

-- ===== Sales (매출) =====
CREATE TABLE dbo.[sale] (
    [sale no]            NVARCHAR(50)  NOT NULL PRIMARY KEY,
    [업체code]           NVARCHAR(50)  NULL,
    [일자]               DATETIME      NULL,
    [생산의뢰 Number]    NVARCHAR(50)  NULL,
    [emp_id]             NVARCHAR(15)  NULL,
    [emp_id_modify]      NVARCHAR(15)  NULL,
    [output_bill_remark] NVARCHAR(100) NULL,
    [배송물류code]       INT           NULL,
    [배송물류값]         DECIMAL(18,2) NULL,
    [작성일시]           DATETIME      NULL,
    [수정일시]           DATETIME      NULL
)
GO
CREATE TABLE dbo.[sale-sub] (
    [sale no]        NVARCHAR(50)  NOT NULL,
    [subkey]         INT           IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [code]           NVARCHAR(50)  NULL,
    [수량]           INT           NULL,
    [단가]           INT           NULL,
    [기본할인단가]   INT           NULL,
    [remarks]        NVARCHAR(100) NULL,
    [output_remarks] NVARCHAR(100) NULL
)
GO
-- ===== Purchases (매입) =====
CREATE TABLE dbo.[buy] (
    [Serial No]   NVARCHAR(50)  NOT NULL PRIMARY KEY,
    [구매일]      DATETIME      NULL,
    [구입처code]  NVARCHAR(50)  NULL,
    [출고처]      NVARCHAR(50)  NULL,
    [주문번호]    NVARCHAR(50)  NULL,
    [비고]        NVARCHAR(100) NULL
)
GO
CREATE TABLE dbo.[buy-sub] (
    [Serial No]  NVARCHAR(50)  NOT NULL,
    [subkey]     INT           IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [품목코드]   NVARCHAR(50)  NULL,
    [구입량]     INT           NULL,
    [구입단가]   DECIMAL(18,3) NULL,
    [Remark]     NVARCHAR(100) NULL
)
GO
-- ===== Sales returns (반품) =====
CREATE TABLE dbo.[return] (
    [return no]  NVARCHAR(50)  NOT NULL PRIMARY KEY,
    [업체code]   NVARCHAR(50)  NULL,
    [일자]       DATETIME      NULL,
    [비고]       NVARCHAR(100) NULL
)
GO
CREATE TABLE dbo.[return-sub] (
    [return no]  NVARCHAR(50)  NOT NULL,
    [subkey]     INT           IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [반품코드]   NVARCHAR(50)  NULL,
    [품목 code]  NVARCHAR(50)  NULL,
    [수량]       INT           NULL,
    [단가]       INT           NULL,
    [비고]       NVARCHAR(100) NULL
)
GO
CREATE TABLE dbo.[반품코드] (
    [반품코드]  NVARCHAR(50) NOT NULL PRIMARY KEY,
    [반품종류]  NVARCHAR(50) NULL
)
GO
-- ===== Receipts (입금) and payments (출금) =====
CREATE TABLE dbo.[col-main] (
    [Col No]      NVARCHAR(50)  NOT NULL PRIMARY KEY,
    [매출처코드]  NVARCHAR(50)  NULL,
    [수금일]      DATETIME      NULL,
    [비고]        NVARCHAR(100) NULL
)
GO
CREATE TABLE dbo.[col-sub] (
    [Col No]    NVARCHAR(50) NOT NULL,
    [subkey]    INT          IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [종류ID]    NVARCHAR(50) NULL,
    [금액]      INT          NULL,
    [만기일]    DATETIME     NULL,
    [은행]      NVARCHAR(50) NULL,
    [지점]      NVARCHAR(50) NULL,
    [발행자]    NVARCHAR(50) NULL,
    [어음번호]  NVARCHAR(50) NULL
)
GO
CREATE TABLE dbo.[pay-main] (
    [Pay No]    NVARCHAR(50)  NOT NULL PRIMARY KEY,
    [업체코드]  NVARCHAR(50)  NULL,
    [지불일]    DATETIME      NULL,
    [비고]      NVARCHAR(100) NULL
)
GO
CREATE TABLE dbo.[pay-sub] (
    [Pay No]    NVARCHAR(50) NOT NULL,
    [subkey]    INT          IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [종류]      NVARCHAR(50) NULL,
    [지불액]    INT          NULL,
    [어음번호]  NVARCHAR(50) NULL
)
GO
-- 금종 (money kinds) for receipt and payment lines; 종류ID is text like col-sub.종류ID and pay-sub.종류.
CREATE TABLE dbo.[종류CODE] (
    [종류ID]  NVARCHAR(50) NOT NULL PRIMARY KEY,
    [종류]    NVARCHAR(50) NULL
)
GO
-- ===== Purchase orders (구매발주) =====
CREATE TABLE dbo.[구매발주] (
    [주문번호]  NVARCHAR(50)  NOT NULL PRIMARY KEY,
    [주문일자]  DATETIME      NULL,
    [업체코드]  NVARCHAR(50)  NULL,
    [현장명]    NVARCHAR(100) NULL,
    [배송지]    NVARCHAR(100) NULL,
    [납기]      DATETIME      NULL,
    [작성자]    NVARCHAR(50)  NULL
)
GO
CREATE TABLE dbo.[구매발주-sub] (
    [주문번호]  NVARCHAR(50)  NOT NULL,
    [subkey]    INT           IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [code]      NVARCHAR(50)  NULL,
    [수량]      INT           NULL,
    [비고]      NVARCHAR(100) NULL
)
GO
-- ===== Production requests (생산의뢰), production (생산), stock out (출고) =====
CREATE TABLE dbo.[생산의뢰] (
    [Number]       NVARCHAR(50)  NOT NULL PRIMARY KEY,
    [작성일자]     DATETIME      NULL,
    [작성일시]     NVARCHAR(20)  NULL,
    [업체code]     NVARCHAR(50)  NULL,
    [현장명]       NVARCHAR(100) NULL,
    [담당자/TEL]   NVARCHAR(50)  NULL,
    [납기]         DATETIME      NULL,
    [작성자]       NVARCHAR(50)  NULL
)
GO
CREATE TABLE dbo.[생산의뢰-sub] (
    [Number]  NVARCHAR(50)  NOT NULL,
    [subkey]  INT           IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [code]    NVARCHAR(50)  NULL,
    [수량]    INT           NULL,
    [비고]    NVARCHAR(100) NULL
)
GO
CREATE TABLE dbo.[생산] (
    [Serial No]         NVARCHAR(50)  NOT NULL PRIMARY KEY,
    [생산일]            DATETIME      NULL,
    [부서ID]            NVARCHAR(50)  NULL,
    [생산의뢰전표번호]  NVARCHAR(50)  NULL,
    [비고]              NVARCHAR(100) NULL
)
GO
CREATE TABLE dbo.[생산-sub] (
    [Serial No]  NVARCHAR(50)  NOT NULL,
    [subkey]     INT           IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [품목코드]   NVARCHAR(50)  NULL,
    [생산량]     INT           NULL,
    [비고]       NVARCHAR(100) NULL,
    [특이사항]   NVARCHAR(100) NULL,
    [의뢰번호]   NVARCHAR(50)  NULL,
    [의뢰량]     INT           NULL
)
GO
CREATE TABLE dbo.[출고] (
    [Serial No]  NVARCHAR(50)  NOT NULL PRIMARY KEY,
    [출고일]     DATETIME      NULL,
    [부서ID]     NVARCHAR(50)  NULL,
    [비고]       NVARCHAR(100) NULL
)
GO
CREATE TABLE dbo.[출고-sub] (
    [Serial No]  NVARCHAR(50)  NOT NULL,
    [subkey]     INT           IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [품목코드]   NVARCHAR(50)  NULL,
    [출고량]     INT           NULL,
    [비고]       NVARCHAR(100) NULL,
    [특이사항]   NVARCHAR(100) NULL
)
GO
CREATE TABLE dbo.[부서ID] (
    [부서id]  NVARCHAR(50) NOT NULL PRIMARY KEY,
    [부서명]  NVARCHAR(50) NULL
)
GO
-- ===== Delivery, transport, site lookups =====
-- CODE runs 0..n-1: the sales slip stores the combo's position as 배송물류code.
CREATE TABLE dbo.[배송물류코드] (
    [CODE]    INT          NOT NULL PRIMARY KEY,
    [코드명]  NVARCHAR(50) NULL
)
GO
CREATE TABLE dbo.[운송CODE] (
    [운송ID]    INT          NOT NULL PRIMARY KEY,
    [운송방법]  NVARCHAR(50) NOT NULL UNIQUE
)
GO
CREATE TABLE dbo.[현장CODE] (
    [현장CODE]  NVARCHAR(50)  NOT NULL PRIMARY KEY,
    [현장명]    NVARCHAR(100) NULL,
    [완료여부]  NVARCHAR(50)  NULL
)
GO
CREATE TABLE dbo.[t_logis_Info] (
    [업체code]  NVARCHAR(50)  NOT NULL PRIMARY KEY,
    [배송지]    NVARCHAR(200) NULL
)
GO
-- ===== Items (품목) =====
-- 품목코드 holds plain numbers as text (the program casts them to INT for the next code).
-- 단종여부 NULL = in production, 'x' = discontinued; 재고유무 'v' or NULL.
CREATE TABLE dbo.[품목코드] (
    [품목코드]  NVARCHAR(50) NOT NULL PRIMARY KEY,
    [품명]      NVARCHAR(50) NOT NULL UNIQUE,
    [단위]      NVARCHAR(50) NULL,
    [계정]      NVARCHAR(50) NULL,
    [그룹]      NVARCHAR(50) NULL,
    [item]      NVARCHAR(50) NULL,
    [U/P]       INT          NULL,
    [p/p]       INT          NULL,
    [생성일자]  DATETIME     NULL,
    [재고유무]  NVARCHAR(50) NULL,
    [단종여부]  NVARCHAR(50) NULL,
    [포장수량]  INT          NULL
)
GO
CREATE TABLE dbo.[품목코드BOM] (
    [품목코드]  NVARCHAR(50)  NOT NULL,
    [자재코드]  NVARCHAR(50)  NOT NULL,
    [수량]      DECIMAL(10,2) NULL,
    PRIMARY KEY ([품목코드], [자재코드])
)
GO
CREATE TABLE dbo.[TBL_계정] (
    [계정ID]  INT          IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [계정명]  NVARCHAR(50) NOT NULL UNIQUE
)
GO
CREATE TABLE dbo.[TBL_그룹] (
    [그룹명]  NVARCHAR(50) NOT NULL PRIMARY KEY
)
GO
CREATE TABLE dbo.[TBL_아이템] (
    [아이템명]  NVARCHAR(50) NOT NULL PRIMARY KEY
)
GO
-- ===== Customers (매출처) and suppliers (매입처) =====
-- 거래여부 / 계속거래 NULL = trading, anything else = stopped. 할인율 is a fraction (0.1 = 10 %).
CREATE TABLE dbo.[매출처code] (
    [업체code]    NVARCHAR(50)  NOT NULL PRIMARY KEY,
    [업체명]      NVARCHAR(50)  NULL,
    [담당]        NVARCHAR(50)  NULL,
    [출고정지]    NVARCHAR(50)  NULL,
    [영업형태]    INT           NULL,
    [할인율]      REAL          NULL,
    [vat (%)]     INT           NULL,
    [대표자]      NVARCHAR(50)  NULL,
    [사업자번호]  NVARCHAR(50)  NULL,
    [주소]        NVARCHAR(200) NULL,
    [업태]        NVARCHAR(50)  NULL,
    [종목]        NVARCHAR(50)  NULL,
    [주민번호]    NVARCHAR(50)  NULL,
    [전화]        NVARCHAR(50)  NULL,
    [팩스]        NVARCHAR(50)  NULL,
    [수금일]      NVARCHAR(50)  NULL,
    [수금조건]    NVARCHAR(50)  NULL,
    [거래여부]    NVARCHAR(50)  NULL,
    [더존code]    NVARCHAR(50)  NULL
)
GO
CREATE TABLE dbo.[업체코드] (
    [업체코드]    NVARCHAR(50)  NOT NULL PRIMARY KEY,
    [업체명]      NVARCHAR(50)  NULL,
    [사업자번호]  NVARCHAR(50)  NULL,
    [주소]        NVARCHAR(200) NULL,
    [대표자]      NVARCHAR(50)  NULL,
    [담당자]      NVARCHAR(50)  NULL,
    [전화번호]    NVARCHAR(50)  NULL,
    [FAX]         NVARCHAR(50)  NULL,
    [결제코드]    NVARCHAR(50)  NULL,
    [결제일자]    NVARCHAR(50)  NULL,
    [부가세]      INT           NULL,
    [계속거래]    NVARCHAR(50)  NULL,
    [더존코드]    NVARCHAR(50)  NULL
)
GO
-- ===== Monthly carry-over written by the month closings (작업년월 'yyyy-MM') =====
CREATE TABLE dbo.[TBL_CLI_마감미수] (
    [작업년월]  NVARCHAR(7)   NOT NULL,
    [업체코드]  NVARCHAR(50)  NOT NULL,
    [전월미수]  DECIMAL(18,0) NULL,
    PRIMARY KEY ([작업년월], [업체코드])
)
GO
CREATE TABLE dbo.[TBL_GDS_마감재고] (
    [작업년월]  NVARCHAR(7)   NOT NULL,
    [품목코드]  NVARCHAR(50)  NOT NULL,
    [전월수량]  DECIMAL(18,0) NULL,
    PRIMARY KEY ([작업년월], [품목코드])
)
GO
CREATE TABLE dbo.[TBL_GDS_마감재고_자재] (
    [작업년월]  NVARCHAR(7)   NOT NULL,
    [품목코드]  NVARCHAR(50)  NOT NULL,
    [전월수량]  DECIMAL(18,0) NULL,
    PRIMARY KEY ([작업년월], [품목코드])
)
GO
-- ===== Users, permissions, log, own company =====
-- The login reads every column below into strings without NULL checks; the password is compared as typed.
CREATE TABLE dbo.[TBL_EMP] (
    [EMP_ID]             NVARCHAR(15) NOT NULL PRIMARY KEY,
    [EMP_PS]             NVARCHAR(15) NOT NULL,
    [EMP_NAME]           NVARCHAR(20) NOT NULL,
    [EMP_TEL]            NVARCHAR(20) NOT NULL DEFAULT '',
    [EMP_TEL_EXTENSION]  NVARCHAR(20) NOT NULL DEFAULT '',
    [EMP_STATUS]         INT          NOT NULL DEFAULT 0
)
GO
CREATE TABLE dbo.[TBL_EMP_PERMISSION] (
    [EMP_ID]                    NVARCHAR(15) NOT NULL PRIMARY KEY,
    [P_ADMIN]                   BIT NOT NULL DEFAULT 0,
    [P_SLIP_매출_VIEW]          BIT NOT NULL DEFAULT 0,
    [P_SLIP_매출_ADD]           BIT NOT NULL DEFAULT 0,
    [P_SLIP_매출_MOD]           BIT NOT NULL DEFAULT 0,
    [P_SLIP_매출_DEL]           BIT NOT NULL DEFAULT 0,
    [P_SLIP_매입_VIEW]          BIT NOT NULL DEFAULT 0,
    [P_SLIP_매입_ADD]           BIT NOT NULL DEFAULT 0,
    [P_SLIP_매입_MOD]           BIT NOT NULL DEFAULT 0,
    [P_SLIP_매입_DEL]           BIT NOT NULL DEFAULT 0,
    [P_SLIP_구매발주_VIEW]      BIT NOT NULL DEFAULT 0,
    [P_SLIP_구매발주_ADD]       BIT NOT NULL DEFAULT 0,
    [P_SLIP_구매발주_MOD]       BIT NOT NULL DEFAULT 0,
    [P_SLIP_구매발주_DEL]       BIT NOT NULL DEFAULT 0,
    [P_SLIP_생산의뢰_VIEW]      BIT NOT NULL DEFAULT 0,
    [P_SLIP_생산의뢰_ADD]       BIT NOT NULL DEFAULT 0,
    [P_SLIP_생산의뢰_MOD]       BIT NOT NULL DEFAULT 0,
    [P_SLIP_생산의뢰_DEL]       BIT NOT NULL DEFAULT 0,
    [P_SLIP_생산완료_VIEW]      BIT NOT NULL DEFAULT 0,
    [P_SLIP_생산완료_ADD]       BIT NOT NULL DEFAULT 0,
    [P_SLIP_생산완료_MOD]       BIT NOT NULL DEFAULT 0,
    [P_SLIP_생산완료_DEL]       BIT NOT NULL DEFAULT 0,
    [P_SLIP_반품_VIEW]          BIT NOT NULL DEFAULT 0,
    [P_SLIP_반품_ADD]           BIT NOT NULL DEFAULT 0,
    [P_SLIP_반품_MOD]           BIT NOT NULL DEFAULT 0,
    [P_SLIP_반품_DEL]           BIT NOT NULL DEFAULT 0,
    [P_SLIP_출고_VIEW]          BIT NOT NULL DEFAULT 0,
    [P_SLIP_출고_ADD]           BIT NOT NULL DEFAULT 0,
    [P_SLIP_출고_MOD]           BIT NOT NULL DEFAULT 0,
    [P_SLIP_출고_DEL]           BIT NOT NULL DEFAULT 0,
    [P_SLIP_입금_VIEW]          BIT NOT NULL DEFAULT 0,
    [P_SLIP_입금_ADD]           BIT NOT NULL DEFAULT 0,
    [P_SLIP_입금_MOD]           BIT NOT NULL DEFAULT 0,
    [P_SLIP_입금_DEL]           BIT NOT NULL DEFAULT 0,
    [P_SLIP_출금_VIEW]          BIT NOT NULL DEFAULT 0,
    [P_SLIP_출금_ADD]           BIT NOT NULL DEFAULT 0,
    [P_SLIP_출금_MOD]           BIT NOT NULL DEFAULT 0,
    [P_SLIP_출금_DEL]           BIT NOT NULL DEFAULT 0,
    [P_BASE_INFO_VIEW]          BIT NOT NULL DEFAULT 0,
    [P_BASE_INFO_ADD]           BIT NOT NULL DEFAULT 0,
    [P_BASE_MECH_INFO_ADD]      BIT NOT NULL DEFAULT 0,
    [P_BASE_NORRAVIA_INFO_ADD]  BIT NOT NULL DEFAULT 0,
    [P_REPORTVIEW]              BIT NOT NULL DEFAULT 0,
    [P_REPORTPRINT]             BIT NOT NULL DEFAULT 0,
    [P_EXPORT]                  BIT NOT NULL DEFAULT 0,
    [P_IMPORT]                  BIT NOT NULL DEFAULT 0,
    [P_MOBILE]                  BIT NULL
)
GO
-- Written on every login attempt, also for unknown user ids (so no key on EMP_ID).
CREATE TABLE dbo.[TBL_EMP_HIS] (
    [HIS_ID]      INT            IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [EMP_ID]      NVARCHAR(50)   NULL,
    [JOB_DT]      DATETIME       NULL,
    [JOB_TYPE]    NVARCHAR(100)  NULL,
    [JOB_TABLE]   NVARCHAR(100)  NULL,
    [JOB_RESULT]  NVARCHAR(4000) NULL
)
GO
CREATE TABLE dbo.[TBL_COMPANY_INFO] (
    [CMNAME]        NVARCHAR(100) NULL,
    [CMNUM]         NVARCHAR(50)  NULL,
    [CMOWNER]       NVARCHAR(50)  NULL,
    [CMADDR]        NVARCHAR(200) NULL,
    [CMCONDITIONS]  NVARCHAR(50)  NULL,
    [CMTYPE]        NVARCHAR(50)  NULL,
    [CMTEL]         NVARCHAR(50)  NULL,
    [CMFAX]         NVARCHAR(50)  NULL,
    [CMEMAIL]       NVARCHAR(100) NULL,
    [CMBANK]        NVARCHAR(100) NULL,
    [CMREGKEY]      NVARCHAR(100) NULL,
    [CMREGSTATUS]   NVARCHAR(50)  NULL,
    [CMREGDATE]     NVARCHAR(50)  NULL
)
GO
CREATE TABLE dbo.[TBL_DAYREPORT] (
    [DAYREPORT_DATE]     DATE          NOT NULL,
    [DAYREPORT_ID]       DECIMAL(18,0) NOT NULL,
    [EMP_ID]             NVARCHAR(15)  NULL,
    [DAYREPORT_TITLE]    NVARCHAR(50)  NULL,
    [DAYREPORT_CONTENT]  NVARCHAR(300) NULL,
    [SERVER_DATETIME]    DATETIME      NULL,
    [MANAGER_CHECK]      BIT           NULL,
    PRIMARY KEY ([DAYREPORT_DATE], [DAYREPORT_ID])
)
GO
CREATE TABLE dbo.[TBL_ZIP] (
    [ZIPCODE]      NVARCHAR(10)  NULL,
    [SERIAL]       NVARCHAR(10)  NULL,
    [SIDO]         NVARCHAR(50)  NULL,
    [SIGUNGU]      NVARCHAR(50)  NULL,
    [DONG]         NVARCHAR(50)  NULL,
    [RI]           NVARCHAR(50)  NULL,
    [DOSER]        NVARCHAR(50)  NULL,
    [BDNAME]       NVARCHAR(100) NULL,
    [VIEWADDRESS]  NVARCHAR(200) NULL,
    [STRADDRESS]   NVARCHAR(200) NULL
)
GO
-- ===== Older client / slip / stock model (a few screens, database init, unused common functions) =====
CREATE TABLE dbo.[TBL_CLIENT] (
    [CLIENT_ID]              INT           IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [CLIENT_DEAL_TYPE]       INT           NULL,
    [CLIENT_NUM_COMPANY]     NVARCHAR(50)  NULL,
    [CLIENT_NAME_COMPANY]    NVARCHAR(100) NULL,
    [CLIENT_NAME_OWNER]      NVARCHAR(50)  NULL,
    [CLIENT_ADDR]            NVARCHAR(200) NULL,
    [CLIENT_ADDR_DETAIL]     NVARCHAR(200) NULL,
    [CLIENT_ADDR_ZIPCODE]    NVARCHAR(20)  NULL,
    [CLIENT_BIZ_CONDITIONS]  NVARCHAR(50)  NULL,
    [CLIENT_BIZ_TYPE]        NVARCHAR(50)  NULL,
    [CLIENT_EMP_NAME]        NVARCHAR(50)  NULL,
    [CLIENT_EMP_POSITION]    NVARCHAR(50)  NULL,
    [CLIENT_TEL_OFFICE]      NVARCHAR(50)  NULL,
    [CLIENT_TEL_FAX]         NVARCHAR(50)  NULL,
    [CLIENT_TEL_MOBILE]      NVARCHAR(50)  NULL,
    [CLIENT_HOMEPAGE]        NVARCHAR(100) NULL,
    [CLIENT_EMAIL]           NVARCHAR(100) NULL,
    [CLIENT_CURRENT_STATUS]  INT           NULL
)
GO
CREATE TABLE dbo.[TBL_BASE_MISU] (
    [CLIENT_ID]  INT NOT NULL PRIMARY KEY,
    [MISU]       DECIMAL(18,0) NULL
)
GO
CREATE TABLE dbo.[TBL_BASE_MIJI] (
    [CLIENT_ID]  INT NOT NULL PRIMARY KEY,
    [MIJI]       DECIMAL(18,0) NULL
)
GO
CREATE TABLE dbo.[TBL_CURRENT_MISU] (
    [CLIENT_ID]  INT NOT NULL PRIMARY KEY,
    [MISU]       DECIMAL(18,0) NULL
)
GO
CREATE TABLE dbo.[TBL_CURRENT_MIJI] (
    [CLIENT_ID]  INT NOT NULL PRIMARY KEY,
    [MIJI]       DECIMAL(18,0) NULL
)
GO
CREATE TABLE dbo.[TBL_GDS_TYPE] (
    [GDS_TYPE_CODE]  INT          NOT NULL PRIMARY KEY,
    [GDS_TYPE_NAME]  NVARCHAR(50) NULL
)
GO
CREATE TABLE dbo.[TBL_GDS] (
    [GDS_CODE]       DECIMAL(15,0) NOT NULL PRIMARY KEY,
    [GDS_STATUS]     INT           NULL,
    [GDS_NAME]       NVARCHAR(50)  NULL,
    [GDS_TYPE_CODE]  INT           NULL
)
GO
CREATE TABLE dbo.[TBL_GDS_PRICELIST_IN] (
    [GDS_CODE]   DECIMAL(15,0) NOT NULL PRIMARY KEY,
    [GDS_PRICE]  DECIMAL(18,0) NULL
)
GO
CREATE TABLE dbo.[TBL_GDS_PRICELIST_OUT] (
    [GDS_CODE]   DECIMAL(15,0) NOT NULL PRIMARY KEY,
    [GDS_PRICE]  DECIMAL(18,0) NULL
)
GO
CREATE TABLE dbo.[TBL_BASE_GDS_STOCK] (
    [GDS_CODE]          DECIMAL(15,0) NOT NULL PRIMARY KEY,
    [STOCK_COUNT_GOOD]  DECIMAL(18,0) NULL
)
GO
CREATE TABLE dbo.[TBL_CURRENT_GDS_STOCK] (
    [GDS_CODE]          DECIMAL(15,0) NOT NULL PRIMARY KEY,
    [STOCK_COUNT_GOOD]  DECIMAL(18,0) NULL
)
GO
CREATE TABLE dbo.[TBL_SLIP_MECH_MAIN] (
    [SLIP_DATE]           DATE          NOT NULL,
    [SLIP_ID]             DECIMAL(18,0) NOT NULL,
    [SLIP_TOTAL_MONEY]    DECIMAL(18,0) NULL,
    [SLIP_DELETE_STATUS]  INT           NULL,
    [SERVER_DATE_TIME]    DATETIME      NULL,
    PRIMARY KEY ([SLIP_DATE], [SLIP_ID])
)
GO
CREATE TABLE dbo.[TBL_SLIP_MECH_SUB] (
    [SLIP_DATE]    DATE          NOT NULL,
    [SLIP_ID]      DECIMAL(18,0) NOT NULL,
    [GDS_CODE]     DECIMAL(15,0) NULL,
    [GDS_CNT]      DECIMAL(18,0) NULL
)
GO
CREATE TABLE dbo.[TBL_SLIP_NORRAVIA_MAIN] (
    [SLIP_DATE]           DATE          NOT NULL,
    [SLIP_ID]             DECIMAL(18,0) NOT NULL,
    [SLIP_TOTAL_MONEY]    DECIMAL(18,0) NULL,
    [SLIP_DELETE_STATUS]  INT           NULL,
    [SERVER_DATE_TIME]    DATETIME      NULL,
    PRIMARY KEY ([SLIP_DATE], [SLIP_ID])
)
GO
CREATE TABLE dbo.[TBL_SLIP_NORRAVIA_SUB] (
    [SLIP_DATE]    DATE          NOT NULL,
    [SLIP_ID]      DECIMAL(18,0) NOT NULL,
    [GDS_CODE]     DECIMAL(15,0) NULL,
    [GDS_CNT]      DECIMAL(18,0) NULL
)
GO
CREATE TABLE dbo.[TBL_SLIP_MONEY_IN] (
    [SLIP_DATE]  DATE          NOT NULL,
    [SLIP_ID]    DECIMAL(18,0) NOT NULL,
    PRIMARY KEY ([SLIP_DATE], [SLIP_ID])
)
GO
CREATE TABLE dbo.[TBL_SLIP_PRODUCTION_REQUEST_MAIN] (
    [SLIP_DATE]           DATE          NOT NULL,
    [SLIP_ID]             DECIMAL(18,0) NOT NULL,
    [DELIVERY_DATE]       DATE          NULL,
    [CLIENT_ID]           INT           NULL,
    [SLIP_DELETE_STATUS]  INT           NULL,
    PRIMARY KEY ([SLIP_DATE], [SLIP_ID])
)
GO
CREATE TABLE dbo.[TBL_SLIP_PRODUCTION_REQUEST_SUB] (
    [SLIP_DATE]         DATE          NOT NULL,
    [SLIP_ID]           DECIMAL(18,0) NOT NULL,
    [SLIP_SUB_ID]       INT           NOT NULL,
    [GDS_CODE]          DECIMAL(15,0) NULL,
    [GDS_REQUEST_CNT]   DECIMAL(18,0) NULL,
    [GDS_COMPLETE_CNT]  DECIMAL(18,0) NULL,
    [GDS_UNIT_MEMO]     NVARCHAR(100) NULL,
    PRIMARY KEY ([SLIP_DATE], [SLIP_ID], [SLIP_SUB_ID])
)
GO
