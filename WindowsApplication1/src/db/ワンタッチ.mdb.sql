-- Schema and fresh-start rows of ワンタッチ.mdb, a SQLite file under the Access name the program uses
-- (see stubs/OleDb). data.targets turns this into app_file\ワンタッチ.mdb next to the exe.
-- Column names and order follow the typed DataSets; text columns default to '', numbers to 0.

-- ワンタッチ情報 (Form91): 60 one-touch entries, each as Form30.one_group_check leaves an empty entry.
CREATE TABLE [ワンタッチ情報] (
    [ワンタッチ番号] INT DEFAULT 0,
    [ワンタッチ名] TEXT DEFAULT '',
    [グループ設定数] INT DEFAULT 0,
    [発信　本人確認メッセージ] INT DEFAULT 1,
    [発信　情報メッセージ] INT DEFAULT 1,
    [発信　メール] INT DEFAULT 1,
    [発信　ポケベル] INT DEFAULT 1,
    [通知対象] TEXT DEFAULT '1,1,1',
    [着信　本人確認メッセージ] INT DEFAULT 6,
    [着信　情報メッセージ] INT DEFAULT 71,
    [人数制限RQ] INT DEFAULT 0,
    [人数制限全数] INT DEFAULT 0,
    [ID] INTEGER PRIMARY KEY
);
WITH RECURSIVE n(i) AS (SELECT 1 UNION ALL SELECT i + 1 FROM n WHERE i < 60)
INSERT INTO [ワンタッチ情報] ([ワンタッチ番号]) SELECT i FROM n;

-- ワンタッチ_グループ情報 (Form91): 20 rows per entry (entry i = rows i*20 .. i*20+19), comma lists of group numbers.
CREATE TABLE [ワンタッチ_グループ情報] (
    [グループ情報] TEXT DEFAULT '',
    [ID] INTEGER PRIMARY KEY
);
WITH RECURSIVE n(i) AS (SELECT 1 UNION ALL SELECT i + 1 FROM n WHERE i < 1200)
INSERT INTO [ワンタッチ_グループ情報] ([ID]) SELECT i FROM n;
