-- Schema and fresh-start rows of ＰＣ用設定.mdb, a SQLite file under the Access name the program uses
-- (see stubs/OleDb). data.targets turns this into app_file\ＰＣ用設定.mdb next to the exe.
-- Column names and order follow the typed DataSets; text columns default to '', numbers to 0.

-- ＰＣ用設定 (DataSet11): one row, the values form26.pc_system_initial_set writes (colours are Win32 0x00BBGGRR as text).
CREATE TABLE [ＰＣ用設定] (
    [ID] INTEGER PRIMARY KEY,
    [メッセージ録再方式] INT DEFAULT 0,
    [ワンタッチボタンＯＦＦ] TEXT DEFAULT '15792895',
    [ワンタッチボタンＯＮ] TEXT DEFAULT '8034025',
    [個人情報ＩＤ番号表示] INT DEFAULT 1,
    [個人情報ポケベル表示] INT DEFAULT 1,
    [個人情報メール表示] INT DEFAULT 1,
    [個人情報メモ表示] INT DEFAULT 1,
    [個人情報ランク表示] INT DEFAULT 1,
    [個人情報住所表示] INT DEFAULT 1,
    [個人情報所属名表示] INT DEFAULT 1,
    [個人情報電話表示] INT DEFAULT 1,
    [個人情報名前表示] INT DEFAULT 1,
    [情報別ボタンＯＦＦ] TEXT DEFAULT '15792895',
    [情報別ボタンＯＮ] TEXT DEFAULT '8034025',
    [情報別ボタン臨時変更] TEXT DEFAULT '8421616',
    [情報別吹替表示] INT DEFAULT 0,
    [通知指定] INT DEFAULT 0,
    [通知停止設定] INT DEFAULT 0,
    [並行印字] INT DEFAULT 0,
    [並行印字行数] INT DEFAULT 48
);
INSERT INTO [ＰＣ用設定] DEFAULT VALUES;

-- ＬＡＮ設定 (DataSet51): one row. The device is looked for at 127.0.0.1 (the stand-in device); LAN mode is off.
CREATE TABLE [ＬＡＮ設定] (
    [ＡＲＳ用ポート番号] INT DEFAULT 55001,
    [ID] INTEGER PRIMARY KEY,
    [ＩＰアドレス] TEXT DEFAULT '127.0.0.1',
    [ＬＡＮ設定] INT DEFAULT 0,
    [ＰＣ用ポート番号] INT DEFAULT 55000,
    [タイマ用ポート番号] INT DEFAULT 55003,
    [音声用ポート番号] INT DEFAULT 55002
);
INSERT INTO [ＬＡＮ設定] DEFAULT VALUES;
