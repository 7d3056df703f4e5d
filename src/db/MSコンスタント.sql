-- MSコンスタント.accdb (vgo_ConstDB): constants shared by the bank search. 金融機関.accdb links these two
-- tables at start-up (pfss_OpenKinyuDB → pffs_CreateComQuery).

-- business-type names (銀行, 信用金庫, ...) by code
CREATE TABLE "CS業態呼称" ("コード" TEXT PRIMARY KEY, "内容" TEXT);

-- name suffixes (本店, 支店, ...) by code
CREATE TABLE "CS呼称" ("コード" TEXT PRIMARY KEY, "内容" TEXT);
