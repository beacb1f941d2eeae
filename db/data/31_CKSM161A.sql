-- CKSM161A 個人別献立表: its program row (Cプログラム管理).
INSERT INTO Cプログラム管理 (PROGRAMID, プログラム名, 画面タイトル, Excel原本名, Excel出力名, Excelシート名, レポートファイル) VALUES
  ('CKSM161A', '個人別献立表', '個人別献立表(アレルギー表示)作成', 'CKSM161A原本.xlsx', '個人別献立表.xlsx', '個人別献立表', '');

-- Pupils with allergies: school 1 (wheat, milk), school 3 (egg, soy).
INSERT INTO FDJIDOU (SCHCODE, JIDCODE, JIDGAKUNEN, JIDCLASS, JIDNAME) VALUES
  (1, 101, 3, '2', '山田　花子'), (3, 301, 1, '1', '佐藤　太郎');
INSERT INTO FDJIDOUARE (SCHCODE, JIDCODE, ARENO) VALUES
  (1, 101, 3), (1, 101, 6), (3, 301, 5), (3, 301, 17);
