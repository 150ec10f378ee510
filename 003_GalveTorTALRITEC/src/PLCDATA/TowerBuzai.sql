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

-- ボルト。BoltZaishitsuKb: 1=材質区分, 2=強度区分; BoltType: 1=インチ（ウィット）, 2=ミリ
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
