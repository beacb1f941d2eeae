-- SKYS041 食品規格作成: its program row (Cプログラム管理).
INSERT INTO Cプログラム管理 (PROGRAMID, プログラム名, 画面タイトル, Excel原本名, Excel出力名, Excelシート名, レポートファイル) VALUES
  ('SKYS041', '食品規格作成', '食品規格作成', '', '', '', '');
