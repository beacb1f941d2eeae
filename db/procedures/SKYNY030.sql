-- SKYNY030 見積開示データ取込 (part 044): the estimate lines (FDMITSUMORI) of a month and 見積分類 with one bidder's bids
-- (FDKAIJI); saving writes the bidder's prices and remarks on the lines sent (from the grid or an imported estimate sheet).

DROP PROCEDURE IF EXISTS SKYNY030S100Get見積情報;
DROP PROCEDURE IF EXISTS SKYNY030S200Set見積開示データ;

DELIMITER //

-- 見積情報: every line of the month (1st of month) and category, with the bidder's price and remark where given.
CREATE PROCEDURE SKYNY030S100Get見積情報(IN i見積分類コード INT, IN i応札業者コード INT, IN i日付 DATE)
BEGIN
  SELECT m.MITSEQNO, m.MITNYUSATU, COALESCE(f.FODNAME, '') AS FODNAME, COALESCE(f.FODHACYUMEI, '') AS FODHACYUMEI,
         m.MITKIKMEI, m.MITMAKER, m.MITSURYOU, m.MITKIKTANIMEI, k.KAITANKA, COALESCE(k.KAIBIKO, '') AS KAIBIKO
    FROM FDMITSUMORI m
    LEFT JOIN FDFODMST f ON f.FODKEY = m.MITFODCD
    LEFT JOIN FDKAIJI k ON k.KAIYMD = m.MITYMD AND k.KAIBUNRUI = m.MITBUNRUI AND k.KAISEQNO = m.MITSEQNO
                       AND k.KAIGCODE = i応札業者コード
   WHERE m.MITYMD = i日付 AND m.MITBUNRUI = i見積分類コード
   ORDER BY m.MITSEQNO;
END //

-- 見積開示データ: the bidder's price and remark for each line sent that exists in the month and category (an award
-- already made stays); the name and the three expiry dates come with the call.
CREATE PROCEDURE SKYNY030S200Set見積開示データ(IN iDATA LONGTEXT, IN i日付 DATE, IN i見積分類コード INT,
  IN i応札業者コード INT, IN i有効期限 DATE, IN i学期有効期限 DATE, IN i年契有効期限 DATE, IN i応札業者名 VARCHAR(60))
BEGIN
  INSERT INTO FDKAIJI (KAIYMD, KAIBUNRUI, KAISEQNO, KAIGCODE, KAIGNAME, KAITANKA, KAIBIKO, KAIYUKO, KAIGAKKIYUKO, KAINENYUKO)
  SELECT i日付, i見積分類コード, d.MITSEQNO, i応札業者コード, i応札業者名, COALESCE(d.KAITANKA, 0), COALESCE(d.KAIBIKO, ''),
         i有効期限, i学期有効期限, i年契有効期限
    FROM JSON_TABLE(iDATA, '$[*]' COLUMNS (MITSEQNO INT PATH '$.MITSEQNO', KAITANKA DECIMAL(12,4) PATH '$.KAITANKA',
         KAIBIKO VARCHAR(100) PATH '$.KAIBIKO')) d
    JOIN FDMITSUMORI m ON m.MITYMD = i日付 AND m.MITBUNRUI = i見積分類コード AND m.MITSEQNO = d.MITSEQNO
  ON DUPLICATE KEY UPDATE KAIGNAME = VALUES(KAIGNAME), KAITANKA = VALUES(KAITANKA), KAIBIKO = VALUES(KAIBIKO),
         KAIYUKO = VALUES(KAIYUKO), KAIGAKKIYUKO = VALUES(KAIGAKKIYUKO), KAINENYUKO = VALUES(KAINENYUKO);
END //

DELIMITER ;
