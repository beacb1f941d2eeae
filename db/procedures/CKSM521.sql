-- CKSM521 食品検収簿(対象別) (part 008): the orders (FDHACHU) of the days and suppliers, one line per use day / delivery
-- day / supplier / food / spec, the quantity split by the target class (SCHTAIKB) of the ordering school, and the
-- key the ledger starts a new sheet on (i条件 1 use day, 2 supplier, 3 delivery day). Quantities are in specs (発注数量
-- counts pieces, 入数 to a spec). The screen runs only when orders
-- are placed per target (FDPARAF.PARHACPTN 2), where 発注対象コード is the target; per-school orders count by SCHTAIKB.

DROP PROCEDURE IF EXISTS CKSM521S000Get食品検収簿_対象別;

DELIMITER //

CREATE PROCEDURE CKSM521S000Get食品検収簿_対象別(IN i開始年月日 DATE, IN i終了年月日 DATE,
                                                IN i開始仕入先コード INT, IN i終了仕入先コード INT, IN i条件 INT)
BEGIN
  SELECT CASE i条件 WHEN 2 THEN CONCAT(LPAD(h.仕入先コード, 3, '0'), '_', r.SIRRYAKUNM)
                    WHEN 3 THEN DATE_FORMAT(h.納入日, '%Y%m%d')
                    ELSE DATE_FORMAT(h.使用日, '%Y%m%d') END AS 改頁キー,
         h.使用日, h.納入日 AS 納品日, h.仕入先コード, r.SIRSIRNM AS 仕入先名,
         f.FODNAME AS 食品名, f.FODRAKNM AS 食品略名, h.規格名称 AS 規格,
         SUM(IF(IF(p.PARHACPTN = 2, h.発注対象コード, s.SCHTAIKB) = 1, h.発注数量 / GREATEST(h.入数, 1), 0)) AS 数量1, SUM(IF(IF(p.PARHACPTN = 2, h.発注対象コード, s.SCHTAIKB) = 2, h.発注数量 / GREATEST(h.入数, 1), 0)) AS 数量2,
         SUM(IF(IF(p.PARHACPTN = 2, h.発注対象コード, s.SCHTAIKB) = 3, h.発注数量 / GREATEST(h.入数, 1), 0)) AS 数量3, SUM(IF(IF(p.PARHACPTN = 2, h.発注対象コード, s.SCHTAIKB) = 4, h.発注数量 / GREATEST(h.入数, 1), 0)) AS 数量4,
         SUM(h.発注数量 / GREATEST(h.入数, 1)) AS 合計, COALESCE(MAX(u.HOUNAME), '') AS 単位
    FROM FDHACHU h
    JOIN FDPARAF p ON p.PARKEY = 0
    JOIN FDSIRMST r ON r.SIRCODE = h.仕入先コード
    JOIN FDFODMST f ON f.FODKEY = h.食品コード
    LEFT JOIN FDSCHOOLHD s ON s.SCHCODE = h.発注対象コード
    LEFT JOIN FDHOUKOK u ON u.HOUKBN = 7 AND u.HOUCODE = h.個数規格
   WHERE h.使用日 BETWEEN i開始年月日 AND i終了年月日 AND h.仕入先コード BETWEEN i開始仕入先コード AND i終了仕入先コード
   GROUP BY 改頁キー, h.使用日, h.納入日, h.仕入先コード, r.SIRSIRNM, f.FODKEY, f.FODNAME, f.FODRAKNM, h.規格名称
   ORDER BY 改頁キー, h.使用日, h.納入日, h.仕入先コード, f.FODKEY, h.規格名称;
END //

DELIMITER ;
