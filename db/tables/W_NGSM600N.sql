-- 新規食品登録 (NGSM600N) の作業表: the foods the last registration took in (区分 新規 / 更新), read by its list.
CREATE TABLE W_NGSM600N (
  FODKEY CHAR(7) NOT NULL PRIMARY KEY,
  区分 VARCHAR(4) NOT NULL DEFAULT ''
);
