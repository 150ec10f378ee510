-- PowerLine.mdb（電力線マスタ）: ビルドが sqlite3 でこの文から SQLite データベースを作ります。
-- [Key] は自動採番（追加の SQL は Key と No を除いて書きます）。サイズと張力_CGS は画面で Decimal に置き換えます。
-- 鋼心アルミより線（JIS C 3110）: サイズ 公称断面積 [mm²], 合計断面積 [mm²], 直径 [mm], 重量 [kg/m],
-- 弾性係数 [kN/mm²]/[kgf/mm²]×10³, 線膨張係数 [1/℃]×10⁻⁶, 張力 抗張荷重（概算: アルミ断面積×160 + 鋼断面積×1100 N/mm²）[kN]/[kgf]
CREATE TABLE PowerLineData (
    [Key] INTEGER PRIMARY KEY AUTOINCREMENT,
    [No] INTEGER,
    [種別] TEXT,
    [サイズ] DOUBLE,
    [弾性係数_SI] DECIMAL,
    [弾性係数_CGS] DECIMAL,
    [線膨張係数] DECIMAL,
    [合計断面積] DECIMAL,
    [直径] DECIMAL,
    [重量] DECIMAL,
    [張力_SI] DECIMAL,
    [張力_CGS] DOUBLE
);
INSERT INTO PowerLineData VALUES (1, 1, 'ACSR', 160, 80.4, 8.2, 17.8, 196.5, 18.2, 0.735, 66.4, 6767);
INSERT INTO PowerLineData VALUES (2, 2, 'ACSR', 240, 80.4, 8.2, 17.8, 297.6, 22.4, 1.110, 100.5, 10252);
INSERT INTO PowerLineData VALUES (3, 3, 'ACSR', 410, 78.5, 8.0, 18.9, 480.8, 28.5, 1.673, 140.2, 14299);
