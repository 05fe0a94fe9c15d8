-- LightERP database LIGHTERP: triggers.
-- A user added on the user screen (INSERT INTO TBL_EMP) gets a TBL_EMP_PERMISSION row with every
-- flag off: the login reads the flags without NULL checks, and the permission screen edits only
-- rows that exist.
CREATE TRIGGER dbo.[TR_TBL_EMP_INSERT] ON dbo.[TBL_EMP]
AFTER INSERT
AS
BEGIN
    INSERT INTO dbo.[TBL_EMP_PERMISSION] ([EMP_ID])
    SELECT 신규.[EMP_ID]
    FROM inserted AS 신규
    WHERE NOT EXISTS (SELECT 1 FROM dbo.[TBL_EMP_PERMISSION] AS 권한 WHERE 권한.[EMP_ID] = 신규.[EMP_ID])
END
GO
