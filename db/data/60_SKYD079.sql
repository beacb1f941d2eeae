-- SKYD079 献立スケジュールデータ交換 (part 034): its program row. Started as "SKYD079,0" it opens the export screen
-- (SKYD079F0), with any other second item the import screen (SKYD079F1). It works on the trial 2027011 of
-- 20_trials.sql with its menus, dishes and foods; samples/CSdl.zip is that trial exported.
INSERT INTO Cプログラム管理 (PROGRAMID, プログラム名, 画面タイトル, Excel原本名, Excel出力名, Excelシート名, レポートファイル) VALUES
  ('SKYD079', '献立スケジュールデータ交換', '献立スケジュールデータ交換', '', '', '', '');
