-- OKYM601 A表取込 (part 030): the A表 book (samples/A表.xlsb) and its sheet.
INSERT INTO Cプログラム管理 (PROGRAMID, プログラム名, 画面タイトル, Excel原本名, Excel出力名, Excelシート名, レポートファイル) VALUES
  ('OKYM601', 'A表取込', 'A表取込', '', 'A表.xlsb', 'A表', ''),
  ('KMMM601', 'A表取込', 'A表取込', '', 'A表.xlsb', 'A表', '');
