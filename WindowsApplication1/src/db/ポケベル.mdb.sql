-- Schema and fresh-start rows of ポケベル.mdb, a SQLite file under the Access name the program uses
-- (see stubs/OleDb). data.targets turns this into app_file\ポケベル.mdb next to the exe.
-- Column names and order follow the typed DataSets; text columns default to '', numbers to 0.

-- ポケベル (Form47): 100 pager messages.
CREATE TABLE [ポケベル] (
    [ポケベル番号] INT DEFAULT 0,
    [ポケベル名] TEXT DEFAULT '',
    [ポケベル内容] TEXT DEFAULT '',
    [ポーズ時間] INT DEFAULT 0,
    [添付　発信時刻] INT DEFAULT 0,
    [ID] INTEGER PRIMARY KEY
);
WITH RECURSIVE n(i) AS (SELECT 1 UNION ALL SELECT i + 1 FROM n WHERE i < 100)
INSERT INTO [ポケベル] ([ポケベル番号]) SELECT i FROM n;
