-- Schema and fresh-start rows of メール.mdb, a SQLite file under the Access name the program uses
-- (see stubs/OleDb). data.targets turns this into app_file\メール.mdb next to the exe.
-- Column names and order follow the typed DataSets; text columns default to '', numbers to 0.

-- メール (Form48): 100 mail templates.
CREATE TABLE [メール] (
    [メール番号] INT DEFAULT 0,
    [メール名] TEXT DEFAULT '',
    [ＳＵＢＪＥＣＴ] TEXT DEFAULT '',
    [メール内容] TEXT DEFAULT '',
    [メール内容２] TEXT DEFAULT '',
    [メール内容３] TEXT DEFAULT '',
    [添付　メールアドレス] INT DEFAULT 0,
    [添付　ＵＲＬ] INT DEFAULT 0,
    [添付　発信時刻] INT DEFAULT 0,
    [ID] INTEGER PRIMARY KEY
);
WITH RECURSIVE n(i) AS (SELECT 1 UNION ALL SELECT i + 1 FROM n WHERE i < 100)
INSERT INTO [メール] ([メール番号]) SELECT i FROM n;
