-- プログラム管理: a program's name, window title, Excel template / output / sheet names and report layout,
-- by program ID (the ID on the command line). Read by ItsAppBase.Common.Startup.
CREATE TABLE Cプログラム管理 (
  PROGRAMID VARCHAR(20) NOT NULL,
  プログラム名 VARCHAR(100) NOT NULL DEFAULT '',
  画面タイトル VARCHAR(100) NOT NULL DEFAULT '',
  Excel原本名 VARCHAR(100) NOT NULL DEFAULT '',
  Excel出力名 VARCHAR(100) NOT NULL DEFAULT '',
  Excelシート名 VARCHAR(400) NOT NULL DEFAULT '',
  レポートファイル VARCHAR(100) NOT NULL DEFAULT '',
  PRIMARY KEY (PROGRAMID)
);
