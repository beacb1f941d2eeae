-- ELRENOR150 献立表（予定）センター合計 (part 038): its program row and its report layout (C帳票管理). It prints the
-- school daily menus of db/data/21_school_menus.sql summed over the schools.
INSERT INTO Cプログラム管理 (PROGRAMID, プログラム名, 画面タイトル, Excel原本名, Excel出力名, Excelシート名, レポートファイル) VALUES
  ('ELRENOR150', '献立表（予定）センター合計', '献立表（予定）センター合計', '', '', '', 'ELRENOR150.rpx');
INSERT INTO C帳票管理 (PROGRAMID, 帳票番号, レポートファイル) VALUES ('ELRENOR150', 0, 'ELRENOR150.rpx');
