-- 納入 (deliveries actually received against orders; MYZMI150 "納入ファイル"). Same key as FDHACHU; 納入数量/納入単価
-- are what arrived and was charged.
CREATE TABLE FDNOUNYU (
  発注月 INT NOT NULL,
  伝票番号 INT NOT NULL,
  伝票枝番 INT NOT NULL,
  使用日 DATE NOT NULL,
  食品コード CHAR(7) NOT NULL,
  納入日 DATE NULL,
  仕入先コード INT NOT NULL DEFAULT 0,
  入数 INT NOT NULL DEFAULT 0,
  規格容量 DECIMAL(12,4) NOT NULL DEFAULT 0,
  規格名称 VARCHAR(60) NOT NULL DEFAULT '',
  納入数量 DECIMAL(12,4) NOT NULL DEFAULT 0,
  納入単価 DECIMAL(12,4) NOT NULL DEFAULT 0,
  消費税区分 INT NOT NULL DEFAULT 0,
  PRIMARY KEY (発注月, 伝票番号, 伝票枝番, 使用日, 食品コード)
);
