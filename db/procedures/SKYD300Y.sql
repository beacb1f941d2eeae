-- SKYD300Y 残菜入力 (part 036): leftovers (FDZANSAI) per dish of a school's daily menu (FDSYUKAH/FDSYUKAL), and the
-- leftover apportionment table. A total code (100000 小学校合計 / 200000 中学校合計) stands for the schools of school
-- group (SCHGRCODE) 1 / 2; its leftovers are kept under the total code and shared out by head count.
-- Head count of a menu = SDKNINZU11..16 + SDKSYKIN1.

DROP PROCEDURE IF EXISTS SKYD300YS000Get最小学校コード;
DROP PROCEDURE IF EXISTS SKYD300YS100Get最小献立コード;
DROP PROCEDURE IF EXISTS SKYD300YS200Get学校別日別献立;
DROP PROCEDURE IF EXISTS SKYD300YS300Get実施人数;
DROP PROCEDURE IF EXISTS SKYD300YS400Get献立明細;
DROP PROCEDURE IF EXISTS SKYD300YS500Set学校別日別献立;
DROP PROCEDURE IF EXISTS SKYD300YS600Get残菜按分表;
DROP PROCEDURE IF EXISTS SKYD300YS700Get残菜按分表合計;
DROP PROCEDURE IF EXISTS SKYD300YS800Get最小日付;

DELIMITER //

-- 最小日付: the first day on or after i対象日付 that has a school menu.
CREATE PROCEDURE SKYD300YS800Get最小日付(IN i対象日付 DATE)
BEGIN
  SELECT SDKYMD FROM FDSYUKAH WHERE SDKYMD >= i対象日付 ORDER BY SDKYMD LIMIT 1;
END //

-- 最小学校コード: the smallest school of the total code's group that has a menu that day (the school itself otherwise).
CREATE PROCEDURE SKYD300YS000Get最小学校コード(IN i学校コード INT, IN i献立実施日付 DATE)
BEGIN
  SELECT MIN(h.SDKCODE) AS SDKCODE
    FROM FDSYUKAH h JOIN FDSCHOOLHD s ON s.SCHCODE = h.SDKCODE
   WHERE h.SDKYMD = i献立実施日付
     AND IF(i学校コード >= 100000, s.SCHGRCODE = i学校コード DIV 100000, h.SDKCODE = i学校コード)
  HAVING MIN(h.SDKCODE) IS NOT NULL;
END //

-- 最小献立コード: the menu of the school, day, meal, 献立区分 and 連番.
CREATE PROCEDURE SKYD300YS100Get最小献立コード(IN i献立実施日付 DATE, IN i学校コード INT, IN i食事区分 INT, IN i献立区分 INT, IN i連番 INT)
BEGIN
  SELECT SDKKCODE, SDKKONNM
    FROM FDSYUKAH
   WHERE SDKYMD = i献立実施日付 AND SDKCODE = i学校コード AND SDKSYOKB = i食事区分 AND SDKKONKB = i献立区分
     AND SDKYOBIKBN1 = i連番
   ORDER BY SDKKCODE LIMIT 1;
END //

-- 学校別日別献立: the menus asked for (i印刷範囲F = 1: any school of the range that day and meal).
CREATE PROCEDURE SKYD300YS200Get学校別日別献立(IN i印刷範囲F INT, IN i献立実施日付 DATE, IN i学校コード INT, IN i食事区分 INT,
  IN i献立区分 INT, IN i連番 INT, IN i印刷範囲FR INT, IN i印刷範囲TO INT)
BEGIN
  SELECT SDKCODE, SDKKCODE
    FROM FDSYUKAH
   WHERE SDKYMD = i献立実施日付 AND SDKSYOKB = i食事区分
     AND IF(i印刷範囲F = 1, SDKCODE BETWEEN i印刷範囲FR AND i印刷範囲TO,
            SDKCODE = i学校コード AND SDKKONKB = i献立区分 AND SDKYOBIKBN1 = i連番);
END //

-- 実施人数: head count of the school (or of every school of the total code's group) and of the leading school.
CREATE PROCEDURE SKYD300YS300Get実施人数(IN i合計指定F INT, IN i献立実施日付 DATE, IN i学校コード INT, IN i先頭学校コード INT,
  IN i食事区分 INT, IN i献立区分 INT, IN i連番 INT, OUT o実施人員 INT, OUT o先頭人員 INT)
BEGIN
  SELECT COALESCE(SUM(h.SDKNINZU11 + h.SDKNINZU12 + h.SDKNINZU13 + h.SDKNINZU14 + h.SDKNINZU15 + h.SDKNINZU16 + h.SDKSYKIN1), 0),
         COALESCE(SUM(IF(h.SDKCODE = i先頭学校コード,
                  h.SDKNINZU11 + h.SDKNINZU12 + h.SDKNINZU13 + h.SDKNINZU14 + h.SDKNINZU15 + h.SDKNINZU16 + h.SDKSYKIN1, 0)), 0)
    INTO o実施人員, o先頭人員
    FROM FDSYUKAH h JOIN FDSCHOOLHD s ON s.SCHCODE = h.SDKCODE
   WHERE h.SDKYMD = i献立実施日付 AND h.SDKSYOKB = i食事区分 AND h.SDKKONKB = i献立区分 AND h.SDKYOBIKBN1 = i連番
     AND IF(i合計指定F = 1, s.SCHGRCODE = i学校コード DIV 100000, h.SDKCODE = i学校コード);
END //

-- 献立明細: the dishes of the leading school's menu (a stand-alone food is its own line, 単独食品F = 1) with the saved
-- leftovers (of the total code when i合計指定F = 1). 一人当配給量水なし = the dish's grams per person, 水あり = its
-- finished amount (料理マスタ RYOSEIBN{対象区分}40) where one is kept.
CREATE PROCEDURE SKYD300YS400Get献立明細(IN i献立実施日付 DATE, IN i学校コード INT, IN i食事区分 INT, IN i献立区分 INT, IN i連番 INT,
  IN i合計指定F INT, IN i実績人数 INT, IN i先頭人数 INT)
BEGIN
  DECLARE v_code INT DEFAULT i学校コード;
  IF i合計指定F = 1 THEN
    SELECT SCHGRCODE * 100000 INTO v_code FROM FDSCHOOLHD WHERE SCHCODE = i学校コード;
  END IF;
  SELECT COALESCE(z.除外F, 0) AS 除外F, d.料理コード, d.料理名,
         IF(COALESCE(z.水F, 0) = 0, d.水なし, d.水あり) AS 一人当配給量, COALESCE(z.水F, 0) AS 水F,
         COALESCE(z.残菜量, 0) AS 残菜量, COALESCE(z.一人量, 0) AS 一人量, COALESCE(z.率, 0) AS 率,
         d.水あり AS 一人当配給量水あり, d.水なし AS 一人当配給量水なし, d.単独食品F, d.行
    FROM (
      SELECT IF(l.SDMRCODE = 0, l.SDMSCODE, l.SDMRCODE) AS 料理コード,
             MAX(IF(l.SDMRCODE = 0, COALESCE(NULLIF(l.SDMRYORIMEI, ''), f.FODNAME), l.SDMRYORIMEI)) AS 料理名,
             SUM(l.SDMGSUU) AS 水なし,
             COALESCE(NULLIF(MAX(CASE h.SDKTAIKB WHEN 1 THEN r.RYOSEIBN140 WHEN 2 THEN r.RYOSEIBN240
                                                  WHEN 3 THEN r.RYOSEIBN340 ELSE r.RYOSEIBN440 END), 0), SUM(l.SDMGSUU)) AS 水あり,
             IF(l.SDMRCODE = 0, 1, 0) AS 単独食品F, MIN(l.SDMFUBAN) AS 行
        FROM FDSYUKAH h
        JOIN FDSYUKAL l ON l.SDMYMD = h.SDKYMD AND l.SDMCODE = h.SDKCODE AND l.SDMTAIKB = h.SDKTAIKB
                       AND l.SDMSYOKB = h.SDKSYOKB AND l.SDMKONKB = h.SDKKONKB AND l.SDMYOBIKBN1 = h.SDKYOBIKBN1
        LEFT JOIN FDFODMST f ON f.FODKEY = l.SDMSCODE
        LEFT JOIN FDRYOMSTHD r ON r.RYORCODE = l.SDMRCODE
       WHERE h.SDKYMD = i献立実施日付 AND h.SDKCODE = i学校コード AND h.SDKSYOKB = i食事区分 AND h.SDKKONKB = i献立区分
         AND h.SDKYOBIKBN1 = i連番
       GROUP BY 料理コード, 単独食品F
    ) d
    LEFT JOIN FDZANSAI z ON z.献立実施日付 = i献立実施日付 AND z.学校コード = v_code AND z.食事区分 = i食事区分
                        AND z.献立区分 = i献立区分 AND z.連番 = i連番 AND z.料理コード = d.料理コード
   ORDER BY d.行;
END //

-- 学校別日別献立 登録: replaces the leftovers of the menu (under the code as typed) with the grid rows of iDATA.
CREATE PROCEDURE SKYD300YS500Set学校別日別献立(IN i献立実施日付 DATE, IN i学校コード INT, IN i食事区分 INT, IN i献立コード INT,
  IN i献立区分 INT, IN i連番 INT, IN i合計指定F INT, IN i実施人員 INT, IN iDATA LONGTEXT)
BEGIN
  DELETE FROM FDZANSAI
   WHERE 献立実施日付 = i献立実施日付 AND 学校コード = i学校コード AND 食事区分 = i食事区分 AND 献立区分 = i献立区分 AND 連番 = i連番;
  INSERT INTO FDZANSAI (献立実施日付, 学校コード, 食事区分, 献立区分, 連番, 料理コード, 献立コード, 実施人員, 一人当配給量, 水F, 除外F,
                        残菜量, 一人量, 率)
  SELECT i献立実施日付, i学校コード, i食事区分, i献立区分, i連番, d.料理コード, i献立コード, i実施人員, COALESCE(d.一人当配給量, 0),
         COALESCE(d.水F, 0), COALESCE(d.除外F, 0), COALESCE(d.残菜量, 0), COALESCE(d.一人量, 0), COALESCE(d.率, 0)
    FROM JSON_TABLE(iDATA, '$[*]' COLUMNS (料理コード VARCHAR(7) PATH '$.料理コード', 一人当配給量 DECIMAL(12,4) PATH '$.一人当配給量',
         水F INT PATH '$.水F', 除外F INT PATH '$.除外F', 残菜量 DECIMAL(12,4) PATH '$.残菜量', 一人量 DECIMAL(12,4) PATH '$.一人量',
         率 DECIMAL(12,4) PATH '$.率')) d;
END //

-- 残菜按分表: per school of the range (i学校コード FR..TO) with a menu that day and meal, per dish not excluded: the
-- school's own leftovers, or its share (by head count) of the leftovers saved under its group's total code.
-- i処理区分 (the output kind chosen on the screen) does not change the rows.
CREATE PROCEDURE SKYD300YS600Get残菜按分表(IN i献立実施日付 DATE, IN i印刷範囲FR INT, IN i印刷範囲TO INT, IN i食事区分 INT, IN i処理区分 INT)
BEGIN
  SELECT a.献立実施日付, a.学校コード, a.学校名, a.料理コード,
         COALESCE(r.RYOMEISYO, f.FODNAME, a.料理コード) AS 料理名, CAST(a.実施人員 AS SIGNED) AS 実施人員, a.一人当配給量, ROUND(a.残菜量, 2) AS 残菜量,
         IF(a.実施人員 = 0, 0, ROUND(a.残菜量 * 1000 / a.実施人員, 2)) AS 一人量,
         IF(a.実施人員 * a.一人当配給量 = 0, 0, ROUND(a.残菜量 * 100000 / (a.実施人員 * a.一人当配給量), 2)) AS 率
    FROM (
      SELECT h.SDKYMD AS 献立実施日付, h.SDKCODE AS 学校コード, s.SCHSCHNM AS 学校名, z.料理コード, z.一人当配給量,
             h.SDKNINZU11 + h.SDKNINZU12 + h.SDKNINZU13 + h.SDKNINZU14 + h.SDKNINZU15 + h.SDKNINZU16 + h.SDKSYKIN1 AS 実施人員,
             IF(z.学校コード = h.SDKCODE, z.残菜量,
                IF(z.実施人員 = 0, 0, z.残菜量 * (h.SDKNINZU11 + h.SDKNINZU12 + h.SDKNINZU13 + h.SDKNINZU14 + h.SDKNINZU15
                                               + h.SDKNINZU16 + h.SDKSYKIN1) / z.実施人員)) AS 残菜量
        FROM FDSYUKAH h
        JOIN FDSCHOOLHD s ON s.SCHCODE = h.SDKCODE
        JOIN FDZANSAI z ON z.献立実施日付 = h.SDKYMD AND z.食事区分 = h.SDKSYOKB AND z.献立区分 = h.SDKKONKB AND z.連番 = h.SDKYOBIKBN1
                       AND z.除外F = 0
                       AND (z.学校コード = h.SDKCODE
                            OR (z.学校コード = s.SCHGRCODE * 100000
                                AND NOT EXISTS (SELECT 1 FROM FDZANSAI o
                                                 WHERE o.献立実施日付 = h.SDKYMD AND o.学校コード = h.SDKCODE AND o.食事区分 = h.SDKSYOKB
                                                   AND o.献立区分 = h.SDKKONKB AND o.連番 = h.SDKYOBIKBN1)))
       WHERE h.SDKYMD = i献立実施日付 AND h.SDKSYOKB = i食事区分 AND h.SDKCODE BETWEEN i印刷範囲FR AND i印刷範囲TO
    ) a
    LEFT JOIN FDRYOMSTHD r ON CHAR_LENGTH(a.料理コード) < 7 AND r.RYORCODE = a.料理コード
    LEFT JOIN FDFODMST f ON CHAR_LENGTH(a.料理コード) = 7 AND f.FODKEY = a.料理コード
   ORDER BY a.学校コード, a.料理コード;
END //

-- 残菜按分表合計: the rows of 残菜按分表 summed per dish over the schools of the range (学校コード 0, 学校名 合計).
CREATE PROCEDURE SKYD300YS700Get残菜按分表合計(IN i献立実施日付 DATE, IN i印刷範囲FR INT, IN i印刷範囲TO INT, IN i食事区分 INT, IN i処理区分 INT)
BEGIN
  CREATE OR REPLACE TEMPORARY TABLE tmpSKYD300Y AS
  SELECT h.SDKYMD AS 献立実施日付, z.料理コード, z.一人当配給量,
         h.SDKNINZU11 + h.SDKNINZU12 + h.SDKNINZU13 + h.SDKNINZU14 + h.SDKNINZU15 + h.SDKNINZU16 + h.SDKSYKIN1 AS 実施人員,
         IF(z.学校コード = h.SDKCODE, z.残菜量,
            IF(z.実施人員 = 0, 0, z.残菜量 * (h.SDKNINZU11 + h.SDKNINZU12 + h.SDKNINZU13 + h.SDKNINZU14 + h.SDKNINZU15
                                           + h.SDKNINZU16 + h.SDKSYKIN1) / z.実施人員)) AS 残菜量
    FROM FDSYUKAH h
    JOIN FDSCHOOLHD s ON s.SCHCODE = h.SDKCODE
    JOIN FDZANSAI z ON z.献立実施日付 = h.SDKYMD AND z.食事区分 = h.SDKSYOKB AND z.献立区分 = h.SDKKONKB AND z.連番 = h.SDKYOBIKBN1
                   AND z.除外F = 0
                   AND (z.学校コード = h.SDKCODE
                        OR (z.学校コード = s.SCHGRCODE * 100000
                            AND NOT EXISTS (SELECT 1 FROM FDZANSAI o
                                             WHERE o.献立実施日付 = h.SDKYMD AND o.学校コード = h.SDKCODE AND o.食事区分 = h.SDKSYOKB
                                               AND o.献立区分 = h.SDKKONKB AND o.連番 = h.SDKYOBIKBN1)))
   WHERE h.SDKYMD = i献立実施日付 AND h.SDKSYOKB = i食事区分 AND h.SDKCODE BETWEEN i印刷範囲FR AND i印刷範囲TO;
  SELECT a.献立実施日付, 0 AS 学校コード, '合計' AS 学校名, a.料理コード,
         COALESCE(r.RYOMEISYO, f.FODNAME, a.料理コード) AS 料理名, CAST(a.実施人員 AS SIGNED) AS 実施人員, ROUND(a.一人当配給量, 2) AS 一人当配給量,
         ROUND(a.残菜量, 2) AS 残菜量,
         IF(a.実施人員 = 0, 0, ROUND(a.残菜量 * 1000 / a.実施人員, 2)) AS 一人量,
         IF(a.実施人員 * a.一人当配給量 = 0, 0, ROUND(a.残菜量 * 100000 / (a.実施人員 * a.一人当配給量), 2)) AS 率
    FROM (SELECT 献立実施日付, 料理コード, SUM(実施人員) AS 実施人員, SUM(一人当配給量 * 実施人員) / SUM(実施人員) AS 一人当配給量,
                 SUM(残菜量) AS 残菜量
            FROM tmpSKYD300Y GROUP BY 献立実施日付, 料理コード) a
    LEFT JOIN FDRYOMSTHD r ON CHAR_LENGTH(a.料理コード) < 7 AND r.RYORCODE = a.料理コード
    LEFT JOIN FDFODMST f ON CHAR_LENGTH(a.料理コード) = 7 AND f.FODKEY = a.料理コード
   ORDER BY a.料理コード;
  DROP TEMPORARY TABLE tmpSKYD300Y;
END //

DELIMITER ;
