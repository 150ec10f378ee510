-- PowerLine.mdb（電力線マスタ）: ビルドが sqlite3 でこの文から SQLite データベースを作ります。
-- [Key] は自動採番（追加の SQL は Key と No を除いて書きます）。サイズと張力_CGS は画面で Decimal に置き換えます。
-- 鋼心アルミより線（JIS C 3110）: サイズ 公称断面積 [mm²], 合計断面積 [mm²], 直径 [mm], 重量 [kg/m],
-- 弾性係数 [N/mm²]/[kgf/mm²], 線膨張係数 [1/℃], 張力（最大使用張力の例）[kN]/[kgf]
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
INSERT INTO PowerLineData VALUES (1, 1, 'ACSR', 160, 80400, 8200, 0.0000178, 196.5, 18.2, 0.735, 28.4, 2900);
INSERT INTO PowerLineData VALUES (2, 2, 'ACSR', 240, 80400, 8200, 0.0000178, 297.6, 22.4, 1.110, 41.2, 4200);
INSERT INTO PowerLineData VALUES (3, 3, 'ACSR', 410, 78500, 8000, 0.0000189, 480.8, 28.5, 1.673, 58.8, 6000);
