-- NGSM018NA 献立表(案)複合表示 (part 027): its program row (template templates/NGSM018NA原本.xlsx, sheet 献立表).
INSERT INTO Cプログラム管理 (PROGRAMID, プログラム名, 画面タイトル, Excel原本名, Excel出力名, Excelシート名, レポートファイル) VALUES
  ('NGSM018NA', '献立表(案)複合表示', '献立表(案)複合表示', 'NGSM018NA原本.xlsx', '献立表(案)複合表示.xlsx', '献立表', '');
