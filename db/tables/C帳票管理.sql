-- 帳票管理 (report management): the report layout file (in reports/) of a program, by program ID and number.
CREATE TABLE C帳票管理 (
  PROGRAMID VARCHAR(20) NOT NULL,
  帳票番号 INT NOT NULL,
  レポートファイル VARCHAR(100) NOT NULL DEFAULT '',
  PRIMARY KEY (PROGRAMID, 帳票番号)
);
