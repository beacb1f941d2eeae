-- Program BH1051 (013_part, BH1051BE): Startup and Finished around an empty body.
INSERT INTO Cプログラム管理 (PROGRAMID, プログラム名, 画面タイトル, Excel原本名, Excel出力名, Excelシート名, レポートファイル) VALUES
  ('BH1051', 'BH1051', 'BH1051', '', '', '', '');
