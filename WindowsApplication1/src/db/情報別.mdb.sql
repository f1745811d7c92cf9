-- Schema and fresh-start rows of 情報別.mdb, a SQLite file under the Access name the program uses
-- (see stubs/OleDb). data.targets turns this into app_file\情報別.mdb next to the exe.
-- Column names and order follow the typed DataSets; text columns default to '', numbers to 0.

-- 情報別設定 (DataSet17): six information rows; each destination setting as Form30.jouhou_group_check resets it.
CREATE TABLE [情報別設定] (
    [ID] INTEGER PRIMARY KEY,
    [通知先１設定] TEXT DEFAULT '1,1,1,1,1,1,1,0,0,6,71',
    [通知先２設定] TEXT DEFAULT '1,1,1,1,1,1,1,0,0,6,71',
    [通知先３設定] TEXT DEFAULT '1,1,1,1,1,1,1,0,0,6,71',
    [通知先４設定] TEXT DEFAULT '1,1,1,1,1,1,1,0,0,6,71',
    [通知先５設定] TEXT DEFAULT '1,1,1,1,1,1,1,0,0,6,71',
    [通知先６設定] TEXT DEFAULT '1,1,1,1,1,1,1,0,0,6,71',
    [通知先７設定] TEXT DEFAULT '1,1,1,1,1,1,1,0,0,6,71',
    [通知先８設定] TEXT DEFAULT '1,1,1,1,1,1,1,0,0,6,71',
    [通知先９設定] TEXT DEFAULT '1,1,1,1,1,1,1,0,0,6,71',
    [通知先１０設定] TEXT DEFAULT '1,1,1,1,1,1,1,0,0,6,71'
);
WITH RECURSIVE n(i) AS (SELECT 1 UNION ALL SELECT i + 1 FROM n WHERE i < 6)
INSERT INTO [情報別設定] ([ID]) SELECT i FROM n;

-- 情報別グループ (DataSet18): six rows, シリアル番号 '1'-'6'.
CREATE TABLE [情報別グループ] (
    [シリアル番号] TEXT DEFAULT '',
    [通知先１　グループ設定数] INT DEFAULT 0,
    [通知先１　フィールド１] TEXT DEFAULT '',
    [通知先１　フィールド２] TEXT DEFAULT '',
    [通知先２　グループ設定数] INT DEFAULT 0,
    [通知先２　フィールド１] TEXT DEFAULT '',
    [通知先２　フィールド２] TEXT DEFAULT '',
    [通知先３　グループ設定数] INT DEFAULT 0,
    [通知先３　フィールド１] TEXT DEFAULT '',
    [通知先３　フィールド２] TEXT DEFAULT '',
    [通知先４　グループ設定数] INT DEFAULT 0,
    [通知先４　フィールド１] TEXT DEFAULT '',
    [通知先４　フィールド２] TEXT DEFAULT '',
    [通知先５　グループ設定数] INT DEFAULT 0,
    [通知先５　フィールド１] TEXT DEFAULT '',
    [通知先５　フィールド２] TEXT DEFAULT '',
    [通知先６　グループ設定数] INT DEFAULT 0,
    [通知先６　フィールド１] TEXT DEFAULT '',
    [通知先６　フィールド２] TEXT DEFAULT '',
    [通知先７　グループ設定数] INT DEFAULT 0,
    [通知先７　フィールド１] TEXT DEFAULT '',
    [通知先７　フィールド２] TEXT DEFAULT '',
    [通知先８　グループ設定数] INT DEFAULT 0,
    [通知先８　フィールド１] TEXT DEFAULT '',
    [通知先８　フィールド２] TEXT DEFAULT '',
    [通知先９　グループ設定数] INT DEFAULT 0,
    [通知先９　フィールド１] TEXT DEFAULT '',
    [通知先９　フィールド２] TEXT DEFAULT '',
    [通知先１０　グループ設定数] INT DEFAULT 0,
    [通知先１０　フィールド１] TEXT DEFAULT '',
    [通知先１０　フィールド２] TEXT DEFAULT '',
    [ID] INTEGER PRIMARY KEY
);
WITH RECURSIVE n(i) AS (SELECT 1 UNION ALL SELECT i + 1 FROM n WHERE i < 6)
INSERT INTO [情報別グループ] ([ID], [シリアル番号]) SELECT i, i FROM n;

-- 情報別名 (DataSet16): six rows.
CREATE TABLE [情報別名] (
    [ID] INTEGER PRIMARY KEY,
    [情報名] TEXT DEFAULT '',
    [通知先１名] TEXT DEFAULT '',
    [通知先２名] TEXT DEFAULT '',
    [通知先３名] TEXT DEFAULT '',
    [通知先４名] TEXT DEFAULT '',
    [通知先５名] TEXT DEFAULT '',
    [通知先６名] TEXT DEFAULT '',
    [通知先７名] TEXT DEFAULT '',
    [通知先８名] TEXT DEFAULT '',
    [通知先９名] TEXT DEFAULT '',
    [通知先１０名] TEXT DEFAULT ''
);
WITH RECURSIVE n(i) AS (SELECT 1 UNION ALL SELECT i + 1 FROM n WHERE i < 6)
INSERT INTO [情報別名] ([ID]) SELECT i FROM n;
