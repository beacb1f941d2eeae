-- ZENVOVEL 見積り依頼書: its program row (Cプログラム管理).
INSERT INTO Cプログラム管理 (PROGRAMID, プログラム名, 画面タイトル, Excel原本名, Excel出力名, Excelシート名, レポートファイル) VALUES
  ('ZENVOVEL', '見積り依頼書', '見積り依頼書（見本品添付）作成', 'ZENVOVEL原本.xlsx', '見積り依頼書.xlsx', '見積り依頼書', '');
