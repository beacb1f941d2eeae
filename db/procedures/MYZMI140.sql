-- MYZMI140 給食日誌 (part 020): the trial's name, and the diary rows (MYZMI140_EC0) of the trial's lunch days in a
-- period for one target group: per day its menu, pupils (school daily menus of that target), and the foods with
-- grams per person, the day's quantity, the supplier of the day's delivery and the allergens.
DROP PROCEDURE IF EXISTS MYZMI140S000Get献立試案日別;
DROP PROCEDURE IF EXISTS MYZMI140S100Get給食日誌;
DELIMITER //
CREATE PROCEDURE MYZMI140S000Get献立試案日別(IN i試案コード INT)
BEGIN
  SELECT m.SIANNAME FROM FDSIANMEI m
  WHERE m.SIANCODE = i試案コード AND EXISTS (SELECT 1 FROM FDSIANF f WHERE f.SIACODE = m.SIANCODE);
END //
-- i食品名略名 1 = short food names; i納入業者印刷する 1 = supplier names; iアレルギー表示する 1 = allergen names.
CREATE PROCEDURE MYZMI140S100Get給食日誌(IN i期間FR DATETIME, IN i期間TO DATETIME, IN i試案コード INT, IN i対象区分 INT,
  IN i食品名略名 INT, IN i納入業者印刷する INT, IN iアレルギー表示する INT)
BEGIN
  SELECT f.SIAYMD AS 日付, ELT(DAYOFWEEK(f.SIAYMD), '日', '月', '火', '水', '木', '金', '土') AS 曜日,
         COALESCE(k.KONMEISYO1, '') AS 献立名,
         (SELECT COALESCE(SUM(h.SDKNINZU11 + h.SDKNINZU12 + h.SDKNINZU13 + h.SDKNINZU14 + h.SDKNINZU15 + h.SDKNINZU16), 0)
          FROM FDSYUKAH h WHERE h.SDKYMD = f.SIAYMD AND h.SDKTAIKB = f.SIATAIKB AND h.SDKSYOKB = f.SIASYOKB) AS 人数,
         COALESCE(r.RYOMEISYO, '') AS 料理名, IF(i食品名略名 = 1, o.FODRAKNM, o.FODNAME) AS 食品名, t.SIMGSUU AS 一人分,
         IF(i納入業者印刷する = 1, COALESCE((SELECT MIN(s.SIRRYAKUNM) FROM FDNOUNYU n JOIN FDSIRMST s ON s.SIRCODE = n.仕入先コード
                                             WHERE n.使用日 = f.SIAYMD AND n.食品コード = t.SIMSCODE), ''), '') AS 納入業者,
         IF(iアレルギー表示する = 1, COALESCE((SELECT GROUP_CONCAT(b.HOUNAME ORDER BY a.ARENO SEPARATOR '・')
                                               FROM FDFODARE a JOIN FDHOUKOK b ON b.HOUKBN = 50 AND b.HOUCODE = a.ARENO
                                               WHERE a.FODKEY = t.SIMSCODE AND a.FODARERUGI = 1), ''), '') AS アレルギー
  FROM FDSIANF f
  JOIN FDSIANTR t ON t.SIMCODE = f.SIACODE AND t.SIMYMD = f.SIAYMD AND t.SIMSYOKB = f.SIASYOKB AND t.SIMTAIKB = f.SIATAIKB
                 AND t.SIMKONKB = f.SIAKONKB
  JOIN FDFODMST o ON o.FODKEY = t.SIMSCODE
  LEFT JOIN FDRYOMSTHD r ON r.RYORCODE = t.SIMRCODE
  LEFT JOIN FDKONFLHD k ON k.KONKCODE = f.SIAKCODE
  WHERE f.SIACODE = i試案コード AND f.SIAYMD BETWEEN DATE(i期間FR) AND DATE(i期間TO) AND f.SIATAIKB = i対象区分
    AND f.SIASYOKB = 2 AND f.SIAKONKB = 0
  ORDER BY f.SIAYMD, t.SIMRCODE = 0, t.SIMRCODE, t.SIMSCODE;
END //
DELIMITER ;
