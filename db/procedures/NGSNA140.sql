-- NGSNA140 学校給食予定献立表（三大栄養価六群用） (part 002): the school daily menus (FDSYUKAH/FDSYUKAL) of a month.
-- The target (対象区分) is entered only when FDPARAF.PARTAISYOKBN = '1'; otherwise the screen derives it from the code
-- numbering and the school's own menus are used whatever their target.

DROP PROCEDURE IF EXISTS NGSNA140S000Get学校コード;
DROP PROCEDURE IF EXISTS NGSNA140S100Get学校コードBFAF;
DROP PROCEDURE IF EXISTS NGSNA140S200Check献立情報;
DROP PROCEDURE IF EXISTS NGSNA140S300Get対象データ;
DROP PROCEDURE IF EXISTS ELRENOR120S000Get対象名;

DELIMITER //

-- 学校コード: the first school from i学校コード on that has menus in the month i年月 (yyyyMM).
CREATE PROCEDURE NGSNA140S000Get学校コード(IN i年月 VARCHAR(6), IN i年月区分 INT, IN i学校コード INT)
BEGIN
  SELECT MIN(SDKCODE) AS SDKCODE FROM FDSYUKAH
   WHERE DATE_FORMAT(SDKYMD, '%Y%m') = i年月 AND SDKCODE >= i学校コード
  HAVING MIN(SDKCODE) IS NOT NULL;
END //

-- 学校コードBFAF: the next (i次前 1) or previous (2) school that has menus in the month; with no month (i年月区分 0)
-- in any month, the latest month first.
CREATE PROCEDURE NGSNA140S100Get学校コードBFAF(IN i年月 VARCHAR(6), IN i年月区分 INT, IN i学校コード INT, IN i次前 INT)
BEGIN
  SELECT DATE_FORMAT(SDKYMD, '%Y%m') AS SDKYM, SDKCODE FROM FDSYUKAH
   WHERE (i年月区分 = 0 OR DATE_FORMAT(SDKYMD, '%Y%m') = i年月)
     AND ((i次前 = 1 AND SDKCODE > i学校コード) OR (i次前 = 2 AND SDKCODE < i学校コード))
   GROUP BY DATE_FORMAT(SDKYMD, '%Y%m'), SDKCODE
   ORDER BY SDKYM DESC, IF(i次前 = 1, SDKCODE, -SDKCODE)
   LIMIT 1;
END //

-- 献立情報: one row when the school has menus of the target in the month.
CREATE PROCEDURE NGSNA140S200Check献立情報(IN i年月 VARCHAR(6), IN i学校コード INT, IN i対象区分 INT)
BEGIN
  SELECT h.SDKCODE FROM FDSYUKAH h JOIN FDPARAF p ON p.PARKEY = 0
   WHERE DATE_FORMAT(h.SDKYMD, '%Y%m') = i年月 AND h.SDKCODE = i学校コード
     AND (p.PARTAISYOKBN <> '1' OR h.SDKTAIKB = i対象区分)
   LIMIT 1;
END //

-- 対象データ: one row per food of each day's menu, with the dish, the amount per person, the food group (FDHOUKOK
-- kind 2) and the three nutrients of the amount (energy FODSEIBN1, protein FODSEIBN3 + FODSEIBN4, fat FODSEIBN5
-- + FODSEIBN6, per 100 g). i料理名区分 1 = dish names in hiragana; i食品名区分 1 = food names in hiragana.
CREATE PROCEDURE NGSNA140S300Get対象データ(IN i作成期間FR DATE, IN i作成期間TO DATE, IN i学校コード INT, IN i対象区分 INT,
                                          IN i料理名区分 INT, IN i食品名区分 INT)
BEGIN
  SELECT m.SDMYMD AS 日付, s.SCHSCHNM AS 学校名, h.SDKKONNM AS 献立名,
         IF(i料理名区分 = 1 AND m.SDMRYORIHIRAGANA <> '', m.SDMRYORIHIRAGANA, m.SDMRYORIMEI) AS 料理名,
         IF(i食品名区分 = 1, f.FODHIRAGANA, f.FODNAME) AS 食品名, m.SDMGSUU AS 分量,
         COALESCE(k.HOUNAME, '') AS 食品群,
         ROUND(m.SDMGSUU * f.FODSEIBN1 / 100, 1) AS エネルギー,
         ROUND(m.SDMGSUU * (f.FODSEIBN3 + f.FODSEIBN4) / 100, 1) AS たんぱく質,
         ROUND(m.SDMGSUU * (f.FODSEIBN5 + f.FODSEIBN6) / 100, 1) AS 脂質
    FROM FDSYUKAH h
    JOIN FDPARAF p ON p.PARKEY = 0
    JOIN FDSYUKAL m ON m.SDMYMD = h.SDKYMD AND m.SDMCODE = h.SDKCODE AND m.SDMTAIKB = h.SDKTAIKB
                   AND m.SDMSYOKB = h.SDKSYOKB AND m.SDMKONKB = h.SDKKONKB AND m.SDMYOBIKBN1 = h.SDKYOBIKBN1
    JOIN FDFODMST f ON f.FODKEY = m.SDMSCODE
    JOIN FDSCHOOLHD s ON s.SCHCODE = h.SDKCODE
    LEFT JOIN FDHOUKOK k ON k.HOUKBN = 2 AND k.HOUCODE = f.FODKENKY
   WHERE h.SDKYMD BETWEEN i作成期間FR AND i作成期間TO AND h.SDKCODE = i学校コード
     AND (p.PARTAISYOKBN <> '1' OR h.SDKTAIKB = i対象区分)
   ORDER BY m.SDMYMD, h.SDKSYOKB, h.SDKKONKB, m.SDMFUBAN;
END //

-- 対象名: the short names of the four targets (FDPARAF).
CREATE PROCEDURE ELRENOR120S000Get対象名()
BEGIN
  SELECT PARTAISYORYAK1, PARTAISYORYAK2, PARTAISYORYAK3, PARTAISYORYAK4 FROM FDPARAF WHERE PARKEY = 0;
END //

DELIMITER ;
