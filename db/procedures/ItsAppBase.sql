-- ItsAppBase: the program's row (Common.Startup) and a system setting (Common.GetSystemSetting).
DELIMITER //

DROP PROCEDURE IF EXISTS ItsAppBaseS000Getプログラム //
CREATE PROCEDURE ItsAppBaseS000Getプログラム(IN iプログラムID VARCHAR(20))
BEGIN
  SELECT PROGRAMID, プログラム名, 画面タイトル, Excel原本名, Excel出力名, Excelシート名, レポートファイル
    FROM Cプログラム管理 WHERE PROGRAMID = iプログラムID;
END //

DROP PROCEDURE IF EXISTS ItsAppBaseS100Getシステム設定 //
CREATE PROCEDURE ItsAppBaseS100Getシステム設定(IN i設定キー VARCHAR(50), OUT o設定値 VARCHAR(400))
BEGIN
  SET o設定値 = (SELECT 設定値 FROM Cシステム設定 WHERE 設定キー = i設定キー);
END //

DELIMITER ;
