-- Schema and fresh-start rows of タイマー.mdb, a SQLite file under the Access name the program uses
-- (see stubs/OleDb). data.targets turns this into app_file\タイマー.mdb next to the exe.
-- Column names and order follow the typed DataSets; text columns default to '', numbers to 0.

-- タイマー内容 (Form92): ten timers, each as Form30's timer clear leaves an empty one.
CREATE TABLE [タイマー内容] (
    [タイマー番号] INT DEFAULT 0,
    [タイマー名] TEXT DEFAULT '',
    [ワンタッチ設定数] INT DEFAULT 0,
    [曜日指定] TEXT DEFAULT '0,0,0,0,0,0,0',
    [開始時刻] TEXT DEFAULT '',
    [終了時刻] TEXT DEFAULT '',
    [人数制限　RQ] INT DEFAULT 0,
    [設定人数] INT DEFAULT 0,
    [ワンタッチ情報１] TEXT DEFAULT '',
    [ワンタッチ情報２] TEXT DEFAULT '',
    [ID] INTEGER PRIMARY KEY
);
WITH RECURSIVE n(i) AS (SELECT 1 UNION ALL SELECT i + 1 FROM n WHERE i < 10)
INSERT INTO [タイマー内容] ([タイマー番号]) SELECT i FROM n;
