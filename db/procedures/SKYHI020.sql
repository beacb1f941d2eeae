-- SKYHI020_EC0 (part 037, a library with no screen): the look-ups it makes itself. ELRENOR018S000Get対象名 is shared
-- with 001 and defined in ELRENOR100.sql.

DROP PROCEDURE IF EXISTS ELRENOR018S600Check食品アレルギー;
DROP PROCEDURE IF EXISTS ELRENOR018S700Get食品データ;

DELIMITER //

-- 食品アレルギー: one row when the food contains an allergen.
CREATE PROCEDURE ELRENOR018S600Check食品アレルギー(IN i食品コード VARCHAR(7))
BEGIN
  SELECT FODKEY FROM FDFODARE WHERE FODKEY = i食品コード AND FODARERUGI = 1 LIMIT 1;
END //

-- 食品データ: the names of one food.
CREATE PROCEDURE ELRENOR018S700Get食品データ(IN i食品コード VARCHAR(7))
BEGIN
  SELECT FODKEY, FODNAME, FODRAKNM FROM FDFODMST WHERE FODKEY = i食品コード;
END //

DELIMITER ;
