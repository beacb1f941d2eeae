-- CKSM521 食品検収簿: its program row (Cプログラム管理).
INSERT INTO Cプログラム管理 (PROGRAMID, プログラム名, 画面タイトル, Excel原本名, Excel出力名, Excelシート名, レポートファイル) VALUES
  ('CKSM521', '食品検収簿', '食品検収簿(対象別) 作成', 'CKSM521原本.xlsx', '食品検収簿.xlsx', '食品検収簿', '');
