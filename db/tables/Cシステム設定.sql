-- システム設定: settings by key (ItsAppBase.Common.GetSystemSetting; SysFile's site data).
CREATE TABLE Cシステム設定 (
  設定キー VARCHAR(50) NOT NULL,
  設定値 VARCHAR(400) NOT NULL DEFAULT '',
  PRIMARY KEY (設定キー)
);
