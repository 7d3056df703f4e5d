-- MSWIN.accdb (vgo_DB, vgo_RirekiDB): settings, code tables, communication history, the totals report.
-- Dates are stored as 'yyyy-MM-dd HH:mm:ss' text; an AutoNumber is INTEGER PRIMARY KEY AUTOINCREMENT.

-- Tables of MSメイン.accdb this file links to (the DB wrapper attaches the file when it opens this one).
CREATE TABLE "_リンク" ("名前" TEXT PRIMARY KEY, "ファイル" TEXT NOT NULL);
INSERT INTO "_リンク" VALUES ('通信情報TBL', 'MSメイン.accdb');
INSERT INTO "_リンク" VALUES ('Ｗ振込ＨＴTBL', 'MSメイン.accdb');
INSERT INTO "_リンク" VALUES ('Ｗ総振ＤTBL', 'MSメイン.accdb');

-- the installation's settings: one row, read at start-up
CREATE TABLE "共通TBL" (
  "ログインユーザＩＤ" TEXT,
  "セキュリティー使用有無" TEXT,        -- '0': no security, every job allowed (暗証番号TBL not read)
  "管理者キー使用有無" INTEGER,         -- 1: the administrator key is asked for (Q_IKM3_S管理者キー)
  "管理者キー" BLOB,                    -- encrypted
  "ダイアル形式" TEXT,                  -- 'トーン' / 'パルス'
  "ポート１" TEXT, "モデム１" TEXT, "ダイヤル選択１" TEXT, "外線発信番号１" TEXT,
  "ポート２" TEXT, "モデム２" TEXT, "ダイヤル選択２" TEXT, "外線発信番号２" TEXT,
  "ポート３" TEXT, "モデム３" TEXT, "ダイヤル選択３" TEXT, "外線発信番号３" TEXT,
  "ポート４" TEXT, "モデム４" TEXT, "ダイヤル選択４" TEXT, "外線発信番号４" TEXT
);
INSERT INTO "共通TBL" ("ログインユーザＩＤ", "セキュリティー使用有無", "管理者キー使用有無", "ダイアル形式", "ポート１", "モデム１", "ダイヤル選択１")
VALUES ('', '0', 0, 'トーン', '1', '3', '1');            -- port 1 is the one F020 is made for (ダイヤル選択 is a number there)

-- users' rights when security is on: 6 flags 新規/作成/確認/送信/照会/報告, e.g. '111111'
CREATE TABLE "暗証番号TBL" (
  "ユーザーＩＤ" TEXT PRIMARY KEY,
  "らくらく訂正総振権限" TEXT,
  "総合振込権限" TEXT,
  "給与賞与振込権限" TEXT,
  "個人地方税権限" TEXT,
  "法人地方税権限" TEXT,
  "口座振替請求権限" TEXT
);

-- host status (error level + code of BSC.STS) → message number; '9000' counts as success
CREATE TABLE "CSステータス" (
  "ｴﾗｰﾚﾍﾞﾙ" TEXT NOT NULL,
  "ｴﾗｰｺｰﾄﾞ" TEXT NOT NULL,
  "MSG番号" TEXT,
  PRIMARY KEY ("ｴﾗｰﾚﾍﾞﾙ", "ｴﾗｰｺｰﾄﾞ")
);

-- the host centres offered in the combo boxes (index 0 = センター識別 1)
CREATE TABLE "CS三井住友センター" (
  "センター識別" INTEGER PRIMARY KEY,
  "表示名" TEXT,
  "表示フラグ" TEXT,
  "表示順" INTEGER
);
INSERT INTO "CS三井住友センター" VALUES (1, 'センター１', '1', 1);
INSERT INTO "CS三井住友センター" VALUES (2, 'センター２', '1', 2);

-- our centre codes per bank centre (the account holders' table)
CREATE TABLE "口座名義TBL" (
  "ID" INTEGER PRIMARY KEY AUTOINCREMENT,
  "銀行センター確認コード" TEXT,
  "当方センター確認コード" TEXT,
  "銀行コード" TEXT, "銀行名カナ" TEXT, "支店コード" TEXT, "支店名カナ" TEXT, "預金種目" INTEGER, "口座番号" TEXT, "口座名義カナ" TEXT  -- the account picker FMZ_0003
);

-- deposit types (全銀)
CREATE TABLE "CS預金種目" ("コード" INTEGER PRIMARY KEY, "内容" TEXT);
INSERT INTO "CS預金種目" VALUES (1, '普通');
INSERT INTO "CS預金種目" VALUES (2, '当座');
INSERT INTO "CS預金種目" VALUES (4, '貯蓄');
INSERT INTO "CS預金種目" VALUES (9, 'その他');

-- 振込指定区分 (全銀)
CREATE TABLE "CS取扱" ("コード" INTEGER PRIMARY KEY, "内容" TEXT);
INSERT INTO "CS取扱" VALUES (7, '電信');
INSERT INTO "CS取扱" VALUES (8, '文書');

-- line types per communication mode ('01' = 通信情報TBL.使用通信モード 1)
CREATE TABLE "CS回線接続" ("通信モード" TEXT, "モデムタイプ" TEXT);
INSERT INTO "CS回線接続" VALUES ('01', '3');

-- the control file name of each host service: 産業別ｺｰﾄﾞ＋ﾃﾞｰﾀｺｰﾄﾞ (8) + ｻｲｸﾙ (2, blank: the request's
-- cycle) + ID (1; '1': the request carries 補助情報) + ﾀﾞﾐｰ (1)
CREATE TABLE "ファイル制御ファイル名TBL" (
  "通信ｻｰﾋﾞｽ番号" INTEGER PRIMARY KEY,
  "産業別ｺｰﾄﾞ＋ﾃﾞｰﾀｺｰﾄﾞ" TEXT,
  "ｻｲｸﾙ" TEXT,
  "ID" TEXT,
  "ﾀﾞﾐｰ" TEXT
);
INSERT INTO "ファイル制御ファイル名TBL" VALUES (211, '00000211', NULL, '1', '0');   -- らくらく訂正データ送信
INSERT INTO "ファイル制御ファイル名TBL" VALUES (212, '00000212', NULL, '1', '0');   -- 照会（全明細）
INSERT INTO "ファイル制御ファイル名TBL" VALUES (213, '00000213', NULL, '1', '0');   -- 照会（合計）
INSERT INTO "ファイル制御ファイル名TBL" VALUES (214, '00000214', '01', '1', '0');   -- 合計報告受信 (FM_IRM08 gives no cycle)
INSERT INTO "ファイル制御ファイル名TBL" VALUES (215, '00000215', '01', '1', '0');   -- 合計報告承認送信 (nor FM_IRM09, FM_IRM10)
INSERT INTO "ファイル制御ファイル名TBL" VALUES (217, '00000217', NULL, '1', '0');   -- 振込不能データ受信

-- one row per host call (CommLog)
CREATE TABLE "通信履歴TBL" (
  "ID" INTEGER PRIMARY KEY AUTOINCREMENT,
  "通信日付" DATETIME,
  "コール先" TEXT,
  "開始時間" TEXT,                      -- 'hh:nn:ss'
  "終了時間" TEXT,
  "当方確認" TEXT,
  "銀行確認" TEXT,
  "サービス名" TEXT,                    -- the service number
  "サイクル" TEXT,
  "会社コード" TEXT,
  "指定日" TEXT,
  "合計件数" INTEGER,
  "合計金額" CURRENCY,
  "通信結果" TEXT,
  "操作者" TEXT,
  "支店コード" TEXT,
  "支店名" TEXT,
  "科目" INTEGER,
  "口座番号" TEXT,
  "センター識別" INTEGER
);

-- the totals reports received (service 214); 報告状況 0 未済, 1 済
CREATE TABLE "合計報告TBL" (
  "ID" INTEGER PRIMARY KEY AUTOINCREMENT,
  "データ区分" TEXT,
  "通信データ種別" INTEGER,
  "コード区分" INTEGER,
  "委託者コード" TEXT,
  "データ日付" DATETIME,
  "データ伝送日" DATETIME,
  "依頼人名" TEXT,
  "仕向銀行コード" TEXT,
  "仕向銀行名" TEXT,
  "仕向支店コード" TEXT,
  "仕向支店名" TEXT,
  "預金種目" INTEGER,
  "口座番号" TEXT,
  "合計報告件数" INTEGER,
  "合計報告金額" CURRENCY,
  "既報告件数" INTEGER,
  "既報告金額" CURRENCY,
  "追加報告件数" INTEGER,
  "追加報告金額" CURRENCY,
  "報告状況" INTEGER
);

-- work table of the totals report screens (rebuilt each time)
CREATE TABLE "Ｗ合計報告表示TBL" (
  "ID" INTEGER PRIMARY KEY AUTOINCREMENT,
  "番号" TEXT,
  "会社コード" TEXT,
  "振込口数" INTEGER,
  "振込金額" CURRENCY,
  "合計口数" TEXT,                      -- '#,##0' text
  "合計金額" TEXT,
  "振込指定日" TEXT,                    -- 'm月d日'
  "送信日" TEXT,
  "振込指定年" TEXT,                    -- 'yyyy'
  "送信年" TEXT,
  "振込指定月日" TEXT,                  -- ' m/ d'
  "送信月日" TEXT,
  "振込依頼人名" TEXT,
  "銀行名" TEXT,
  "支店名" TEXT,
  "銀行コード" TEXT,
  "支店コード" TEXT,
  "口座番号" TEXT,
  "口座番号2" TEXT,
  "預金種目" TEXT,                      -- the name (CS預金種目.内容)
  "印刷時刻" TEXT,
  "照会内容" TEXT,
  "承認状況" TEXT,
  "納付期限" TEXT,
  "振込指定日2" TEXT
);

-- saved queries
CREATE VIEW "Q_IKM3_S管理者キー使用有無" AS
SELECT [管理者キー使用有無] FROM [共通TBL];

CREATE VIEW "Q_IKM3_S管理者キー" AS
SELECT [管理者キー] FROM [共通TBL];

-- PARAM1: Ｗ振込ＨＴTBL.ID. 振込日: this year and the header's 取組日 (MMDD).
CREATE VIEW "Q_IKS52_S合計" AS
SELECT [ID], [依頼人名カナ], [依頼人コード],
       strftime('%Y', 'now', 'localtime') || '-' || substr([取組日], 1, 2) || '-' || substr([取組日], 3, 2) || ' 00:00:00' AS [振込日],
       [データ合計件数], [合計金額]
FROM [Ｗ振込ＨＴTBL]
WHERE [ID] = PARAM1;

-- PARAM1: センター識別
CREATE VIEW "Q_IKM5_S通信情報取得" AS
SELECT [相手センター名], [銀行センター確認コード], [使用電話番号] FROM [通信情報TBL]
WHERE [センター識別] = PARAM1;
