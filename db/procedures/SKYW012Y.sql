-- SKYW012Y 発注確定処理 (part 050): the procedures the order confirmation screen calls.
-- Orders are FDHACHU; the grid's columns are its Japanese column names plus the joined names, KEY_* (the row's
-- stored key) and 行ステータス (0 new, 1 stored, 9 deleted). 見積分類 = 発注群コード = FODHGUNCD (FDHOUKOK kind 6).
-- 規格容量 is the size of one piece (the grid's 一個当(g), KIKIKOSURYO); 入数 pieces make the spec (KIKSURYO). 発注数量 and
-- 初期発注数 count pieces, so 規格容量 × 発注数量 is the weight ordered (発注累計kg); 発注単価 is the spec's price (KIKTANKA).

-- The procedures compare their text with the tables' columns: create them in the database's collation.
SET NAMES utf8mb4 COLLATE utf8mb4_unicode_ci;

DROP PROCEDURE IF EXISTS SKYW012YS000Get発注データ;
DROP PROCEDURE IF EXISTS SKYW012YS100Get使用日範囲;
DROP PROCEDURE IF EXISTS SKYW012YS200Get対象仕入先情報;
DROP PROCEDURE IF EXISTS SKYW012YS300Set発注データ更新;
DROP PROCEDURE IF EXISTS SKYW012YS400Get納入日;
DROP PROCEDURE IF EXISTS SKYW012YS500Get食品主規格;
DROP PROCEDURE IF EXISTS SKYW012YS600Get発注群コード;

DELIMITER //

-- 発注データ: the orders of the header's target (school, group or 対象区分 as the 発注パターン says; 0 = all) in the
-- use-date range, narrowed and sorted by the run mode: 1 使用日順, 2 食品順 (food range), 3 見積分類順 (class range),
-- 4 仕入先順 (one supplier).
CREATE PROCEDURE SKYW012YS000Get発注データ(IN i実行区分 INT, IN i対象区分 INT, IN iグループ INT, IN i学校コード INT,
  IN i使用日FR DATE, IN i使用日TO DATE, IN i食品コードFR VARCHAR(7), IN i食品コードTO VARCHAR(7), IN i見積分類FR INT,
  IN i見積分類TO INT, IN i仕入先コード INT, IN iグループ運用区分 INT, IN i発注パターン区分 INT, IN i週発注区分 INT)
BEGIN
  DECLARE v_target INT DEFAULT 0;
  SET v_target = CASE WHEN i発注パターン区分 = 1 THEN i学校コード WHEN iグループ運用区分 = 1 THEN iグループ ELSE i対象区分 END;
  SELECT h.発注月 AS KEY_発注月, h.伝票番号 AS KEY_伝票番号, h.伝票枝番 AS KEY_伝票枝番, h.使用日 AS KEY_使用日, h.食品コード AS KEY_食品コード,
         h.発注月, h.使用日, h.食品コード, COALESCE(f.FODNAME, '') AS 食品名, COALESCE(f.FODRAKNM, '') AS 食品略名,
         h.入数, h.規格容量, h.規格名称, h.容量規格, h.発注数量, CAST(0 AS DECIMAL(12,4)) AS 発注累計kg, h.発注単価, h.単価区分,
         h.総使用量数量, h.総使用量単位, CONCAT(TRIM(TRAILING '.' FROM TRIM(TRAILING '0' FROM h.総使用量数量)), h.総使用量単位) AS 総使用量,
         h.消費税区分, h.仕入先コード, COALESCE(s.SIRSIRNM, '') AS 仕入先名, COALESCE(s.SIRRYAKUNM, '') AS 仕入先略名,
         h.発注群コード, h.個数規格, h.直送区分, h.納入日, h.納入時間, h.納入先コード,
         CASE WHEN h.納入先コード = 0 THEN 'センター' ELSE COALESCE(c.SCHSCHNM, n.SIRRYAKUNM, '') END AS 納入先名,
         h.ご用命事項, h.備考, h.オンライン状態区分, IF(h.オンライン状態区分 = 0, '', '送信済') AS オンライン状態名,
         h.初期発注数, h.発注数量 - h.初期発注数 AS 初期発注差, 1 AS 行ステータス
    FROM FDHACHU h
    LEFT JOIN FDFODMST f ON f.FODKEY = h.食品コード
    LEFT JOIN FDSIRMST s ON s.SIRCODE = h.仕入先コード
    LEFT JOIN FDSCHOOLHD c ON c.SCHCODE = h.納入先コード
    LEFT JOIN FDSIRMST n ON n.SIRCODE = h.納入先コード
   WHERE (v_target = 0 OR h.発注対象コード = v_target)
     AND h.使用日 BETWEEN i使用日FR AND i使用日TO
     AND (i実行区分 <> 2 OR ((i食品コードFR = '' OR h.食品コード >= i食品コードFR) AND (i食品コードTO = '' OR h.食品コード <= i食品コードTO)))
     AND (i実行区分 <> 3 OR COALESCE(f.FODHGUNCD, 0) BETWEEN i見積分類FR AND i見積分類TO)
     AND (i実行区分 <> 4 OR h.仕入先コード = i仕入先コード)
   ORDER BY CASE WHEN i実行区分 = 3 THEN COALESCE(f.FODHGUNCD, 0) ELSE 0 END,
            CASE WHEN i実行区分 IN (2, 3) THEN h.食品コード ELSE '' END,
            h.使用日, h.食品コード, h.伝票番号, h.伝票枝番;
END //

-- 使用日範囲: the first and last use date ordered in the processing month (no row when there is none).
CREATE PROCEDURE SKYW012YS100Get使用日範囲(IN i翌月範囲FR DATE, IN i翌月範囲TO DATE)
BEGIN
  SELECT MIN(使用日) AS 使用日FR, MAX(使用日) AS 使用日TO
    FROM FDHACHU WHERE 使用日 BETWEEN i翌月範囲FR AND i翌月範囲TO
  HAVING COUNT(*) > 0;
END //

-- 対象仕入先情報: the next (取得区分 1) or previous (2) supplier that has orders.
CREATE PROCEDURE SKYW012YS200Get対象仕入先情報(IN i仕入先コード INT, IN i取得区分 INT)
BEGIN
  IF i取得区分 = 1 THEN
    SELECT DISTINCT 仕入先コード FROM FDHACHU WHERE 仕入先コード > i仕入先コード ORDER BY 仕入先コード LIMIT 1;
  ELSE
    SELECT DISTINCT 仕入先コード FROM FDHACHU WHERE 仕入先コード < i仕入先コード ORDER BY 仕入先コード DESC LIMIT 1;
  END IF;
END //

-- 発注データ更新: 行ステータス 9 deletes the stored row (KEY_*), 1 rewrites it, 0 adds it under a new slip number.
-- The screen sends 発注月 as a month (1..12); it is stored as yyyyMM with the use date's year. With
-- 発注時単価自動更新区分 = 1 the unit price is written back to the food's spec (規格容量 = KIKIKOSURYO, 入数 = KIKIRISU).
CREATE PROCEDURE SKYW012YS300Set発注データ更新(IN i発注パターン INT, IN i発注対象コード INT, IN i発注時単価自動更新区分 INT, IN iDATA LONGTEXT)
BEGIN
  DECLARE v_slip INT DEFAULT 0;
  DROP TEMPORARY TABLE IF EXISTS tmpSKYW012Y;
  CREATE TEMPORARY TABLE tmpSKYW012Y AS
  SELECT d.*, IF(d.発注月 < 100, YEAR(d.使用日) * 100 + d.発注月, d.発注月) AS 年月,
         IF(YEAR(d.納入日) <= 1900, NULL, d.納入日) AS 納入日2, IF(YEAR(d.納入時間) <= 1900, NULL, d.納入時間) AS 納入時間2
    FROM JSON_TABLE(iDATA, '$[*]' COLUMNS (
         KEY_発注月 INT PATH '$.KEY_発注月', KEY_伝票番号 INT PATH '$.KEY_伝票番号', KEY_伝票枝番 INT PATH '$.KEY_伝票枝番',
         KEY_使用日 DATE PATH '$.KEY_使用日', KEY_食品コード VARCHAR(7) PATH '$.KEY_食品コード',
         発注月 INT PATH '$.発注月', 使用日 DATE PATH '$.使用日', 食品コード VARCHAR(7) PATH '$.食品コード',
         入数 INT PATH '$.入数', 規格容量 DECIMAL(12,4) PATH '$.規格容量', 規格名称 VARCHAR(60) PATH '$.規格名称',
         容量規格 VARCHAR(20) PATH '$.容量規格', 発注数量 DECIMAL(12,4) PATH '$.発注数量', 発注単価 DECIMAL(12,4) PATH '$.発注単価',
         単価区分 INT PATH '$.単価区分', 総使用量数量 DECIMAL(12,4) PATH '$.総使用量数量', 総使用量単位 VARCHAR(10) PATH '$.総使用量単位',
         消費税区分 INT PATH '$.消費税区分', 仕入先コード INT PATH '$.仕入先コード', 発注群コード INT PATH '$.発注群コード',
         個数規格 INT PATH '$.個数規格', 直送区分 INT PATH '$.直送区分', 納入日 DATE PATH '$.納入日', 納入時間 DATETIME PATH '$.納入時間',
         納入先コード INT PATH '$.納入先コード', ご用命事項 VARCHAR(100) PATH '$.ご用命事項', 備考 VARCHAR(100) PATH '$.備考',
         オンライン状態区分 INT PATH '$.オンライン状態区分', 初期発注数 DECIMAL(12,4) PATH '$.初期発注数', 行ステータス INT PATH '$.行ステータス')) d;

  DELETE h FROM FDHACHU h JOIN tmpSKYW012Y t
      ON t.行ステータス = 9 AND h.発注月 = t.KEY_発注月 AND h.伝票番号 = t.KEY_伝票番号 AND h.伝票枝番 = t.KEY_伝票枝番
     AND h.使用日 = t.KEY_使用日 AND h.食品コード = t.KEY_食品コード;

  UPDATE FDHACHU h JOIN tmpSKYW012Y t
      ON t.行ステータス = 1 AND h.発注月 = t.KEY_発注月 AND h.伝票番号 = t.KEY_伝票番号 AND h.伝票枝番 = t.KEY_伝票枝番
     AND h.使用日 = t.KEY_使用日 AND h.食品コード = t.KEY_食品コード
     SET h.使用日 = t.使用日, h.食品コード = t.食品コード, h.入数 = t.入数, h.規格容量 = t.規格容量, h.規格名称 = t.規格名称,
         h.容量規格 = t.容量規格, h.発注数量 = t.発注数量, h.発注単価 = t.発注単価, h.単価区分 = t.単価区分, h.消費税区分 = t.消費税区分,
         h.仕入先コード = t.仕入先コード, h.発注群コード = t.発注群コード, h.個数規格 = t.個数規格, h.直送区分 = t.直送区分,
         h.納入日 = t.納入日2, h.納入時間 = t.納入時間2, h.納入先コード = t.納入先コード, h.ご用命事項 = t.ご用命事項, h.備考 = t.備考;

  SELECT COALESCE(MAX(伝票番号), 0) INTO v_slip FROM FDHACHU;
  INSERT INTO FDHACHU (発注月, 伝票番号, 伝票枝番, 使用日, 食品コード, 発注対象コード, 入数, 規格容量, 規格名称, 容量規格, 発注数量, 発注単価,
         単価区分, 総使用量数量, 総使用量単位, 消費税区分, 仕入先コード, 発注群コード, 個数規格, 直送区分, 納入日, 納入時間, 納入先コード,
         ご用命事項, 備考, オンライン状態区分, 初期発注数)
  SELECT 年月, v_slip + ROW_NUMBER() OVER (ORDER BY 使用日, 食品コード), 1, 使用日, 食品コード, i発注対象コード, 入数, 規格容量, 規格名称,
         容量規格, 発注数量, 発注単価, 単価区分, 総使用量数量, 総使用量単位, 消費税区分, 仕入先コード, 発注群コード, 個数規格, 直送区分,
         納入日2, 納入時間2, 納入先コード, ご用命事項, 備考, 0, 発注数量
    FROM tmpSKYW012Y WHERE 行ステータス = 0;

  IF i発注時単価自動更新区分 = 1 THEN
    UPDATE FDKIKKFL k JOIN tmpSKYW012Y t ON t.行ステータス IN (0, 1) AND k.KIKFODCD = t.食品コード
       AND k.KIKIKOSURYO = t.規格容量 AND k.KIKIRISU = t.入数 AND t.発注単価 <> 0
       SET k.KIKTANKA = t.発注単価;
  END IF;
  DROP TEMPORARY TABLE tmpSKYW012Y;
END //

-- 納入日: deliveries arrive on the use date.
CREATE PROCEDURE SKYW012YS400Get納入日(IN i使用日 DATE)
BEGIN
  SELECT i使用日 AS 納入日;
END //

-- 食品主規格: the food's main order spec.
CREATE PROCEDURE SKYW012YS500Get食品主規格(IN i食品コード VARCHAR(7))
BEGIN
  SELECT * FROM FDKIKKFL WHERE KIKFODCD = i食品コード AND KIKSYUKIKKBN = 1 LIMIT 1;
END //

-- 発注群コード: the food's order group.
CREATE PROCEDURE SKYW012YS600Get発注群コード(IN i使用日 DATE, IN i食品コード VARCHAR(7))
BEGIN
  SELECT FODHGUNCD AS 発注群コード FROM FDFODMST WHERE FODKEY = i食品コード;
END //

DELIMITER ;
