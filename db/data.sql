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
-- Company 1. Store 0 is 本社; stores 1-3.
INSERT INTO TENPO (KAISYA, CD, NM) VALUES
 (1, 0, '本社'), (1, 1, '本店'), (1, 2, '駅前店'), (1, 3, '郊外店');
-- Tax classes: 1 standard 10% (8% before 2019/10/01), rounding half up; 2 reduced 8%, truncation;
-- 3 tax-free 0%.
INSERT INTO TAXMF (KAISYA, CD, NM, ZDATE, RITU1, RITU2, HASU) VALUES
 (1, 1, '標準税率', 20191001, 8, 10, 1),
 (1, 2, '軽減税率', 20191001, 8, 8, 0),
 (1, 3, '非課税', 0, 0, 0, 0);
-- Departments with their tax classes (sale, sale 2, purchase); 品番区分 list = SNAME main 99.
INSERT INTO BUMON (KAISYA, CD, NM, HINKUBN, TAXNO, TAXNO2, TAXNO_D) VALUES
 (1, 1, '食品', 99, 2, 1, 2),
 (1, 2, '日用品', 99, 1, 1, 1),
 (1, 3, '酒類', 99, 1, 1, 1),
 (1, 4, '商品券', 99, 3, 3, 3);
INSERT INTO CLASS (KAISYA, CD, NM) VALUES
 (1, 1, '生鮮'), (1, 2, '加工食品'), (1, 3, '雑貨');
-- Maker 4901234 is the JAN maker part of 4901234xxxxxC codes, with parent maker 2.
INSERT INTO MAKER (KAISYA, CD, NM, KANA, OYACD, TNMTNO, PGMID) VALUES
 (1, 1, '自社', 'ジシャ', 1, 0, 'SEED'),
 (1, 2, 'サンプル製菓', 'サンプルセイカ', 2, 0, 'SEED'),
 (1, 4901234, 'サンプル製菓（ＪＡＮ）', 'サンプルセイカ', 2, 0, 'SEED');
INSERT INTO SIIRE (KAISYA, CD, NM) VALUES
 (1, 1, '東京食品卸'), (1, 2, '大阪雑貨'), (1, 3, '北海酒販');
-- Staff 1: level 1, no password. Staff 2: level 2, password 5678.
INSERT INTO TANTO (KAISYA, CD, NM, TLEVEL, PASSWORD) VALUES
 (1, 1, '山田太郎', 1, 0),
 (1, 2, '鈴木花子', 2, 5678);
INSERT INTO MIXMT (KAISYA, TENPO, CD, NM) VALUES
 (1, 1, 1, 'よりどり２点'), (1, 1, 2, '３個セット'), (1, 2, 1, 'よりどり２点');
INSERT INTO SYSTM (KAISYA, MULTI_TAX) VALUES (1, 0);
-- Name lists: 3 季節, 6 サイズ, 8 カラー, 18 単位, 21 酒級, 40 売価区分 (VALUE1 = % of list price),
-- 60 免税区分, 61-66 企画コード (SUB 0 = label title), 99 品番区分.
INSERT INTO SNAME (KAISYA, MAIN, SUB, NM, VALUE1, VALUE2) VALUES
 (1, 3, 1, '春', 0, 0), (1, 3, 2, '夏', 0, 0), (1, 3, 3, '秋', 0, 0), (1, 3, 4, '冬', 0, 0),
 (1, 6, 1, 'Ｓ', 0, 0), (1, 6, 2, 'Ｍ', 0, 0), (1, 6, 3, 'Ｌ', 0, 0),
 (1, 8, 1, '白', 0, 0), (1, 8, 2, '黒', 0, 0), (1, 8, 3, '赤', 0, 0),
 (1, 18, 1, '個', 0, 0), (1, 18, 2, '本', 0, 0), (1, 18, 3, 'ケース', 0, 0),
 (1, 21, 1, '特級', 0, 0), (1, 21, 2, '一級', 0, 0),
 (1, 40, 1, '売価Ａ', 80, 0), (1, 40, 2, '売価Ｂ', 75, 0), (1, 40, 3, '会員売価', 70, 0),
 (1, 60, 1, '消耗品', 0, 0), (1, 60, 2, '一般物品', 0, 0),
 (1, 61, 0, 'ブランド', 0, 0), (1, 61, 1, 'ブランドＡ', 0, 0),
 (1, 62, 0, '素材', 0, 0), (1, 62, 1, '綿', 0, 0),
 (1, 63, 0, '産地', 0, 0), (1, 63, 1, '国産', 0, 0),
 (1, 64, 0, '用途', 0, 0), (1, 64, 1, 'ギフト', 0, 0),
 (1, 65, 0, '販促', 0, 0), (1, 65, 1, 'チラシ', 0, 0),
 (1, 66, 0, '規格', 0, 0), (1, 66, 1, '大容量', 0, 0),
 (1, 99, 1, '定番', 0, 0), (1, 99, 2, 'スポット', 0, 0), (1, 99, 99, '一般', 0, 0);
-- Program parameters (SNAME main 999) read by fncInitDB.
INSERT INTO SNAME (KAISYA, MAIN, SUB, NM, VALUE1, VALUE2) VALUES
 (1, 999, 22,  'ＪＡＮからメーカー設定（1:メーカーコード 2:親メーカー）', 1, 0),
 (1, 999, 32,  '商品マスタ変更履歴出力', 1, 0),
 (1, 999, 37,  'セットマスター原価再計算', 1, 0),
 (1, 999, 38,  'セット親商品の再更新', 1, 0),
 (1, 999, 39,  'ラベル発行', 1, 0),
 (1, 999, 40,  '店舗ロック（V1）・部在庫（V2）', 0, 1),
 (1, 999, 41,  'ＥＯＳコード自動設定', 1, 0),
 (1, 999, 45,  '全店舗を設定対象', 1, 0),
 (1, 999, 83,  '商品CD自動取得（仕入先別）', 1, 0),
 (1, 999, 48,  '商品CDの自動取得でJAN用「2」自動付加', 1, 0),
 (1, 999, 382, 'インストアラベル区分 02（V1）・04（V2）：価格桁数', 5, 4),
 (1, 999, 163, '伝票切り離し区分（3:前下ゼロ）', 3, 0),
 (1, 999, 101, '入力順序 03', 1, 0), (1, 999, 102, '入力順序 07', 1, 0),
 (1, 999, 103, '入力順序 06', 1, 0), (1, 999, 104, '入力順序 05', 1, 0),
 (1, 999, 105, '入力順序 08', 1, 0), (1, 999, 106, '入力順序 09', 1, 0),
 (1, 999, 107, '入力順序 14', 1, 0), (1, 999, 108, '入力順序 22', 1, 0),
 (1, 999, 109, '入力順序 23', 1, 0), (1, 999, 110, '入力順序 1308', 1, 0),
 (1, 999, 111, '入力順序 1306', 1, 0), (1, 999, 112, '入力順序 1303', 1, 0),
 (1, 999, 113, '入力順序 10', 1, 0), (1, 999, 114, '入力順序 04', 1, 0),
 (1, 999, 63,  '原価・プレゼント非表示（1:非表示）', 0, 0),
 (1, 999, 301, '税込・税抜の差額チェック（差額）', 1, 0),
 (1, 999, 306, 'タブ表示 セット物（V1）・発注（V2）', 1, 1),
 (1, 999, 236, '企画コード名をその他名称 61～66 から', 1, 0),
 (1, 999, 237, '商品名・カナ 60 桁', 1, 0),
 (1, 999, 319, '免税（TAXFREE）', 1, 0),
 (1, 999, 327, '商品名を品番名へ', 1, 0),
 (1, 999, 60,  '定価にも消費税', 1, 0),
 (1, 999, 377, '売価タブ（V1）・カタログ（V2）', 1, 1),
 (1, 999, 65,  '値引端数処理', 1, 0),
 (1, 999, 404, '削除パスワード', 1234, 0);
-- ==== end masters ====

-- ==== products ====
-- Company 1, stores 1 and 2: three products of supplier 1 (department 2, class 1, maker 1, tax
-- class 1) and the set 2000000000015 (= 1 x 4900000000016 + 2 x 4900000000023). S = tax-included (10%).
INSERT INTO SYOHN (KAISYA, TENPO, CD, NM, KANA, BUMON, CLASS, MAKER, SIIRE, UKIN, UKINS, DKIN, DKINS, GENKA,
                   SETKUB, ZKOSU, SETDATE, TANTO, TNMTNO, PGMID, TAXNO, TAXNO2, TAXNO_D)
SELECT 1, T.TENPO, P.CD, P.NM, P.KANA, 2, 1, 1, 1, P.UKIN, P.UKINS, P.DKIN, P.DKINS, P.DKIN, P.SETKUB, P.ZKOSU,
       20240401, 1, 0, 'SEED', 1, 1, 1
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
