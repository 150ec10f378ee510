-- TowerBuzai.mdb（鉄塔部材マスタ）: ビルドが sqlite3 でこの文から SQLite データベースを作ります。
-- 列の型: INTEGER→Int64, DECIMAL→Decimal, BOOLEAN→Boolean, TEXT→String（Mono.Data.Sqlite の読み込み型）

-- 等辺山形鋼（JIS G 3192）。SizeType: 1=インチサイズ, 2=ミリサイズ
-- FrangeWidth, Atsumi [mm]; Danmenseki 断面積 [cm²]; DanmenK 断面係数 Zx [cm³];
-- Rv 断面二次半径 iv（最小）[cm]; Rxy 断面二次半径 ix=iy [cm]; Jushin 重心位置 Cx=Cy [cm]
CREATE TABLE BuzaiDataAngle (
    [No] INTEGER PRIMARY KEY,
    SizeName TEXT,
    FrangeWidth DECIMAL,
    Atsumi DECIMAL,
    SizeType INTEGER,
    Danmenseki DECIMAL,
    DanmenK DECIMAL,
    Rv DECIMAL,
    Rxy DECIMAL,
    Jushin DECIMAL
);
INSERT INTO BuzaiDataAngle VALUES (1, 'L40×3', 40, 3, 2, 2.336, 1.21, 0.790, 1.23, 1.09);
INSERT INTO BuzaiDataAngle VALUES (2, 'L40×5', 40, 5, 2, 3.755, 1.91, 0.773, 1.20, 1.17);
INSERT INTO BuzaiDataAngle VALUES (3, 'L45×4', 45, 4, 2, 3.492, 2.00, 0.880, 1.36, 1.24);
INSERT INTO BuzaiDataAngle VALUES (4, 'L50×4', 50, 4, 2, 3.892, 2.49, 0.983, 1.53, 1.37);
INSERT INTO BuzaiDataAngle VALUES (5, 'L50×6', 50, 6, 2, 5.644, 3.54, 0.962, 1.50, 1.44);
INSERT INTO BuzaiDataAngle VALUES (6, 'L60×5', 60, 5, 2, 5.802, 4.52, 1.18, 1.84, 1.66);
INSERT INTO BuzaiDataAngle VALUES (7, 'L65×6', 65, 6, 2, 7.527, 6.26, 1.27, 1.98, 1.81);
INSERT INTO BuzaiDataAngle VALUES (8, 'L75×6', 75, 6, 2, 8.727, 8.47, 1.48, 2.30, 2.06);
INSERT INTO BuzaiDataAngle VALUES (9, 'L75×9', 75, 9, 2, 12.69, 12.1, 1.45, 2.25, 2.17);
INSERT INTO BuzaiDataAngle VALUES (10, 'L90×7', 90, 7, 2, 12.22, 14.2, 1.77, 2.76, 2.46);
INSERT INTO BuzaiDataAngle VALUES (11, 'L90×10', 90, 10, 2, 17.00, 19.5, 1.74, 2.71, 2.57);
INSERT INTO BuzaiDataAngle VALUES (12, 'L100×7', 100, 7, 2, 13.62, 17.7, 1.98, 3.08, 2.71);
INSERT INTO BuzaiDataAngle VALUES (13, 'L100×10', 100, 10, 2, 19.00, 24.4, 1.95, 3.04, 2.82);
INSERT INTO BuzaiDataAngle VALUES (14, 'L120×8', 120, 8, 2, 18.76, 29.5, 2.38, 3.71, 3.24);
INSERT INTO BuzaiDataAngle VALUES (15, 'L130×9', 130, 9, 2, 22.74, 38.7, 2.57, 4.01, 3.53);
-- インチサイズ（JIS に無い）: 辺長・厚さのインチ寸法（1 1/4"×1/8" など。名称、FrangeWidth, Atsumi は 0.1 mm に丸めた値）から、
-- 隅の丸み r1 を辺長の近い JIS の山形鋼の値（4～12 mm）、端の丸み r2 = r1/2 として上と同じ定義で計算
INSERT INTO BuzaiDataAngle VALUES (16, 'L31.8×3.2', 31.8, 3.2, 1, 1.932, 0.786, 0.619, 0.963, 0.895);
INSERT INTO BuzaiDataAngle VALUES (17, 'L38.1×3.2', 38.1, 3.2, 1, 2.340, 1.15, 0.748, 1.16, 1.05);
INSERT INTO BuzaiDataAngle VALUES (18, 'L38.1×4.8', 38.1, 4.8, 1, 3.424, 1.67, 0.740, 1.15, 1.11);
INSERT INTO BuzaiDataAngle VALUES (19, 'L44.5×4.8', 44.5, 4.8, 1, 4.052, 2.28, 0.862, 1.34, 1.26);
INSERT INTO BuzaiDataAngle VALUES (20, 'L50.8×4.8', 50.8, 4.8, 1, 4.657, 3.03, 0.992, 1.54, 1.42);
INSERT INTO BuzaiDataAngle VALUES (21, 'L50.8×6.4', 50.8, 6.4, 1, 6.094, 3.95, 0.985, 1.53, 1.48);
INSERT INTO BuzaiDataAngle VALUES (22, 'L63.5×4.8', 63.5, 4.8, 1, 5.899, 4.76, 1.25, 1.93, 1.71);
INSERT INTO BuzaiDataAngle VALUES (23, 'L63.5×6.4', 63.5, 6.4, 1, 7.739, 6.26, 1.24, 1.92, 1.79);
INSERT INTO BuzaiDataAngle VALUES (24, 'L76.2×6.4', 76.2, 6.4, 1, 9.352, 9.21, 1.50, 2.33, 2.10);
INSERT INTO BuzaiDataAngle VALUES (25, 'L76.2×7.9', 76.2, 7.9, 1, 11.54, 11.4, 1.49, 2.32, 2.17);
INSERT INTO BuzaiDataAngle VALUES (26, 'L88.9×7.9', 88.9, 7.9, 1, 13.59, 15.6, 1.74, 2.71, 2.47);
INSERT INTO BuzaiDataAngle VALUES (27, 'L88.9×9.5', 88.9, 9.5, 1, 16.14, 18.5, 1.73, 2.70, 2.54);
INSERT INTO BuzaiDataAngle VALUES (28, 'L101.6×9.5', 101.6, 9.5, 1, 18.55, 24.5, 1.99, 3.11, 2.86);
INSERT INTO BuzaiDataAngle VALUES (29, 'L101.6×12.7', 101.6, 12.7, 1, 24.30, 31.9, 1.98, 3.07, 2.98);
INSERT INTO BuzaiDataAngle VALUES (30, 'L101.6×15.9', 101.6, 15.9, 1, 29.85, 38.9, 1.97, 3.03, 3.10);
INSERT INTO BuzaiDataAngle VALUES (31, 'L127.0×9.5', 127.0, 9.5, 1, 23.44, 38.9, 2.51, 3.91, 3.48);
INSERT INTO BuzaiDataAngle VALUES (32, 'L127.0×12.7', 127.0, 12.7, 1, 30.80, 50.9, 2.49, 3.88, 3.61);

-- ボルト。BoltZaishitsuKb: 1=材質区分, 2=強度区分; BoltType: 山形鋼の SizeType（1=インチサイズ: ウィットと強度区分の M ボルト, 2=ミリサイズ）
-- YukouKei 有効径 d2, KoujoKei 孔径（控除径 = 呼び径 + 1.5）, TaniKei 谷径 d1, ShiatsuKei 支圧径（呼び径）[mm]
-- Danmenseki_Sendan せん断断面積（軸部 πd²/4）, Danmenseki_Tension 引張断面積（有効断面積 As）[mm²]
CREATE TABLE BoltData (
    [No] INTEGER PRIMARY KEY,
    BoltName TEXT,
    BoltZaishitsuKb INTEGER,
    BoltType INTEGER,
    YukouKei DECIMAL,
    KoujoKei DECIMAL,
    TaniKei DECIMAL,
    ShiatsuKei DECIMAL,
    Danmenseki_Sendan DECIMAL,
    Danmenseki_Tension DECIMAL
);
INSERT INTO BoltData VALUES (1, 'M12', 2, 2, 10.863, 13.5, 10.106, 12, 113.1, 84.3);
INSERT INTO BoltData VALUES (2, 'M16', 2, 2, 14.701, 17.5, 13.835, 16, 201.1, 157);
INSERT INTO BoltData VALUES (3, 'M20', 2, 2, 18.376, 21.5, 17.294, 20, 314.2, 245);
INSERT INTO BoltData VALUES (4, 'M22', 2, 2, 20.376, 23.5, 19.294, 22, 380.1, 303);
INSERT INTO BoltData VALUES (5, 'M24', 2, 2, 22.051, 25.5, 20.752, 24, 452.4, 353);
INSERT INTO BoltData VALUES (6, 'M16', 1, 2, 14.701, 17.5, 13.835, 16, 201.1, 157);
INSERT INTO BoltData VALUES (7, 'M20', 1, 2, 18.376, 21.5, 17.294, 20, 314.2, 245);
INSERT INTO BoltData VALUES (8, 'M22', 1, 2, 20.376, 23.5, 19.294, 22, 380.1, 303);
INSERT INTO BoltData VALUES (9, 'W5/8', 1, 1, 14.396, 17.4, 12.918, 15.9, 197.9, 146.5);
INSERT INTO BoltData VALUES (10, 'W3/4', 1, 1, 17.424, 20.6, 15.798, 19.1, 285.0, 216.7);
INSERT INTO BoltData VALUES (11, 'W7/8', 1, 1, 20.418, 23.7, 18.611, 22.2, 387.9, 299.1);
INSERT INTO BoltData VALUES (12, 'M12', 2, 1, 10.863, 13.5, 10.106, 12, 113.1, 84.3);
INSERT INTO BoltData VALUES (13, 'M16', 2, 1, 14.701, 17.5, 13.835, 16, 201.1, 157);
INSERT INTO BoltData VALUES (14, 'M20', 2, 1, 18.376, 21.5, 17.294, 20, 314.2, 245);
INSERT INTO BoltData VALUES (15, 'M22', 2, 1, 20.376, 23.5, 19.294, 22, 380.1, 303);
INSERT INTO BoltData VALUES (16, 'M24', 2, 1, 22.051, 25.5, 20.752, 24, 452.4, 353);

-- 材質と許容応力度 [N/mm²]。ZaishitsuKb: 1=材質区分, 2=強度区分
-- 判定範囲 HanteiMinScope < 値 <= HanteiMaxScope（部材は板厚 t、ボルトは有効径 d2）
-- F = 降伏点（鋼材は JIS G 3101 の板厚区分、ボルトは強度区分の呼び n×m×10）として
--   OurikiCompression = OurikiTension = F/1.59（座屈式 A−B·x−C·x² の x=0 の値 A と同じ）
--   OurikiSendan_Bolt = F/(1.59·√3), OurikiShiatsu110_Buzai = OurikiShiatsu110_Bolt = 1.1·F/1.59（支圧 1.1fc）
--   いずれも整数に四捨五入
CREATE TABLE ZaishitsuData (
    [No] INTEGER PRIMARY KEY,
    ZaishitsuName TEXT,
    ZaishitsuKb INTEGER,
    HanteiText TEXT,
    HanteiMinScope DECIMAL,
    HanteiMaxScope DECIMAL,
    BuzaiFlg BOOLEAN,
    BoltFlg BOOLEAN,
    OurikiCompression DECIMAL,
    OurikiTension DECIMAL,
    OurikiShiatsu110_Buzai DECIMAL,
    OurikiShiatsu110_Bolt DECIMAL,
    OurikiSendan_Bolt DECIMAL
);
INSERT INTO ZaishitsuData VALUES (1, 'SS400', 1, 't≦16', 0, 16, 1, 1, 154, 154, 169, 169, 89);
INSERT INTO ZaishitsuData VALUES (2, 'SS400', 1, '16＜t≦40', 16, 40, 1, 1, 148, 148, 163, 163, 85);
INSERT INTO ZaishitsuData VALUES (3, 'SS490', 1, 't≦16', 0, 16, 1, 1, 179, 179, 197, 197, 103);
INSERT INTO ZaishitsuData VALUES (4, 'SS490', 1, '16＜t≦40', 16, 40, 1, 1, 173, 173, 190, 190, 100);
INSERT INTO ZaishitsuData VALUES (5, 'SS540', 1, 't≦16', 0, 16, 1, 0, 252, 252, 277, 277, 145);
INSERT INTO ZaishitsuData VALUES (6, 'SS540', 1, '16＜t≦40', 16, 40, 1, 0, 245, 245, 270, 270, 142);
INSERT INTO ZaishitsuData VALUES (7, '5.8', 2, 'd≦40', 0, 40, 0, 1, 252, 252, 277, 277, 145);
INSERT INTO ZaishitsuData VALUES (8, '6.8', 2, 'd≦40', 0, 40, 0, 1, 302, 302, 332, 332, 174);
INSERT INTO ZaishitsuData VALUES (9, '8.8', 2, 'd≦40', 0, 40, 0, 1, 403, 403, 443, 443, 232);
INSERT INTO ZaishitsuData VALUES (10, '9.8', 2, 'd≦40', 0, 40, 0, 1, 453, 453, 498, 498, 261);
INSERT INTO ZaishitsuData VALUES (11, '10.9', 2, 'd≦40', 0, 40, 0, 1, 566, 566, 623, 623, 327);
