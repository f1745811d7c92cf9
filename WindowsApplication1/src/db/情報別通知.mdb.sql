-- Schema and fresh-start rows of 情報別通知.mdb, a SQLite file under the Access name the program uses
-- (see stubs/OleDb). data.targets turns this into app_file\情報別通知.mdb next to the exe.
-- Column names and order follow the typed DataSets; text columns default to '', numbers to 0.

-- 情報別通知 (DataSet28): one row, written by Form49 before each per-information notification.
CREATE TABLE [情報別通知] (
    [情報番号] INT DEFAULT 0,
    [情報名] TEXT DEFAULT '',
    [通知先番号] INT DEFAULT 0,
    [通知先名] TEXT DEFAULT '',
    [発信　本人確認メッセージ] INT DEFAULT 1,
    [発信　情報メッセージ] INT DEFAULT 1,
    [発信　メール番号] INT DEFAULT 0,
    [発信　ポケベル番号] INT DEFAULT 0,
    [通知対象] TEXT DEFAULT '1,1,1',
    [人数制限　ＲＱ] INT DEFAULT 0,
    [全人数] INT DEFAULT 0,
    [着信　本人確認メッセージ] INT DEFAULT 6,
    [着信　情報メッセージ] INT DEFAULT 71,
    [グループ設定１] TEXT DEFAULT '',
    [グループ設定２] TEXT DEFAULT '',
    [グループ設定数] INT DEFAULT 0,
    [ID] INTEGER PRIMARY KEY
);
INSERT INTO [情報別通知] DEFAULT VALUES;
