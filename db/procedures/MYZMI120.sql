-- MYZMI120 週報 (part 016): S000 copies the lunch menu rows (FDSYUKAH/FDSYUKAL) of the five chosen days of one
-- school into MYZMI120W週報 with each row's serving nutrients, price and origin (産地区分: the food's FDNTANKA.NTANYOBI1
-- of the month, FDHOUKOK kind 33), and returns the row count; the other
-- procedures read the sheets of the weekly report from it. Nutrients per 100 g (FODSEIBN): energy 1, protein 3+4,
-- fat 5+6, Na 21, Ca 10, Mg 25, Fe 12, Zn 26, VitA 16, B1 17, B2 18, C 19, fiber 22, salt 20 (FDKIJUN the same).
DROP PROCEDURE IF EXISTS MYZMI120S000Set週報データ;
DROP PROCEDURE IF EXISTS MYZMI120S100GetX日目データ;
DROP PROCEDURE IF EXISTS MYZMI120S200GetPage1_1データ;
DROP PROCEDURE IF EXISTS MYZMI120S300GetPage1_2データ;
DROP PROCEDURE IF EXISTS MYZMI120S400GetPage2データ;
DROP PROCEDURE IF EXISTS MYZMI120S500GetPage3_1データ;
DROP PROCEDURE IF EXISTS MYZMI120S600GetPage3_2データ;
DROP PROCEDURE IF EXISTS MYZMI120S700GetPage3_3データ;
DELIMITER //
CREATE PROCEDURE MYZMI120S000Set週報データ(
  IN i対象日付1 DATETIME, IN i対象日付2 DATETIME, IN i対象日付3 DATETIME, IN i対象日付4 DATETIME, IN i対象日付5 DATETIME,
  IN i学校コードFR INT, IN i学校コードTO INT, IN i食品名区分 INT, IN i対象パターン区分 INT, OUT oデータ件数 INT)
BEGIN
  DELETE FROM MYZMI120W週報;
  INSERT INTO MYZMI120W週報 (行番号, 予定日, 学校コード, 合計人数, 料理コード, 料理名, 食品コード, 食品名, 産地区分, 産地区分名,
    純使用量, 廃棄率, 購入金額, 残食率, エネルギー, たんぱく質, 脂質, ナトリウム, カルシウム, マグネシウム, 鉄, 亜鉛, ビタミンA, ビタミンB1,
    ビタミンB2, ビタミンC, 食物繊維, 料理食品区分, 調理形態INDEX, 分類)
  SELECT ROW_NUMBER() OVER (ORDER BY h.SDKYMD, h.SDKCODE, l.SDMFUBAN), h.SDKYMD, h.SDKCODE,
         h.SDKNINZU11 + h.SDKNINZU12 + h.SDKNINZU13 + h.SDKNINZU14 + h.SDKNINZU15 + h.SDKNINZU16,
         l.SDMRCODE, l.SDMRYORIMEI, IF(l.SDMSCODE = '0000000', '', l.SDMSCODE),
         COALESCE(IF(i食品名区分 = 0, f.FODRAKNM, f.FODNAME), ''), COALESCE(n.産地区分, 0), COALESCE(o.HOUNAME, ''), l.SDMGSUU,
         IF(f.FODKEY IS NULL, 0, 100 - f.FODSEIBN23), ROUND(l.SDMGSUU * COALESCE(f.FODGRTAN, 0), 2),
         COALESCE(100 - z.率, 0),
         COALESCE(l.SDMGSUU * f.FODSEIBN1 / 100, 0), COALESCE(l.SDMGSUU * (f.FODSEIBN3 + f.FODSEIBN4) / 100, 0),
         COALESCE(l.SDMGSUU * (f.FODSEIBN5 + f.FODSEIBN6) / 100, 0), COALESCE(l.SDMGSUU * f.FODSEIBN21 / 100, 0),
         COALESCE(l.SDMGSUU * f.FODSEIBN10 / 100, 0), COALESCE(l.SDMGSUU * f.FODSEIBN25 / 100, 0),
         COALESCE(l.SDMGSUU * f.FODSEIBN12 / 100, 0), COALESCE(l.SDMGSUU * f.FODSEIBN26 / 100, 0),
         COALESCE(l.SDMGSUU * f.FODSEIBN16 / 100, 0), COALESCE(l.SDMGSUU * f.FODSEIBN17 / 100, 0),
         COALESCE(l.SDMGSUU * f.FODSEIBN18 / 100, 0), COALESCE(l.SDMGSUU * f.FODSEIBN19 / 100, 0),
         COALESCE(l.SDMGSUU * f.FODSEIBN22 / 100, 0),
         IF(l.SDMSCODE = '0000000' OR l.SDMRCODE = 0, 0, 1),
         CASE WHEN l.SDMRCODE = 0 THEN CASE f.FODKENKY WHEN 1 THEN 1 WHEN 2 THEN 1 WHEN 3 THEN 12 ELSE -1 END
              ELSE CASE r.RYOYOBII1 WHEN 1 THEN 0 WHEN 2 THEN 1 WHEN 3 THEN 15 WHEN 4 THEN 16 WHEN 5 THEN 17 ELSE -1 END END,
         COALESCE(f.FODKENKY, 0)
  FROM FDSYUKAH h
  JOIN FDSYUKAL l ON l.SDMYMD = h.SDKYMD AND l.SDMCODE = h.SDKCODE AND l.SDMTAIKB = h.SDKTAIKB AND l.SDMSYOKB = h.SDKSYOKB
                 AND l.SDMKONKB = h.SDKKONKB AND l.SDMYOBIKBN1 = h.SDKYOBIKBN1
  LEFT JOIN FDFODMST f ON f.FODKEY = l.SDMSCODE
  LEFT JOIN FDRYOMSTHD r ON r.RYORCODE = l.SDMRCODE
  LEFT JOIN (SELECT NTANYMD, NTANFCODE, MIN(NTANYOBI1) AS 産地区分 FROM FDNTANKA GROUP BY NTANYMD, NTANFCODE) n
         ON n.NTANFCODE = l.SDMSCODE AND n.NTANYMD = DATE_FORMAT(h.SDKYMD, '%Y-%m-01')
  LEFT JOIN FDHOUKOK o ON o.HOUKBN = 33 AND o.HOUCODE = n.産地区分
  LEFT JOIN FDZANSAI z ON z.献立実施日付 = h.SDKYMD AND z.学校コード = h.SDKCODE AND z.食事区分 = h.SDKSYOKB
                      AND z.献立区分 = h.SDKKONKB AND z.連番 = h.SDKYOBIKBN1 AND l.SDMSCODE <> '0000000'
                      AND z.料理コード = IF(l.SDMRCODE = 0, l.SDMSCODE, CAST(l.SDMRCODE AS CHAR CHARACTER SET utf8mb4) COLLATE utf8mb4_unicode_ci)
  WHERE h.SDKSYOKB = 2 AND h.SDKCODE BETWEEN i学校コードFR AND i学校コードTO
    AND DATE(h.SDKYMD) IN (DATE(i対象日付1), DATE(i対象日付2), DATE(i対象日付3), DATE(i対象日付4), DATE(i対象日付5));
  SELECT COUNT(*) INTO oデータ件数 FROM MYZMI120W週報;
END //
-- X日目: the rows of each day, in menu order.
CREATE PROCEDURE MYZMI120S100GetX日目データ()
BEGIN
  SELECT 予定日, 合計人数, 料理名, 食品コード, 食品名, 産地区分名, 純使用量, 廃棄率, 購入金額, 残食率, エネルギー, たんぱく質,
         脂質, ナトリウム, カルシウム, マグネシウム, 鉄, 亜鉛, ビタミンA, ビタミンB1, ビタミンB2, ビタミンC, 食物繊維, 料理食品区分
  FROM MYZMI120W週報 ORDER BY 行番号;
END //
-- Page1_1: for each line 0..34 of the cooking-form table, on how many days a dish of that form was served.
CREATE PROCEDURE MYZMI120S200GetPage1_1データ()
BEGIN
  WITH RECURSIVE n(調理形態INDEX) AS (SELECT 0 UNION ALL SELECT 調理形態INDEX + 1 FROM n WHERE 調理形態INDEX < 34)
  SELECT n.調理形態INDEX, COUNT(DISTINCT w.予定日) AS 形態別実施回数
  FROM n LEFT JOIN MYZMI120W週報 w ON w.調理形態INDEX = n.調理形態INDEX
  GROUP BY n.調理形態INDEX ORDER BY n.調理形態INDEX;
END //
-- Page1_2: the nutrient standard of the school's target group.
CREATE PROCEDURE MYZMI120S300GetPage1_2データ(IN i学校コードFR INT)
BEGIN
  SELECT k.KIJSEIBN1 AS 基準エネルギー, k.KIJSEIBN3 + k.KIJSEIBN4 AS 基準たんぱく質, k.KIJSEIBN5 + k.KIJSEIBN6 AS 基準脂質,
         k.KIJSEIBN21 AS 基準ナトリウム, k.KIJSEIBN10 AS 基準カルシウム, k.KIJSEIBN25 AS 基準マグネシウム, k.KIJSEIBN26 AS 基準亜鉛,
         k.KIJSEIBN12 AS 基準鉄, k.KIJSEIBN16 AS 基準ビタミンA, k.KIJSEIBN17 AS 基準ビタミンB1, k.KIJSEIBN18 AS 基準ビタミンB2,
         k.KIJSEIBN19 AS 基準ビタミンC, k.KIJSEIBN20 AS 基準塩分, k.KIJSEIBN22 AS 基準食物繊維
  FROM FDSCHOOLHD s JOIN FDKIJUN k ON k.KIJCODE = s.SCHTAIKB
  WHERE s.SCHCODE = i学校コードFR;
END //
-- Page2: grams per person of each food class (FODKENKY 1..26) on each of the five days, then the average.
CREATE PROCEDURE MYZMI120S400GetPage2データ(
  IN i対象日付1 DATETIME, IN i対象日付2 DATETIME, IN i対象日付3 DATETIME, IN i対象日付4 DATETIME, IN i対象日付5 DATETIME,
  IN i学校コードFR INT, IN i対象パターン区分 INT)
BEGIN
  WITH RECURSIVE n(分類INDEX) AS (SELECT 1 UNION ALL SELECT 分類INDEX + 1 FROM n WHERE 分類INDEX < 26),
  d AS (SELECT n.分類INDEX,
          SUM(IF(w.予定日 = DATE(i対象日付1), w.純使用量, 0)) AS 摂取量1, SUM(IF(w.予定日 = DATE(i対象日付2), w.純使用量, 0)) AS 摂取量2,
          SUM(IF(w.予定日 = DATE(i対象日付3), w.純使用量, 0)) AS 摂取量3, SUM(IF(w.予定日 = DATE(i対象日付4), w.純使用量, 0)) AS 摂取量4,
          SUM(IF(w.予定日 = DATE(i対象日付5), w.純使用量, 0)) AS 摂取量5, COUNT(DISTINCT w.予定日) AS 回数
        FROM n LEFT JOIN MYZMI120W週報 w ON w.分類 = n.分類INDEX AND w.学校コード = i学校コードFR
        GROUP BY n.分類INDEX)
  SELECT 摂取量1, 摂取量2, 摂取量3, 摂取量4, 摂取量5, ROUND((摂取量1 + 摂取量2 + 摂取量3 + 摂取量4 + 摂取量5) / 5, 1) AS 平均摂取量,
         摂取量1 + 摂取量2 + 摂取量3 + 摂取量4 + 摂取量5 AS 合計摂取量, 回数, 分類INDEX
  FROM d ORDER BY 分類INDEX;
END //
-- Page3_1: average leftover rate at lines 0..9 (0 米飯, 4 パン, 8 おかず, 9 牛乳).
CREATE PROCEDURE MYZMI120S500GetPage3_1データ()
BEGIN
  WITH RECURSIVE n(出力位置) AS (SELECT 0 UNION ALL SELECT 出力位置 + 1 FROM n WHERE 出力位置 < 9)
  SELECT n.出力位置, ROUND(COALESCE(AVG(w.残食率), 0), 1) AS 平均残食率
  FROM n LEFT JOIN MYZMI120W週報 w ON w.食品コード <> ''
       AND (n.出力位置 = 0 AND w.調理形態INDEX = 0 OR n.出力位置 = 4 AND w.調理形態INDEX = 1
            OR n.出力位置 = 8 AND w.調理形態INDEX BETWEEN 15 AND 17 OR n.出力位置 = 9 AND w.調理形態INDEX = 12)
  GROUP BY n.出力位置 ORDER BY n.出力位置;
END //
-- Page3_2: the staple (主食) of each chosen day.
CREATE PROCEDURE MYZMI120S600GetPage3_2データ(
  IN i対象日付1 DATETIME, IN i対象日付2 DATETIME, IN i対象日付3 DATETIME, IN i対象日付4 DATETIME, IN i対象日付5 DATETIME)
BEGIN
  SELECT ROW_NUMBER() OVER (ORDER BY 予定日) - 1 AS 出力位置, GROUP_CONCAT(DISTINCT 料理名 SEPARATOR '・') AS 主食
  FROM MYZMI120W週報
  WHERE 料理食品区分 = 0 AND 調理形態INDEX IN (0, 1)
    AND 予定日 IN (DATE(i対象日付1), DATE(i対象日付2), DATE(i対象日付3), DATE(i対象日付4), DATE(i対象日付5))
  GROUP BY 予定日 ORDER BY 予定日 LIMIT 10;
END //
-- Page3_3: the share (%) of food weight by origin on each chosen day: 産地区分 4 地域産, 1 県内産, 2 国内産, 3 外国産 (輸入).
CREATE PROCEDURE MYZMI120S700GetPage3_3データ(
  IN i対象日付1 DATETIME, IN i対象日付2 DATETIME, IN i対象日付3 DATETIME, IN i対象日付4 DATETIME, IN i対象日付5 DATETIME)
BEGIN
  SELECT ROW_NUMBER() OVER (ORDER BY 予定日) - 1 AS 出力位置,
         IF(SUM(純使用量) = 0, 0, ROUND(SUM(IF(産地区分 = 4, 純使用量, 0)) * 100 / SUM(純使用量), 1)) AS 地域,
         IF(SUM(純使用量) = 0, 0, ROUND(SUM(IF(産地区分 = 1, 純使用量, 0)) * 100 / SUM(純使用量), 1)) AS 県内,
         IF(SUM(純使用量) = 0, 0, ROUND(SUM(IF(産地区分 = 2, 純使用量, 0)) * 100 / SUM(純使用量), 1)) AS 国内,
         IF(SUM(純使用量) = 0, 0, ROUND(SUM(IF(産地区分 = 3, 純使用量, 0)) * 100 / SUM(純使用量), 1)) AS 輸入
  FROM MYZMI120W週報
  WHERE 食品コード <> ''
    AND 予定日 IN (DATE(i対象日付1), DATE(i対象日付2), DATE(i対象日付3), DATE(i対象日付4), DATE(i対象日付5))
  GROUP BY 予定日 ORDER BY 予定日 LIMIT 5;
END //
DELIMITER ;
