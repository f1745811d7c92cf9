-- Schema and fresh-start rows of 個人情報.mdb, a SQLite file under the Access name the program uses
-- (see stubs/OleDb). data.targets turns this into app_file\個人情報.mdb next to the exe.
-- Column names and order follow the typed DataSets; text columns default to '', numbers to 0.

-- 個人情報 (DataSet24): one row per person, none at first.
CREATE TABLE [個人情報] (
    [オフセット値] INT DEFAULT 0,
    [管理番号] TEXT DEFAULT '',
    [名前] TEXT DEFAULT '',
    [所属名] TEXT DEFAULT '',
    [呼出ランク] SMALLINT DEFAULT 0,
    [ＩＤ（認証番号）] TEXT DEFAULT '',
    [電話番号１] TEXT DEFAULT '',
    [電話番号１　内外指定] SMALLINT DEFAULT 0,
    [電話番号２] TEXT DEFAULT '',
    [電話番号２　内外指定] SMALLINT DEFAULT 0,
    [電話番号３] TEXT DEFAULT '',
    [電話番号３　内外指定] SMALLINT DEFAULT 0,
    [電話番号１　使用] SMALLINT DEFAULT 0,
    [電話番号２　使用] SMALLINT DEFAULT 0,
    [電話番号３　使用] SMALLINT DEFAULT 0,
    [メールアドレス１] TEXT DEFAULT '',
    [メールアドレス２] TEXT DEFAULT '',
    [メールアドレス　選択] SMALLINT DEFAULT 0,
    [ポケベル番号１] TEXT DEFAULT '',
    [ポケベル番号１　内外指定] SMALLINT DEFAULT 0,
    [ポケベル使用] SMALLINT DEFAULT 0,
    [ポケベル番号１　最大送信桁数] SMALLINT DEFAULT 0,
    [個人別停止] SMALLINT DEFAULT 0,
    [住所] TEXT DEFAULT '',
    [メモ] TEXT DEFAULT '',
    [ID] INTEGER PRIMARY KEY
);
