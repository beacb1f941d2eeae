-- ZENVOVEL 見積り依頼書(見本品添付)作成 (parts 009 + 010): the order groups (発注群 = 見積用食品群, FDHOUKOK kind 6) and
-- the estimate lines (FDMITSUMORI) of a month for a range of groups, each asking for a sample.

DROP PROCEDURE IF EXISTS ZENVOVELS000Get発注群一覧;
DROP PROCEDURE IF EXISTS `ZENVOVELS100Get見積り依頼書作成(見本品添付)`;

DELIMITER //

-- 発注群一覧: "code name" of each order group, for the list box.
CREATE PROCEDURE ZENVOVELS000Get発注群一覧()
BEGIN
  SELECT CONCAT(LPAD(HOUCODE, 2, '0'), ' ', HOUNAME) AS 選択肢 FROM FDHOUKOK WHERE HOUKBN = 6 ORDER BY HOUCODE;
END //

-- 見積り依頼書: the estimate lines of the month i対象年月 whose group (MITBUNRUI) lies in the range, by group and line.
CREATE PROCEDURE `ZENVOVELS100Get見積り依頼書作成(見本品添付)`(IN i対象年月 DATE, IN i発注群FR INT, IN i発注群TO INT)
BEGIN
  SELECT m.MITSEQNO AS 番号, m.MITNYUSATU AS 区分, CONCAT(f.FODNAME, '　', m.MITKIKMEI) AS 商品規格,
         m.MITMAKER AS 発注用銘柄条件12, '' AS 発注用銘柄条件34, CAST(m.MITSURYOU AS DOUBLE) AS 数量, '' AS ダミー,
         m.MITKIKTANIMEI AS 単位, '' AS 単価, '' AS 備考, '要' AS サンプル,
         m.MITBUNRUI AS 発注用分類, COALESCE(g.HOUNAME, '') AS 発注用分類名
    FROM FDMITSUMORI m
    JOIN FDFODMST f ON f.FODKEY = m.MITFODCD
    LEFT JOIN FDHOUKOK g ON g.HOUKBN = 6 AND g.HOUCODE = m.MITBUNRUI
   WHERE m.MITYMD BETWEEN i対象年月 AND LAST_DAY(i対象年月) AND m.MITBUNRUI BETWEEN i発注群FR AND i発注群TO
   ORDER BY m.MITBUNRUI, m.MITSEQNO;
END //

DELIMITER ;
