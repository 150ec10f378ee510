-- Wire.mdb（えい線マスタ）: ビルドが sqlite3 でこの文から SQLite データベースを作ります。
-- [Key] は自動採番（追加の SQL は Key と No を除いて書きます）。線種: 1=A種, 2=B種, 3=C種, 4=G種, 5=特種
-- 亜鉛めっき鋼より線 7 本より（例）: 径・上層素線径 [mm], 計算断面積 = 7·πd²/4 [mm²],
-- 単位重量 = 断面積 × 7.85 g/cm³ × 1.012 [kg/m], 切断荷重 = 断面積 × 引張強さ × 0.92 [kN]/[tf]（A種 1230, B種 1420 N/mm²）
CREATE TABLE WireData (
    [Key] INTEGER PRIMARY KEY AUTOINCREMENT,
    [No] INTEGER,
    [種別] TEXT,
    [線種] INTEGER,
    [径] DECIMAL,
    [上層素線径] DECIMAL,
    [計算断面積] DECIMAL,
    [単位重量] DECIMAL,
    [切断荷重_SI] DECIMAL,
    [切断荷重_CGS] DECIMAL
);
INSERT INTO WireData VALUES (1, 1, '7/2.6', 1, 7.8, 2.6, 37.17, 0.295, 42.06, 4.289);
INSERT INTO WireData VALUES (2, 2, '7/3.2', 1, 9.6, 3.2, 56.30, 0.447, 63.71, 6.496);
INSERT INTO WireData VALUES (3, 3, '7/3.2', 2, 9.6, 3.2, 56.30, 0.447, 73.55, 7.500);
