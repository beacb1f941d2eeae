-- CALDARIX 給食物資注文書 (part 025): the month's orders (FDHACHU) placed with the prefectural 給食会 (the supplier whose
-- code is FDPARAF.PARKENKYUCD) for one order target (school, group or 対象区分 as FDPARAF.PARHACPTN decides; 0 = all),
-- one line per day and food, by order group (分類, FDHOUKOK kind 6), the quantity in specs (発注数量 counts pieces, 入数 to a
-- spec). Read by CALDARIX_EC0.

DROP PROCEDURE IF EXISTS CALDARIXS000Get給食物資注文書;

DELIMITER //

CREATE PROCEDURE CALDARIXS000Get給食物資注文書(IN i使用日FR DATE, IN i使用日TO DATE, IN i給食会コード INT, IN iコード INT,
                                              IN iSYS_TEL VARCHAR(40), IN iSYS_FAX VARCHAR(40))
BEGIN
  SELECT iコード AS センター学校コード,
         COALESCE(IF(iコード = 0, (SELECT PARCNAME FROM FDPARAF WHERE PARKEY = 0), s.SCHSCHNM), '') AS センター学校名,
         iSYS_TEL AS TEL, iSYS_FAX AS FAX, i使用日FR AS 対象年月,
         h.発注群コード AS 分類コード, COALESCE(g.HOUNAME, '') AS 分類名,
         DATE_FORMAT(h.使用日, '%c/%e') AS 使用日, COALESCE(NULLIF(f.FODHACYUMEI, ''), f.FODNAME, '') AS 品名,
         h.食品コード AS コード, h.規格名称 AS 容量,
         SUM(FLOOR(h.発注数量 / GREATEST(h.入数, 1))) AS 数量_整数部,
         NULLIF(ROUND(SUM(h.発注数量 / GREATEST(h.入数, 1) - FLOOR(h.発注数量 / GREATEST(h.入数, 1))) * 100), 0) AS 数量_小数部,
         COALESCE(u.HOUNAME, '') AS 単位
    FROM FDHACHU h
    LEFT JOIN FDSCHOOLHD s ON s.SCHCODE = iコード
    LEFT JOIN FDFODMST f ON f.FODKEY = h.食品コード
    LEFT JOIN FDHOUKOK g ON g.HOUKBN = 6 AND g.HOUCODE = h.発注群コード
    LEFT JOIN FDKIKKFL k ON k.KIKFODCD = h.食品コード AND k.KIKIKOSURYO = h.規格容量 AND k.KIKIRISU = h.入数
    LEFT JOIN FDHOUKOK u ON u.HOUKBN = 7 AND u.HOUCODE = k.KIKCTL
   WHERE h.使用日 BETWEEN i使用日FR AND i使用日TO AND h.仕入先コード = i給食会コード
     AND (iコード = 0 OR h.発注対象コード = iコード)
   GROUP BY h.発注群コード, h.使用日, h.食品コード, h.規格名称
   ORDER BY h.発注群コード, h.使用日, h.食品コード;
END //

DELIMITER ;
