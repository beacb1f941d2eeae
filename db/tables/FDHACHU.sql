-- 発注 (orders; SKYW012Y grid, Japanese column names as the grid's). Key = 発注月 (yyyyMM) + 伝票番号 + 伝票枝番 + 使用日
-- + 食品コード (the grid's KEY_* columns). 発注対象コード = school / group / 対象区分, as FDPARAF.PARHACPTN decides
-- (0 = centre-wide). 仕入先コード = SIRCODE, 納入先コード = SCHCODE. 食品名/仕入先名/納入先名 are joined from the masters.
CREATE TABLE FDHACHU (
  発注月 INT NOT NULL,
  伝票番号 INT NOT NULL,
  伝票枝番 INT NOT NULL,
  使用日 DATE NOT NULL,
  食品コード CHAR(7) NOT NULL,
  発注対象コード INT NOT NULL DEFAULT 0,
  入数 INT NOT NULL DEFAULT 0,
  規格容量 DECIMAL(12,4) NOT NULL DEFAULT 0,
  規格名称 VARCHAR(60) NOT NULL DEFAULT '',
  容量規格 VARCHAR(20) NOT NULL DEFAULT '',
  発注数量 DECIMAL(12,4) NOT NULL DEFAULT 0,
  発注単価 DECIMAL(12,4) NOT NULL DEFAULT 0,
  単価区分 INT NOT NULL DEFAULT 0,
  総使用量数量 DECIMAL(12,4) NOT NULL DEFAULT 0,
  総使用量単位 VARCHAR(10) NOT NULL DEFAULT '',
  消費税区分 INT NOT NULL DEFAULT 0,
  仕入先コード INT NOT NULL DEFAULT 0,
  発注群コード INT NOT NULL DEFAULT 0,
  個数規格 INT NOT NULL DEFAULT 0,
  直送区分 INT NOT NULL DEFAULT 0,
  納入日 DATE NULL,
  納入時間 DATETIME NULL,
  納入先コード INT NOT NULL DEFAULT 0,
  ご用命事項 VARCHAR(100) NOT NULL DEFAULT '',
  備考 VARCHAR(100) NOT NULL DEFAULT '',
  オンライン状態区分 INT NOT NULL DEFAULT 0,
  初期発注数 DECIMAL(12,4) NOT NULL DEFAULT 0,
  PRIMARY KEY (発注月, 伝票番号, 伝票枝番, 使用日, 食品コード)
);
