-- Schema and fresh-start rows of ワンタッチ通知.mdb, a SQLite file under the Access name the program uses
-- (see stubs/OleDb). data.targets turns this into app_file\ワンタッチ通知.mdb next to the exe.
-- Column names and order follow the typed DataSets; text columns default to '', numbers to 0.

-- ワンタッチ通知 (Form31): one row; Form6 reads Item(1)/Item(2) as ワンタッチ設定１/２.
CREATE TABLE [ワンタッチ通知] (
    [ID] INTEGER PRIMARY KEY,
    [ワンタッチ設定１] TEXT DEFAULT '',
    [ワンタッチ設定２] TEXT DEFAULT '',
    [ワンタッチ設定数] INT DEFAULT 0
);
INSERT INTO [ワンタッチ通知] DEFAULT VALUES;
