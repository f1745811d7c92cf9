-- Schema and fresh-start rows of PC2004_00.ars, a SQLite file under the Access name the program uses
-- (see stubs/OleDb). data.targets turns this into app_file\PC2004_00.ars next to the exe.
-- Column names and order follow the typed DataSets; text columns default to '', numbers to 0.

-- PCﾊﾟｽﾜｰﾄﾞ (DataSet12, Form8/Form29): one row; no password set and no function protected.
CREATE TABLE [PCﾊﾟｽﾜｰﾄﾞ] (
    [ID] INTEGER PRIMARY KEY,
    [LAN接続] INT DEFAULT 0,
    [operate_LAN接続] INT DEFAULT 0,
    [operate_ファイル管理] INT DEFAULT 0,
    [operate_結果] INT DEFAULT 0,
    [operate_終了] INT DEFAULT 0,
    [operate_初期設定] INT DEFAULT 0,
    [operate_通知] INT DEFAULT 0,
    [operate_通知先登録] INT DEFAULT 0,
    [operate_通知内容] INT DEFAULT 0,
    [system_LAN接続] INT DEFAULT 0,
    [system_ファイル管理] INT DEFAULT 0,
    [system_結果] INT DEFAULT 0,
    [system_終了] INT DEFAULT 0,
    [system_初期設定] INT DEFAULT 0,
    [system_通知] INT DEFAULT 0,
    [system_通知先登録] INT DEFAULT 0,
    [system_通知内容] INT DEFAULT 0,
    [オペレータパスワード] TEXT DEFAULT '',
    [システムパスワード] TEXT DEFAULT '',
    [ファイル管理] INT DEFAULT 0,
    [マスターパスワード] TEXT DEFAULT '',
    [結果] INT DEFAULT 0,
    [終了] INT DEFAULT 0,
    [初期設定] INT DEFAULT 0,
    [通知] INT DEFAULT 0,
    [通知先登録] INT DEFAULT 0,
    [通知内容] INT DEFAULT 0
);
INSERT INTO [PCﾊﾟｽﾜｰﾄﾞ] DEFAULT VALUES;
