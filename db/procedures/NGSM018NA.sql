-- NGSM018NA 献立表(案)複合表示 (part 027): the trial (FDSIANF/FDSIANTR) of a month for one target (対象区分), one line
-- per day, dish and food, with the blend breakdown (FDBUNKAI) when asked. Read by NGSM018NA_EC0.

DROP PROCEDURE IF EXISTS NGSM018NAS000Get試案コード;
DROP PROCEDURE IF EXISTS NGSM018NAS100Check試案コード;
DROP PROCEDURE IF EXISTS NGSM018NAS200Get対象データ;

DELIMITER //

-- 試案コード: the trials of the month i年月 (yyyyMM): 試案コード = yyyyMM + digit.
CREATE PROCEDURE NGSM018NAS000Get試案コード(IN i年月 VARCHAR(6))
BEGIN
  SELECT SIANCODE AS SIACODE FROM FDSIANMEI WHERE SIANCODE DIV 10 = CAST(i年月 AS SIGNED) ORDER BY SIANCODE;
END //

-- Check試案コード: the days of the trial for the target, within the print range (both 1900-01-01: all days).
CREATE PROCEDURE NGSM018NAS100Check試案コード(IN i試案コード INT, IN i対象コード INT, IN i印刷日FR DATE, IN i印刷日TO DATE)
BEGIN
  SELECT DISTINCT SIAYMD FROM FDSIANF
   WHERE SIACODE = i試案コード AND SIATAIKB = i対象コード
     AND ((i印刷日FR = '1900-01-01' AND i印刷日TO = '1900-01-01') OR SIAYMD BETWEEN i印刷日FR AND i印刷日TO)
   ORDER BY SIAYMD ASC;
END //

-- 対象データ: names in kanji or hiragana (i名称表示 1), food short names (i食品名略名 1), the handout dish name
-- (i料理名表示 1: RYOTEXT1), and with i配合内訳 1 each blended food's children (内訳区分 1, amount by share).
CREATE PROCEDURE NGSM018NAS200Get対象データ(IN i試案コード INT, IN i対象コード INT, IN i印刷日FR DATE, IN i印刷日TO DATE,
                                         IN i配合内訳 INT, IN i食品名略名 INT, IN i名称表示 INT, IN i料理名表示 INT)
BEGIN
  SELECT COALESCE(n.SIANNAME, '') AS 試案名,
         COALESCE(ELT(i対象コード, p.PARTAISYORYAK1, p.PARTAISYORYAK2, p.PARTAISYORYAK3, p.PARTAISYORYAK4), '') AS 対象名,
         x.SIMYMD AS 日付, ELT(DAYOFWEEK(x.SIMYMD), '日', '月', '火', '水', '木', '金', '土') AS 曜日,
         x.料理名, IF(i名称表示 = 1, IF(i食品名略名 = 1, f.FODHIRARYAK, f.FODHIRAGANA), IF(i食品名略名 = 1, f.FODRAKNM, f.FODNAME)) AS 食品名,
         x.分量, x.個数, x.内訳区分
    FROM (SELECT t.SIMYMD, t.SIMSYOKB, t.SIMRCODE, t.SIMSCODE AS 親, t.SIMSCODE AS 食品, 0 AS 内訳区分, 0 AS GYONO,
                 t.SIMGSUU AS 分量, t.SIMKOSU AS 個数,
                 COALESCE(IF(i料理名表示 = 1, NULLIF(r.RYOTEXT1, ''), NULL), IF(i名称表示 = 1, r.RYOHIRAGANA, r.RYOMEISYO), '') AS 料理名
            FROM FDSIANTR t LEFT JOIN FDRYOMSTHD r ON r.RYORCODE = t.SIMRCODE
           WHERE t.SIMCODE = i試案コード AND t.SIMTAIKB = i対象コード AND t.SIMYMD BETWEEN i印刷日FR AND i印刷日TO
             AND t.SIMSCODE <> '0000000'
          UNION ALL
          SELECT t.SIMYMD, t.SIMSYOKB, t.SIMRCODE, t.SIMSCODE, b.BUNKOCODE, 1, b.GYONO,
                 ROUND(t.SIMGSUU * b.BUNGANYUU / 100, 2), 0,
                 COALESCE(IF(i料理名表示 = 1, NULLIF(r.RYOTEXT1, ''), NULL), IF(i名称表示 = 1, r.RYOHIRAGANA, r.RYOMEISYO), '')
            FROM FDSIANTR t JOIN FDBUNKAI b ON b.BUNSCODE = t.SIMSCODE LEFT JOIN FDRYOMSTHD r ON r.RYORCODE = t.SIMRCODE
           WHERE i配合内訳 = 1 AND t.SIMCODE = i試案コード AND t.SIMTAIKB = i対象コード
             AND t.SIMYMD BETWEEN i印刷日FR AND i印刷日TO AND t.SIMSCODE <> '0000000') x
    JOIN FDFODMST f ON f.FODKEY = x.食品
    LEFT JOIN FDSIANMEI n ON n.SIANCODE = i試案コード
    LEFT JOIN FDPARAF p ON p.PARKEY = 0
   ORDER BY x.SIMYMD, x.SIMSYOKB, x.SIMRCODE = 0, x.SIMRCODE, x.親, x.内訳区分, x.GYONO;
END //

DELIMITER ;
