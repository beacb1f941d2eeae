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
-- MYZMI110's 集計方法 and センター学校 on 2026-11-30: school 2 eats menu 3, which has no staple (KONBRKBN '7'
-- 主食なし), and the centre's own school 4 (SCHCODE = FDPARAF.PARCCODE) eats menu 1.
CALL SKYD020S200Set献立情報(3, '2', '7', 'さばの塩焼き', '牛乳', 0, '', 'さばのしおやき', 'ぎゅうにゅう', 1,
  '[{"KONRSNO": 1, "KONRSKBN": 1, "KONRSCD": "4", "KONRCD": 4, "KONRYORIMEI": "さばの塩焼き", "KONRYORIHIRAGANA": "さばのしおやき", "KONRYORITU": 1},
    {"KONRSNO": 2, "KONRSKBN": 2, "KONRSCD": "0000012", "KONRCD": 4, "KONSCD": "0000012", "KONKIKAK": 6, "KONKOSU1": 1, "KONGSUU1": 60,
     "KONKOSU2": 1, "KONGSUU2": 60, "KONKOSU3": 1, "KONGSUU3": 60, "KONKOSU4": 1, "KONGSUU4": 60},
    {"KONRSNO": 3, "KONRSKBN": 0, "KONRSCD": "0000003", "KONSCD": "0000003", "KONCYORI": 5, "KONKIKAK": 2, "KONKOSU1": 1, "KONGSUU1": 200,
     "KONKOSU2": 1, "KONGSUU2": 200, "KONKOSU3": 1, "KONGSUU3": 200, "KONKOSU4": 1, "KONGSUU4": 200}]');
INSERT INTO FDSCHOOLHD (SCHCODE, SCHSCHNM, SCHRYAKUNM, SCHGRCODE, SCHTAIKB) VALUES (4, '中央給食センター', 'センター', 4, 3);
INSERT INTO FDSYUKAH (SDKYMD, SDKCODE, SDKTAIKB, SDKSYOKB, SDKKONKB, SDKYOBIKBN1, SDKKCODE, SDKKONNM, SDKNINZU11, SDKSYKIN1, EATTIME) VALUES
  ('2026-11-30', 2, 2, 2, 0, 1, 3, 'さばの塩焼き　牛乳', 30, 12, '12:30'), ('2026-11-30', 4, 3, 2, 0, 1, 1, 'ごはん　肉じゃが', 0, 30, '12:30');
INSERT INTO FDSYUKAL (SDMYMD, SDMCODE, SDMTAIKB, SDMSYOKB, SDMKONKB, SDMYOBIKBN1, SDMFUBAN, SDMRCODE, SDMSCODE, SDMRYORIMEI, SDMRYORIHIRAGANA, SDMGSUU, SDMKOSU, SDMYOTEI, SDMKIKAK, SDMGNBKB) VALUES
  ('2026-11-30', 2, 2, 2, 0, 1, 1, 4, '0000000', 'さばの塩焼き', 'さばのしおやき', 0, 0, 0, 0, 0),
  ('2026-11-30', 2, 2, 2, 0, 1, 2, 4, '0000012', 'さばの塩焼き', 'さばのしおやき', 60, 1, 90, 6, 0),
  ('2026-11-30', 2, 2, 2, 0, 1, 3, 0, '0000003', '牛乳', '', 200, 1, 44, 2, 1),
  ('2026-11-30', 4, 3, 2, 0, 1, 1, 1, '0000000', 'ごはん', 'ごはん', 0, 0, 0, 0, 0),
  ('2026-11-30', 4, 3, 2, 0, 1, 2, 1, '0000001', 'ごはん', 'ごはん', 100, 0, 45, 0, 0),
  ('2026-11-30', 4, 3, 2, 0, 1, 3, 2, '0000000', '肉じゃが', 'にくじゃが', 0, 0, 0, 0, 0),
  ('2026-11-30', 4, 3, 2, 0, 1, 4, 2, '0000005', '肉じゃが', 'にくじゃが', 35, 0, 56, 0, 0),
  ('2026-11-30', 4, 3, 2, 0, 1, 5, 2, '0000009', '肉じゃが', 'にくじゃが', 60, 0, 18, 0, 0),
  ('2026-11-30', 4, 3, 2, 0, 1, 6, 2, '0000007', '肉じゃが', 'にくじゃが', 35, 0, 10.5, 0, 0),
  ('2026-11-30', 4, 3, 2, 0, 1, 7, 2, '0000008', '肉じゃが', 'にくじゃが', 18, 0, 6.3, 0, 0),
  ('2026-11-30', 4, 3, 2, 0, 1, 8, 0, '0000003', '牛乳', '', 200, 1, 44, 2, 1);
