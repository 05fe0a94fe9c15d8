-- LightERP database LIGHTERP: rows the program needs before its own screens can add data.
-- Customers, suppliers and items are not seeded; they come from the program's screens or test data.

-- The built-in user: login user / password 1111 (the login compares EMP_PS with the typed text),
-- working (EMP_STATUS 0), with every permission.
INSERT INTO dbo.[TBL_EMP] ([EMP_ID], [EMP_PS], [EMP_NAME], [EMP_TEL], [EMP_TEL_EXTENSION], [EMP_STATUS])
VALUES (N'user', N'1111', N'관리자', N'000-0000-0000', N'000', 0)

INSERT INTO dbo.[TBL_EMP_PERMISSION] (
    [EMP_ID], [P_ADMIN],
    [P_SLIP_매출_VIEW], [P_SLIP_매출_ADD], [P_SLIP_매출_MOD], [P_SLIP_매출_DEL],
    [P_SLIP_매입_VIEW], [P_SLIP_매입_ADD], [P_SLIP_매입_MOD], [P_SLIP_매입_DEL],
    [P_SLIP_구매발주_VIEW], [P_SLIP_구매발주_ADD], [P_SLIP_구매발주_MOD], [P_SLIP_구매발주_DEL],
    [P_SLIP_생산의뢰_VIEW], [P_SLIP_생산의뢰_ADD], [P_SLIP_생산의뢰_MOD], [P_SLIP_생산의뢰_DEL],
    [P_SLIP_생산완료_VIEW], [P_SLIP_생산완료_ADD], [P_SLIP_생산완료_MOD], [P_SLIP_생산완료_DEL],
    [P_SLIP_반품_VIEW], [P_SLIP_반품_ADD], [P_SLIP_반품_MOD], [P_SLIP_반품_DEL],
    [P_SLIP_출고_VIEW], [P_SLIP_출고_ADD], [P_SLIP_출고_MOD], [P_SLIP_출고_DEL],
    [P_SLIP_입금_VIEW], [P_SLIP_입금_ADD], [P_SLIP_입금_MOD], [P_SLIP_입금_DEL],
    [P_SLIP_출금_VIEW], [P_SLIP_출금_ADD], [P_SLIP_출금_MOD], [P_SLIP_출금_DEL],
    [P_BASE_INFO_VIEW], [P_BASE_INFO_ADD], [P_BASE_MECH_INFO_ADD], [P_BASE_NORRAVIA_INFO_ADD],
    [P_REPORTVIEW], [P_REPORTPRINT], [P_EXPORT], [P_IMPORT], [P_MOBILE])
VALUES (
    N'user', 1,
    1, 1, 1, 1,
    1, 1, 1, 1,
    1, 1, 1, 1,
    1, 1, 1, 1,
    1, 1, 1, 1,
    1, 1, 1, 1,
    1, 1, 1, 1,
    1, 1, 1, 1,
    1, 1, 1, 1,
    1, 1, 1, 1,
    1, 1, 1, 1, 1)
GO

-- Own company (read after login and printed on slips); the registration fields are left empty as
-- the program's own registration screen writes them.
INSERT INTO dbo.[TBL_COMPANY_INFO] ([CMNAME], [CMNUM], [CMOWNER], [CMADDR], [CMCONDITIONS], [CMTYPE],
                                    [CMTEL], [CMFAX], [CMEMAIL], [CMBANK], [CMREGKEY], [CMREGSTATUS], [CMREGDATE])
VALUES (N'라이트조명', N'123-45-67891', N'홍길동', N'서울특별시 중구 세종대로 1', N'제조', N'조명기구',
        N'02-000-0000', N'02-000-0001', N'info@example.com', N'국민은행 000000-00-000000', N'', N'', N'')
GO

-- Delivery/logistics kinds: CODE is the combo position the sales slip stores (0 .. n-1).
INSERT INTO dbo.[배송물류코드] ([CODE], [코드명]) VALUES (0, N'해당없음')
INSERT INTO dbo.[배송물류코드] ([CODE], [코드명]) VALUES (1, N'택배')
INSERT INTO dbo.[배송물류코드] ([CODE], [코드명]) VALUES (2, N'화물')
INSERT INTO dbo.[배송물류코드] ([CODE], [코드명]) VALUES (3, N'퀵서비스')
INSERT INTO dbo.[배송물류코드] ([CODE], [코드명]) VALUES (4, N'직접배송')
GO

-- Departments for production, ballast usage and stock-out slips (the screens add '-1' 미지정 themselves).
INSERT INTO dbo.[부서ID] ([부서id], [부서명]) VALUES (N'1', N'생산부')
INSERT INTO dbo.[부서ID] ([부서id], [부서명]) VALUES (N'2', N'자재부')
INSERT INTO dbo.[부서ID] ([부서id], [부서명]) VALUES (N'3', N'영업부')
GO

-- Money kinds (금종) for receipt and payment lines.
INSERT INTO dbo.[종류CODE] ([종류ID], [종류]) VALUES (N'1', N'현금')
INSERT INTO dbo.[종류CODE] ([종류ID], [종류]) VALUES (N'2', N'통장입금')
INSERT INTO dbo.[종류CODE] ([종류ID], [종류]) VALUES (N'3', N'어음')
INSERT INTO dbo.[종류CODE] ([종류ID], [종류]) VALUES (N'4', N'수표')
INSERT INTO dbo.[종류CODE] ([종류ID], [종류]) VALUES (N'5', N'카드')
GO

-- Return reasons for sales-return lines.
INSERT INTO dbo.[반품코드] ([반품코드], [반품종류]) VALUES (N'1', N'불량')
INSERT INTO dbo.[반품코드] ([반품코드], [반품종류]) VALUES (N'2', N'단순반품')
INSERT INTO dbo.[반품코드] ([반품코드], [반품종류]) VALUES (N'3', N'교환')
GO

-- Item account / group / item lists; '미지정' is the item screen's fallback. The stock reports
-- count 계정 제품 and 상품 as products and every other 계정 as parts.
INSERT INTO dbo.[TBL_계정] ([계정명]) VALUES (N'미지정')
INSERT INTO dbo.[TBL_계정] ([계정명]) VALUES (N'제품')
INSERT INTO dbo.[TBL_계정] ([계정명]) VALUES (N'상품')
INSERT INTO dbo.[TBL_계정] ([계정명]) VALUES (N'자재')
INSERT INTO dbo.[TBL_그룹] ([그룹명]) VALUES (N'미지정')
INSERT INTO dbo.[TBL_아이템] ([아이템명]) VALUES (N'미지정')
GO
