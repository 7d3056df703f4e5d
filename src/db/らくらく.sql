-- らくらく.accdb (vgo_IRDB): the program's own data — the unpayable transfers received, their corrections,
-- the send files and the reconciliation tables. 通信情報TBL of MSメイン.accdb is linked at start-up.
-- Dates are stored as 'yyyy-MM-dd HH:mm:ss' text; an AutoNumber is INTEGER PRIMARY KEY AUTOINCREMENT.
-- Number columns have no default: the code tells "not yet set" by Null.

-- one row per paying account (the header of the data received)
CREATE TABLE "総振らくらくヘッダ" (
  "HEAD_ID" INTEGER PRIMARY KEY AUTOINCREMENT,
  "作成日" DATETIME,
  "当方センター確認コード" TEXT,
  "銀行センター確認コード" TEXT,
  "依頼人コード" TEXT,
  "依頼人名カナ" TEXT,
  "依頼人コードメモ" TEXT,
  "通信暗証" BLOB,                      -- encrypted
  "仕向銀行コード" TEXT,
  "仕向銀行名カナ" TEXT,
  "仕向支店コード" TEXT,
  "仕向支店名カナ" TEXT,
  "預金種目" INTEGER,                   -- CSらくらく科目.コード
  "口座番号" TEXT,                      -- 7 digits
  "今回受信有無" INTEGER,
  "最新受信日時" DATETIME,
  "再振込件数" INTEGER,
  "組戻し件数" INTEGER,
  "手作業件数" INTEGER,
  "保留件数" INTEGER,
  "合計件数" INTEGER,
  "識別表示" INTEGER,
  "依頼人明細識別" INTEGER,
  "ソート順Ｄ" INTEGER,
  "不突合有無" INTEGER,                 -- CS不突合有無.コード
  "不突合金額" CURRENCY
);

-- one row per unpayable transfer
CREATE TABLE "総振らくらくデータ" (
  "DATA_ID" INTEGER PRIMARY KEY AUTOINCREMENT,
  "HEAD_ID" INTEGER,
  "取消区分" INTEGER,                   -- 9: cancelled
  "振込不能事由" INTEGER,               -- CS振込不能事由.コード
  "訂正方法" INTEGER,                   -- CS訂正方法.コード
  "訂正方法表示文言" TEXT,
  "当初会社コード" TEXT,
  "当初振込日" DATETIME,
  "当初受取人名カナ" TEXT,
  "入金日" DATETIME,
  "当初被仕向銀行コード" TEXT,
  "当初被仕向銀行名カナ" TEXT,
  "当初被仕向支店コード" TEXT,
  "当初被仕向支店名カナ" TEXT,
  "当初預金種目" INTEGER,
  "当初口座番号" TEXT,
  "被仕向銀行コード" TEXT,
  "被仕向銀行名カナ" TEXT,
  "被仕向支店コード" TEXT,
  "被仕向支店名カナ" TEXT,
  "預金種目" INTEGER,
  "口座番号" TEXT,
  "受取人名カナ" TEXT,
  "受取人名ソートカナ" TEXT,
  "振込金額" CURRENCY,
  "新規コード" INTEGER,
  "受取人番号１" TEXT,
  "受取人番号２" TEXT,
  "振込指定区分" INTEGER,
  "識別コード" TEXT,
  "明細作成日" DATETIME,
  "受信日時" DATETIME,
  "送信HEAD_ID" INTEGER,                -- 0: in no send file
  "送信状態" INTEGER,                   -- CS送信状態.コード
  "振込日" DATETIME
);

-- one row per send file
CREATE TABLE "総振らくらく送信ヘッダ" (
  "送信HEAD_ID" INTEGER PRIMARY KEY AUTOINCREMENT,
  "HEAD_ID" INTEGER,
  "銀行センター確認コード" TEXT,
  "当方センター確認コード" TEXT,
  "送信状態" INTEGER,                   -- 1 確認待ち, 2 送信可, 9 送信中, 3 送信済
  "CD区分" INTEGER,
  "依頼人コード" TEXT,
  "依頼人名カナ" TEXT,
  "仕向銀行コード" TEXT,
  "仕向銀行名カナ" TEXT,
  "仕向支店コード" TEXT,
  "仕向支店名カナ" TEXT,
  "口座番号" TEXT,
  "預金種目" INTEGER,
  "識別表示" INTEGER,
  "依頼人明細識別" INTEGER,
  "ファイル内容" TEXT,
  "取組日" DATETIME,
  "作成日" DATETIME,
  "送信件数" INTEGER,
  "合計金額" CURRENCY,
  "送信日" DATETIME
);

-- balance reconciliation; 金額種類コード 0 直前残高, 1 入金金額, 2 出金金額, 3 残高
CREATE TABLE "総振残高照合" (
  "ID" INTEGER PRIMARY KEY AUTOINCREMENT,
  "HEAD_ID" INTEGER,
  "日付" DATETIME,
  "金額種類コード" INTEGER,
  "金額種類" TEXT,
  "ＰＣ件数" INTEGER,
  "ＰＣ残高" CURRENCY,
  "銀行残高" CURRENCY,
  "差額" CURRENCY,
  "直前残高日付" DATETIME
);

-- withdrawal reconciliation; シーケンス番号 99 is the day's total row
CREATE TABLE "総振出金照合" (
  "ID" INTEGER PRIMARY KEY AUTOINCREMENT,
  "HEAD_ID" INTEGER,
  "日付" DATETIME,
  "表示用日付" TEXT,
  "シーケンス番号" INTEGER,
  "ＰＣ件数" INTEGER,
  "ＰＣ出金金額" CURRENCY,
  "銀行出金金額" CURRENCY,
  "差額" CURRENCY,
  "DATA_ID" INTEGER,
  "送信HEAD_ID" INTEGER
);

-- work table of the external-save list (FM_IRS04)
CREATE TABLE "Ｗ外部保存一覧" (
  "HEAD_ID" INTEGER,
  "ファイル内容" TEXT,
  "作成日" DATETIME,
  "送信状態" TEXT,                      -- CS送信状態.内容 or '手作業'
  "取組日" DATETIME,
  "送信件数" INTEGER,
  "合計金額" CURRENCY
);

-- the backup made when the program ends: バックアップ 1 = on; 保存場所 Null = らくらく.BAK beside the file
CREATE TABLE "自動バックアップ設定TBL" ("バックアップ" INTEGER, "保存場所" TEXT);
INSERT INTO "自動バックアップ設定TBL" VALUES (0, NULL);

-- code tables (the screens list them in this order)
CREATE TABLE "CSらくらく科目" ("コード" INTEGER PRIMARY KEY, "内容" TEXT);
INSERT INTO "CSらくらく科目" VALUES (1, '普通');
INSERT INTO "CSらくらく科目" VALUES (2, '当座');
INSERT INTO "CSらくらく科目" VALUES (4, '貯蓄');
INSERT INTO "CSらくらく科目" VALUES (9, '別段');

CREATE TABLE "CSらくらく科目（振込先）" ("コード" INTEGER PRIMARY KEY, "内容" TEXT);
INSERT INTO "CSらくらく科目（振込先）" VALUES (1, '普通');
INSERT INTO "CSらくらく科目（振込先）" VALUES (2, '当座');
INSERT INTO "CSらくらく科目（振込先）" VALUES (4, '貯蓄');
INSERT INTO "CSらくらく科目（振込先）" VALUES (9, 'その他');

CREATE TABLE "CS振込不能事由" ("コード" INTEGER PRIMARY KEY, "内容" TEXT);

CREATE TABLE "CS訂正方法" ("コード" INTEGER PRIMARY KEY, "内容" TEXT);
INSERT INTO "CS訂正方法" VALUES (1, '再振込');
INSERT INTO "CS訂正方法" VALUES (2, '組戻し');
INSERT INTO "CS訂正方法" VALUES (3, '手作業');
INSERT INTO "CS訂正方法" VALUES (4, '保留');

CREATE TABLE "CS送信状態" ("コード" INTEGER PRIMARY KEY, "内容" TEXT);
INSERT INTO "CS送信状態" VALUES (0, '未送信');
INSERT INTO "CS送信状態" VALUES (1, '確認待ち');
INSERT INTO "CS送信状態" VALUES (2, '送信可');
INSERT INTO "CS送信状態" VALUES (3, '送信済');
INSERT INTO "CS送信状態" VALUES (9, '送信中');

CREATE TABLE "CS不突合有無" ("コード" INTEGER PRIMARY KEY, "内容" TEXT);
INSERT INTO "CS不突合有無" VALUES (0, '');
INSERT INTO "CS不突合有無" VALUES (1, '不突合');

-- saved queries
-- PARAM1: our centre code; the 通信暗証 saved last for it (FM_IRS01 keeps it on the header, encrypted)
CREATE VIEW "Q_IKM_S通信暗証" AS
SELECT [通信暗証] FROM [総振らくらくヘッダ]
WHERE [当方センター確認コード] = PARAM1 AND [通信暗証] IS NOT NULL
ORDER BY [作成日] DESC;

-- PARAM1: HEAD_ID; the header with its account type's name
CREATE VIEW "Q_IRM03_S合計情報" AS
SELECT [HEAD_ID], [依頼人コード], [依頼人名カナ], [仕向支店コード], [仕向支店名カナ], [預金種目], [口座番号],
       [再振込件数], [組戻し件数], [手作業件数], [保留件数], [合計件数], [ソート順Ｄ], [CSらくらく科目].[内容] AS [科目]
FROM [総振らくらくヘッダ] INNER JOIN [CSらくらく科目] ON [総振らくらくヘッダ].[預金種目] = [CSらくらく科目].[コード]
WHERE [HEAD_ID] = PARAM1;

-- PARAM1: HEAD_ID; the number of details per 訂正方法
CREATE VIEW "Q_IRM03_S訂正方法別件数" AS
SELECT [訂正方法], Count(*) AS [件数] FROM [総振らくらくデータ]
WHERE [HEAD_ID] = PARAM1
GROUP BY [訂正方法];
