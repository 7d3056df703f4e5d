-- 金融機関.accdb (vgo_KinyuDB): the bank and branch master the bank/branch lookups search
-- (CDZ_BANK.pffs_BankFind / pffs_BranchFind, the bank search dialog). No banks are shipped: the list is
-- the bank's data, loaded by whoever installs it. CS業態呼称 and CS呼称 of MSコンスタント.accdb are
-- linked at start-up.

-- one row per financial institution
CREATE TABLE "銀行TBL" (
  "銀行コード" TEXT PRIMARY KEY,        -- 4 digits
  "銀行名カナ" TEXT,                    -- half-width kana, as in 全銀 data
  "銀行名漢字" TEXT,
  "業態コード" TEXT                     -- CS業態呼称.コード
);

-- one row per branch
CREATE TABLE "支店TBL" (
  "銀行コード" TEXT NOT NULL,
  "支店コード" TEXT NOT NULL,           -- 3 digits
  "支店名カナ" TEXT,
  "支店名漢字" TEXT,
  "呼称コード" TEXT,                    -- CS呼称.コード
  PRIMARY KEY ("銀行コード", "支店コード")
);

-- saved queries
-- PARAM1: bank code
CREATE VIEW "Q_CDZ_S銀行" AS
SELECT [銀行コード], [銀行名カナ], [銀行名漢字] FROM [銀行TBL]
WHERE [銀行コード] = PARAM1;

-- PARAM1: bank code, PARAM2: bank name (kana), used when PARAM1 is ''; PARAM3: branch code
CREATE VIEW "Q_CDZ_S支店" AS
SELECT [支店TBL].[銀行コード], [支店TBL].[支店コード], [支店TBL].[支店名カナ], [支店TBL].[支店名漢字]
FROM [支店TBL] INNER JOIN [銀行TBL] ON [支店TBL].[銀行コード] = [銀行TBL].[銀行コード]
WHERE [支店TBL].[支店コード] = PARAM3
  AND ([支店TBL].[銀行コード] = PARAM1 OR (PARAM1 = '' AND [銀行TBL].[銀行名カナ] = PARAM2));
