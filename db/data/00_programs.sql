-- Programs (Cプログラム管理) and system settings (Cシステム設定). Each part adds its own program's row in
-- db/data/<NN>_programs_<PROGRAM>.sql. Sheet names are separated by commas (Common.v8ExcelSheetName(i)).
INSERT INTO Cプログラム管理 (PROGRAMID, プログラム名, 画面タイトル, Excel原本名, Excel出力名, Excelシート名, レポートファイル) VALUES
  ('SKYD010', '料理作成', '料理作成', '', '', '', ''),
  ('TEST001', 'テスト帳票', 'テスト帳票の作成', 'TEST001原本.xlsx', 'TEST001.xlsx', 'Sheet1,Sheet2', 'TEST001.rpx'),
  ('TEST002', 'テスト画面', 'テスト画面', '', '', '', '');

-- ExcelSaveFormat: 1 = .xlsx without macros (ItsEditFile.Excel's SaveType). SysFile's site data.
INSERT INTO Cシステム設定 (設定キー, 設定値) VALUES
  ('ExcelSaveFormat', '1'),
  ('SerialNo', '1'),
  ('Address', '東京都千代田区1-1'),
  ('ZipCode', '100-0001'),
  ('Tell', '03-0000-0001'),
  ('Fax', '03-0000-0002'),
  ('FD', 'samples'),
  ('Pivot2', '1'),
  ('Pivot3', '0'),
  ('Pivot4', '0');
