-- メインデータベース（給与賞与振込・個人住民税）のスキーマと参照データ
-- sqlite3 FILE ".read db/main.sql" で作成する。
-- 名前の英数字は半角で書く（DB層が全角英数字を半角に畳んでから SQL を実行する）。
-- 列の順序はコードが番号で読む順（FL全銀*.DB番号、Fields(i) の複写）に合わせてある。
-- 型: INTEGER / TEXT / DATETIME（'yyyy-MM-dd HH:mm:ss' の文字列）/ CURRENCY（金額）

PRAGMA foreign_keys = OFF;
BEGIN;

-- ============================================================ 振込（給与・賞与、総振・口振のヘッダ）
CREATE TABLE 振込HTTBL (
    ファイル識別番号 INTEGER PRIMARY KEY AUTOINCREMENT, -- 0
    種別名 TEXT,                  -- 1
    ファイル内容 TEXT,            -- 2
    作成者 TEXT,                  -- 3
    作成日 DATETIME,              -- 4
    銀行センター確認コード TEXT,  -- 5
    処理状態 INTEGER,             -- 6
    データ区分1 INTEGER DEFAULT 1,-- 7
    種別コード INTEGER,           -- 8
    CD区分 INTEGER DEFAULT 0,     -- 9
    依頼人コード TEXT,            -- 10
    依頼人名漢字 TEXT,            -- 11
    依頼人名カナ TEXT,            -- 12
    取組日 DATETIME,              -- 13
    仕向銀行コード TEXT,          -- 14
    仕向銀行名漢字 TEXT,          -- 15
    仕向銀行名カナ TEXT,          -- 16
    仕向支店コード TEXT,          -- 17
    仕向支店名漢字 TEXT,          -- 18
    仕向支店名カナ TEXT,          -- 19
    預金種目 INTEGER,             -- 20
    口座番号 TEXT,                -- 21
    データ区分8 INTEGER DEFAULT 8,-- 22
    データ送信件数 INTEGER DEFAULT 0, -- 23
    データ合計件数 INTEGER DEFAULT 0, -- 24
    支払合計金額 CURRENCY DEFAULT 0,  -- 25
    合計金額 CURRENCY DEFAULT 0,      -- 26
    振込手数料合計 CURRENCY DEFAULT 0,-- 27
    先方負担手数料計 CURRENCY DEFAULT 0, -- 28
    当方負担手数料計 CURRENCY DEFAULT 0, -- 29
    識別表示 INTEGER DEFAULT 0,   -- 30
    依頼人明細識別 INTEGER DEFAULT 0, -- 31
    ソート順 INTEGER DEFAULT 0,   -- 32
    伝票開区分 INTEGER DEFAULT 0, -- 33
    当方センター確認コード TEXT,  -- 34
    宛先 TEXT,                    -- 35
    転送日時 DATETIME,            -- 36
    転送状態 INTEGER DEFAULT 0    -- 37
);

CREATE TABLE 給賞DTBL (
    ファイル識別番号 INTEGER,     -- 0
    ID INTEGER PRIMARY KEY AUTOINCREMENT, -- 1
    データ区分2 INTEGER DEFAULT 2,-- 2
    被仕向銀行コード TEXT,        -- 3
    被仕向銀行名漢字 TEXT,        -- 4
    被仕向銀行名カナ TEXT,        -- 5
    被仕向支店コード TEXT,        -- 6
    被仕向支店名漢字 TEXT,        -- 7
    被仕向支店名カナ TEXT,        -- 8
    手形交換所番号 TEXT,          -- 9
    預金種目 INTEGER,             -- 10
    口座番号 TEXT,                -- 11
    預金者名漢字 TEXT,            -- 12
    預金者名カナ TEXT,            -- 13
    預金者名ソートカナ TEXT,      -- 14
    振込金額 CURRENCY DEFAULT 0,  -- 15
    新規コード INTEGER DEFAULT 0, -- 16
    社員コード TEXT,              -- 17
    所属コード TEXT,              -- 18
    振込手数料 CURRENCY DEFAULT 0,-- 19
    明細作成日 DATETIME,          -- 20
    通番 INTEGER                  -- 21
);
CREATE INDEX 給賞DTBL_ファイル識別番号 ON 給賞DTBL(ファイル識別番号);

CREATE TABLE 総振DTBL (
    ファイル識別番号 INTEGER,
    ID INTEGER PRIMARY KEY AUTOINCREMENT,
    データ区分2 INTEGER DEFAULT 2,
    被仕向銀行コード TEXT,
    被仕向銀行名漢字 TEXT,
    被仕向支店コード TEXT,
    被仕向支店名漢字 TEXT,
    受取人名カナ TEXT,
    受取人名漢字 TEXT,
    受取人名ソートカナ TEXT,
    振込金額 CURRENCY DEFAULT 0,
    受取人番号1 TEXT,
    受取人番号2 TEXT,
    振込指定区分 INTEGER,
    識別コード TEXT,
    EDI明細 TEXT,
    依頼人番号 TEXT,
    依頼人明細 TEXT,
    振込手数料仮 CURRENCY DEFAULT 0,
    振込手数料実 CURRENCY DEFAULT 0,
    振込手数料負担 INTEGER DEFAULT 0,
    先方負担手数料 CURRENCY DEFAULT 0,
    支払金額 CURRENCY DEFAULT 0,
    調整値有無 INTEGER DEFAULT 0,
    伝票有無 INTEGER DEFAULT 0,
    伝票件数 INTEGER DEFAULT 0,
    付加位置 INTEGER DEFAULT 0,
    明細作成日 DATETIME
);

CREATE TABLE 口振DTBL (
    ファイル識別番号 INTEGER,
    ID INTEGER PRIMARY KEY AUTOINCREMENT,
    データ区分2 INTEGER DEFAULT 2,
    引落銀行コード TEXT,
    引落銀行名漢字 TEXT,
    引落支店コード TEXT,
    引落支店名漢字 TEXT,
    預金種目 INTEGER,
    口座番号 TEXT,
    預金者名カナ TEXT,
    預金者名漢字 TEXT,
    預金者名ソートカナ TEXT,
    引落金額 CURRENCY DEFAULT 0,
    新規コード INTEGER DEFAULT 0,
    顧客コード TEXT,
    明細作成日 DATETIME
);

-- ============================================================ 個人住民税
CREATE TABLE 個税HTTBL (
    ファイル識別番号 INTEGER PRIMARY KEY AUTOINCREMENT, -- 0
    種別名 TEXT,                  -- 1
    ファイル内容 TEXT,            -- 2
    作成者 TEXT,                  -- 3
    作成日 DATETIME,              -- 4
    銀行センター確認コード TEXT,  -- 5
    処理状態 INTEGER,             -- 6
    データ区分1 INTEGER DEFAULT 1,-- 7
    種別コード INTEGER,           -- 8
    CD区分 INTEGER DEFAULT 0,     -- 9
    委託者コード TEXT,            -- 10
    取引支店コード TEXT,          -- 11
    納期限 TEXT,                  -- 12 YYMMDD
    納付月分 TEXT,                -- 13 YYMM
    委託者名漢字 TEXT,            -- 14
    委託者名カナ TEXT,            -- 15
    住所漢字 TEXT,                -- 16
    住所カナ TEXT,                -- 17
    データ区分8 INTEGER DEFAULT 8,-- 18
    給与合計件数 INTEGER DEFAULT 0, -- 19
    給与合計金額 CURRENCY DEFAULT 0,-- 20
    退職合計件数 INTEGER DEFAULT 0, -- 21
    退職合計金額 CURRENCY DEFAULT 0,-- 22
    合計件数 INTEGER DEFAULT 0,   -- 23
    データ送信件数 INTEGER DEFAULT 0, -- 24
    データ合計件数 INTEGER DEFAULT 0, -- 25
    合計金額 CURRENCY DEFAULT 0,  -- 26
    銀行コード TEXT,              -- 27
    銀行名漢字 TEXT,              -- 28
    銀行名カナ TEXT,              -- 29
    支店コード TEXT,              -- 30
    支店名漢字 TEXT,              -- 31
    支店名カナ TEXT,              -- 32
    預金種目 INTEGER,             -- 33
    口座番号 TEXT,                -- 34
    ソート順 INTEGER DEFAULT 0,   -- 35
    当方センター確認コード TEXT,  -- 36
    宛先 TEXT,                    -- 37
    転送日時 DATETIME,            -- 38
    転送状態 INTEGER DEFAULT 0    -- 39
);

CREATE TABLE 個税DTBL (
    ファイル識別番号 INTEGER,     -- 0
    ID INTEGER PRIMARY KEY AUTOINCREMENT, -- 1
    データ区分2 INTEGER DEFAULT 2,-- 2
    市町村コード INTEGER,         -- 3
    市町村名漢字 TEXT,            -- 4
    市町村名カナ TEXT,            -- 5
    指定番号 TEXT,                -- 6
    給与所得者異動コード INTEGER DEFAULT 0, -- 7
    給与件数 INTEGER DEFAULT 0,   -- 8
    給与金額 CURRENCY DEFAULT 0,  -- 9
    退職者件数 INTEGER DEFAULT 0, -- 10
    退職者金額 CURRENCY DEFAULT 0,-- 11
    合計件数 INTEGER DEFAULT 0,   -- 12
    合計金額 CURRENCY DEFAULT 0,  -- 13
    人員 INTEGER DEFAULT 0,       -- 14
    支払金額 CURRENCY DEFAULT 0,  -- 15
    市町村民税 CURRENCY DEFAULT 0,-- 16
    都道府県民税 CURRENCY DEFAULT 0, -- 17
    明細作成日 DATETIME,          -- 18
    通番 INTEGER                  -- 19
);
CREATE INDEX 個税DTBL_ファイル識別番号 ON 個税DTBL(ファイル識別番号);

-- ============================================================ 法人住民税（コンバータのみ）
CREATE TABLE 法税HTTBL (
    ファイル識別番号 INTEGER PRIMARY KEY AUTOINCREMENT, -- 0
    種別名 TEXT,                  -- 1
    ファイル内容 TEXT,            -- 2
    作成者 TEXT,                  -- 3
    作成日 DATETIME,              -- 4
    銀行センター確認コード TEXT,  -- 5
    処理状態 INTEGER,             -- 6
    種別コード INTEGER,           -- 7
    新種別コード INTEGER,         -- 8
    依頼人コード TEXT,            -- 9
    取引支店コード TEXT,          -- 10
    貴社名漢字 TEXT,              -- 11
    貴社所在地上段漢字 TEXT,      -- 12
    退職年金サイン TEXT,          -- 13
    法都法人税割額 CURRENCY DEFAULT 0, -- 14
    法都均等割額 CURRENCY DEFAULT 0,   -- 15
    法都延滞金 CURRENCY DEFAULT 0,     -- 16
    法都計 CURRENCY DEFAULT 0,         -- 17
    法事所得割額 CURRENCY DEFAULT 0,   -- 18
    法事付加価値割額 CURRENCY DEFAULT 0, -- 19
    法事資本割額 CURRENCY DEFAULT 0,   -- 20
    法事収入割額 CURRENCY DEFAULT 0,   -- 21
    法事延滞金 CURRENCY DEFAULT 0,     -- 22
    法事過小申告加算金 CURRENCY DEFAULT 0, -- 23
    法事不申告加算金 CURRENCY DEFAULT 0,   -- 24
    法事重加算金 CURRENCY DEFAULT 0,   -- 25
    法市法人税割額 CURRENCY DEFAULT 0, -- 26
    法市均等割額 CURRENCY DEFAULT 0,   -- 27
    法市延滞金 CURRENCY DEFAULT 0,     -- 28
    法事計 CURRENCY DEFAULT 0,         -- 29 旧様式(76)の事業税額。CDZ_FLC.pnfs_makeT_TXTtoDB/pnfs_makeT_ZENtoDB が Fields(29) を法事所得割額へ写す
    法市督促手数料 CURRENCY DEFAULT 0, -- 30
    法市合計税額 CURRENCY DEFAULT 0,   -- 31
    データ送信件数 INTEGER DEFAULT 0,  -- 32
    データ合計件数 INTEGER DEFAULT 0,  -- 33
    合計金額 CURRENCY DEFAULT 0,       -- 34
    銀行コード TEXT,              -- 35
    銀行名漢字 TEXT,              -- 36
    銀行名カナ TEXT,              -- 37
    支店コード TEXT,              -- 38
    支店名漢字 TEXT,              -- 39
    支店名カナ TEXT,              -- 40
    預金種目 INTEGER,             -- 41
    口座番号 TEXT,                -- 42
    ソート順 INTEGER DEFAULT 0,   -- 43
    当方センター確認コード TEXT   -- 44
);

CREATE TABLE 法税都DTBL (
    ファイル識別番号 INTEGER,     -- 0
    ID INTEGER PRIMARY KEY AUTOINCREMENT, -- 1
    データ区分2 INTEGER DEFAULT 2,-- 2
    都道府県コード TEXT,          -- 3
    課税事務所名漢字 TEXT,        -- 4
    課税事務所名カナ TEXT,        -- 5
    法都法人税割額 CURRENCY DEFAULT 0, -- 6
    法都均等割額 CURRENCY DEFAULT 0,   -- 7
    法都延滞金 CURRENCY DEFAULT 0,     -- 8
    法事事業税額 CURRENCY DEFAULT 0,   -- 9 旧様式(76)の事業税額。CDZ_FLC.pnfs_makeD_TXTtoDB76/pnfs_makeD_ZENtoDB76 が Fields(9) を法事所得割額へ写す
    法事所得割額 CURRENCY DEFAULT 0,   -- 10
    法事付加価値割額 CURRENCY DEFAULT 0,
    法事資本割額 CURRENCY DEFAULT 0,
    法事収入割額 CURRENCY DEFAULT 0,
    法事特別税額 CURRENCY DEFAULT 0,
    法事延滞金 CURRENCY DEFAULT 0,
    法事過小申告加算金 CURRENCY DEFAULT 0,
    法事不申告加算金 CURRENCY DEFAULT 0,
    法事重加算金 CURRENCY DEFAULT 0,
    明細作成日 DATETIME
);

CREATE TABLE 法税市DTBL (
    ファイル識別番号 INTEGER,
    ID INTEGER PRIMARY KEY AUTOINCREMENT,
    データ区分2 INTEGER DEFAULT 2,
    市町村コード TEXT,
    市町村名漢字 TEXT,
    市町村名カナ TEXT,
    法市法人税割額 CURRENCY DEFAULT 0,
    法市均等割額 CURRENCY DEFAULT 0,
    法市延滞金 CURRENCY DEFAULT 0,
    法市督促手数料 CURRENCY DEFAULT 0,
    明細作成日 DATETIME
);

-- ============================================================ 照会の作業表（FRECEIVE の取込先）
CREATE TABLE W振込HTTBL (
    ID INTEGER PRIMARY KEY AUTOINCREMENT,
    データ区分1 INTEGER,
    種別コード INTEGER,
    CD区分 INTEGER,
    依頼人コード TEXT,
    依頼人名カナ TEXT,
    取組日 TEXT,                  -- MMDD
    仕向銀行コード TEXT,
    仕向銀行名カナ TEXT,
    仕向支店コード TEXT,
    仕向支店名カナ TEXT,
    預金種目 INTEGER,
    口座番号 TEXT,
    データ区分8 INTEGER,
    データ合計件数 INTEGER DEFAULT 0,
    合計金額 CURRENCY DEFAULT 0,
    振替済件数 INTEGER DEFAULT 0,
    振替済金額 CURRENCY DEFAULT 0,
    振替不能件数 INTEGER DEFAULT 0,
    振替不能金額 CURRENCY DEFAULT 0
);

CREATE TABLE W給賞DTBL (
    DID INTEGER,
    ID INTEGER PRIMARY KEY AUTOINCREMENT,
    データ区分2 INTEGER,
    被仕向銀行コード TEXT,
    被仕向銀行名カナ TEXT,
    被仕向支店コード TEXT,
    被仕向支店名カナ TEXT,
    手形交換所番号 TEXT,
    預金種目 INTEGER,
    口座番号 TEXT,
    預金者名カナ TEXT,
    振込金額 CURRENCY DEFAULT 0,
    新規コード INTEGER,
    社員コード TEXT,
    所属コード TEXT
);

CREATE TABLE W個税HTTBL (
    ID INTEGER PRIMARY KEY AUTOINCREMENT,
    データ区分1 INTEGER,
    種別コード INTEGER,
    CD区分 INTEGER,
    委託者コード TEXT,
    取引支店コード TEXT,
    納期限 TEXT,                  -- YYMMDD
    納付月分 TEXT,                -- YYMM
    委託者名カナ TEXT,
    住所 TEXT,
    データ区分8 INTEGER,
    給与合計件数 INTEGER DEFAULT 0,
    給与合計金額 CURRENCY DEFAULT 0,
    退職合計件数 INTEGER DEFAULT 0,
    退職合計金額 CURRENCY DEFAULT 0,
    データ合計件数 INTEGER DEFAULT 0,
    合計金額 CURRENCY DEFAULT 0,
    明細件数 INTEGER DEFAULT 0
);

CREATE TABLE W個税DTBL (
    DID INTEGER,
    ID INTEGER PRIMARY KEY AUTOINCREMENT,
    データ区分2 INTEGER,
    市町村コード INTEGER,
    市町村名 TEXT,
    指定番号 TEXT,
    給与所得者異動コード INTEGER DEFAULT 0,
    給与件数 INTEGER DEFAULT 0,
    給与金額 CURRENCY DEFAULT 0,
    退職者件数 INTEGER DEFAULT 0,
    退職者金額 CURRENCY DEFAULT 0,
    合計件数 INTEGER DEFAULT 0,
    合計金額 CURRENCY DEFAULT 0,
    人員 INTEGER DEFAULT 0,
    支払金額 CURRENCY DEFAULT 0,
    市町村民税 CURRENCY DEFAULT 0,
    都道府県民税 CURRENCY DEFAULT 0
);

-- ============================================================ 合計報告
CREATE TABLE 合計報告TBL (
    ID INTEGER PRIMARY KEY AUTOINCREMENT,
    通信データ種別 INTEGER,
    コード区分 INTEGER,
    データ区分 TEXT,
    データ伝送日 DATETIME,
    データ日付 DATETIME,
    委託者コード TEXT,
    依頼人名 TEXT,
    仕向銀行コード TEXT,
    仕向銀行名 TEXT,
    仕向支店コード TEXT,
    仕向支店名 TEXT,
    預金種目 INTEGER,
    口座番号 TEXT,
    納付期限 TEXT,
    合計報告件数 INTEGER DEFAULT 0,
    合計報告金額 CURRENCY DEFAULT 0,
    既報告件数 INTEGER DEFAULT 0,
    既報告金額 CURRENCY DEFAULT 0,
    追加報告件数 INTEGER DEFAULT 0,
    追加報告金額 CURRENCY DEFAULT 0,
    報告状況 INTEGER DEFAULT 0
);

CREATE TABLE W合計報告表示TBL (
    番号 INTEGER,
    照会内容 TEXT,
    会社コード TEXT,
    振込依頼人名 TEXT,
    銀行コード TEXT,
    銀行名 TEXT,
    支店コード TEXT,
    支店名 TEXT,
    預金種目 TEXT,
    口座番号 TEXT,
    口座番号2 TEXT,
    振込指定年 TEXT,
    振込指定月日 TEXT,
    振込指定日 TEXT,
    納付期限 TEXT,
    送信年 TEXT,
    送信月日 TEXT,
    送信日 TEXT,
    振込口数 INTEGER,
    振込金額 CURRENCY,
    合計口数 TEXT,
    合計金額 TEXT,
    承認状況 TEXT,
    印刷時刻 TEXT
);

-- ============================================================ 通信の記録・転送メモ
CREATE TABLE 通信履歴TBL (
    ID INTEGER PRIMARY KEY AUTOINCREMENT,
    通信日付 DATETIME,
    開始時間 TEXT,
    終了時間 TEXT,
    サービス名 INTEGER,
    センター識別 INTEGER,
    会社コード TEXT,
    支店コード TEXT,
    支店名 TEXT,
    科目 INTEGER,
    口座番号 TEXT,
    指定日 TEXT,
    合計件数 INTEGER,
    合計金額 CURRENCY,
    通信結果 TEXT,
    銀行確認 TEXT,
    当方確認 TEXT
);

CREATE TABLE 転送メモ履歴TBL (
    メモ種類 INTEGER,             -- 0 宛先 / 1 転送者 / 2 コメント
    メモ TEXT,
    更新日時 DATETIME
);

-- ============================================================ 利用者が登録する設定（行は出荷しない）
CREATE TABLE 口座名義TBL (
    口座登録番号 INTEGER PRIMARY KEY AUTOINCREMENT,
    銀行センター確認コード TEXT,
    当方センター確認コード TEXT,
    銀行コード TEXT,
    銀行名カナ TEXT,
    銀行名漢字 TEXT,
    支店コード TEXT,
    支店名カナ TEXT,
    支店名漢字 TEXT,
    科目コード INTEGER,
    口座番号 TEXT,                -- '000' + 7桁
    口座名カナ TEXT,
    口座名漢字 TEXT
);

CREATE TABLE 会社コードTBL (
    口座登録番号 INTEGER,
    会社コード TEXT,
    メモ情報 TEXT
);

CREATE TABLE 通信情報TBL (
    センター識別 INTEGER,
    銀行センター確認コード TEXT,
    相手センター名 TEXT,
    使用電話番号 TEXT,
    使用通信モード INTEGER,
    データ圧縮機能有無 INTEGER,
    電話番号1 TEXT,
    電話番号2 TEXT,
    電話番号3 TEXT,
    電話番号4 TEXT,
    通信モード1 TEXT,
    通信モード2 TEXT,
    通信モード3 TEXT,
    通信モード4 TEXT,
    有無1 INTEGER,
    有無2 INTEGER,
    有無3 INTEGER,
    有無4 INTEGER,
    使用の有無1 INTEGER,
    使用の有無2 INTEGER,
    使用の有無3 INTEGER,
    使用の有無4 INTEGER
);

-- 手数料TBL: 列 4..53 を CDZ_FLC.pnfs_CalcChargeIK が番号で読む（金額帯 b の列 4+(b-1)*10+k、
-- k: 0 下限（以上）, 1 上限（未満）, 2/3 同一店 仮/実, 4/5 本支店 仮/実, 6/7 他行電信 仮/実, 8/9 他行文書 仮/実）
CREATE TABLE 手数料TBL (
    銀行コード TEXT PRIMARY KEY,  -- 0
    給賞当行 CURRENCY DEFAULT 0,  -- 1
    給賞本支 CURRENCY DEFAULT 0,  -- 2
    給賞他行 CURRENCY DEFAULT 0,  -- 3
    総振下限1 CURRENCY, 総振上限1 CURRENCY, 総振同一店仮1 CURRENCY, 総振同一店実1 CURRENCY, 総振本支店仮1 CURRENCY, 総振本支店実1 CURRENCY, 総振他行電信仮1 CURRENCY, 総振他行電信実1 CURRENCY, 総振他行文書仮1 CURRENCY, 総振他行文書実1 CURRENCY,
    総振下限2 CURRENCY, 総振上限2 CURRENCY, 総振同一店仮2 CURRENCY, 総振同一店実2 CURRENCY, 総振本支店仮2 CURRENCY, 総振本支店実2 CURRENCY, 総振他行電信仮2 CURRENCY, 総振他行電信実2 CURRENCY, 総振他行文書仮2 CURRENCY, 総振他行文書実2 CURRENCY,
    総振下限3 CURRENCY, 総振上限3 CURRENCY, 総振同一店仮3 CURRENCY, 総振同一店実3 CURRENCY, 総振本支店仮3 CURRENCY, 総振本支店実3 CURRENCY, 総振他行電信仮3 CURRENCY, 総振他行電信実3 CURRENCY, 総振他行文書仮3 CURRENCY, 総振他行文書実3 CURRENCY,
    総振下限4 CURRENCY, 総振上限4 CURRENCY, 総振同一店仮4 CURRENCY, 総振同一店実4 CURRENCY, 総振本支店仮4 CURRENCY, 総振本支店実4 CURRENCY, 総振他行電信仮4 CURRENCY, 総振他行電信実4 CURRENCY, 総振他行文書仮4 CURRENCY, 総振他行文書実4 CURRENCY,
    総振下限5 CURRENCY, 総振上限5 CURRENCY, 総振同一店仮5 CURRENCY, 総振同一店実5 CURRENCY, 総振本支店仮5 CURRENCY, 総振本支店実5 CURRENCY, 総振他行電信仮5 CURRENCY, 総振他行電信実5 CURRENCY, 総振他行文書仮5 CURRENCY, 総振他行文書実5 CURRENCY
);

CREATE TABLE 銀行グループ情報TBL (
    銀行コード TEXT PRIMARY KEY,
    グループID INTEGER
);

CREATE TABLE 支店グループ被仕向店TBL (
    銀行コード TEXT,
    仕向支店コード TEXT,
    被仕向支店コード TEXT,
    手数料計算適用有無 TEXT,      -- '1' = 本支店扱い
    適用開始振込指定日 DATETIME
);

-- ============================================================ 単一行の設定表（EOF を見ずに読まれる）
CREATE TABLE 共通TBL (
    管理者キー使用有無 INTEGER
);
INSERT INTO 共通TBL (管理者キー使用有無) VALUES (0);

CREATE TABLE 管理者キーTBL (
    キー区分 TEXT,
    管理者キー TEXT
);

CREATE TABLE オプション機能設定情報TBL (
    送信記録票自動出力設定有無 TEXT,          -- '1' = 送信記録票を自動出力
    データ伝送用の合計票自動出力有無 INTEGER  -- 1 = 合計票を自動出力
);
INSERT INTO オプション機能設定情報TBL VALUES ('0', 0);

-- ============================================================ コード表
CREATE TABLE CS処理状態 (コード INTEGER PRIMARY KEY, 内容 TEXT);
INSERT INTO CS処理状態 VALUES
    (1, '作成中'),
    (2, '確認済'),
    (4, '送信済'),
    (5, '取込済'),
    (9, '送信済');

CREATE TABLE CS種別 (コード INTEGER PRIMARY KEY, 内容 TEXT);
INSERT INTO CS種別 VALUES
    (11, '給与振込'),
    (12, '賞与振込'),
    (21, '総合振込'),
    (24, '支払'),
    (76, '法人都道府県民税（旧）'),
    (77, '法人市町村民税（旧）'),
    (86, '法人都道府県民税'),
    (87, '法人市町村民税'),
    (91, '口座振替'),
    (96, '法人都道府県民税・事業税'),
    (99, '個人住民税');

CREATE TABLE CS預金種目 (コード INTEGER PRIMARY KEY, 内容 TEXT);
INSERT INTO CS預金種目 VALUES
    (1, '普通'),
    (2, '当座'),
    (3, '通知'),
    (4, '貯蓄'),
    (9, 'その他');

CREATE TABLE CS転送状態 (コード INTEGER PRIMARY KEY, 内容 TEXT);
INSERT INTO CS転送状態 VALUES
    (0, '未転送'),
    (1, '転送済'),
    (2, '受取済');

CREATE TABLE CS異動 (コード INTEGER PRIMARY KEY, 内容 TEXT);
INSERT INTO CS異動 VALUES
    (0, '異動なし'),
    (1, '異動あり');

CREATE TABLE CS都道府県 (コード INTEGER PRIMARY KEY);
WITH RECURSIVE n(c) AS (SELECT 1 UNION ALL SELECT c + 1 FROM n WHERE c < 47)
INSERT INTO CS都道府県 (コード) SELECT c FROM n;

-- 全銀ヘッダの種別コードとして受け付けるコード。旧フォーマットフラグ 1 = 旧様式（76, 77）
CREATE TABLE CS納付 (コード INTEGER PRIMARY KEY, 旧フォーマットフラグ INTEGER DEFAULT 0);
INSERT INTO CS納付 VALUES
    (11, 0), (12, 0), (21, 0), (76, 1), (77, 1), (86, 0), (87, 0), (91, 0), (96, 0), (99, 0);

-- 通信履歴TBL.サービス名 の表示名
CREATE TABLE CS振込種類 (ID INTEGER PRIMARY KEY, 振込種類 TEXT);
INSERT INTO CS振込種類 VALUES
    (214, '総合振込合計報告照会'),
    (221, '給与振込'),
    (222, '給与振込明細照会'),
    (223, '給与振込合計照会'),
    (224, '給与振込合計報告照会'),
    (231, '賞与振込'),
    (232, '賞与振込明細照会'),
    (233, '賞与振込合計照会'),
    (234, '賞与振込合計報告照会'),
    (251, '個人住民税'),
    (252, '個人住民税明細照会'),
    (253, '個人住民税合計照会'),
    (254, '個人住民税合計報告照会'),
    (255, '個人住民税合計報告承認'),
    (257, '個人住民税');

-- ============================================================ 全銀レコード様式（120 バイト固定長）
-- 種類: 1 ヘッダ, 2 データ, 3 トレーラ, 4 エンド。番号順に並べた項目が 開始位置/サイズ でレコードを埋める。
-- DB番号: コンバータが開く表（ヘッダ・トレーラ・エンドは *HTTBL、データは *DTBL）の SELECT * の列番号（0 起算）。
-- データ型/データ型DB: 'N' 右詰め前ゼロ, 'C' 左詰め後ろ空白（出力/取込）。
-- 特殊（出力, CDZ_FLC.pffs_ChangeDBtoZEN）: 0 DB の値, 1 空白, 2 DB の日付を月日(MMDD), 3 エンドの '9',
--   4 ゼロ, 5 空白(飛ばす), 6 DB の値, 7 カナ氏名, 8 氏名, 9 合計件数, 10 DB の値, 11 連番。特殊DB は取込側の同じ規則。
-- チェック: 0 = 検査なし。
CREATE TABLE FL全銀給賞情報 (番号 INTEGER, 種類 INTEGER, 項目名 TEXT, 開始位置 INTEGER, サイズ INTEGER, DB番号 INTEGER, データ型 TEXT, データ型DB TEXT, 特殊 INTEGER, 特殊DB INTEGER, チェック INTEGER DEFAULT 0);
CREATE TABLE FL全銀個税情報 (番号 INTEGER, 種類 INTEGER, 項目名 TEXT, 開始位置 INTEGER, サイズ INTEGER, DB番号 INTEGER, データ型 TEXT, データ型DB TEXT, 特殊 INTEGER, 特殊DB INTEGER, チェック INTEGER DEFAULT 0);
CREATE TABLE FL全銀個税情報（旧さくら銀行用） (番号 INTEGER, 種類 INTEGER, 項目名 TEXT, 開始位置 INTEGER, サイズ INTEGER, DB番号 INTEGER, データ型 TEXT, 特殊 INTEGER, チェック INTEGER DEFAULT 0);
-- コンバータが名を挙げるが、どのジョブからも呼ばれない様式（行は出荷しない）
CREATE TABLE FL全銀総振情報 (番号 INTEGER, 種類 INTEGER, 項目名 TEXT, 開始位置 INTEGER, サイズ INTEGER, DB番号 INTEGER, データ型 TEXT, データ型DB TEXT, 特殊 INTEGER, 特殊DB INTEGER, チェック INTEGER DEFAULT 0);
CREATE TABLE FL全銀口振情報 (番号 INTEGER, 種類 INTEGER, 項目名 TEXT, 開始位置 INTEGER, サイズ INTEGER, DB番号 INTEGER, データ型 TEXT, データ型DB TEXT, 特殊 INTEGER, 特殊DB INTEGER, チェック INTEGER DEFAULT 0);
CREATE TABLE FL全銀支払情報 (番号 INTEGER, 種類 INTEGER, 項目名 TEXT, 開始位置 INTEGER, サイズ INTEGER, DB番号 INTEGER, データ型 TEXT, データ型DB TEXT, 特殊 INTEGER, 特殊DB INTEGER, チェック INTEGER DEFAULT 0);
CREATE TABLE FL全銀法税都情報 (番号 INTEGER, 種類 INTEGER, 項目名 TEXT, 開始位置 INTEGER, サイズ INTEGER, DB番号 INTEGER, データ型 TEXT, データ型DB TEXT, 特殊 INTEGER, 特殊DB INTEGER, チェック INTEGER DEFAULT 0);
CREATE TABLE FL全銀法税市情報 (番号 INTEGER, 種類 INTEGER, 項目名 TEXT, 開始位置 INTEGER, サイズ INTEGER, DB番号 INTEGER, データ型 TEXT, データ型DB TEXT, 特殊 INTEGER, 特殊DB INTEGER, チェック INTEGER DEFAULT 0);
CREATE TABLE FL全銀法税都情報新 (番号 INTEGER, 種類 INTEGER, 項目名 TEXT, 開始位置 INTEGER, サイズ INTEGER, DB番号 INTEGER, データ型 TEXT, データ型DB TEXT, 特殊 INTEGER, 特殊DB INTEGER, チェック INTEGER DEFAULT 0);
CREATE TABLE FL全銀法税市情報新 (番号 INTEGER, 種類 INTEGER, 項目名 TEXT, 開始位置 INTEGER, サイズ INTEGER, DB番号 INTEGER, データ型 TEXT, データ型DB TEXT, 特殊 INTEGER, 特殊DB INTEGER, チェック INTEGER DEFAULT 0);
CREATE TABLE FL全銀法税都情報新2 (番号 INTEGER, 種類 INTEGER, 項目名 TEXT, 開始位置 INTEGER, サイズ INTEGER, DB番号 INTEGER, データ型 TEXT, データ型DB TEXT, 特殊 INTEGER, 特殊DB INTEGER, チェック INTEGER DEFAULT 0);

-- 給与・賞与振込（種別 11/12）。HT = 振込HTTBL, D = 給賞DTBL。
-- 取込側 FM_KYM06.pnss_TransHD/TransDT/TransTR の読み幅と同じ。
INSERT INTO FL全銀給賞情報 (種類, 番号, 項目名, 開始位置, サイズ, DB番号, データ型, 特殊) VALUES
    (1,  1, 'データ区分',       1,   1,  7, 'N', 0),
    (1,  2, '種別コード',       2,   2,  8, 'N', 0),
    (1,  3, 'コード区分',       4,   1,  9, 'N', 0),
    (1,  4, '依頼人コード',     5,  10, 10, 'N', 0),
    (1,  5, '依頼人名',        15,  40, 12, 'C', 0),
    (1,  6, '取組日',          55,   4, 13, 'N', 2),
    (1,  7, '仕向銀行番号',    59,   4, 14, 'N', 0),
    (1,  8, '仕向銀行名',      63,  15, 16, 'C', 0),
    (1,  9, '仕向支店番号',    78,   3, 17, 'N', 0),
    (1, 10, '仕向支店名',      81,  15, 19, 'C', 0),
    (1, 11, '預金種目',        96,   1, 20, 'N', 0),
    (1, 12, '口座番号',        97,   7, 21, 'N', 0),
    (1, 13, 'ダミー',         104,  17,  0, 'C', 1),
    (2,  1, 'データ区分',       1,   1,  2, 'N', 0),
    (2,  2, '被仕向銀行番号',   2,   4,  3, 'N', 0),
    (2,  3, '被仕向銀行名',     6,  15,  5, 'C', 0),
    (2,  4, '被仕向支店番号',  21,   3,  6, 'N', 0),
    (2,  5, '被仕向支店名',    24,  15,  8, 'C', 0),
    (2,  6, '手形交換所番号',  39,   4,  9, 'N', 0),
    (2,  7, '預金種目',        43,   1, 10, 'N', 0),
    (2,  8, '口座番号',        44,   7, 11, 'N', 0),
    (2,  9, '受取人名',        51,  30, 13, 'C', 0),
    (2, 10, '振込金額',        81,  10, 15, 'N', 0),
    (2, 11, '新規コード',      91,   1, 16, 'N', 0),
    (2, 12, '社員番号',        92,  10, 17, 'N', 0),
    (2, 13, '所属コード',     102,  10, 18, 'N', 0),
    (2, 14, 'ダミー',         112,   9,  0, 'C', 1),
    (3,  1, 'データ区分',       1,   1, 22, 'N', 0),
    (3,  2, '合計件数',         2,   6, 24, 'N', 9),
    (3,  3, '合計金額',         8,  12, 26, 'N', 0),
    (3,  4, 'ダミー',          20, 101,  0, 'C', 1),
    (4,  1, 'データ区分',       1,   1,  0, 'N', 3),
    (4,  2, 'ダミー',           2, 119,  0, 'C', 1);
UPDATE FL全銀給賞情報 SET データ型DB = データ型, 特殊DB = 特殊;

-- 個人住民税（種別 99）。HT = 個税HTTBL, D = 個税DTBL。
-- 取込側 FM_SIM06.pnss_TransHD/TransDT/TransTR の読み幅と同じ。
INSERT INTO FL全銀個税情報 (種類, 番号, 項目名, 開始位置, サイズ, DB番号, データ型, 特殊) VALUES
    (1,  1, 'データ区分',       1,   1,  7, 'N', 0),
    (1,  2, '種別コード',       2,   2,  8, 'N', 0),
    (1,  3, 'コード区分',       4,   1,  9, 'N', 0),
    (1,  4, '委託者コード',     5,  10, 10, 'N', 0),
    (1,  5, '取引支店コード',  15,   3, 11, 'N', 0),
    (1,  6, '納期限',          18,   6, 12, 'N', 0),
    (1,  7, '納付月分',        24,   4, 13, 'N', 0),
    (1,  8, '委託者名',        28,  40, 15, 'C', 0),
    (1,  9, '住所',            68,  50, 17, 'C', 0),
    (1, 10, 'ダミー',         118,   3,  0, 'C', 1),
    (2,  1, 'データ区分',       1,   1,  2, 'N', 0),
    (2,  2, '市町村コード',     2,   6,  3, 'N', 0),
    (2,  3, '市町村名',         8,  15,  5, 'C', 0),
    (2,  4, '指定番号',        23,  15,  6, 'C', 0),
    (2,  5, '異動',            38,   1,  7, 'N', 0),
    (2,  6, '給与件数',        39,   5,  8, 'N', 0),
    (2,  7, '給与金額',        44,   9,  9, 'N', 0),
    (2,  8, '退職者件数',      53,   5, 10, 'N', 0),
    (2,  9, '退職者金額',      58,   9, 11, 'N', 0),
    (2, 10, '合計件数',        67,   5, 12, 'N', 0),
    (2, 11, '合計金額',        72,   9, 13, 'N', 0),
    (2, 12, '人員',            81,   3, 14, 'N', 0),
    (2, 13, '支払金額',        84,  10, 15, 'N', 0),
    (2, 14, '市町村民税',      94,   9, 16, 'N', 0),
    (2, 15, '都道府県民税',   103,   9, 17, 'N', 0),
    (2, 16, 'ダミー',         112,   9,  0, 'C', 1),
    (3,  1, 'データ区分',       1,   1, 18, 'N', 0),
    (3,  2, '給与合計件数',     2,   7, 19, 'N', 0),
    (3,  3, '給与合計金額',     9,  11, 20, 'N', 0),
    (3,  4, '退職合計件数',    20,   7, 21, 'N', 0),
    (3,  5, '退職合計金額',    27,  11, 22, 'N', 0),
    (3,  6, '合計件数',        38,   7, 25, 'N', 9),
    (3,  7, '合計金額',        45,  11, 26, 'N', 0),
    (3,  8, 'ダミー',          56,  65,  0, 'C', 1),
    (4,  1, 'データ区分',       1,   1,  0, 'N', 3),
    (4,  2, 'ダミー',           2, 119,  0, 'C', 1);
UPDATE FL全銀個税情報 SET データ型DB = データ型, 特殊DB = 特殊;

-- センター識別 5 用: 同じ様式（ヘッダの種別コードはコードが '91' を書く）
INSERT INTO FL全銀個税情報（旧さくら銀行用） (番号, 種類, 項目名, 開始位置, サイズ, DB番号, データ型, 特殊, チェック)
    SELECT 番号, 種類, 項目名, 開始位置, サイズ, DB番号, データ型, 特殊, チェック FROM FL全銀個税情報;

-- ============================================================ 名前で実行される保存クエリ
-- 引数を取るため SQL 文（Jet の PARAMETERS 付き）を持つ。DB 層の ViewsCommand(名前) がこれを引く。
CREATE TABLE SavedQueries (名前 TEXT PRIMARY KEY, SQL TEXT);
INSERT INTO SavedQueries VALUES
    ('Q_KYM5_S通信情報取得',
     'PARAMETERS PARAM1 Text; SELECT 通信情報TBL.銀行センター確認コード, 通信情報TBL.使用電話番号 FROM 通信情報TBL WHERE 通信情報TBL.センター識別 = [PARAM1];'),
    ('Q_SIM5_S通信情報',
     'PARAMETERS PARA1 Text; SELECT 通信情報TBL.銀行センター確認コード, 通信情報TBL.使用電話番号 FROM 通信情報TBL WHERE 通信情報TBL.センター識別 = [PARA1];'),
    ('Q_SIM2_S送信件数',
     'PARAMETERS PARA1 Long; SELECT Count(個税DTBL.ID) AS 件数 FROM 個税DTBL WHERE 個税DTBL.ファイル識別番号 = [PARA1] AND 個税DTBL.合計金額 <> 0;');

COMMIT;
