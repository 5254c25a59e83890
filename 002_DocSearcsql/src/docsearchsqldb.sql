-- docsearchsqldb: the two tables that the program's SQL uses (run in database docsearchsqldb).
CREATE TABLE dbo.tbl_DocRegdb (
    tbl_TimeStamp   NVARCHAR(50)   NULL,
    tbl_DocKind     NVARCHAR(100)  NULL,
    tbl_登録者      NVARCHAR(100)  NULL,
    tbl_アクセス権  NVARCHAR(100)  NULL,
    tbl_保存期限    NVARCHAR(50)   NULL,
    tbl_KeyItem1    NVARCHAR(255)  NULL,
    tbl_KeyItem2    NVARCHAR(255)  NULL,
    tbl_KeyItem3    NVARCHAR(255)  NULL,
    tbl_KeyItem4    NVARCHAR(255)  NULL,
    tbl_KeyItem5    NVARCHAR(255)  NULL,
    tbl_KeyItem6    NVARCHAR(255)  NULL,
    tbl_KeyItem7    NVARCHAR(255)  NULL,
    tbl_KeyItem8    NVARCHAR(255)  NULL,
    tbl_regfilepath NVARCHAR(1000) NULL
);

CREATE TABLE dbo.tbl_UserAccount (
    UserID       NVARCHAR(50)  NULL,
    Password     NVARCHAR(255) NULL,
    利用者名     NVARCHAR(100) NULL,
    利用者資格   NVARCHAR(50)  NULL,
    登録日       NVARCHAR(50)  NULL,
    最終更新日時 NVARCHAR(50)  NULL,
    登録         NVARCHAR(10)  NULL,
    検索         NVARCHAR(10)  NULL,
    閲覧         NVARCHAR(10)  NULL,
    修正         NVARCHAR(10)  NULL,
    移動         NVARCHAR(10)  NULL,
    削除         NVARCHAR(10)  NULL,
    退避         NVARCHAR(10)  NULL,
    復元         NVARCHAR(10)  NULL,
    管理         NVARCHAR(10)  NULL
);
