-- LANBENO 献立使用材料表 (part 039): its program row (Cプログラム管理; layout row in 10_masters.sql). It reads the
-- menu trial 2027011 of 20_trials.sql (the processing month 2027/01 of FDPARAF) with its foods' specs and bids.
INSERT INTO Cプログラム管理 (PROGRAMID, プログラム名, 画面タイトル, Excel原本名, Excel出力名, Excelシート名, レポートファイル) VALUES
  ('LANBENO', '献立使用材料表', '献立使用材料表 作成', 'LANBENO原本.xlsx', '献立使用材料表.xlsx', '献立使用材料表', 'LANBENO.rpx');
