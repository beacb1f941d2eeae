-- SKYNY050 見積開示確定 (part 045): the bidders (FDKAIJI) of a month and 見積分類, and its estimate lines (FDMITSUMORI)
-- with one column set per bidder (チェックNN awarded, 単価NN price, 業者CDNN bidder; NN = the bidder's place in
-- code order, as in the header); saving awards the bids sent and clears the other awards of the category.

DROP PROCEDURE IF EXISTS SKYNY050S000GetHeader;
DROP PROCEDURE IF EXISTS SKYNY050S100GetRow;
DROP PROCEDURE IF EXISTS SKYNY050S200Set見積開示確定データ;

DELIMITER //

-- Header: one row per bidder of the month (1st of month) and category, in code order.
CREATE PROCEDURE SKYNY050S000GetHeader(IN i対象年月 DATE, IN i見積分類 INT)
BEGIN
  SELECT KAIGCODE, MAX(KAIGNAME) AS KAIGNAME
    FROM FDKAIJI
   WHERE KAIYMD = i対象年月 AND KAIBUNRUI = i見積分類
   GROUP BY KAIGCODE
   ORDER BY KAIGCODE;
END //

-- Rows: the lines that have a bid, with the reason of their award and the first i可変列数 bidders' column sets.
CREATE PROCEDURE SKYNY050S100GetRow(IN i可変列数 INT, IN i対象年月 DATE, IN i見積分類 INT)
BEGIN
  DECLARE n INT DEFAULT 1;
  SET @cols = '';
  WHILE n <= i可変列数 DO
    SET @cols = CONCAT(@cols, ', MAX(IF(g.n = ', n, ', k.KAIKAKUTEI, 0)) AS `チェック', LPAD(n, 2, '0'), '`',
                              ', MAX(IF(g.n = ', n, ', k.KAITANKA, 0)) AS `単価', LPAD(n, 2, '0'), '`',
                              ', MAX(IF(g.n = ', n, ', k.KAIGCODE, 0)) AS `業者CD', LPAD(n, 2, '0'), '`');
    SET n = n + 1;
  END WHILE;
  SET @sql = CONCAT(
    'SELECT m.MITSEQNO, m.MITNYUSATU, COALESCE(f.FODNAME, '''') AS FODNAME, m.MITKIKMEI, m.MITMAKER,',
    ' COALESCE(MAX(IF(k.KAIKAKUTEI = 1, k.KAIRIYUU, NULL)), '''') AS KAIRIYUU', @cols,
    ' FROM FDMITSUMORI m',
    ' JOIN FDKAIJI k ON k.KAIYMD = m.MITYMD AND k.KAIBUNRUI = m.MITBUNRUI AND k.KAISEQNO = m.MITSEQNO',
    ' JOIN (SELECT KAIGCODE, ROW_NUMBER() OVER (ORDER BY KAIGCODE) AS n FROM FDKAIJI',
    '        WHERE KAIYMD = ? AND KAIBUNRUI = ? GROUP BY KAIGCODE) g ON g.KAIGCODE = k.KAIGCODE',
    ' LEFT JOIN FDFODMST f ON f.FODKEY = m.MITFODCD',
    ' WHERE m.MITYMD = ? AND m.MITBUNRUI = ?',
    ' GROUP BY m.MITSEQNO, m.MITNYUSATU, f.FODNAME, m.MITKIKMEI, m.MITMAKER',
    ' ORDER BY m.MITSEQNO');
  SET @ymd = i対象年月, @bun = i見積分類;
  PREPARE stmt FROM @sql;
  EXECUTE stmt USING @ymd, @bun, @ymd, @bun;
  DEALLOCATE PREPARE stmt;
END //

-- 見積開示確定データ: the awards of the month and category are cleared, then each row sent (line, bidder) is awarded
-- with its reason.
CREATE PROCEDURE SKYNY050S200Set見積開示確定データ(IN iDATA LONGTEXT, IN i見積分類 INT, IN i対象年月 DATE)
BEGIN
  UPDATE FDKAIJI SET KAIKAKUTEI = 0, KAIRIYUU = '' WHERE KAIYMD = i対象年月 AND KAIBUNRUI = i見積分類;
  UPDATE FDKAIJI k
    JOIN JSON_TABLE(iDATA, '$[*]' COLUMNS (MITSEQNO INT PATH '$.MITSEQNO', KAIRIYUU VARCHAR(100) PATH '$.KAIRIYUU',
         業者CD INT PATH '$."業者CD"')) d ON k.KAISEQNO = d.MITSEQNO AND k.KAIGCODE = d.業者CD
     SET k.KAIKAKUTEI = 1, k.KAIRIYUU = COALESCE(d.KAIRIYUU, '')
   WHERE k.KAIYMD = i対象年月 AND k.KAIBUNRUI = i見積分類;
END //

DELIMITER ;
