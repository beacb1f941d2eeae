-- SKYX110 入札単価 (part 051): its program row. It edits the bid prices of district 0, January 2027 (FDNTANKA in
-- db/data/22_orders.sql).
INSERT INTO Cプログラム管理 (PROGRAMID, プログラム名, 画面タイトル, Excel原本名, Excel出力名, Excelシート名, レポートファイル) VALUES
  ('SKYX110', '入札単価', '入札単価', '', '', '', '');
