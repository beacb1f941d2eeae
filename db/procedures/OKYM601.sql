-- OKYM601 A表取込 (part 030): the A表 sheet (給食会 spec list, title row 3: 食品コード, 給食会CD, 規格名, 容量, 入数, 単価,
-- 配合子食品コード, 配合割合) arrives as JSON; its specs go to FDKIKKFL (KIKKYUFODCD = 給食会CD) and its blend lines to
-- FDBUNKAI. Rejected rows come back with their reason; then the 給食会CD duplicates and the blends off 100 % are listed.

DROP PROCEDURE IF EXISTS OKYM601S000SetExcelデータ登録;
DROP PROCEDURE IF EXISTS OKYM601S300Get規格情報重複データ;
DROP PROCEDURE IF EXISTS OKYM601S400Get配合データ;

DELIMITER //

-- Excelデータ登録: a row is rejected when its food (or its child food) is not in the food master, or, with
-- i配合子チェック 1, when it has a share but no child food. i管理_区分3 is the site's management kind (unused here).
CREATE PROCEDURE OKYM601S000SetExcelデータ登録(IN i配合子チェック INT, IN i管理_区分3 VARCHAR(10), IN iDATA LONGTEXT)
BEGIN
  DROP TEMPORARY TABLE IF EXISTS tmpOKYM601;
  CREATE TEMPORARY TABLE tmpOKYM601 AS
  SELECT CAST(d.行番号 AS SIGNED) AS 行番号, TRIM(COALESCE(d.食品コード, '')) AS 食品コード,
         TRIM(COALESCE(d.給食会CD, '')) AS 給食会CD, COALESCE(d.規格名, '') AS 規格名,
         COALESCE(CAST(NULLIF(d.容量, '') AS DECIMAL(10,3)), 0) AS 容量, COALESCE(CAST(NULLIF(d.入数, '') AS SIGNED), 0) AS 入数,
         COALESCE(CAST(NULLIF(d.単価, '') AS DECIMAL(12,2)), 0) AS 単価, TRIM(COALESCE(d.配合子食品コード, '')) AS 配合子食品コード,
         COALESCE(CAST(NULLIF(d.配合割合, '') AS DECIMAL(9,3)), 0) AS 配合割合, CAST('' AS CHAR(40)) AS エラー内容
    FROM JSON_TABLE(iDATA, '$[*]' COLUMNS (行番号 VARCHAR(10) PATH '$.行番号', 食品コード VARCHAR(20) PATH '$.食品コード',
         給食会CD VARCHAR(20) PATH '$.給食会CD', 規格名 VARCHAR(40) PATH '$.規格名', 容量 VARCHAR(20) PATH '$.容量',
         入数 VARCHAR(20) PATH '$.入数', 単価 VARCHAR(20) PATH '$.単価', 配合子食品コード VARCHAR(20) PATH '$.配合子食品コード',
         配合割合 VARCHAR(20) PATH '$.配合割合')) d;

  UPDATE tmpOKYM601 t SET t.エラー内容 = '食品コードがマスタにありません'
   WHERE NOT EXISTS (SELECT 1 FROM FDFODMST f WHERE f.FODKEY = t.食品コード);
  UPDATE tmpOKYM601 t SET t.エラー内容 = '配合子食品コードがマスタにありません'
   WHERE t.エラー内容 = '' AND t.配合子食品コード <> ''
     AND NOT EXISTS (SELECT 1 FROM FDFODMST f WHERE f.FODKEY = t.配合子食品コード);
  UPDATE tmpOKYM601 SET エラー内容 = '配合子食品コードがありません'
   WHERE エラー内容 = '' AND i配合子チェック = 1 AND 配合子食品コード = '' AND 配合割合 <> 0;

  INSERT INTO FDKIKKFL (KIKFODCD, KIKSURYO, KIKIRISU, KIKIKOSURYO, KIKMEISO, KIKTANKA, KIKKYUFODCD)
  SELECT 食品コード, 容量, 入数, IF(入数 = 0, 容量, 容量 / 入数), 規格名, 単価, 給食会CD
    FROM tmpOKYM601 WHERE エラー内容 = '' GROUP BY 食品コード, 容量, 入数
  ON DUPLICATE KEY UPDATE KIKMEISO = VALUES(KIKMEISO), KIKTANKA = VALUES(KIKTANKA), KIKKYUFODCD = VALUES(KIKKYUFODCD);

  DELETE b FROM FDBUNKAI b
   WHERE b.BUNSCODE IN (SELECT 食品コード FROM tmpOKYM601 WHERE エラー内容 = '' AND 配合子食品コード <> '');
  INSERT INTO FDBUNKAI (BUNSCODE, GYONO, BUNKOCODE, BUNGANYUU)
  SELECT 食品コード, ROW_NUMBER() OVER (PARTITION BY 食品コード ORDER BY 行番号) - 1, 配合子食品コード, 配合割合
    FROM tmpOKYM601 WHERE エラー内容 = '' AND 配合子食品コード <> '';
  UPDATE FDFODMST SET FODBUNKA = 1
   WHERE FODKEY IN (SELECT 食品コード FROM tmpOKYM601 WHERE エラー内容 = '' AND 配合子食品コード <> '');

  SELECT 行番号 + 1 AS 行番号, 食品コード, 給食会CD, 規格名, 配合子食品コード, 配合割合, エラー内容
    FROM tmpOKYM601 WHERE エラー内容 <> '' ORDER BY 行番号;
END //

-- 規格情報重複データ: the specs whose 給食会CD is given to more than one spec.
CREATE PROCEDURE OKYM601S300Get規格情報重複データ()
BEGIN
  SELECT k.KIKKYUFODCD AS 給食会CD, k.KIKFODCD AS 食品コード, COALESCE(f.FODNAME, '') AS 食品名, k.KIKMEISO AS 規格名,
         k.KIKSURYO AS 容量, k.KIKIRISU AS 入数
    FROM FDKIKKFL k
    LEFT JOIN FDFODMST f ON f.FODKEY = k.KIKFODCD
   WHERE k.KIKKYUFODCD IN (SELECT KIKKYUFODCD FROM FDKIKKFL WHERE KIKKYUFODCD <> '' GROUP BY KIKKYUFODCD HAVING COUNT(*) > 1)
   ORDER BY k.KIKKYUFODCD, k.KIKFODCD, k.KIKSURYO;
END //

-- 配合データ: the blends whose shares do not add up to 100 %, and their count.
CREATE PROCEDURE OKYM601S400Get配合データ(OUT o件数 INT)
BEGIN
  SELECT COUNT(*) INTO o件数 FROM (SELECT BUNSCODE FROM FDBUNKAI GROUP BY BUNSCODE HAVING SUM(BUNGANYUU) <> 100) x;
  SELECT b.BUNSCODE AS 食品コード, COALESCE(f.FODNAME, '') AS 食品名, b.GYONO AS 行, b.BUNKOCODE AS 配合子食品コード,
         COALESCE(c.FODNAME, '') AS 配合子食品名, b.BUNGANYUU AS 配合割合, s.合計 AS 配合割合合計
    FROM FDBUNKAI b
    JOIN (SELECT BUNSCODE, SUM(BUNGANYUU) AS 合計 FROM FDBUNKAI GROUP BY BUNSCODE HAVING SUM(BUNGANYUU) <> 100) s
      ON s.BUNSCODE = b.BUNSCODE
    LEFT JOIN FDFODMST f ON f.FODKEY = b.BUNSCODE
    LEFT JOIN FDFODMST c ON c.FODKEY = b.BUNKOCODE
   ORDER BY b.BUNSCODE, b.GYONO;
END //

DELIMITER ;
