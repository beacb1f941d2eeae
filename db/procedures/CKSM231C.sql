-- CKSM231C 対象別献立指示書 (parts 006 + 007): the school daily menus (FDSYUKAH/FDSYUKAL) of the period for one order
-- target (発注対象コード: the school when ordering per school, the target class when per target; 0 = all schools), one
-- block per day / meal / menu, with the pupils and staff of each target class and per food the amount per person, the
-- purchase quantity in kg and the preparation notes of the menu master (FDKONFLMS).

DROP PROCEDURE IF EXISTS CKSM231CS000Get対象別献立指示書;

DELIMITER //

-- i献立区分FR/TO: SDKKONKB; i食品略称 1 = short food names; i仕入先印字 1 = the food's supplier (FODHACCD) in SDMKNAME,
-- with its 調味料区分 (FODCTL, 9 = seasoning) in SDMTYOUMIRYO. Ordering per target (PARHACPTN 2, no groups) gives the
-- target as 発注対象コード: the target's schools are summed per day, meal, menu and food (eaters and purchase quantity;
-- the header's counts are those of the block's first line).
CREATE PROCEDURE CKSM231CS000Get対象別献立指示書(IN i期間FR DATE, IN i期間TO DATE, IN i発注対象コード INT,
                                                IN i食事区分FR INT, IN i食事区分TO INT, IN i献立区分FR INT, IN i献立区分TO INT,
                                                IN i食品略称 INT, IN i仕入先印字 INT)
BEGIN
  DECLARE v対象別 INT DEFAULT (SELECT COUNT(*) FROM FDPARAF WHERE PARKEY = 0 AND PARHACPTN = 2 AND PARCTL <> 1);
  SELECT h.SDKYMD, h.SDKSYOKB, h.SDKKONKB, h.SDKKCODE, h.SDKKONNM,
         SUM(IF(h.SDKTAIKB = 1, h.SDKNINZU11 + h.SDKNINZU12 + h.SDKNINZU13 + h.SDKNINZU14 + h.SDKNINZU15 + h.SDKNINZU16, 0)) AS Seito1,
         SUM(IF(h.SDKTAIKB = 1, h.SDKSYKIN1, 0)) AS Syoku1,
         SUM(IF(h.SDKTAIKB = 2, h.SDKNINZU11 + h.SDKNINZU12, 0)) AS Seito2_1,
         SUM(IF(h.SDKTAIKB = 2, h.SDKNINZU13 + h.SDKNINZU14, 0)) AS Seito2_2,
         SUM(IF(h.SDKTAIKB = 2, h.SDKNINZU15 + h.SDKNINZU16, 0)) AS Seito2_3,
         SUM(IF(h.SDKTAIKB = 2, h.SDKSYKIN1, 0)) AS Syoku2,
         SUM(IF(h.SDKTAIKB = 3, h.SDKNINZU11 + h.SDKNINZU12 + h.SDKNINZU13 + h.SDKNINZU14 + h.SDKNINZU15 + h.SDKNINZU16, 0)) AS Seito3,
         SUM(IF(h.SDKTAIKB = 3, h.SDKSYKIN1, 0)) AS Syoku3,
         SUM(IF(h.SDKTAIKB = 4, h.SDKNINZU11 + h.SDKNINZU12 + h.SDKNINZU13 + h.SDKNINZU14 + h.SDKNINZU15 + h.SDKNINZU16, 0)) AS Seito4,
         SUM(IF(h.SDKTAIKB = 4, h.SDKSYKIN1, 0)) AS Syoku4,
         0 AS MilkJogai,
         m.SDMRCODE, m.SDMSCODE,
         IF(m.SDMSCODE = '0000000', m.SDMRYORIMEI, CONCAT('　　', IF(i食品略称 = 1, f.FODRAKNM, f.FODNAME))) AS SDMSNAME,
         COALESCE(k.KIKMEISO, '') AS SDMKIKAKU,
         IF(m.SDMSCODE = '0000000', NULL, MAX(m.SDMGSUU)) AS SDMSURYO_1, NULL AS SDMSURYO_2, NULL AS SDMSURYO_3, NULL AS SDMSURYO_4,
         IF(m.SDMSCODE = '0000000', NULL, ROUND(SUM(m.SDMGSUU * (h.SDKNINZU11 + h.SDKNINZU12 + h.SDKNINZU13 + h.SDKNINZU14
              + h.SDKNINZU15 + h.SDKNINZU16 + h.SDKSYKIN1)) / 1000, 2)) AS SDMKOUNYU,
         NULL AS SDMKOUNYU2, IF(m.SDMSCODE = '0000000', '', 'kg') AS SDMTANI,
         IF(i仕入先印字 = 1, COALESCE(f.FODCTL, 0), 0) AS SDMTYOUMIRYO,
         IF(i仕入先印字 = 1, COALESCE(r.SIRRYAKUNM, ''), '') AS SDMKNAME,
         COALESCE(c.KONSITASYORI, '') AS SDMSITASYORI, COALESCE(c.KONTUKURIKATA, '') AS SDMTUKURIKATA
    FROM FDSYUKAH h
    JOIN FDSYUKAL m ON m.SDMYMD = h.SDKYMD AND m.SDMCODE = h.SDKCODE AND m.SDMTAIKB = h.SDKTAIKB
                   AND m.SDMSYOKB = h.SDKSYOKB AND m.SDMKONKB = h.SDKKONKB AND m.SDMYOBIKBN1 = h.SDKYOBIKBN1
    LEFT JOIN FDFODMST f ON f.FODKEY = m.SDMSCODE
    LEFT JOIN FDSIRMST r ON r.SIRCODE = f.FODHACCD
    LEFT JOIN FDKIKKFL k ON k.KIKFODCD = m.SDMSCODE AND k.KIKSYUKIKKBN = 1
    LEFT JOIN FDKONFLMS c ON c.KONKCODE = h.SDKKCODE AND c.KONRCD = m.SDMRCODE AND c.KONSCD = m.SDMSCODE
   WHERE h.SDKYMD BETWEEN i期間FR AND i期間TO
     AND (i発注対象コード = 0 OR IF(v対象別 = 1, h.SDKTAIKB, h.SDKCODE) = i発注対象コード)
     AND h.SDKSYOKB BETWEEN i食事区分FR AND i食事区分TO AND h.SDKKONKB BETWEEN i献立区分FR AND i献立区分TO
   GROUP BY h.SDKYMD, h.SDKSYOKB, h.SDKKONKB, h.SDKKCODE, IF(v対象別 = 1, 0, h.SDKCODE), IF(v対象別 = 1, 0, m.SDMFUBAN),
            m.SDMRCODE, m.SDMSCODE
   ORDER BY h.SDKYMD, h.SDKSYOKB, h.SDKKONKB, MIN(h.SDKCODE), MIN(m.SDMFUBAN);
END //

DELIMITER ;
