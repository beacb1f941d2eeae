-- MYZMI160 献立アレルギー詳細表 (part 023): the trial's name for a month, the allergen names (FDHOUKOK kind 50, the
-- sheet's columns 1..29), and for each day of the trial in a period and target group one sheet (SHEETNO) of its
-- foods: dish, food, the food's allergen names, grams, pieces, unit, price per person and a mark (○) under each of
-- its allergens (FDFODARE ARENO = column).
DROP PROCEDURE IF EXISTS MYZMI160S000Get試案名;
DROP PROCEDURE IF EXISTS MYZMI160S100Getアレルギー名称;
DROP PROCEDURE IF EXISTS MYZMI160S200Get献立アレルギー詳細表;
DELIMITER //
CREATE PROCEDURE MYZMI160S000Get試案名(IN i試案コード INT, IN i年月 DATE)
BEGIN
  SELECT m.SIANNAME FROM FDSIANMEI m
  WHERE m.SIANCODE = i試案コード
    AND EXISTS (SELECT 1 FROM FDSIANF f WHERE f.SIACODE = m.SIANCODE AND f.SIAYMD BETWEEN i年月 AND LAST_DAY(i年月));
END //
CREATE PROCEDURE MYZMI160S100Getアレルギー名称()
BEGIN
  SELECT HOUCODE, HOUNAME FROM FDHOUKOK WHERE HOUKBN = 50 ORDER BY HOUCODE;
END //
-- i食品名表示 0 略名 / 1 正式名.
CREATE PROCEDURE MYZMI160S200Get献立アレルギー詳細表(IN i試案コード INT, IN i作成年月日FR DATETIME, IN i作成年月日TO DATETIME,
  IN i対象区分 INT, IN i食品名表示 INT)
BEGIN
  SELECT DENSE_RANK() OVER (ORDER BY v.SIAYMD) AS SHEETNO, DATE_FORMAT(v.SIAYMD, '%c月%e日') AS シート名,
         v.SIAKCODE AS 献立コード, COALESCE(k.KONMEISYO1, '') AS 献立名, DATE_FORMAT(v.SIAYMD, '%Y/%m/%d') AS 献立日,
         CASE i対象区分 WHEN 1 THEN p.PARTAISYORYAK1 WHEN 2 THEN p.PARTAISYORYAK2 WHEN 3 THEN p.PARTAISYORYAK3 ELSE p.PARTAISYORYAK4 END AS 対象名,
         IF(v.SIMRCODE = 0, 1, 0) AS 行区分, COALESCE(r.RYOMEISYO, '') AS 料理名,
         IF(i食品名表示 = 0, o.FODRAKNM, o.FODNAME) AS 食品名, COALESCE(v.名称, '') AS アレルギー, '' AS ダミー,
         v.SIMGSUU AS 正味重量, IF(v.SIMKOSU = 0, NULL, v.SIMKOSU) AS 個数, IF(v.SIMKOSU = 0, 'g', '個') AS 単位,
         ROUND(v.SIMGSUU * o.FODGRTAN, 2) AS 単価,
         IF(FIND_IN_SET(1, v.番号) > 0, '○', '') AS アレルギー1, IF(FIND_IN_SET(2, v.番号) > 0, '○', '') AS アレルギー2, IF(FIND_IN_SET(3, v.番号) > 0, '○', '') AS アレルギー3,
         IF(FIND_IN_SET(4, v.番号) > 0, '○', '') AS アレルギー4, IF(FIND_IN_SET(5, v.番号) > 0, '○', '') AS アレルギー5, IF(FIND_IN_SET(6, v.番号) > 0, '○', '') AS アレルギー6,
         IF(FIND_IN_SET(7, v.番号) > 0, '○', '') AS アレルギー7, IF(FIND_IN_SET(8, v.番号) > 0, '○', '') AS アレルギー8, IF(FIND_IN_SET(9, v.番号) > 0, '○', '') AS アレルギー9,
         IF(FIND_IN_SET(10, v.番号) > 0, '○', '') AS アレルギー10, IF(FIND_IN_SET(11, v.番号) > 0, '○', '') AS アレルギー11, IF(FIND_IN_SET(12, v.番号) > 0, '○', '') AS アレルギー12,
         IF(FIND_IN_SET(13, v.番号) > 0, '○', '') AS アレルギー13, IF(FIND_IN_SET(14, v.番号) > 0, '○', '') AS アレルギー14, IF(FIND_IN_SET(15, v.番号) > 0, '○', '') AS アレルギー15,
         IF(FIND_IN_SET(16, v.番号) > 0, '○', '') AS アレルギー16, IF(FIND_IN_SET(17, v.番号) > 0, '○', '') AS アレルギー17, IF(FIND_IN_SET(18, v.番号) > 0, '○', '') AS アレルギー18,
         IF(FIND_IN_SET(19, v.番号) > 0, '○', '') AS アレルギー19, IF(FIND_IN_SET(20, v.番号) > 0, '○', '') AS アレルギー20, IF(FIND_IN_SET(21, v.番号) > 0, '○', '') AS アレルギー21,
         IF(FIND_IN_SET(22, v.番号) > 0, '○', '') AS アレルギー22, IF(FIND_IN_SET(23, v.番号) > 0, '○', '') AS アレルギー23, IF(FIND_IN_SET(24, v.番号) > 0, '○', '') AS アレルギー24,
         IF(FIND_IN_SET(25, v.番号) > 0, '○', '') AS アレルギー25, IF(FIND_IN_SET(26, v.番号) > 0, '○', '') AS アレルギー26, IF(FIND_IN_SET(27, v.番号) > 0, '○', '') AS アレルギー27,
         IF(FIND_IN_SET(28, v.番号) > 0, '○', '') AS アレルギー28, IF(FIND_IN_SET(29, v.番号) > 0, '○', '') AS アレルギー29
  FROM (
    SELECT f.SIAYMD, f.SIAKCODE, t.SIMRCODE, t.SIMSCODE, t.SIMGSUU, t.SIMKOSU,
           (SELECT GROUP_CONCAT(a.ARENO) FROM FDFODARE a WHERE a.FODKEY = t.SIMSCODE AND a.FODARERUGI = 1) AS 番号,
           (SELECT GROUP_CONCAT(h.HOUNAME ORDER BY a.ARENO SEPARATOR '・') FROM FDFODARE a
              JOIN FDHOUKOK h ON h.HOUKBN = 50 AND h.HOUCODE = a.ARENO WHERE a.FODKEY = t.SIMSCODE AND a.FODARERUGI = 1) AS 名称
    FROM FDSIANF f
    JOIN FDSIANTR t ON t.SIMCODE = f.SIACODE AND t.SIMYMD = f.SIAYMD AND t.SIMSYOKB = f.SIASYOKB AND t.SIMTAIKB = f.SIATAIKB
                   AND t.SIMKONKB = f.SIAKONKB
    WHERE f.SIACODE = i試案コード AND f.SIAYMD BETWEEN DATE(i作成年月日FR) AND DATE(i作成年月日TO) AND f.SIATAIKB = i対象区分
      AND f.SIASYOKB = 2 AND f.SIAKONKB = 0) v
  JOIN FDFODMST o ON o.FODKEY = v.SIMSCODE
  LEFT JOIN FDRYOMSTHD r ON r.RYORCODE = v.SIMRCODE
  LEFT JOIN FDKONFLHD k ON k.KONKCODE = v.SIAKCODE
  JOIN FDPARAF p ON p.PARKEY = 0
  ORDER BY v.SIAYMD, v.SIMRCODE = 0, v.SIMRCODE, v.SIMSCODE;
END //
DELIMITER ;
