-- Schema and fresh-start rows of 設定.mdb, a SQLite file under the Access name the program uses
-- (see stubs/OleDb). data.targets turns this into app_file\設定.mdb next to the exe.
-- Column names and order follow the typed DataSets; text columns default to '', numbers to 0.

-- 回線設定 (DataSet2): one row. ボード１-３ hold 12 line codes each; 呼出時間 10-60, ベル回数 1-99 (Form37.3).
CREATE TABLE [回線設定] (
    [ボード１] TEXT DEFAULT '0,0,0,0,0,0,0,0,0,0,0,0',
    [ボード２] TEXT DEFAULT '0,0,0,0,0,0,0,0,0,0,0,0',
    [ボード３] TEXT DEFAULT '0,0,0,0,0,0,0,0,0,0,0,0',
    [ＤＴ確認] SMALLINT DEFAULT 0,
    [ＰＢＸ発信] SMALLINT DEFAULT 0,
    [ＰＢＸ外線番号] TEXT DEFAULT '',
    [外線応答判定] SMALLINT DEFAULT 0,
    [外線時間] SMALLINT DEFAULT 0,
    [内線応答判定] SMALLINT DEFAULT 0,
    [内線時間] SMALLINT DEFAULT 0,
    [呼出時間] SMALLINT DEFAULT 30,
    [着信ベル回数] SMALLINT DEFAULT 2,
    [回線閉塞時間] SMALLINT DEFAULT 0,
    [トーキ判定] SMALLINT DEFAULT 0,
    [リモコン着信回数] SMALLINT DEFAULT 5,
    [ID] INTEGER PRIMARY KEY
);
INSERT INTO [回線設定] DEFAULT VALUES;

-- 着信設定 (DataSet4): one row. The send counts are stored from 1 (Form46 shows count - 1).
CREATE TABLE [着信設定] (
    [着信設定] INT DEFAULT 0,
    [着信設定　本人確認メッセージ使用] INT DEFAULT 0,
    [着信設定　本人確認メッセージ送出回数] INT DEFAULT 1,
    [着信設定　本人確認メッセージポーズ時間] INT DEFAULT 0,
    [着信設定　情報メッセージ送出回数] INT DEFAULT 1,
    [着信設定　情報メッセージポーズ時間] INT DEFAULT 0,
    [着信　ＩＤ種別] INT DEFAULT 0,
    [着信　不特定ＩＤ番号設定] TEXT DEFAULT '',
    [着信　ＩＤ未確認後の情報メッセージ送出] INT DEFAULT 0,
    [着信　ＹＥＳ／ＮＯ回答] INT DEFAULT 0,
    [着信　ナンバーＤ使用] INT DEFAULT 0,
    [着信待受け時間] INT DEFAULT 0,
    [ID] INTEGER PRIMARY KEY
);
INSERT INTO [着信設定] DEFAULT VALUES;

-- リモート設定 (DataSet9): ten remote IDs, リモート番号 1-10.
CREATE TABLE [リモート設定] (
    [ＩＤ] TEXT DEFAULT '',
    [ID1] INTEGER PRIMARY KEY,
    [リモート番号] INT DEFAULT 0,
    [名前] TEXT DEFAULT ''
);
WITH RECURSIVE n(i) AS (SELECT 1 UNION ALL SELECT i + 1 FROM n WHERE i < 10)
INSERT INTO [リモート設定] ([リモート番号]) SELECT i FROM n;

-- 通知設定(1) (DataSet3): one row. Counts, interval and the two 通知方式 choices are stored from 1 (Form38).
CREATE TABLE [通知設定(1)] (
    [ID] INTEGER PRIMARY KEY,
    [ＩＤ種別] INT DEFAULT 0,
    [ＩＤ未確認後の情報メッセージ送出] INT DEFAULT 0,
    [タイムスタンプ] INT DEFAULT 0,
    [ポケベルデータのポーズ時間] INT DEFAULT 0,
    [ワンタッチ録音　ポケベルデータ番号] INT DEFAULT 0,
    [ワンタッチ録音　ポケベル設定] INT DEFAULT 0,
    [ワンタッチ録音　メールデータ番号] INT DEFAULT 0,
    [ワンタッチ録音　メール設定] INT DEFAULT 0,
    [ワンタッチ録音　本人確認メッセージ番号] INT DEFAULT 0,
    [再通知回数] INT DEFAULT 1,
    [再通知間隔] INT DEFAULT 1,
    [再通知設定] INT DEFAULT 0,
    [再通知対象　トーキ] INT DEFAULT 0,
    [再通知対象　不応答] INT DEFAULT 0,
    [再通知対象　不明] INT DEFAULT 0,
    [再通知対象　話中] INT DEFAULT 0,
    [人数制限] INT DEFAULT 0,
    [人数制限　設定内容] INT DEFAULT 0,
    [通知後設定消去] INT DEFAULT 0,
    [通知設定　情報メッセージポーズ時間] INT DEFAULT 0,
    [通知設定　情報メッセージ送出回数] INT DEFAULT 1,
    [通知設定　本人確認メッセージポーズ時間] INT DEFAULT 0,
    [通知設定　本人確認メッセージ使用] INT DEFAULT 0,
    [通知設定　本人確認メッセージ送出回数] INT DEFAULT 1,
    [通知停止] INT DEFAULT 0,
    [通知停止　設定方式] INT DEFAULT 0,
    [通知方式　ワンタッチ] INT DEFAULT 1,
    [通知方式　順位] INT DEFAULT 1,
    [通知方式　選択] INT DEFAULT 0,
    [通知方式　追っかけ] INT DEFAULT 0,
    [不特定ＩＤ番号] TEXT DEFAULT ''
);
INSERT INTO [通知設定(1)] DEFAULT VALUES;

-- 共通設定 (DataSet5): one row. 入力桁 and リトライ回数 are stored from 1 (Form108.3).
CREATE TABLE [共通設定] (
    [通知　ＹＥＳ／ＮＯ判定] SMALLINT DEFAULT 0,
    [回答ダイヤル　入力桁] INT DEFAULT 1,
    [回答１　ダイヤル値] TEXT DEFAULT '',
    [回答１　メッセージ] SMALLINT DEFAULT 0,
    [回答１　名前] TEXT DEFAULT '',
    [回答１　通知対象] SMALLINT DEFAULT 0,
    [回答１　時刻回答] SMALLINT DEFAULT 0,
    [回答１　メール回答] TEXT DEFAULT '',
    [回答２　ダイヤル値] TEXT DEFAULT '',
    [回答２　メッセージ] SMALLINT DEFAULT 0,
    [回答２　名前] TEXT DEFAULT '',
    [回答２　通知対象] SMALLINT DEFAULT 0,
    [回答２　時刻回答] SMALLINT DEFAULT 0,
    [回答２　メール回答] TEXT DEFAULT '',
    [回答３　ダイヤル値] TEXT DEFAULT '',
    [回答３　メッセージ] SMALLINT DEFAULT 0,
    [回答３　名前] TEXT DEFAULT '',
    [回答３　通知対象] SMALLINT DEFAULT 0,
    [回答３　時刻回答] SMALLINT DEFAULT 0,
    [回答３　メール回答] TEXT DEFAULT '',
    [回答４　ダイヤル値] TEXT DEFAULT '',
    [回答４　メッセージ] SMALLINT DEFAULT 0,
    [回答４　名前] TEXT DEFAULT '',
    [回答４　通知対象] SMALLINT DEFAULT 0,
    [回答４　時刻回答] SMALLINT DEFAULT 0,
    [回答４　メール回答] TEXT DEFAULT '',
    [情報メッセージ繰返しダイヤル値] TEXT DEFAULT '',
    [回答確認メッセージ送出] SMALLINT DEFAULT 0,
    [時刻確認メッセージ送出] SMALLINT DEFAULT 0,
    [確認ＹＥＳダイヤル値] TEXT DEFAULT '',
    [確認ＮＯダイヤル値] TEXT DEFAULT '',
    [並行印字] SMALLINT DEFAULT 0,
    [通知先メッセージ録音] SMALLINT DEFAULT 0,
    [外部ブザー] INT DEFAULT 0,
    [ＩＤ確認リトライ回数] INT DEFAULT 1,
    [ID] INTEGER PRIMARY KEY
);
INSERT INTO [共通設定] DEFAULT VALUES;

-- パスワード (DataSet6): the device's password row; no password set, nothing protected.
CREATE TABLE [パスワード] (
    [ID] INTEGER PRIMARY KEY,
    [operate_カード] INT DEFAULT 0,
    [operate_システム] INT DEFAULT 0,
    [operate_印刷] INT DEFAULT 0,
    [operate_起動] INT DEFAULT 0,
    [operate_結果] INT DEFAULT 0,
    [operate_再生] INT DEFAULT 0,
    [operate_初期] INT DEFAULT 0,
    [operate_通知先] INT DEFAULT 0,
    [operate_本体初期] INT DEFAULT 0,
    [operate_録消] INT DEFAULT 0,
    [オペレータパスワード] TEXT DEFAULT '',
    [カード読書] INT DEFAULT 0,
    [システム終了] INT DEFAULT 0,
    [マスターパスワード] TEXT DEFAULT '',
    [メッセージ再生] INT DEFAULT 0,
    [メッセージ録音消去] INT DEFAULT 0,
    [ログインパスワード] TEXT DEFAULT '',
    [印刷] INT DEFAULT 0,
    [初期設定確認] INT DEFAULT 0,
    [通知起動] INT DEFAULT 0,
    [通知結果確認] INT DEFAULT 0,
    [通知先内容確認] INT DEFAULT 0,
    [本体初期登録] INT DEFAULT 0
);
INSERT INTO [パスワード] DEFAULT VALUES;

-- メール設定 (DataSet7, Form40): one row.
CREATE TABLE [メール設定] (
    [ID] INTEGER PRIMARY KEY,
    [POP3サーバー] TEXT DEFAULT '',
    [SMTPサーバー] TEXT DEFAULT '',
    [SMTP使用] INT DEFAULT 0,
    [メールアカウント] TEXT DEFAULT '',
    [メールアカウント１] TEXT DEFAULT '',
    [メールアカウント２] TEXT DEFAULT '',
    [メールアカウント３] TEXT DEFAULT '',
    [メールアカウント４] TEXT DEFAULT '',
    [メールパスワード] TEXT DEFAULT '',
    [メールパスワード１] TEXT DEFAULT '',
    [メールパスワード２] TEXT DEFAULT '',
    [メールパスワード３] TEXT DEFAULT '',
    [メールパスワード４] TEXT DEFAULT '',
    [メール受信] INT DEFAULT 0,
    [メール送信] INT DEFAULT 0,
    [メール送信分割] INT DEFAULT 0,
    [再送信回数] INT DEFAULT 0,
    [最大送信件数] INT DEFAULT 0,
    [受信間隔時間] INT DEFAULT 0,
    [受信方式] INT DEFAULT 0,
    [送信間隔時間] INT DEFAULT 0,
    [送信者名] TEXT DEFAULT '',
    [蓄積メール削除] INT DEFAULT 0,
    [電子メールアドレス] TEXT DEFAULT ''
);
INSERT INTO [メール設定] DEFAULT VALUES;

-- テスト発信設定 (Form41): 36 rows, 12 per device (Form52, Form68.8).
CREATE TABLE [テスト発信設定] (
    [テスト発信使用] INT DEFAULT 0,
    [電話番号] TEXT DEFAULT '',
    [時刻（時）] INT DEFAULT 0,
    [時刻（分）] INT DEFAULT 0,
    [日曜日] INT DEFAULT 0,
    [月曜日] INT DEFAULT 0,
    [火曜日] INT DEFAULT 0,
    [水曜日] INT DEFAULT 0,
    [木曜日] INT DEFAULT 0,
    [金曜日] INT DEFAULT 0,
    [土曜日] INT DEFAULT 0,
    [ID] INTEGER PRIMARY KEY
);
WITH RECURSIVE n(i) AS (SELECT 1 UNION ALL SELECT i + 1 FROM n WHERE i < 36)
INSERT INTO [テスト発信設定] ([ID]) SELECT i FROM n;
