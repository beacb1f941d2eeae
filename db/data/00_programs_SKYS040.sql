-- SKYS040 食品作成: its program row (Cプログラム管理).
-- SKYS040 opens SKYS050 (食品配合作成) in its own program context, so it carries that screen's Excel names too.
INSERT INTO Cプログラム管理 (PROGRAMID, プログラム名, 画面タイトル, Excel原本名, Excel出力名, Excelシート名, レポートファイル) VALUES
  ('SKYS040', '食品作成', '食品作成', 'SKYS050原本.xlsx', '食品配合表.xlsx', '食品配合表', '');
