-- SKYNY050 見積開示確定 (part 045): its program row (Cプログラム管理). Its sample rows are the estimate lines and bids of
-- 22_orders.sql (January 2027: 見積分類 2 and 3 with two bidders each, 1 and 4 without bids).
INSERT INTO Cプログラム管理 (PROGRAMID, プログラム名, 画面タイトル, Excel原本名, Excel出力名, Excelシート名, レポートファイル) VALUES
  ('SKYNY050', '見積開示確定', '見積開示確定', '', '', '', '');
