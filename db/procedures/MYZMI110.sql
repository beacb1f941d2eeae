-- MYZMI110 栄養管理報告書 (part 014): S000 builds the report rows in MYZMI110W帳票 from the school daily menus
-- (FDSYUKAH/FDSYUKAL, lunch) of the period and school range, and returns the page count; S200 returns them.
-- Pages: 処理選択 2 (学校毎出力) = one page per school with menus, else one page for the whole range.
-- 集計方法 for menus without staple (FDKONFLHD.KONBRKBN '7' 主食なし): 1 left out, 2 included, 3 included but not
-- counted as a serving day. センター学校 1 leaves out the centre's own school (SCHCODE = FDPARAF.PARCCODE).
-- Nutrient SEQNO 0..13 -> FODSEIBN/KIJSEIBN: 0 energy 1, 1 protein 3+4, 2 fat 5+6, 3 salt 20, 4 Ca 10, 5 Fe 12,
-- 6 VitA 16, 7 B1 17, 8 B2 18, 9 C 19, 10 fiber 22, 11 Mg 25, 12 Zn 26, 13 Na 21.
DROP PROCEDURE IF EXISTS MYZMI110S000Set栄養管理データ;
DROP PROCEDURE IF EXISTS MYZMI110S200Get帳票データ;
DELIMITER //
CREATE PROCEDURE MYZMI110S000Set栄養管理データ(
  IN i処理選択 INT, IN i対象年月1 DATE, IN i対象年月2 DATE, IN i範囲指定FR INT, IN i範囲指定TO INT,
  IN i集計方法 INT, IN iセンター学校 INT, IN i報告日付 DATE,
  IN i契約情報_郵便 VARCHAR(20), IN i契約情報_住所 VARCHAR(100), IN i契約情報_電話 VARCHAR(20), OUT o頁数 INT)
BEGIN
  DELETE FROM MYZMI110W帳票;
  -- per school, day and target: the nutrients of one serving, and whether the day counts as a serving day
  DROP TEMPORARY TABLE IF EXISTS tmp日別;
  CREATE TEMPORARY TABLE tmp日別 AS
  SELECT h.SDKCODE AS 学校, h.SDKYMD AS 日付, h.SDKTAIKB AS 対象,
         IF(i集計方法 = 3, MAX(COALESCE(k.KONBRKBN, '') <> '7'), 1) AS 日数,
         SUM(l.SDMGSUU * f.FODSEIBN1 / 100) AS N0, SUM(l.SDMGSUU * (f.FODSEIBN3 + f.FODSEIBN4) / 100) AS N1,
         SUM(l.SDMGSUU * (f.FODSEIBN5 + f.FODSEIBN6) / 100) AS N2, SUM(l.SDMGSUU * f.FODSEIBN20 / 100) AS N3,
         SUM(l.SDMGSUU * f.FODSEIBN10 / 100) AS N4, SUM(l.SDMGSUU * f.FODSEIBN12 / 100) AS N5,
         SUM(l.SDMGSUU * f.FODSEIBN16 / 100) AS N6, SUM(l.SDMGSUU * f.FODSEIBN17 / 100) AS N7,
         SUM(l.SDMGSUU * f.FODSEIBN18 / 100) AS N8, SUM(l.SDMGSUU * f.FODSEIBN19 / 100) AS N9,
         SUM(l.SDMGSUU * f.FODSEIBN22 / 100) AS N10, SUM(l.SDMGSUU * f.FODSEIBN25 / 100) AS N11,
         SUM(l.SDMGSUU * f.FODSEIBN26 / 100) AS N12, SUM(l.SDMGSUU * f.FODSEIBN21 / 100) AS N13
  FROM FDSYUKAH h
  JOIN FDSYUKAL l ON l.SDMYMD = h.SDKYMD AND l.SDMCODE = h.SDKCODE AND l.SDMTAIKB = h.SDKTAIKB AND l.SDMSYOKB = h.SDKSYOKB
                 AND l.SDMKONKB = h.SDKKONKB AND l.SDMYOBIKBN1 = h.SDKYOBIKBN1
  LEFT JOIN FDFODMST f ON f.FODKEY = l.SDMSCODE
  LEFT JOIN FDKONFLHD k ON k.KONKCODE = h.SDKKCODE
  WHERE h.SDKSYOKB = 2 AND h.SDKYMD BETWEEN i対象年月1 AND LAST_DAY(i対象年月2)
    AND h.SDKCODE BETWEEN i範囲指定FR AND i範囲指定TO AND h.SDKTAIKB IN (2, 3)
    AND (i集計方法 <> 1 OR COALESCE(k.KONBRKBN, '') <> '7')
    AND (iセンター学校 <> 1 OR h.SDKCODE NOT IN (SELECT PARCCODE FROM FDPARAF WHERE PARKEY = 0))
  GROUP BY h.SDKCODE, h.SDKYMD, h.SDKTAIKB;
  -- pages
  DROP TEMPORARY TABLE IF EXISTS tmp頁;
  CREATE TEMPORARY TABLE tmp頁 AS
  SELECT ROW_NUMBER() OVER (ORDER BY s.学校) - 1 AS DOCNO, s.学校, COALESCE(m.SCHSCHNM, '') AS 名称
  FROM (SELECT DISTINCT 学校 FROM tmp日別) s LEFT JOIN FDSCHOOLHD m ON m.SCHCODE = s.学校
  WHERE i処理選択 = 2;
  IF i処理選択 <> 2 AND EXISTS (SELECT 1 FROM tmp日別) THEN
    INSERT INTO tmp頁 (DOCNO, 学校, 名称)
    SELECT 0, 0, CASE i処理選択 WHEN 3 THEN '小学校合計' WHEN 4 THEN '中学校合計' ELSE COALESCE(MAX(PARCNAME), '') END
    FROM FDPARAF WHERE PARKEY = 0;
  END IF;
  -- headers
  INSERT INTO MYZMI110W帳票 (DOCNO, TYPE, SEQNO, DATE_1, DATE_2, TEXT_1, TEXT_2)
  SELECT p.DOCNO, 0, q.SEQNO, i対象年月1, CASE WHEN q.SEQNO = 0 AND i報告日付 > '1900-01-01' THEN i報告日付 END,
         ELT(q.SEQNO + 1, '', i契約情報_住所, i契約情報_電話, p.名称), IF(q.SEQNO = 1, i契約情報_郵便, '')
  FROM tmp頁 p CROSS JOIN (SELECT 0 AS SEQNO UNION ALL SELECT 1 UNION ALL SELECT 2 UNION ALL SELECT 3) q;
  -- nutrients per target: standard, average per person per day, fulfilment
  INSERT INTO MYZMI110W帳票 (DOCNO, TYPE, SEQNO, DOUBLE_1, DOUBLE_2, DOUBLE_3)
  SELECT v.DOCNO, v.TYPE, v.SEQNO, v.基準, v.実績, IF(v.基準 = 0, 0, ROUND(v.実績 / v.基準 * 100, 1))
  FROM (
    SELECT p.DOCNO, a.対象 + 2 AS TYPE, q.SEQNO,
           CAST(COALESCE(ELT(q.SEQNO + 1, k.KIJSEIBN1, k.KIJSEIBN3 + k.KIJSEIBN4, k.KIJSEIBN5 + k.KIJSEIBN6, k.KIJSEIBN20,
                k.KIJSEIBN10, k.KIJSEIBN12, k.KIJSEIBN16, k.KIJSEIBN17, k.KIJSEIBN18, k.KIJSEIBN19, k.KIJSEIBN22,
                k.KIJSEIBN25, k.KIJSEIBN26, k.KIJSEIBN21), 0) AS DECIMAL(12,4)) AS 基準,
           CAST(COALESCE(ELT(q.SEQNO + 1, SUM(a.N0), SUM(a.N1), SUM(a.N2), SUM(a.N3), SUM(a.N4), SUM(a.N5), SUM(a.N6),
                SUM(a.N7), SUM(a.N8), SUM(a.N9), SUM(a.N10), SUM(a.N11), SUM(a.N12), SUM(a.N13)) / NULLIF(SUM(a.日数), 0), 0)
                AS DECIMAL(12,4)) AS 実績
    FROM tmp頁 p
    JOIN tmp日別 a ON p.学校 = 0 OR a.学校 = p.学校
    CROSS JOIN (SELECT 0 AS SEQNO UNION ALL SELECT 1 UNION ALL SELECT 2 UNION ALL SELECT 3 UNION ALL SELECT 4 UNION ALL
                SELECT 5 UNION ALL SELECT 6 UNION ALL SELECT 7 UNION ALL SELECT 8 UNION ALL SELECT 9 UNION ALL SELECT 10 UNION ALL
                SELECT 11 UNION ALL SELECT 12 UNION ALL SELECT 13) q
    LEFT JOIN FDKIJUN k ON k.KIJCODE = a.対象
    GROUP BY p.DOCNO, a.対象, q.SEQNO) v;
  SELECT COUNT(*) INTO o頁数 FROM tmp頁;
  DROP TEMPORARY TABLE tmp日別;
  DROP TEMPORARY TABLE tmp頁;
END //
CREATE PROCEDURE MYZMI110S200Get帳票データ()
BEGIN
  SELECT DOCNO, TYPE, SEQNO, DATE_1, DATE_2, TEXT_1, TEXT_2, DOUBLE_1, DOUBLE_2, DOUBLE_3
  FROM MYZMI110W帳票 ORDER BY DOCNO, TYPE, SEQNO;
END //
DELIMITER ;
