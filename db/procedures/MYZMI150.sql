-- MYZMI150 食品単価表 (part 021): the unit prices of the foods delivered (FDNOUNYU, S000) or ordered (FDHACHU, S100)
-- for use days in a period and a food code range, one row per food, spec, supplier and price, under a heading row
-- (分類区分 1) for each food class (FODKENKY, names FDHOUKOK kind 2). 税区分 消費税区分 0 外税 / 1 内税 / 2 非課税;
-- kg当たり単位 = the price with i税率 added to 外税 prices, per kg of the spec's capacity.
DROP PROCEDURE IF EXISTS MYZMI150S000Get納入ファイル;
DROP PROCEDURE IF EXISTS MYZMI150S100Get発注ファイル;
DROP PROCEDURE IF EXISTS MYZMI150S900単価表;
DELIMITER //
-- The table of S000/S100 from the prices they gathered in tmp単価 (i食品名略名 0 = short names, 1 = full names).
CREATE PROCEDURE MYZMI150S900単価表(IN i期間FR DATE, IN i期間TO DATE, IN i食品名略名 INT, IN i税率 DECIMAL(5,2),
  IN i作成方法 VARCHAR(20))
BEGIN
  SELECT DATE_FORMAT(i期間FR, '%Y/%m/%d') AS 作成年月日FR, DATE_FORMAT(i期間TO, '%Y/%m/%d') AS 作成年月日TO,
         i作成方法 AS 作成方法, v.食品コード, v.材料名, v.規格名, v.業者名, v.税区分, v.規格単価, v.単位, v.kg当たり単位, '' AS 備考,
         v.分類区分
  FROM (
    SELECT f.FODKENKY AS 分類, 0 AS 分類区分, t.食品コード, IF(i食品名略名 = 0, f.FODRAKNM, f.FODNAME) AS 材料名,
           t.規格名称 AS 規格名, COALESCE(s.SIRRYAKUNM, '') AS 業者名, ELT(t.消費税区分 + 1, '外税', '内税', '非課税') AS 税区分,
           t.単価 AS 規格単価, '円' AS 単位,
           IF(t.規格容量 = 0, NULL, ROUND(t.単価 * IF(t.消費税区分 = 0, 1 + i税率 / 100, 1) / t.規格容量 * 1000, 2)) AS kg当たり単位
    FROM tmp単価 t JOIN FDFODMST f ON f.FODKEY = t.食品コード LEFT JOIN FDSIRMST s ON s.SIRCODE = t.仕入先コード
    UNION ALL
    SELECT DISTINCT f.FODKENKY, 1, '', CONCAT('【', COALESCE(h.HOUNAME, ''), '】'), '', '', '', NULL, '', NULL
    FROM tmp単価 t JOIN FDFODMST f ON f.FODKEY = t.食品コード LEFT JOIN FDHOUKOK h ON h.HOUKBN = 2 AND h.HOUCODE = f.FODKENKY
  ) v
  ORDER BY v.分類, v.分類区分 DESC, v.食品コード, v.規格単価;
  DROP TEMPORARY TABLE tmp単価;
END //
CREATE PROCEDURE MYZMI150S000Get納入ファイル(IN i期間FR DATE, IN i期間TO DATE, IN i食品コードFR VARCHAR(7),
  IN i食品コードTO VARCHAR(7), IN i食品名略名 INT, IN i税率 DECIMAL(5,2))
BEGIN
  DROP TEMPORARY TABLE IF EXISTS tmp単価;
  CREATE TEMPORARY TABLE tmp単価 AS
  SELECT DISTINCT 食品コード, 規格名称, 規格容量, 仕入先コード, 消費税区分, 納入単価 AS 単価
  FROM FDNOUNYU WHERE 使用日 BETWEEN i期間FR AND i期間TO AND 食品コード BETWEEN i食品コードFR AND i食品コードTO;
  CALL MYZMI150S900単価表(i期間FR, i期間TO, i食品名略名, i税率, '納入データ');
END //
CREATE PROCEDURE MYZMI150S100Get発注ファイル(IN i期間FR DATE, IN i期間TO DATE, IN i食品コードFR VARCHAR(7),
  IN i食品コードTO VARCHAR(7), IN i食品名略名 INT, IN i税率 DECIMAL(5,2))
BEGIN
  DROP TEMPORARY TABLE IF EXISTS tmp単価;
  CREATE TEMPORARY TABLE tmp単価 AS
  SELECT DISTINCT 食品コード, 規格名称, 規格容量 * 入数 AS 規格容量, 仕入先コード, 消費税区分, 発注単価 AS 単価
  FROM FDHACHU WHERE 使用日 BETWEEN i期間FR AND i期間TO AND 食品コード BETWEEN i食品コードFR AND i食品コードTO;
  CALL MYZMI150S900単価表(i期間FR, i期間TO, i食品名略名, i税率, '発注データ');
END //
DELIMITER ;
