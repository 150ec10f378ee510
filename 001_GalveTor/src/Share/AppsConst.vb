Namespace Share

    Public Class AppsConst

#Region " devenere "

        ''' <summary>
        ''' Shared table-name text; _DT_KINSENSEKOU_MASTER and _DT_ENSENSEKOU_MASTER below hold the
        ''' same value, "Master".
        ''' </summary>
        Public Const _MASTER As String = "Master"

        Public Const _DATA As String = "Data"

        ''' <summary>
        ''' Each _DB_ file name below is its database name plus this extension; for example, "Wire"
        ''' and ".mdb" give "Wire.mdb".
        ''' </summary>
        Public Const _DB_EXT As String = ".mdb"

#End Region

#Region " 金属製鉄塔設計システム "

        '****************************************************************************
        '金属製鉄塔設計システム：データベース注目名>>
        '****************************************************************************
        Public Const _DM_KINSENSEKOU As String = "KinsenSekou"

        ''' <summary>
        ''' The data table name is the same text as the database name, "KinsenSekou".
        ''' </summary>
        Public Const _DT_KINSENSEKOU As String = "KinsenSekou"

        Public Const _DT_KINSENSEKOU_MASTER As String = "Master"

        Public Const _DB_KINSENSEKOU As String = "KinsenSekou.mdb"

        '****************************************************************************
        '金属製鉄塔設計システム：データベース注目名<<
        '****************************************************************************


#End Region

#Region " 鋼管鉄塔設計 "

        '****************************************************************************
        '<<鋼管鉄塔設計システム：データベース注目名<<
        '****************************************************************************
        Public Const _DM_ENSENSEKOU As String = "EnsenSekou"

        ''' <summary>
        ''' As in the KinsenSekou group, the table name equals the database name, and the master
        ''' table name is "Master".
        ''' </summary>
        Public Const _DT_ENSENSEKOU As String = "EnsenSekou"

        Public Const _DT_ENSENSEKOU_MASTER As String = "Master"

        Public Const _DB_ENSENSEKOU As String = "EnsenSekou.mdb"

        '****************************************************************************
        '<<鋼管鉄塔設計システム：データベース注目名>>
        '****************************************************************************
#End Region

#Region " 送電線計算システム "

        '****************************************************************************
        '<<送電線計算システム：データベース注目名<<
        '****************************************************************************
        Public Const _DM_POWERLINE As String = "PowerLine"

        ''' <summary>
        ''' Unlike the two groups above, the table name "PowerLineData" differs from the database
        ''' name "PowerLine".
        ''' </summary>
        Public Const _DT_POWERLINE As String = "PowerLineData"

        Public Const _DB_POWERLINE As String = "PowerLine.mdb"

        '*************************************************************************************
        '< 金属製鉄塔部材設計システム:データベース名称 >
        '*************************************************************************************

        Public Const DM_TOWER_BUZAI As String = "TowerBuzai" 'データベース名称

        ''' <summary>
        ''' The tower constants have no leading underscore, unlike the rest of this class, so
        ''' references to them use these exact names.
        ''' </summary>
        Public Const DT_TOWER_BUZAI As String = "BuzaiDataAngle" '山形鋼部材データテーブル名

        Public Const DT_TOWER_BOLT As String = "BoltData"

        Public Const DT_TOWER_ZAISHITSU As String = "ZaishitsuData"

        ''' <summary>
        ''' This is DM_TOWER_BUZAI plus _DB_EXT.
        ''' </summary>
        Public Const DB_TOWER_BUZAI As String = "TowerBuzai.mdb" '山形鋼部材データベース物理名

#End Region

#Region " 送電線金具計算システム "

        '****************************************************************************
        '<<送電線電線計算システム：データベース注目名<<
        '****************************************************************************
        Public Const _DM_WIRE As String = "Wire"

        ''' <summary>
        ''' The table name "WireData" differs from the database name "Wire", following the PowerLine
        ''' pattern rather than the KinsenSekou one.
        ''' </summary>
        Public Const _DT_WIRE As String = "WireData"

        Public Const _DB_WIRE As String = "Wire.mdb"
#End Region

    End Class

End Namespace
