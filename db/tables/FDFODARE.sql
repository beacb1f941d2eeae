-- 食品アレルギー (allergens of a food): one row per food and allergen slot ARENO 1..27 (FDHOUKOK kind 50);
-- FODARERUGI 1 = contains.
CREATE TABLE FDFODARE (
  FODKEY CHAR(7) NOT NULL,
  ARENO INT NOT NULL,
  FODARERUGI INT NOT NULL DEFAULT 0,
  PRIMARY KEY (FODKEY, ARENO)
);
