-- 金融機関マスタ（銀行・支店）のデータベース: CDZ_BANK（検索・登録）と FMZ_0007（金融機関検索）が使う。
-- sqlite3 FILE ".read db/kinyu.sql" で作成する。名前は cdz_GOM/cdz_GSM の cgs_GINKO_TBL / cgs_SITEN_TBL。
-- 行は出荷しない: 振込先明細の登録時に CDZ_BANK.pfss_BankTouroku / pfss_BranchTouroku が書く。

BEGIN;

CREATE TABLE 銀行TBL (
    銀行コード TEXT PRIMARY KEY,  -- 4桁
    銀行名カナ TEXT,              -- 半角カナ 15
    銀行名漢字 TEXT               -- 20
);

CREATE TABLE 支店TBL (
    銀行コード TEXT,              -- 4桁
    支店コード TEXT,              -- 3桁
    支店名カナ TEXT,              -- 半角カナ 15
    支店名漢字 TEXT,              -- 20
    銀行名カナ TEXT,              -- 登録時の銀行名カナ（CDZ_BANK.pfss_BranchTouroku）
    PRIMARY KEY (銀行コード, 支店コード)
);

COMMIT;
