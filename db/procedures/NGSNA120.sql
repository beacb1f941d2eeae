-- NGSNA120 献立指示書 (part 029): the school daily menus (FDSYUKAH/FDSYUKAL) of a school (or the schools of a group) on
-- the days of a trial within the period, one line per food with the day's amount for the school's eaters, and the
-- supplier of its order (FDHACHU) when asked. Columns as ISHIS040_EC0 reads them (its DT列名).

DROP PROCEDURE IF EXISTS NGSNA120S000Get対象データ;
DROP PROCEDURE IF EXISTS NGSNA120S100Get試案名;

DELIMITER //

CREATE PROCEDURE NGSNA120S100Get試案名(IN i試案コード INT)
BEGIN
  SELECT SIANNAME FROM FDSIANMEI WHERE SIANCODE = i試案コード;
END //

-- i食品名: 0 正式名 / 1 略名; i購入先: 0 no supplier / 1 the order's supplier. TANI '0' = Kg (weighed foods);
-- counted foods give their count (単位 個). CHUMON 0: the EC0 shows the amount used.
CREATE PROCEDURE NGSNA120S000Get対象データ(IN iグループコード INT, IN i学校コード INT, IN i期間FR DATE, IN i期間TO DATE,
                                          IN i試案コード INT, IN i食品名 INT, IN i購入先 INT)
BEGIN
  SELECT h.SDKYMD AS YMD, h.SDKSYOKB AS SYOKB, h.SDKKONKB AS KONKB, h.SDKKONNM AS KONNM, m.SDMFUBAN AS FUBAN,
         m.SDMRCODE AS RCODE, m.SDMSCODE AS SCODE, IF(i食品名 = 1, f.FODRAKNM, f.FODNAME) AS FODNM,
         m.SDMGSUU AS GSUU, m.SDMKOSU AS KOSU, m.SDMKIKAK AS KIKSU,
         IF(f.FODSEIBN23 > 0 AND f.FODSEIBN23 < 100, 100 - f.FODSEIBN23, 0) AS HAIKI,
         CAST(f.FODGNBKB AS CHAR) AS CHOUMI, f.FODHACYUKBN AS HACKBN,
         h.SDKNINZU11 + h.SDKNINZU12 + h.SDKNINZU13 + h.SDKNINZU14 + h.SDKNINZU15 + h.SDKNINZU16 + h.SDKSYKIN1 AS NIN,
         IF(m.SDMKOSU > 0, '個', '0') AS TANI,
         IF(m.SDMKOSU > 0, m.SDMKOSU, m.SDMGSUU)
           * (h.SDKNINZU11 + h.SDKNINZU12 + h.SDKNINZU13 + h.SDKNINZU14 + h.SDKNINZU15 + h.SDKNINZU16 + h.SDKSYKIN1) AS SIYO_VAL,
         IF(m.SDMKOSU > 0, m.SDMKOSU, m.SDMGSUU)
           * (h.SDKNINZU11 + h.SDKNINZU12 + h.SDKNINZU13 + h.SDKNINZU14 + h.SDKNINZU15 + h.SDKNINZU16 + h.SDKSYKIN1) AS SUMSU,
         0 AS CHUMON, 0 AS KIKSU_C,
         IF(i購入先 = 1, COALESCE(o.仕入先コード, 0), 0) AS SIRCD, IF(i購入先 = 1, COALESCE(s.SIRRYAKUNM, ''), '') AS SIRNM,
         '' AS TANI_C, 0 AS KOSU_C, 0 AS NO_C, '' AS CHUKEY
    FROM FDSYUKAH h
    JOIN FDSCHOOLHD sc ON sc.SCHCODE = h.SDKCODE
    JOIN FDSYUKAL m ON m.SDMYMD = h.SDKYMD AND m.SDMCODE = h.SDKCODE AND m.SDMTAIKB = h.SDKTAIKB AND m.SDMSYOKB = h.SDKSYOKB
                   AND m.SDMKONKB = h.SDKKONKB AND m.SDMYOBIKBN1 = h.SDKYOBIKBN1 AND m.SDMSCODE <> '0000000'
    JOIN FDFODMST f ON f.FODKEY = m.SDMSCODE
    LEFT JOIN (SELECT 使用日, 食品コード, 納入先コード, MIN(仕入先コード) AS 仕入先コード FROM FDHACHU
                GROUP BY 使用日, 食品コード, 納入先コード) o
      ON o.使用日 = h.SDKYMD AND o.食品コード = m.SDMSCODE AND o.納入先コード = h.SDKCODE
    LEFT JOIN FDSIRMST s ON s.SIRCODE = o.仕入先コード
   WHERE h.SDKYMD BETWEEN i期間FR AND i期間TO
     AND (i学校コード = 0 OR h.SDKCODE = i学校コード)
     AND (iグループコード = 0 OR sc.SCHGRCODE = iグループコード)
     AND h.SDKYMD IN (SELECT SIAYMD FROM FDSIANF WHERE SIACODE = i試案コード)
   ORDER BY h.SDKYMD, h.SDKSYOKB, h.SDKKONKB, h.SDKCODE, m.SDMFUBAN;
END //

DELIMITER ;
