-- ELRENOR100 献立表(予定)学校別 (part 001): its program row (layout row in 10_masters.sql). It prints the school daily
-- menus of db/data/21_school_menus.sql (schools 1-3, 12-18 January 2027).
INSERT INTO Cプログラム管理 (PROGRAMID, プログラム名, 画面タイトル, Excel原本名, Excel出力名, Excelシート名, レポートファイル) VALUES
  ('ELRENOR100', '献立表(予定)学校別', '献立表(予定)学校別', '', '', '', 'ELRENOR100.rpx');
