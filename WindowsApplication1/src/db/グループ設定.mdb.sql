-- Schema and fresh-start rows of グループ設定.mdb, a SQLite file under the Access name the program uses
-- (see stubs/OleDb). data.targets turns this into app_file\グループ設定.mdb next to the exe.
-- Column names and order follow the typed DataSets; text columns default to '', numbers to 0.

-- グループ設定 (Form90): 1000 rows, row i is group i + 1.
CREATE TABLE [グループ設定] (
    [グループ番号] INT DEFAULT 0,
    [グループ名] TEXT DEFAULT '',
    [個人情報数] INT DEFAULT 0,
    [個人停止数] INT DEFAULT 0,
    [人数制限　RQ] INT DEFAULT 0,
    [ID] INTEGER PRIMARY KEY
);
WITH RECURSIVE n(i) AS (SELECT 1 UNION ALL SELECT i + 1 FROM n WHERE i < 1000)
INSERT INTO [グループ設定] ([グループ番号]) SELECT i FROM n;
