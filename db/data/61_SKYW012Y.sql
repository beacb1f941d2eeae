-- SKYW012Y 発注確定処理 (part 050): its program row. Its orders are those of 22_orders.sql (January 2027).
INSERT INTO Cプログラム管理 (PROGRAMID, プログラム名, 画面タイトル, Excel原本名, Excel出力名, Excelシート名, レポートファイル) VALUES
  ('SKYW012Y', '発注確定処理', '発注確定処理', '', '', '', '');
