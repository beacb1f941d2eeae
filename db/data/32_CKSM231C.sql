-- CKSM231C 対象別献立指示書: its program row (Cプログラム管理).
INSERT INTO Cプログラム管理 (PROGRAMID, プログラム名, 画面タイトル, Excel原本名, Excel出力名, Excelシート名, レポートファイル) VALUES
  ('CKSM231C', '対象別献立指示書', '対象別献立指示書', 'CKSM231C原本.xlsx', '対象別献立指示書.xlsx', '対象別献立指示書', '');
