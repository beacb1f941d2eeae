-- SKYS050 食品配合作成: its program row (Cプログラム管理).
INSERT INTO Cプログラム管理 (PROGRAMID, プログラム名, 画面タイトル, Excel原本名, Excel出力名, Excelシート名, レポートファイル) VALUES
  ('SKYS050', '食品配合作成', '食品配合作成', 'SKYS050原本.xlsx', '食品配合表.xlsx', '食品配合表', '');
