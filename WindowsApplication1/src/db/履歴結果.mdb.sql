-- Schema and fresh-start rows of 履歴結果.mdb, a SQLite file under the Access name the program uses
-- (see stubs/OleDb). data.targets turns this into app_file\履歴結果.mdb next to the exe.
-- Column names and order follow the typed DataSets; text columns default to '', numbers to 0.

-- No table of it is read by the program; the file only has to exist (data_base_file_chk).
PRAGMA user_version = 1;
