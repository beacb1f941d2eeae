-- NGSM600N 新規食品登録: its program row (Cプログラム管理).
INSERT INTO Cプログラム管理 (PROGRAMID, プログラム名, 画面タイトル, Excel原本名, Excel出力名, Excelシート名, レポートファイル) VALUES
  ('NGSM600N', '新規食品登録', '新規食品登録', '', '', '', 'NGSM600N.rpx');
