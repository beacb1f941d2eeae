-- SKYNY030 見積開示データ取込 (part 044): its program row (Cプログラム管理): the estimate sheet's default file name
-- (Excel出力名, the name the open dialog offers) and sheet name. Its sample rows are the estimate lines and bids of
-- 22_orders.sql (January 2027); samples/見積依頼書.xlsx is bidder 1's sheet for 見積分類 1 and 4.
INSERT INTO Cプログラム管理 (PROGRAMID, プログラム名, 画面タイトル, Excel原本名, Excel出力名, Excelシート名, レポートファイル) VALUES
  ('SKYNY030', '見積開示データ取込', '見積開示データ取込', '', '見積依頼書.xlsx', '見積依頼書', '');
