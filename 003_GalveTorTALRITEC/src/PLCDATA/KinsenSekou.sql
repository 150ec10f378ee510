-- KinsenSekou.mdb（緊線施工マスタ）: ビルドが sqlite3 でこの文から SQLite データベースを作ります。
-- Master: 線路ごとの見出し。KinsenSekou: その鉄塔ごとの行（ControlCode で結びます）。[Key] は自動採番。
-- curve: 0=なし, 1=L, 2=R; gaishi: 0=懸垂, 1=耐張; shita1/shita2 線路水平角θ [度]/[分]（画面で Decimal に置き換え）;
-- I1, I2 [kg]; L1～L7, B1～B3, e [m]; S 径間長, H 高低差 [m] は "0.0" 形式の文字列（前の鉄塔からの径間）
CREATE TABLE Master (
    [Key] INTEGER PRIMARY KEY AUTOINCREMENT,
    ControlCode TEXT,
    LineName TEXT
);
CREATE TABLE KinsenSekou (
    [Key] INTEGER PRIMARY KEY AUTOINCREMENT,
    ControlCode TEXT,
    [No] INTEGER,
    NoToNo TEXT,
    TettouNo TEXT,
    curve INTEGER,
    shita1 DOUBLE,
    shita2 DOUBLE,
    gaishi INTEGER,
    I1 DECIMAL,
    I2 DECIMAL,
    L1 DECIMAL,
    L2 DECIMAL,
    L3 DECIMAL,
    L4 DECIMAL,
    L5 DECIMAL,
    L6 DECIMAL,
    L7 DECIMAL,
    B1 DECIMAL,
    B2 DECIMAL,
    B3 DECIMAL,
    e DECIMAL,
    S TEXT,
    H TEXT
);
INSERT INTO Master VALUES (1, 'SAMPLE-001', '見本線');
INSERT INTO KinsenSekou VALUES (1, 'SAMPLE-001', 0, '', 'No.1', 0, 0, 0, 1, 120, 120, 3.0, 2.5, 2.5, 0, 8.0, 0, 0, 1.5, 1.5, 0, 0, '0.0', '0.0');
INSERT INTO KinsenSekou VALUES (2, 'SAMPLE-001', 1, 'No.1～No.2', 'No.2', 1, 2, 30, 0, 60, 0, 3.0, 2.5, 2.5, 0, 8.0, 0, 0, 1.5, 1.5, 0, 0, '320.0', '5.0');
INSERT INTO KinsenSekou VALUES (3, 'SAMPLE-001', 2, 'No.2～No.3', 'No.3', 0, 0, 0, 1, 120, 120, 3.0, 2.5, 2.5, 0, 8.0, 0, 0, 1.5, 1.5, 0, 0, '280.0', '-3.0');
