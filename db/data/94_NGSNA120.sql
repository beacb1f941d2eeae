-- NGSNA120 献立指示書 (part 029): its program row (template templates/NGSNA120原本.xlsx; its page sheet 指示書 is copied
-- once per date and meal by ISHIS040_EC0, then removed).
INSERT INTO Cプログラム管理 (PROGRAMID, プログラム名, 画面タイトル, Excel原本名, Excel出力名, Excelシート名, レポートファイル) VALUES
  ('NGSNA120', '献立指示書', '献立指示書', 'NGSNA120原本.xlsx', '献立指示書.xlsx', '指示書', '');
