-- NGSNA140 学校給食予定献立表: its program row (Cプログラム管理).
INSERT INTO Cプログラム管理 (PROGRAMID, プログラム名, 画面タイトル, Excel原本名, Excel出力名, Excelシート名, レポートファイル) VALUES
  ('NGSNA140', '学校給食予定献立表', '学校給食予定献立表（三大栄養価六群用）', 'NGSNA140原本.xlsx', '学校給食予定献立表.xlsx', '予定献立表', '');
