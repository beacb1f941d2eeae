-- 残菜 (leftovers) per dish of a school's daily menu (SKYD300Y grid; Japanese column names as the grid's).
-- 学校コード is the code as typed: a school (SCHCODE) or a total code (100000 小学校合計 / 200000 中学校合計).
-- 料理コード = the dish code as text, or the food code of a stand-alone food (the grid's 単独食品F = 1).
-- 食事区分/献立区分/連番 match FDSYUKAH SDKSYOKB/SDKKONKB/SDKYOBIKBN1; 実施人員 = actual headcount of that save.
CREATE TABLE FDZANSAI (
  献立実施日付 DATE NOT NULL,
  学校コード INT NOT NULL,
  食事区分 INT NOT NULL,
  献立区分 INT NOT NULL,
  連番 INT NOT NULL,
  料理コード VARCHAR(7) NOT NULL,
  献立コード INT NOT NULL DEFAULT 0,
  実施人員 INT NOT NULL DEFAULT 0,
  一人当配給量 DECIMAL(12,4) NOT NULL DEFAULT 0,
  水F INT NOT NULL DEFAULT 0,
  除外F INT NOT NULL DEFAULT 0,
  残菜量 DECIMAL(12,4) NOT NULL DEFAULT 0,
  一人量 DECIMAL(12,4) NOT NULL DEFAULT 0,
  率 DECIMAL(12,4) NOT NULL DEFAULT 0,
  PRIMARY KEY (献立実施日付, 学校コード, 食事区分, 献立区分, 連番, 料理コード)
);
