-- SKYS060 学年別供給作成: its program row (Cプログラム管理).
INSERT INTO Cプログラム管理 (PROGRAMID, プログラム名, 画面タイトル, Excel原本名, Excel出力名, Excelシート名, レポートファイル) VALUES
  ('SKYS060', '学年別供給作成', '学年別供給作成', '', '', '', '');
