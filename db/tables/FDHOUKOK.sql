-- 報告書区分 (code/name master). HOUKBN is the kind: 1 料理指示 (SysConst.Kind), 2 週報食品分類, 3 県保健所用, 4 料理分類, 5 県産地実績用,
-- 6 見積用食品群, 7 個数表示(単位), 14 料理分類, 31 切り方, 32 見積区分, 33 産地区分, 36 発注数指示,
-- 42 グループ(対象), 50 アレルギー (HOUCODE 1..27 = allergen slot); 15 献立分類 (db/data/41_SKYD020.sql).
CREATE TABLE FDHOUKOK (
  HOUKBN INT NOT NULL,
  HOUCODE INT NOT NULL,
  HOUNAME VARCHAR(40) NOT NULL DEFAULT '',
  PRIMARY KEY (HOUKBN, HOUCODE)
);
