-- 摂取量基準 (intake standard per food class): grams per person of each 週報食品分類 (FDFODMST.FODKENKY 1..26)
-- for a target group (SESTAIKB = 対象区分 1..4) and a staple (SESBRKBN '1' パン / '2' 米飯); SKYD020SA00.
CREATE TABLE FDSESSYU (
  SESTAIKB INT NOT NULL,
  SESBRKBN CHAR(1) NOT NULL,
  SESBUNRUI INT NOT NULL,
  SESKIJUN DECIMAL(12,4) NOT NULL DEFAULT 0,
  PRIMARY KEY (SESTAIKB, SESBRKBN, SESBUNRUI)
);
