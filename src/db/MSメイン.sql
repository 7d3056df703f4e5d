-- MSメイン.accdb (vgo_MainDB): communication settings and the work tables of the send-data inquiry.
-- MSWIN.accdb links to these tables; らくらく.accdb gets 通信情報TBL at start-up (pffs_CreateComQuery).
-- Dates are stored as 'yyyy-MM-dd HH:mm:ss' text; an AutoNumber is INTEGER PRIMARY KEY AUTOINCREMENT.

-- one row per host centre (センター識別 1, 2; 6 = test centre)
CREATE TABLE "通信情報TBL" (
  "銀行センター確認コード" TEXT PRIMARY KEY,
  "センター識別" INTEGER,
  "相手センター名" TEXT,
  "使用通信モード" INTEGER,        -- looked up as Format(x, "00") in CS回線接続.通信モード
  "使用電話番号" TEXT,
  "データ圧縮機能有無" INTEGER,
  "ホスト側ＩＰアドレス" TEXT,
  "ユーザーＩＤ" TEXT,
  "パスワード" TEXT,
  "連続受信可能回数" TEXT,
  "ブロッキングサイズ" INTEGER,
  "通信モード１" INTEGER, "有無１" INTEGER, "使用の有無１" INTEGER, "電話番号１" TEXT,
  "通信モード２" INTEGER, "有無２" INTEGER, "使用の有無２" INTEGER, "電話番号２" TEXT,
  "通信モード３" INTEGER, "有無３" INTEGER, "使用の有無３" INTEGER, "電話番号３" TEXT
);

-- the two host centres of CS三井住友センター; the codes and numbers are the bank's, set at installation
INSERT INTO "通信情報TBL" ("銀行センター確認コード", "センター識別", "相手センター名", "使用通信モード", "使用電話番号", "データ圧縮機能有無", "連続受信可能回数", "ブロッキングサイズ")
VALUES ('00000000000001', 1, 'センター１', 1, '0000000000', 0, '00', 2048);
INSERT INTO "通信情報TBL" ("銀行センター確認コード", "センター識別", "相手センター名", "使用通信モード", "使用電話番号", "データ圧縮機能有無", "連続受信可能回数", "ブロッキングサイズ")
VALUES ('00000000000002', 2, 'センター２', 1, '0000000000', 0, '00', 2048);

-- inquiry result: one header per requester (FM_IRM06: INSERT, then @@IDENTITY, then the trailer's UPDATE)
CREATE TABLE "Ｗ振込ＨＴTBL" (
  "ID" INTEGER PRIMARY KEY AUTOINCREMENT,
  "データ区分１" INTEGER,
  "種別コード" INTEGER,
  "ＣＤ区分" INTEGER,
  "依頼人コード" TEXT,
  "依頼人名カナ" TEXT,
  "取組日" TEXT,                   -- 'MMDD' as received
  "仕向銀行コード" TEXT,
  "仕向銀行名カナ" TEXT,
  "仕向支店コード" TEXT,
  "仕向支店名カナ" TEXT,
  "預金種目" INTEGER,
  "口座番号" TEXT,
  "データ合計件数" INTEGER,
  "合計金額" CURRENCY,
  "データ区分８" INTEGER,
  "振替済件数" INTEGER,
  "振替済金額" CURRENCY,
  "振替不能件数" INTEGER,
  "振替不能金額" CURRENCY
);

-- inquiry result details. FM_IRM06 builds its INSERT from this column order and leaves out
-- the first two columns (the AutoNumber and データ区分２).
CREATE TABLE "Ｗ総振ＤTBL" (
  "ID" INTEGER PRIMARY KEY AUTOINCREMENT,
  "データ区分２" INTEGER,
  "DID" INTEGER,                   -- Ｗ振込ＨＴTBL.ID
  "被仕向銀行コード" TEXT,
  "被仕向銀行名カナ" TEXT,
  "被仕向支店コード" TEXT,
  "被仕向支店名カナ" TEXT,
  "手形交換所番号" TEXT,
  "預金種目" INTEGER,
  "口座番号" TEXT,
  "受取人名カナ" TEXT,
  "振込金額" CURRENCY,
  "新規コード" INTEGER,
  "顧客コード１" TEXT,
  "顧客コード２" TEXT,
  "識別コード" TEXT,
  "受取人番号１" TEXT,
  "受取人番号２" TEXT,
  "付加位置" TEXT,
  "依頼人明細" TEXT,
  "依頼人番号" TEXT,
  "ＥＤＩ明細" TEXT,
  "振込指定区分" INTEGER
);
