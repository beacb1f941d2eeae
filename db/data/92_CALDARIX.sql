-- CALDARIX 給食物資注文書 (part 025): its program row (template templates/CALDARIX原本.xlsx, sheet 注文書).
INSERT INTO Cプログラム管理 (PROGRAMID, プログラム名, 画面タイトル, Excel原本名, Excel出力名, Excelシート名, レポートファイル) VALUES
  ('CALDARIX', '給食物資注文書', '給食物資注文書', 'CALDARIX原本.xlsx', '給食物資注文書.xlsx', '注文書', '');
