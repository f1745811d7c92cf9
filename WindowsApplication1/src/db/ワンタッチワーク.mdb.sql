-- Schema and fresh-start rows of ワンタッチワーク.mdb, a SQLite file under the Access name the program uses
-- (see stubs/OleDb). data.targets turns this into app_file\ワンタッチワーク.mdb next to the exe.
-- Column names and order follow the typed DataSets; text columns default to '', numbers to 0.

-- ワンタッチ_グループ (DataSet20, Form19): 1000 rows, row i is group i + 1; 設定内容 is the pick order.
CREATE TABLE [ワンタッチ_グループ] (
    [ID] INTEGER PRIMARY KEY,
    [グループ番号] INT DEFAULT 0,
    [設定内容] INT DEFAULT 0
);
WITH RECURSIVE n(i) AS (SELECT 1 UNION ALL SELECT i + 1 FROM n WHERE i < 1000)
INSERT INTO [ワンタッチ_グループ] ([グループ番号]) SELECT i FROM n;
