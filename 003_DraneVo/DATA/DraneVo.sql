CREATE TABLE 利用者 (
  利用者番号 SMALLINT, 利用者名・漢字 VARCHAR(20), 利用者名・カナ VARCHAR(40), 郵便番号 VARCHAR(8), 住所１ VARCHAR(40),
  住所２ VARCHAR(30), 電話番号 VARCHAR(15), 緊急電話１ VARCHAR(15), 緊急電話先１ VARCHAR(30), 緊急電話２ VARCHAR(15),
  緊急電話先２ VARCHAR(30), 性別 SMALLINT, 生年月日 VARCHAR(10), 保険種類 SMALLINT, 本人負担率 SMALLINT, 保険者番号 VARCHAR(6),
  保険者名 VARCHAR(16), 被保険者番号 VARCHAR(10), 支給限度基準 INTEGER, 開始年月 VARCHAR(7), 終了年月 VARCHAR(7),
  要介護状態 SMALLINT, サービス状況 SMALLINT, 発生日付 VARCHAR(10), 負担者番号 VARCHAR(8), 受給者番号 VARCHAR(7),
  生活保護介護券 VARCHAR(4), 領収書発行 SMALLINT, PRIMARY KEY (利用者番号)
);
CREATE TABLE ヘルパー (
  ヘルパー員番号 SMALLINT, ヘルパー員漢字 VARCHAR(20), ヘルパー員カナ名 VARCHAR(40), 郵便番号 VARCHAR(8), 住所１ VARCHAR(40),
  住所２ VARCHAR(30), 電話番号 VARCHAR(15), 緊急電話 VARCHAR(15), 性別 SMALLINT, 生年月日 VARCHAR(10),
  入社日 VARCHAR(10), ヘルパー級 SMALLINT, 職種コード SMALLINT, 勤務形態 SMALLINT, 予防・通常 INTEGER, 予防・夜間 INTEGER,
  予防・深夜 INTEGER, 生活援助・通常 INTEGER, 生活援助・夜間 INTEGER, 生活援助・深夜 INTEGER, 身体生活生活・通常 INTEGER,
  身体生活生活・夜間 INTEGER, 身体生活生活・深夜 INTEGER, 身体生活同等・通常 INTEGER, 身体生活同等・夜間 INTEGER, 身体生活同等・深夜 INTEGER,
  身体生活身体・通常 INTEGER, 身体生活身体・夜間 INTEGER, 身体生活身体・深夜 INTEGER, 身体介護・通常 INTEGER, 身体介護・夜間 INTEGER,
  身体介護・深夜 INTEGER, メールアドレス VARCHAR(32), PRIMARY KEY (ヘルパー員番号)
);
CREATE TABLE ヘルパー員予定 (
  ID INTEGER PRIMARY KEY AUTOINCREMENT, 年 SMALLINT, 月 SMALLINT, 利用者番号 SMALLINT, 番号 SMALLINT,
  日 SMALLINT, 種類 SMALLINT, 項目 SMALLINT, ヘルパー員番号 SMALLINT, 開始時間 VARCHAR(4), 終了時間 VARCHAR(4),
  予定 SMALLINT, 交通費 SMALLINT, 休日費 SMALLINT, 介護種類 SMALLINT
);
CREATE TABLE ヘルパー員実績 (
  ID INTEGER PRIMARY KEY AUTOINCREMENT, 年 SMALLINT, 月 SMALLINT, 利用者番号 SMALLINT, 番号 SMALLINT,
  日 SMALLINT, 種類 SMALLINT, 項目 SMALLINT, ヘルパー員番号 SMALLINT, 開始時間 VARCHAR(4), 終了時間 VARCHAR(4),
  実績 SMALLINT, 交通費 SMALLINT, 休日費 SMALLINT, 介護種類 SMALLINT
);
CREATE TABLE 利用者予定 (
  ID INTEGER PRIMARY KEY AUTOINCREMENT, 年 SMALLINT, 月 SMALLINT, 利用者番号 SMALLINT, 番号 SMALLINT,
  サービス事業所番号 SMALLINT, 予定1 SMALLINT, 予定2 SMALLINT, 予定3 SMALLINT, 予定4 SMALLINT, 予定5 SMALLINT,
  予定6 SMALLINT, 予定7 SMALLINT, 予定8 SMALLINT, 予定9 SMALLINT, 予定10 SMALLINT, 予定11 SMALLINT,
  予定12 SMALLINT, 予定13 SMALLINT, 予定14 SMALLINT, 予定15 SMALLINT, 予定16 SMALLINT, 予定17 SMALLINT,
  予定18 SMALLINT, 予定19 SMALLINT, 予定20 SMALLINT, 予定21 SMALLINT, 予定22 SMALLINT, 予定23 SMALLINT,
  予定24 SMALLINT, 予定25 SMALLINT, 予定26 SMALLINT, 予定27 SMALLINT, 予定28 SMALLINT, 予定29 SMALLINT,
  予定30 SMALLINT, 予定31 SMALLINT, 予定合計 SMALLINT
);
CREATE TABLE 利用者実績 (
  ID INTEGER PRIMARY KEY AUTOINCREMENT, 年 SMALLINT, 月 SMALLINT, 利用者番号 SMALLINT, 番号 SMALLINT,
  サービス事業所番号 SMALLINT, 実績1 SMALLINT, 実績2 SMALLINT, 実績3 SMALLINT, 実績4 SMALLINT, 実績5 SMALLINT,
  実績6 SMALLINT, 実績7 SMALLINT, 実績8 SMALLINT, 実績9 SMALLINT, 実績10 SMALLINT, 実績11 SMALLINT,
  実績12 SMALLINT, 実績13 SMALLINT, 実績14 SMALLINT, 実績15 SMALLINT, 実績16 SMALLINT, 実績17 SMALLINT,
  実績18 SMALLINT, 実績19 SMALLINT, 実績20 SMALLINT, 実績21 SMALLINT, 実績22 SMALLINT, 実績23 SMALLINT,
  実績24 SMALLINT, 実績25 SMALLINT, 実績26 SMALLINT, 実績27 SMALLINT, 実績28 SMALLINT, 実績29 SMALLINT,
  実績30 SMALLINT, 実績31 SMALLINT, 実績合計 SMALLINT
);
CREATE TABLE 利用者予定データ (
  ID INTEGER PRIMARY KEY AUTOINCREMENT, 年 SMALLINT, 月 SMALLINT, 利用者番号 SMALLINT, 番号 SMALLINT,
  種類 SMALLINT, 項目 SMALLINT, 単位数 SMALLINT, 開始時間 VARCHAR(4), 終了時間 VARCHAR(4), サービス事業所番号 SMALLINT
);
CREATE TABLE 介護事業所 (
  居宅支援事業所番号 SMALLINT, 居宅支援事業所名 VARCHAR(40), 居宅支援事業所カナ VARCHAR(40), 郵便番号 VARCHAR(8), 住所１ VARCHAR(40),
  住所２ VARCHAR(30), 電話番号 VARCHAR(15), ＦＡＸ VARCHAR(15), 支援事業所番号 VARCHAR(10), PRIMARY KEY (居宅支援事業所番号)
);
CREATE TABLE 介護事業所社員 (
  番号 SMALLINT, 社員名 VARCHAR(20), 社員カナ名 VARCHAR(40), 居宅支援事業所番号 SMALLINT, PRIMARY KEY (番号)
);
CREATE TABLE 介護給付費 (
  ID INTEGER PRIMARY KEY AUTOINCREMENT, 種類 SMALLINT, 項目 SMALLINT, 介護サービス内容 VARCHAR(56), 単位数 SMALLINT,
  要介護有無 SMALLINT, 要介護１ SMALLINT, 要介護２ SMALLINT, 算定区分 SMALLINT, 算定単位 SMALLINT, 介護種類 SMALLINT,
  介護時間開始 VARCHAR(5), 介護時間終了 VARCHAR(5), 新順位 SMALLINT, 看護介護割合 VARCHAR(7)
);
CREATE TABLE ヘルパー職種 (
  コード SMALLINT, 職種名 VARCHAR(20), PRIMARY KEY (コード)
);
CREATE TABLE ヘルパー時給 (
  ヘルパー級 SMALLINT, 通常０ INTEGER, 夜間０ INTEGER, 深夜０ INTEGER, 通常１ INTEGER, 夜間１ INTEGER, 深夜１ INTEGER,
  通常２ INTEGER, 夜間２ INTEGER, 深夜２ INTEGER, 通常３ INTEGER, 夜間３ INTEGER, 深夜３ INTEGER, 通常４ INTEGER,
  夜間４ INTEGER, 深夜４ INTEGER, 通常５ INTEGER, 夜間５ INTEGER, 深夜５ INTEGER, PRIMARY KEY (ヘルパー級)
);
CREATE TABLE 郵便番号テーブル (
  郵便番号 VARCHAR(7), 都道府県 VARCHAR(4), 住所 VARCHAR(40), PRIMARY KEY (郵便番号)
);
CREATE TABLE 保険者 (
  保険者番号 VARCHAR(6), 保険者名 VARCHAR(16), 要支援１ INTEGER, 要支援２ INTEGER, 要介護１ INTEGER, 要介護２ INTEGER,
  要介護３ INTEGER, 要介護４ INTEGER, 要介護５ INTEGER, PRIMARY KEY (保険者番号)
);
CREATE TABLE カレンダー (
  年度 SMALLINT, 月 SMALLINT, 日 SMALLINT, PRIMARY KEY (年度, 月, 日)
);
INSERT INTO 介護給付費 (種類, 項目, 介護サービス内容, 単位数, 要介護有無, 要介護１, 要介護２, 算定区分, 算定単位, 介護種類, 介護時間開始, 介護時間終了, 新順位) VALUES
  (11, 1111, '身体介護１', 244, 1, 3, 7, 0, 0, 6, '00:20', '00:30', 1),
  (11, 1211, '身体介護２', 387, 1, 3, 7, 0, 0, 6, '00:30', '01:00', 2),
  (11, 1311, '身体介護３', 567, 1, 3, 7, 0, 0, 6, '01:00', '01:30', 3),
  (11, 1121, '身体１・生活１', 309, 1, 3, 7, 0, 0, 4, '00:40', '01:15', 4),
  (11, 2211, '生活援助２', 179, 1, 3, 7, 0, 0, 2, '00:20', '00:45', 5),
  (11, 2311, '生活援助３', 220, 1, 3, 7, 0, 0, 2, '00:45', NULL, 6),
  (11, 9111, '通院等乗降介助', 97, 1, 3, 7, 0, 0, 6, NULL, NULL, 7),
  (11, 4001, '初回加算', 200, 0, 0, 0, 2, 0, 0, NULL, NULL, 8),
  (61, 1111, '予防訪問介護Ⅰ', 1176, 1, 1, 2, 2, 0, 1, NULL, NULL, 9),
  (61, 1211, '予防訪問介護Ⅱ', 2349, 1, 1, 2, 2, 0, 1, NULL, NULL, 10);
INSERT INTO カレンダー (年度, 月, 日) VALUES
  (2026, 1, 1), (2026, 1, 12), (2026, 2, 11), (2026, 2, 23), (2026, 3, 20), (2026, 4, 29), (2026, 5, 3), (2026, 5, 4), (2026, 5, 5), (2026, 5, 6), (2026, 7, 20), (2026, 8, 11), (2026, 9, 21), (2026, 9, 22), (2026, 9, 23), (2026, 10, 12), (2026, 11, 3), (2026, 11, 23),
  (2027, 1, 1), (2027, 1, 11), (2027, 2, 11), (2027, 2, 23), (2027, 3, 21), (2027, 3, 22), (2027, 4, 29), (2027, 5, 3), (2027, 5, 4), (2027, 5, 5), (2027, 7, 19), (2027, 8, 11), (2027, 9, 20), (2027, 9, 23), (2027, 10, 11), (2027, 11, 3), (2027, 11, 23);
INSERT INTO ヘルパー職種 (コード, 職種名) VALUES (1, '管理者'), (2, 'サービス提供責任者'), (3, '訪問介護員');
INSERT INTO ヘルパー時給 (ヘルパー級, 通常０, 夜間０, 深夜０, 通常１, 夜間１, 深夜１, 通常２, 夜間２, 深夜２, 通常３, 夜間３, 深夜３, 通常４, 夜間４, 深夜４, 通常５, 夜間５, 深夜５) VALUES
  (1, 1300, 1625, 1950, 1200, 1500, 1800, 1400, 1750, 2100, 1500, 1875, 2250, 1600, 2000, 2400, 1700, 2125, 2550),
  (2, 1200, 1500, 1800, 1100, 1375, 1650, 1300, 1625, 1950, 1400, 1750, 2100, 1500, 1875, 2250, 1600, 2000, 2400),
  (3, 1100, 1375, 1650, 1000, 1250, 1500, 1200, 1500, 1800, 1300, 1625, 1950, 1400, 1750, 2100, 1500, 1875, 2250);
INSERT INTO 保険者 (保険者番号, 保険者名, 要支援１, 要支援２, 要介護１, 要介護２, 要介護３, 要介護４, 要介護５) VALUES
  ('131011', '千代田区', 50320, 105310, 167650, 197050, 270480, 309380, 362170),
  ('131029', '中央区', 50320, 105310, 167650, 197050, 270480, 309380, 362170),
  ('131045', '新宿区', 50320, 105310, 167650, 197050, 270480, 309380, 362170);
INSERT INTO 郵便番号テーブル (郵便番号, 都道府県, 住所) VALUES
  ('1000001', '東京都', '千代田区千代田'),
  ('1000005', '東京都', '千代田区丸の内'),
  ('1040061', '東京都', '中央区銀座'),
  ('1600022', '東京都', '新宿区新宿'),
  ('1600023', '東京都', '新宿区西新宿');
