-- OKYS210 単価連動 (part 031): its program row, the CSV it reads by default (samples/単価連動.csv) and the 給食会CD of
-- a few specs (the CSV's 商品コード). Its report layout is C帳票管理 (OKYS210, 0).
INSERT INTO Cプログラム管理 (PROGRAMID, プログラム名, 画面タイトル, Excel原本名, Excel出力名, Excelシート名, レポートファイル) VALUES
  ('OKYS210', '単価連動', '単価連動', '', '', '', 'OKYS210.rpx');
INSERT INTO Cシステム設定 (設定キー, 設定値) VALUES ('FileInpName', '単価連動.csv');
UPDATE FDKIKKFL SET KIKKYUFODCD = 'K0001' WHERE KIKFODCD = '0000001' AND KIKSURYO = 10000;
UPDATE FDKIKKFL SET KIKKYUFODCD = 'K0003' WHERE KIKFODCD = '0000003' AND KIKSURYO = 200;
UPDATE FDKIKKFL SET KIKKYUFODCD = 'K0004' WHERE KIKFODCD = '0000004' AND KIKSURYO = 500;
UPDATE FDKIKKFL SET KIKKYUFODCD = 'K0010' WHERE KIKFODCD = '0000010' AND KIKSURYO = 1200;
