-- CKSM161A 個人別献立表(アレルギー表示)作成 (parts 004 + 005): for each pupil with allergies (FDJIDOU) of the schools, the
-- school daily menus (FDSYUKAH/FDSYUKAL) of the period, one sheet per pupil and one page per menu, marking the
-- allergens of each food (FDFODARE) and naming those the pupil has.

DROP PROCEDURE IF EXISTS CKSM161AS000Getアレルギー名称;
DROP PROCEDURE IF EXISTS CKSM161AS100Get個人別献立表;

DELIMITER //

-- アレルギー名称: the allergens (FDHOUKOK kind 50) in code order; column n of the sheet is code n.
CREATE PROCEDURE CKSM161AS000Getアレルギー名称()
BEGIN
  SELECT HOUCODE, HOUNAME FROM FDHOUKOK WHERE HOUKBN = 50 ORDER BY HOUCODE;
END //

-- 個人別献立表: i連番 is the menu's SDKYOBIKBN1; i略名 1 = short food names.
CREATE PROCEDURE CKSM161AS100Get個人別献立表(IN i学校CDFR INT, IN i学校CDTO INT, IN i期間FR DATE, IN i期間TO DATE,
                                            IN i食事区分FR INT, IN i食事区分TO INT, IN i連番FR INT, IN i連番TO INT, IN i略名 INT)
BEGIN
  SELECT CONCAT(s.SCHRYAKUNM, '_', j.JIDNAME) AS シート名,
         DENSE_RANK() OVER (ORDER BY j.SCHCODE, j.JIDCODE) AS SHEETNO,
         DENSE_RANK() OVER (ORDER BY j.SCHCODE, j.JIDCODE, h.SDKYMD, h.SDKSYOKB, h.SDKKONKB, h.SDKYOBIKBN1) AS 頁NO,
         h.SDKKCODE AS 献立コード, h.SDKKONNM AS 献立名1, '' AS 献立名2, DATE_FORMAT(h.SDKYMD, '%c月%e日') AS 献立日,
         s.SCHSCHNM AS 学校名, j.JIDCODE AS 児童コード, j.JIDGAKUNEN AS 学年, j.JIDCLASS AS クラス, j.JIDNAME AS 児童名,
         ELT(h.SDKTAIKB, p.PARTAISYORYAK1, p.PARTAISYORYAK2, p.PARTAISYORYAK3, p.PARTAISYORYAK4) AS 対象名,
         IF(m.SDMSCODE = '0000000' OR m.SDMRCODE = 0, m.SDMRYORIMEI, '') AS 料理名,
         IF(m.SDMSCODE = '0000000', '', IF(i略名 = 1, f.FODRAKNM, f.FODNAME)) AS 食品名,
         (SELECT GROUP_CONCAT(k.HOUNAME ORDER BY k.HOUCODE SEPARATOR '・')
            FROM FDFODARE a JOIN FDJIDOUARE ja ON ja.SCHCODE = j.SCHCODE AND ja.JIDCODE = j.JIDCODE AND ja.ARENO = a.ARENO
            JOIN FDHOUKOK k ON k.HOUKBN = 50 AND k.HOUCODE = a.ARENO
           WHERE a.FODKEY = m.SDMSCODE AND a.FODARERUGI = 1) AS アレルギー,
         IF(m.SDMSCODE = '0000000', NULL, m.SDMGSUU) AS 正味重量, m.SDMKOSU AS 個数, IF(m.SDMSCODE = '0000000', '', 'g') AS 単位,
         IF(fa.a1 = 1, '●', '') AS アレルギー1, IF(fa.a2 = 1, '●', '') AS アレルギー2, IF(fa.a3 = 1, '●', '') AS アレルギー3, IF(fa.a4 = 1, '●', '') AS アレルギー4, IF(fa.a5 = 1, '●', '') AS アレルギー5, IF(fa.a6 = 1, '●', '') AS アレルギー6, IF(fa.a7 = 1, '●', '') AS アレルギー7, IF(fa.a8 = 1, '●', '') AS アレルギー8, IF(fa.a9 = 1, '●', '') AS アレルギー9, IF(fa.a10 = 1, '●', '') AS アレルギー10, IF(fa.a11 = 1, '●', '') AS アレルギー11, IF(fa.a12 = 1, '●', '') AS アレルギー12, IF(fa.a13 = 1, '●', '') AS アレルギー13, IF(fa.a14 = 1, '●', '') AS アレルギー14, IF(fa.a15 = 1, '●', '') AS アレルギー15, IF(fa.a16 = 1, '●', '') AS アレルギー16, IF(fa.a17 = 1, '●', '') AS アレルギー17, IF(fa.a18 = 1, '●', '') AS アレルギー18, IF(fa.a19 = 1, '●', '') AS アレルギー19, IF(fa.a20 = 1, '●', '') AS アレルギー20, IF(fa.a21 = 1, '●', '') AS アレルギー21, IF(fa.a22 = 1, '●', '') AS アレルギー22, IF(fa.a23 = 1, '●', '') AS アレルギー23, IF(fa.a24 = 1, '●', '') AS アレルギー24, IF(fa.a25 = 1, '●', '') AS アレルギー25, IF(fa.a26 = 1, '●', '') AS アレルギー26, IF(fa.a27 = 1, '●', '') AS アレルギー27, IF(fa.a28 = 1, '●', '') AS アレルギー28, IF(fa.a29 = 1, '●', '') AS アレルギー29,
         IF(m.SDMSCODE = '0000000', 1, 0) AS 太字
    FROM FDJIDOU j
    JOIN FDSCHOOLHD s ON s.SCHCODE = j.SCHCODE
    JOIN FDPARAF p ON p.PARKEY = 0
    JOIN FDSYUKAH h ON h.SDKCODE = j.SCHCODE
    JOIN FDSYUKAL m ON m.SDMYMD = h.SDKYMD AND m.SDMCODE = h.SDKCODE AND m.SDMTAIKB = h.SDKTAIKB
                   AND m.SDMSYOKB = h.SDKSYOKB AND m.SDMKONKB = h.SDKKONKB AND m.SDMYOBIKBN1 = h.SDKYOBIKBN1
    LEFT JOIN FDFODMST f ON f.FODKEY = m.SDMSCODE
    LEFT JOIN (SELECT FODKEY, MAX(IF(ARENO = 1, 1, 0)) AS a1, MAX(IF(ARENO = 2, 1, 0)) AS a2, MAX(IF(ARENO = 3, 1, 0)) AS a3, MAX(IF(ARENO = 4, 1, 0)) AS a4, MAX(IF(ARENO = 5, 1, 0)) AS a5, MAX(IF(ARENO = 6, 1, 0)) AS a6, MAX(IF(ARENO = 7, 1, 0)) AS a7, MAX(IF(ARENO = 8, 1, 0)) AS a8, MAX(IF(ARENO = 9, 1, 0)) AS a9, MAX(IF(ARENO = 10, 1, 0)) AS a10, MAX(IF(ARENO = 11, 1, 0)) AS a11, MAX(IF(ARENO = 12, 1, 0)) AS a12, MAX(IF(ARENO = 13, 1, 0)) AS a13, MAX(IF(ARENO = 14, 1, 0)) AS a14, MAX(IF(ARENO = 15, 1, 0)) AS a15, MAX(IF(ARENO = 16, 1, 0)) AS a16, MAX(IF(ARENO = 17, 1, 0)) AS a17, MAX(IF(ARENO = 18, 1, 0)) AS a18, MAX(IF(ARENO = 19, 1, 0)) AS a19, MAX(IF(ARENO = 20, 1, 0)) AS a20, MAX(IF(ARENO = 21, 1, 0)) AS a21, MAX(IF(ARENO = 22, 1, 0)) AS a22, MAX(IF(ARENO = 23, 1, 0)) AS a23, MAX(IF(ARENO = 24, 1, 0)) AS a24, MAX(IF(ARENO = 25, 1, 0)) AS a25, MAX(IF(ARENO = 26, 1, 0)) AS a26, MAX(IF(ARENO = 27, 1, 0)) AS a27, MAX(IF(ARENO = 28, 1, 0)) AS a28, MAX(IF(ARENO = 29, 1, 0)) AS a29 FROM FDFODARE WHERE FODARERUGI = 1 GROUP BY FODKEY) fa ON fa.FODKEY = m.SDMSCODE
   WHERE j.SCHCODE BETWEEN i学校CDFR AND i学校CDTO AND h.SDKYMD BETWEEN i期間FR AND i期間TO
     AND h.SDKSYOKB BETWEEN i食事区分FR AND i食事区分TO AND h.SDKYOBIKBN1 BETWEEN i連番FR AND i連番TO
   ORDER BY j.SCHCODE, j.JIDCODE, h.SDKYMD, h.SDKSYOKB, h.SDKKONKB, h.SDKYOBIKBN1, m.SDMFUBAN;
END //

DELIMITER ;
