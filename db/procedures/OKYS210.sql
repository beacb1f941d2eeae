-- OKYS210 単価連動 (part 031): the 給食会's price-change CSV (商品コード = the spec's 給食会CD FDKIKKFL.KIKKYUFODCD,
-- 商品名, 規格名, 変更日, 新単価, 旧単価, 終売区分, 行番号) arrives as JSON. S100 gives its period; S000 checks each
-- row against the specs and, with iDB更新 1, sets the new price (and 終売) of the rows without error.

DROP PROCEDURE IF EXISTS OKYS210S000CheckCsvデータ;
DROP PROCEDURE IF EXISTS OKYS210S100Get日付;

DELIMITER //

-- CheckCsvデータ: one line per CSV row and spec with its result (判定); the rows go to the check report.
CREATE PROCEDURE OKYS210S000CheckCsvデータ(IN iDB更新 INT, IN iDATA LONGTEXT)
BEGIN
  DROP TEMPORARY TABLE IF EXISTS tmpOKYS210;
  CREATE TEMPORARY TABLE tmpOKYS210 AS
  SELECT CAST(d.行番号 AS SIGNED) AS 行番号, TRIM(COALESCE(d.商品コード, '')) AS 商品コード, COALESCE(d.商品名, '') AS 商品名,
         COALESCE(d.規格名, '') AS 規格名, TRIM(COALESCE(d.変更日, '')) AS 変更日, TRIM(COALESCE(d.新単価, '')) AS 新単価,
         TRIM(COALESCE(d.旧単価, '')) AS 旧単価, TRIM(COALESCE(d.終売区分, '')) AS 終売区分,
         k.KIKFODCD AS 食品コード, k.KIKSURYO, k.KIKIRISU, k.KIKIKOSURYO, k.KIKTANKA AS マスタ単価, COALESCE(f.FODNAME, '') AS 食品名,
         CAST('' AS CHAR(40)) AS 判定
    FROM JSON_TABLE(iDATA, '$[*]' COLUMNS (行番号 VARCHAR(10) PATH '$.行番号', 商品コード VARCHAR(20) PATH '$.商品コード',
         商品名 VARCHAR(60) PATH '$.商品名', 規格名 VARCHAR(60) PATH '$.規格名', 変更日 VARCHAR(20) PATH '$.変更日',
         新単価 VARCHAR(20) PATH '$.新単価', 旧単価 VARCHAR(20) PATH '$.旧単価', 終売区分 VARCHAR(5) PATH '$.終売区分')) d
    LEFT JOIN FDKIKKFL k ON k.KIKKYUFODCD = TRIM(d.商品コード) AND TRIM(d.商品コード) <> ''
    LEFT JOIN FDFODMST f ON f.FODKEY = k.KIKFODCD;

  UPDATE tmpOKYS210 SET 判定 = 'エラー：商品コードなし' WHERE 食品コード IS NULL;
  -- IGNORE: under strict mode STR_TO_DATE of an impossible date (2027/13/45) raises an error here instead of giving NULL.
  UPDATE IGNORE tmpOKYS210 SET 判定 = 'エラー：変更日不正'
   WHERE 判定 = '' AND STR_TO_DATE(REPLACE(変更日, '-', '/'), '%Y/%m/%d') IS NULL;
  UPDATE tmpOKYS210 SET 判定 = 'エラー：新単価不正' WHERE 判定 = '' AND 新単価 NOT REGEXP '^[0-9]+(\\.[0-9]+)?$';
  UPDATE tmpOKYS210 SET 判定 = '警告：旧単価相違'
   WHERE 判定 = '' AND 旧単価 REGEXP '^[0-9]+(\\.[0-9]+)?$' AND CAST(旧単価 AS DECIMAL(12,2)) <> マスタ単価;
  UPDATE tmpOKYS210 SET 判定 = IF(iDB更新 = 1, '更新', 'OK') WHERE 判定 = '';
  UPDATE tmpOKYS210 SET 判定 = '更新（旧単価相違）' WHERE iDB更新 = 1 AND 判定 = '警告：旧単価相違';

  IF iDB更新 = 1 THEN
    UPDATE FDKIKKFL k
      JOIN tmpOKYS210 t ON t.食品コード = k.KIKFODCD AND t.KIKSURYO = k.KIKSURYO AND t.KIKIRISU = k.KIKIRISU
                       AND t.KIKIKOSURYO = k.KIKIKOSURYO
       SET k.KIKTANKA = CAST(t.新単価 AS DECIMAL(12,2)), k.KIKKBN1 = IF(t.終売区分 = '1', '1', k.KIKKBN1)
     WHERE t.判定 LIKE '更新%';
  END IF;

  SELECT 行番号, 商品コード, 商品名, 規格名, 変更日, 新単価, 旧単価, COALESCE(食品コード, '') AS 食品コード, 食品名,
         マスタ単価, 終売区分, 判定
    FROM tmpOKYS210 ORDER BY 行番号, 食品コード;
END //

-- Get日付: the first and last change date of the CSV, as text (no rows: the caller's table keeps the CSV rows).
CREATE PROCEDURE OKYS210S100Get日付(IN iDATA LONGTEXT, OUT oMax日付 VARCHAR(10), OUT oMin日付 VARCHAR(10))
BEGIN
  SELECT DATE_FORMAT(MAX(x.d), '%Y/%m/%d'), DATE_FORMAT(MIN(x.d), '%Y/%m/%d') INTO oMax日付, oMin日付
    FROM (SELECT STR_TO_DATE(REPLACE(TRIM(j.変更日), '-', '/'), '%Y/%m/%d') AS d
            FROM JSON_TABLE(iDATA, '$[*]' COLUMNS (変更日 VARCHAR(20) PATH '$.変更日')) j) x
   WHERE x.d IS NOT NULL;
END //

DELIMITER ;
