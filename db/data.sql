-- H1210NE: the plainest data the screen needs to start and work.

-- ==== clsCommDB: messages ====
INSERT INTO MSGMF (MSGNO, MSG) VALUES
 (11,  '新規登録してもよろしいですか？'),
 (12,  '変更してもよろしいですか？'),
 (13,  '削除してもよろしいですか？'),
 (32,  'パスワードが違います。'),
 (34,  'チェックデジットが正しくありません。'),
 (41,  '新規処理は実行できません。'),
 (42,  '変更処理は実行できません。'),
 (48,  'にしてもよろしいですか？'),
 (61,  'の読込みに失敗しました。'),
 (79,  'は削除済みです。'),
 (81,  ' を新規登録しました。'),
 (82,  ' を変更しました。'),
 (83,  ' を削除しました。'),
 (85,  'は既に登録されています。'),
 (86,  'は登録されていません。'),
 (89,  ' の登録に失敗しました。'),
 (90,  '画面定義ファイルの読込みに失敗しました。'),
 (91,  'セット物区分が0のため、セット物タブには移動できません。'),
 (92,  'このタブには入力できる項目がありません。'),
 (93,  'セット物の構成商品が入力されていません。'),
 (103, '店舗'),
 (105, '部門マスター'),
 (110, '商品コード');
-- ==== end clsCommDB ====

-- ==== masters ====
-- ==== end masters ====

-- ==== products ====
-- Company 1, stores 1 and 2: three products of supplier 1 (department 1, class 1, maker 1) and
-- the set 2000000000015 (= 1 x 4900000000016 + 2 x 4900000000023). S = tax-included (10%).
INSERT INTO SYOHN (KAISYA, TENPO, CD, NM, KANA, BUMON, CLASS, MAKER, SIIRE, UKIN, UKINS, DKIN, DKINS, GENKA,
                   SETKUB, ZKOSU, SETDATE, TANTO, TNMTNO, PGMID)
SELECT 1, T.TENPO, P.CD, P.NM, P.KANA, 1, 1, 1, 1, P.UKIN, P.UKINS, P.DKIN, P.DKINS, P.DKIN, P.SETKUB, P.ZKOSU,
       20240401, 1, 0, 'SEED'
FROM (VALUES (1), (2)) AS T (TENPO)
CROSS JOIN (VALUES
 (4900000000016, '緑茶　５００ｍｌ', 'ﾘｮｸﾁｬ 500ML', 100, 110, 60, 66, 0, 24),
 (4900000000023, '烏龍茶　５００ｍｌ', 'ｳｰﾛﾝﾁｬ 500ML', 200, 220, 120, 132, 0, 12),
 (4900000000030, '天然水　２Ｌ', 'ﾃﾝﾈﾝｽｲ 2L', 300, 330, 180, 198, 0, 6),
 (2000000000015, 'お茶セット', 'ｵﾁｬｾｯﾄ', 500, 550, 300, 330, 1, 0)
) AS P (CD, NM, KANA, UKIN, UKINS, DKIN, DKINS, SETKUB, ZKOSU);

INSERT INTO EOSCD (KAISYA, TENPO, SIIRE, EOSCD, JAN, PGMID)
SELECT 1, T.TENPO, 1, P.EOSCD, P.JAN, 'SEED'
FROM (VALUES (1), (2)) AS T (TENPO)
CROSS JOIN (VALUES (100001, 4900000000016), (100002, 4900000000023), (100003, 4900000000030)) AS P (EOSCD, JAN);

INSERT INTO SYOHN_H (KAISYA, TENPO, CD, HKUBN, HATEN, HALOT, TZAIKO, HCODE, PGMID)
SELECT 1, T.TENPO, P.CD, 1, P.HATEN, P.HALOT, P.TZAIKO, P.HCODE, 'SEED'
FROM (VALUES (1), (2)) AS T (TENPO)
CROSS JOIN (VALUES (4900000000016, 6, 24, 48, 'GT500'), (4900000000023, 6, 24, 48, 'UT500'), (4900000000030, 3, 6, 12, 'MW2L')) AS P (CD, HATEN, HALOT, TZAIKO, HCODE);

INSERT INTO SETMF (KAISYA, TENPO, CD, GYO, JAN, KOSU, DKINS, UKINS, DKIN, UKIN, PGMID)
SELECT 1, T.TENPO, 2000000000015, P.GYO, P.JAN, P.KOSU, P.DKINS, P.UKINS, P.DKIN, P.UKIN, 'SEED'
FROM (VALUES (1), (2)) AS T (TENPO)
CROSS JOIN (VALUES (1, 4900000000016, 1, 66, 110, 60, 100), (2, 4900000000023, 2, 132, 220, 120, 200)) AS P (GYO, JAN, KOSU, DKINS, UKINS, DKIN, UKIN);
-- ==== end products ====
