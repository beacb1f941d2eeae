-- SKYD100 釜割り表作成 (part 035): the school's daily menu (FDSYUKAH/FDSYUKAL) as pot-allocation lines.

DROP PROCEDURE IF EXISTS SKYD100S000Get学校初期値;
DROP PROCEDURE IF EXISTS SKYD100S100Get献立初期値;
DROP PROCEDURE IF EXISTS SKYD100S200Get献立データ;
DROP PROCEDURE IF EXISTS SKYD100S300Get学校別献立明細データ;

DELIMITER //

-- 学校初期値: the smallest school whose code starts with the typed head digit (1 小学生, 2 中学生, 5 保育所); 0 = none.
CREATE PROCEDURE SKYD100S000Get学校初期値(IN i学校コード VARCHAR(10), OUT o学校コード INT)
BEGIN
  SELECT COALESCE(MIN(SCHCODE), 0) INTO o学校コード FROM FDSCHOOLHD WHERE SCHCODE DIV POW(10, FLOOR(LOG10(SCHCODE))) = CAST(i学校コード AS UNSIGNED);
END //

-- 献立初期値: the menu code of the school's first menu of the day (lunch first).
CREATE PROCEDURE SKYD100S100Get献立初期値(IN i学校コード INT, IN i年月日 DATE)
BEGIN
  SELECT SDKKCODE AS 献立コード
    FROM FDSYUKAH
   WHERE SDKCODE = i学校コード AND SDKYMD = i年月日
   ORDER BY SDKSYOKB = 2 DESC, SDKSYOKB, SDKKONKB, SDKYOBIKBN1
   LIMIT 1;
END //

-- 献立データ: the name of the menu when the school serves it that day.
CREATE PROCEDURE SKYD100S200Get献立データ(IN i学校コード INT, IN i献立コード INT, IN i年月日 DATE)
BEGIN
  SELECT SDKKONNM
    FROM FDSYUKAH
   WHERE SDKCODE = i学校コード AND SDKKCODE = i献立コード AND SDKYMD = i年月日
   ORDER BY SDKSYOKB, SDKKONKB, SDKYOBIKBN1
   LIMIT 1;
END //

-- 学校別献立明細データ: one line per dish (料理区分 2) followed by its foods (料理区分 1), per-person amount in g
-- (raised by the yield FODSEIBN23 when i廃棄率フラグ = 1); the pot amounts 使用量1..4 are worked out by the screen.
CREATE PROCEDURE SKYD100S300Get学校別献立明細データ(IN i学校コード INT, IN i年月日 DATE, IN i食事区分 INT, IN i対象区分 INT,
  IN i献立区分 INT, IN i連番 INT, IN i略称フラグ INT, IN i廃棄率フラグ INT)
BEGIN
  SELECT 名称, 使用量, 単位名, 0.00 AS 使用量1, 0.00 AS 使用量2, 0.00 AS 使用量3, 0.00 AS 使用量4, 0.00 AS 合計使用量,
         合計単位名, '' AS 下処理, '' AS 作り方, 料理区分, 1 AS 既存行
    FROM (
      SELECT l.SDMFUBAN AS 行,
             CASE WHEN l.SDMSCODE = '0000000' THEN l.SDMRYORIMEI
                  WHEN i略称フラグ = 1 AND f.FODRAKNM <> '' THEN f.FODRAKNM ELSE COALESCE(f.FODNAME, '') END AS 名称,
             CASE WHEN l.SDMSCODE = '0000000' THEN 0
                  WHEN i廃棄率フラグ = 1 AND COALESCE(f.FODSEIBN23, 0) > 0 THEN ROUND(l.SDMGSUU * 100 / f.FODSEIBN23, 2)
                  ELSE l.SDMGSUU END AS 使用量,
             IF(l.SDMSCODE = '0000000', '', 'g') AS 単位名,
             IF(l.SDMSCODE = '0000000', '', '㎏') AS 合計単位名,
             IF(l.SDMSCODE = '0000000', 2, 1) AS 料理区分
        FROM FDSYUKAH h
        JOIN FDSYUKAL l ON l.SDMYMD = h.SDKYMD AND l.SDMCODE = h.SDKCODE AND l.SDMTAIKB = h.SDKTAIKB
                       AND l.SDMSYOKB = h.SDKSYOKB AND l.SDMKONKB = h.SDKKONKB AND l.SDMYOBIKBN1 = h.SDKYOBIKBN1
        LEFT JOIN FDFODMST f ON f.FODKEY = l.SDMSCODE
       WHERE h.SDKCODE = i学校コード AND h.SDKYMD = i年月日 AND h.SDKSYOKB = i食事区分 AND h.SDKTAIKB = i対象区分
         AND h.SDKKONKB = i献立区分 AND (i連番 = 0 OR h.SDKYOBIKBN1 = i連番)
    ) m
   ORDER BY 行;
END //

DELIMITER ;
