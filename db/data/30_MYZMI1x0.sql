-- MYZMI110-MYZMI160 (parts 014-024): their program rows (Cプログラム管理). They run on the shared sample rows: the
-- school daily menus of January 2027 (MYZMI110 for the 保健所 year 2026/6-2027/2 kept in FDPARA4 '01'/'00',
-- MYZMI120 for the days 12-18), the trial 2027011 (MYZMI130/140/160) and the deliveries and orders (MYZMI150).
-- Sheet names by the companions' indexes (Common.v8ExcelSheetName(i)).
INSERT INTO Cプログラム管理 (PROGRAMID, プログラム名, 画面タイトル, Excel原本名, Excel出力名, Excelシート名, レポートファイル) VALUES
  ('MYZMI110', '栄養管理報告書', '栄養管理報告書 作成', 'MYZMI110原本.xlsx', '栄養管理報告書.xlsx', '説明,表,裏', ''),
  ('MYZMI120', '週報', '週報（宮崎県）', 'MYZMI120原本.xlsx', '週報.xlsx', '説明,1日目,2日目,3日目,4日目,5日目,その1,その2,その3', ''),
  ('MYZMI130', '予定及び実施献立表', '予定及び実施献立表 作成', 'MYZMI130原本.xlsx', '予定及び実施献立表.xlsx', '原本', ''),
  ('MYZMI140', '給食日誌', '給食日誌(共通)作成', 'MYZMI140原本.xlsx', '給食日誌.xlsx', '原本', ''),
  ('MYZMI150', '食品単価表', '食品単価表', 'MYZMI150原本.xlsx', '食品単価表.xlsx', '食品単価表', ''),
  ('MYZMI160', '献立アレルギー詳細表', '献立アレルギー詳細表 作成', 'MYZMI160原本.xlsx', '献立アレルギー詳細表.xlsx', '原本', '');
