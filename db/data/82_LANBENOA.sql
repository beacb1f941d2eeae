-- LANBENOA 献立表（アレルギー表示） (part 040): its program row (layout row in 10_masters.sql). It prints the school
-- daily menus of db/data/21_school_menus.sql with the allergens of db/data/10_masters.sql (FDFODARE).
INSERT INTO Cプログラム管理 (PROGRAMID, プログラム名, 画面タイトル, Excel原本名, Excel出力名, Excelシート名, レポートファイル) VALUES
  ('LANBENOA', '献立表（アレルギー表示）作成', '献立表（アレルギー表示）作成', '', '', '', 'LANBENOA.rpx');
