-- Schema and fresh-start rows of 通知結果.mdb, a SQLite file under the Access name the program uses
-- (see stubs/OleDb). data.targets turns this into app_file\通知結果.mdb next to the exe.
-- Column names and order follow the typed DataSets; text columns default to '', numbers to 0.

-- 個人結果 (DataSet33, Form14): results per person, none at first.
CREATE TABLE [個人結果] (
    [シリアル番号] INT DEFAULT 0,
    [管理番号] TEXT DEFAULT '',
    [名前] TEXT DEFAULT '',
    [ID番号] TEXT DEFAULT '',
    [ランク] INT DEFAULT 0,
    [所属名] TEXT DEFAULT '',
    [電話（優先１）] TEXT DEFAULT '',
    [電話（優先１）回数] INT DEFAULT 0,
    [電話（優先１）結果] TEXT DEFAULT '',
    [電話（優先１）通知時刻] INT DEFAULT 0,
    [電話（優先１）内外選択] INT DEFAULT 0,
    [電話（優先１）予定時刻] TEXT DEFAULT '',
    [電話（優先２）] TEXT DEFAULT '',
    [電話（優先２）回数] INT DEFAULT 0,
    [電話（優先２）結果] TEXT DEFAULT '',
    [電話（優先２）通知時刻] INT DEFAULT 0,
    [電話（優先２）内外選択] INT DEFAULT 0,
    [電話（優先２）予定時刻] TEXT DEFAULT '',
    [電話（優先３）] TEXT DEFAULT '',
    [電話（優先３）回数] INT DEFAULT 0,
    [電話（優先３）結果] TEXT DEFAULT '',
    [電話（優先３）通知時刻] INT DEFAULT 0,
    [電話（優先３）内外選択] INT DEFAULT 0,
    [電話（優先３）予定時刻] TEXT DEFAULT '',
    [電話１の優先順] INT DEFAULT 0,
    [電話２の優先順] INT DEFAULT 0,
    [電話３の優先順] INT DEFAULT 0,
    [着信電話] TEXT DEFAULT '',
    [着信電話回数] INT DEFAULT 0,
    [着信電話結果] TEXT DEFAULT '',
    [着信電話着信時刻] INT DEFAULT 0,
    [着信電話予定時刻] TEXT DEFAULT '',
    [ポケベル番号] TEXT DEFAULT '',
    [ポケベル番号結果] TEXT DEFAULT '',
    [ポケベル番号送信回数] INT DEFAULT 0,
    [ポケベル番号送信時刻] INT DEFAULT 0,
    [ポケベル番号内外選択] INT DEFAULT 0,
    [メールアドレス１] TEXT DEFAULT '',
    [メールアドレス１受信結果] TEXT DEFAULT '',
    [メールアドレス１受信時刻] INT DEFAULT 0,
    [メールアドレス１送信回数] INT DEFAULT 0,
    [メールアドレス１送信結果] TEXT DEFAULT '',
    [メールアドレス１送信時刻] INT DEFAULT 0,
    [メールアドレス１本文] TEXT DEFAULT '',
    [メールアドレス１本文(2)] TEXT DEFAULT '',
    [メールアドレス１予定時刻] TEXT DEFAULT '',
    [メールアドレス２] TEXT DEFAULT '',
    [メールアドレス２受信結果] TEXT DEFAULT '',
    [メールアドレス２受信時刻] INT DEFAULT 0,
    [メールアドレス２送信回数] INT DEFAULT 0,
    [メールアドレス２送信結果] TEXT DEFAULT '',
    [メールアドレス２送信時刻] INT DEFAULT 0,
    [メールアドレス２本文] TEXT DEFAULT '',
    [メールアドレス２本文(2)] TEXT DEFAULT '',
    [メールアドレス２予定時刻] TEXT DEFAULT '',
    [最終結果] TEXT DEFAULT '',
    [最終結果内容] TEXT DEFAULT '',
    [グループ番号] INT DEFAULT 0,
    [ワンタッチ番号] INT DEFAULT 0,
    [個人規制（共通時）] INT DEFAULT 0,
    [住所] TEXT DEFAULT '',
    [メモ] TEXT DEFAULT '',
    [ID] INTEGER PRIMARY KEY
);

-- グループ参照 / ワンタッチ参照 (Form14): groups and entries of a result.
CREATE TABLE [グループ参照] (
    [設定] INT DEFAULT 0,
    [グループ番号] INT DEFAULT 0,
    [ID] INTEGER PRIMARY KEY
);

CREATE TABLE [ワンタッチ参照] (
    [設定] INT DEFAULT 0,
    [ワンタッチ番号] INT DEFAULT 0,
    [ID] INTEGER PRIMARY KEY
);

-- 通知中個人結果 (DataSet10, Form6): filled in memory during a notification.
CREATE TABLE [通知中個人結果] (
    [シリアル番号] INT DEFAULT 0,
    [個人登録番号] TEXT DEFAULT '',
    [管理番号] TEXT DEFAULT '',
    [ID番号] TEXT DEFAULT '',
    [名前] TEXT DEFAULT '',
    [ランク] INT DEFAULT 0,
    [所属名] TEXT DEFAULT '',
    [電話番号] TEXT DEFAULT '',
    [電話種別] TEXT DEFAULT '',
    [通知結果] TEXT DEFAULT '',
    [通知時刻] INT DEFAULT 0,
    [予定時刻] TEXT DEFAULT '',
    [リトライ回数] INT DEFAULT 0,
    [メールアドレス] TEXT DEFAULT '',
    [送信時刻] INT DEFAULT 0,
    [受信時刻] INT DEFAULT 0,
    [受信結果] TEXT DEFAULT '',
    [メール内容] TEXT DEFAULT '',
    [個人別停止] INT DEFAULT 0,
    [住所] TEXT DEFAULT '',
    [メモ] TEXT DEFAULT '',
    [グループ番号] INT DEFAULT 0,
    [ワンタッチ番号] INT DEFAULT 0
);
