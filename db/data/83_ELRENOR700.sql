-- ELRENOR700 献立食品調査表 (parts 042 + 043): its program row (layout row in 10_masters.sql): the Excel template
-- templates/ELRENOR700原本.xlsx (sheet Sheet1, 35 rows a page) and the output name. It reads the trial 2027011 of
-- db/data/20_trials.sql.
INSERT INTO Cプログラム管理 (PROGRAMID, プログラム名, 画面タイトル, Excel原本名, Excel出力名, Excelシート名, レポートファイル) VALUES
  ('ELRENOR700', '献立食品調査表 作成', '献立食品調査表 作成', 'ELRENOR700原本.xlsx', '献立食品調査表.xlsx', 'Sheet1', 'ELRENOR700.rpx');
