-- SKYD100 釜割り表作成 (part 035): its program row (Cプログラム管理); its layout row (C帳票管理) is in 10_masters.sql.
-- It reads the school daily menus of 21_school_menus.sql (school 1, 2027-01-12, lunch, 対象区分 2).
INSERT INTO Cプログラム管理 (PROGRAMID, プログラム名, 画面タイトル, Excel原本名, Excel出力名, Excelシート名, レポートファイル) VALUES
  ('SKYD100', '釜割り表作成', '釜 割 り 表 作 成', '', '', '', 'SKYD100.rpx');
