-- The two screenless Excel companions (037 SKYHI020_EC0, 041 ELRENOR230C_EC0): a program row each for the template,
-- output and sheet names their Export reads through Common (the caller starts Common with this ID).
INSERT INTO Cプログラム管理 (PROGRAMID, プログラム名, 画面タイトル, Excel原本名, Excel出力名, Excelシート名, レポートファイル) VALUES
  ('SKYHI020', '献立試案週間食品表', '献立試案週間食品表', 'SKYHI020原本.xlsx', '献立試案週間食品表.xlsx', '週間表', ''),
  ('ELRENOR230C', '献立指示書(センター)', '献立指示書(センター)', 'ELRENOR230C原本.xlsx', '献立指示書センター.xlsx', '指示書', '');
