-- Schema and fresh-start rows of 個人グループ.mdb, a SQLite file under the Access name the program uses
-- (see stubs/OleDb). data.targets turns this into app_file\個人グループ.mdb next to the exe.
-- Column names and order follow the typed DataSets; text columns default to '', numbers to 0.

-- 個人_グループ (Form112): one row per person in a group, none at first. 個人設定 holds seven comma fields.
CREATE TABLE [個人_グループ] (
    [シリアル番号] INT DEFAULT 0,
    [グループ番号] INT DEFAULT 0,
    [個人情報] INT DEFAULT 0,
    [個人設定] TEXT DEFAULT '',
    [ID] INTEGER PRIMARY KEY
);

-- 個人_グループ１/２ (DataSet29/30).
CREATE TABLE [個人_グループ１] (
    [シリアル番号] INT DEFAULT 0,
    [個人管理用] INT DEFAULT 0,
    [グループ0001] INT DEFAULT 0,
    [グループ0002] INT DEFAULT 0,
    [グループ0003] INT DEFAULT 0,
    [グループ0004] INT DEFAULT 0,
    [グループ0005] INT DEFAULT 0,
    [グループ0006] INT DEFAULT 0,
    [グループ0007] INT DEFAULT 0,
    [グループ0008] INT DEFAULT 0,
    [グループ0009] INT DEFAULT 0,
    [グループ0010] INT DEFAULT 0,
    [グループ0011] INT DEFAULT 0,
    [グループ0012] INT DEFAULT 0,
    [グループ0013] INT DEFAULT 0,
    [グループ0014] INT DEFAULT 0,
    [グループ0015] INT DEFAULT 0,
    [グループ0016] INT DEFAULT 0,
    [グループ0017] INT DEFAULT 0,
    [グループ0018] INT DEFAULT 0,
    [グループ0019] INT DEFAULT 0,
    [グループ0020] INT DEFAULT 0,
    [ID] INTEGER PRIMARY KEY
);

CREATE TABLE [個人_グループ２] (
    [シリアル番号] INT DEFAULT 0,
    [個人管理用] INT DEFAULT 0,
    [グループ0021] INT DEFAULT 0,
    [グループ0022] INT DEFAULT 0,
    [グループ0023] INT DEFAULT 0,
    [グループ0024] INT DEFAULT 0,
    [グループ0025] INT DEFAULT 0,
    [グループ0026] INT DEFAULT 0,
    [グループ0027] INT DEFAULT 0,
    [グループ0028] INT DEFAULT 0,
    [グループ0029] INT DEFAULT 0,
    [グループ0030] INT DEFAULT 0,
    [グループ0031] INT DEFAULT 0,
    [グループ0032] INT DEFAULT 0,
    [グループ0033] INT DEFAULT 0,
    [グループ0034] INT DEFAULT 0,
    [グループ0035] INT DEFAULT 0,
    [グループ0036] INT DEFAULT 0,
    [グループ0037] INT DEFAULT 0,
    [グループ0038] INT DEFAULT 0,
    [グループ0039] INT DEFAULT 0,
    [グループ0040] INT DEFAULT 0,
    [ID] INTEGER PRIMARY KEY
);
