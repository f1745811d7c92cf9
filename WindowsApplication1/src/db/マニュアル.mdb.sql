-- Schema and fresh-start rows of マニュアル.mdb, a SQLite file under the Access name the program uses
-- (see stubs/OleDb). data.targets turns this into app_file\マニュアル.mdb next to the exe.
-- Column names and order follow the typed DataSets; text columns default to '', numbers to 0.

-- マニュアル通知内容 (DataSet27): one row; Form27 copies this template over マニュアル.mdb on every load.
CREATE TABLE [マニュアル通知内容] (
    [発信　本人確認メッセージ] INT DEFAULT 1,
    [発信　情報メッセージ] INT DEFAULT 1,
    [発信　メール番号] INT DEFAULT 1,
    [発信　ポケベル番号] INT DEFAULT 1,
    [通知対象] TEXT DEFAULT '1,1,1',
    [着信　本人確認メッセージ] INT DEFAULT 6,
    [着信　情報メッセージ] INT DEFAULT 71,
    [人数制限ＲＱ] INT DEFAULT 0,
    [人数制限全数] INT DEFAULT 0,
    [設定グループ１] TEXT DEFAULT '',
    [設定グループ２] TEXT DEFAULT '',
    [設定グループ３] TEXT DEFAULT '',
    [設定グループ４] TEXT DEFAULT '',
    [設定グループ５] TEXT DEFAULT '',
    [設定グループ６] TEXT DEFAULT '',
    [設定グループ７] TEXT DEFAULT '',
    [設定グループ８] TEXT DEFAULT '',
    [設定グループ９] TEXT DEFAULT '',
    [設定グループ１０] TEXT DEFAULT '',
    [設定グループ１１] TEXT DEFAULT '',
    [設定グループ１２] TEXT DEFAULT '',
    [設定グループ１３] TEXT DEFAULT '',
    [設定グループ１４] TEXT DEFAULT '',
    [設定グループ１５] TEXT DEFAULT '',
    [設定グループ１６] TEXT DEFAULT '',
    [設定グループ１７] TEXT DEFAULT '',
    [設定グループ１８] TEXT DEFAULT '',
    [設定グループ１９] TEXT DEFAULT '',
    [設定グループ２０] TEXT DEFAULT '',
    [グループ設定数] INT DEFAULT 0,
    [ID] INTEGER PRIMARY KEY
);
INSERT INTO [マニュアル通知内容] DEFAULT VALUES;
