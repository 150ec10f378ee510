Imports GalveTor.Share

Namespace TowerPainting
''' <summary>
''' Draws one tower arm onto an owner-sized bitmap and keeps the TowerPoint objects behind the
''' picture, so that callers can hit-test, mark and redraw those points. DrawCanvas computes the
''' geometry once into _DwPointDictionary and _TwPointClassCollection. Every later repaint through
''' RefreshPoints reuses those two stores without recomputing any coordinate.
''' </summary>
Public Class TowerCanvas

#Region " 定数・変数 "

    ''' <summary>
    ''' 描画基点オフセットＸ
    ''' </summary>
    ''' <remarks></remarks>
    Private _OffsetX As Integer = 20

    ''' <summary>
    ''' 描画基点オフセットＹ
    ''' </summary>
    ''' <remarks></remarks>
    Private _OffsetY As Integer = 20

    ''' <summary>
    ''' アーム描画用パネル幅
    ''' </summary>
    ''' <remarks></remarks>
    Private _PanelWidth_Y_Pix As Integer = 50

    ''' <summary>
    ''' アームの上下幅
    ''' </summary>
    ''' <remarks></remarks>
    Private _ArmTopWidth_Y_Pix As Integer = 30

    ''' <summary>
    ''' アーム特殊描画用ピクセル数
    ''' </summary>
    ''' <remarks></remarks>
    Private _ArmWidth_Tokushu_Pix As Integer = 20

    ''' <summary>
    ''' 親コントロール幅
    ''' </summary>
    ''' <remarks></remarks>
    Private _OwnerWidth As Integer = 0

    ''' <summary>
    ''' 親コントロール高さ
    ''' </summary>
    ''' <remarks></remarks>
    Private _OwnerHeight As Integer = 0

    ''' <summary>
    ''' キャンバスイメージ
    ''' </summary>
    ''' <remarks></remarks>
    Private _CanvasImage As Image = Nothing

#Region " 本線位置描画点用 "

    ''' <summary>
    ''' 描画点使用可能矩形サイズ
    ''' </summary>
    ''' <remarks></remarks>
    Private _PointEnabledRectSize As Integer = 5

    ''' <summary>
    ''' 描画点矩形サイズ（通常時）
    ''' </summary>
    ''' <remarks></remarks>
    Private _PointNormalRectSize As Integer = 3

    ''' <summary>
    ''' 描画点矩形サイズ（フォーカス時）
    ''' </summary>
    ''' <remarks></remarks>
    Private _PointHoverRectSize As Integer = 5

    ''' <summary>
    ''' 描画点矩形サイズ（選択時）
    ''' </summary>
    ''' <remarks></remarks>
    Private _PointSelectionRectSize As Integer = 5

    ''' <summary>
    ''' 描画点塗りつぶし色（フォーカス描画点）
    ''' </summary>
    ''' <remarks></remarks>
    Private _PointHoverColor As Color = Color.Orange

    ''' <summary>
    ''' 描画点塗りつぶし色（選択描画点）
    ''' </summary>
    ''' <remarks></remarks>
    Private _PointSelectionColor As Color = Color.Orange

    ''' <summary>
    ''' 描画点色（J点）
    ''' </summary>
    ''' <remarks></remarks>
    Private _PointNormalColorJ As Color = Color.Black

    ''' <summary>
    ''' 描画点色（JM点）
    ''' </summary>
    ''' <remarks></remarks>
    Private _PointNormalColorJM As Color = Color.LimeGreen

    ''' <summary>
    ''' 描画点テキストフォント
    ''' </summary>
    ''' <remarks></remarks>
    Private _PointTextFont As Font = Nothing

    ''' <summary>
    ''' 描画点テキストオフセット（Y座標）
    ''' </summary>
    ''' <remarks></remarks>
    Private _PointTextOffset As Integer = 3

    ''' <summary>
    ''' 描画点テキストの色
    ''' </summary>
    ''' <remarks></remarks>
    Private _PointTextColor As Color = Color.Black

#End Region

    ''' <summary>
    ''' キャンバスイメージを描画するグラフィック
    ''' </summary>
    ''' <remarks></remarks>
    Private _CanvasGraphics As Graphics = Nothing

    ''' <summary>
    ''' 設定アームの位置タイプ
    ''' </summary>
    ''' <remarks></remarks>
    Private _ArmPositionType As AppBiz.EnumArmPositionType = AppBiz.EnumArmPositionType.IsNone

    ''' <summary>
    ''' 設定アームのタイプ
    ''' </summary>
    ''' <remarks></remarks>
    Private _ArmType As Integer = 0

    ''' <summary></summary>
    ''' <remarks>細線のタイプ</remarks>
    Private _KType As AppBiz.EnumKType = AppBiz.EnumKType.IsNone

    ''' <summary></summary>
    ''' <remarks>並列のタイプ</remarks>
    Private _KShuiheiType As AppBiz.EnumKSuiheiType = AppBiz.EnumKSuiheiType.IsNone

    ''' <summary></summary>
    ''' <remarks>左右線のタイプ</remarks>
    Private _LRType As AppBiz.EnumPointLRType = AppBiz.EnumPointLRType.IsNone

    ''' <summary>
    ''' 等分指定数
    ''' </summary>
    ''' <remarks></remarks>
    Private _DividCount As Integer = 0

    ''' <summary>
    ''' 描画点リスト
    ''' </summary>
    ''' <remarks></remarks>
    Private _TwPointClassCollection As List(Of TowerPoint) = Nothing

    ''' <summary>
    ''' 描画済みテキスト位置リスト
    ''' </summary>
    ''' <remarks></remarks>
    Private _TextPointList As List(Of TowerPoint) = Nothing

    ''' <summary>
    ''' 描画用ポイント辞書
    ''' </summary>
    ''' <remarks></remarks>
    Private _DwPointDictionary As Dictionary(Of Integer, SortedList(Of Integer, Point)) = Nothing

#End Region

#Region " コンストラクタ "

    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New(pWidth As Integer, pHeight As Integer)

        ' Width and height are fixed for the life of the instance. They size the bitmap that
        ' CanvasGraphics creates on first use and give the centre in CanvasCenterPoint. No member
        ' resizes the bitmap later, so a new instance is needed for a new client size.
        _OwnerWidth = pWidth
        _OwnerHeight = pHeight
        ' _PanelWidth_Y_Pix is the vertical distance of the far back and front corners from the
        ' centre line. With the value 50 on a 300 px high canvas, those corners sit at y = 100 and
        ' y = 200 around the centre y of 150.
        _PanelWidth_Y_Pix = 50

    End Sub

#End Region

#Region " プロパティ "

    ''' <summary>
    ''' 表示イメージ
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Friend ReadOnly Property CanvasImage As Image
        Get
            ' Stays Nothing until something has drawn through CanvasGraphics. After that it is the
            ' same Bitmap object on every call, so a caller holding the reference sees later
            ' redraws in it.
            Return _CanvasImage
        End Get
    End Property

    ''' <summary>
    ''' Half the side of the square that SearchPoint tests. A value of 5 gives a 10x10 square. For a
    ''' point at (100,100) that square is X 95..104, because Rectangle.Contains excludes the right
    ''' and bottom edges.
    ''' </summary>
    Friend Property PointEnabledRectSize As Integer
        Get
            Return _PointEnabledRectSize
        End Get
        Set(ByVal value As Integer)
            _PointEnabledRectSize = value
        End Set
    End Property
    ''' <summary>
    ''' Half the side of the square that bounds a point's filled dot. The default 3 gives a 6x6
    ''' ellipse centred on RealPoint.
    ''' </summary>
    Friend Property PointNormalRectSize As Integer
        Get
            Return _PointNormalRectSize
        End Get
        Set(ByVal value As Integer)
            _PointNormalRectSize = value
        End Set
    End Property
    ''' <summary>
    ''' Half the side of the filled square painted over a point whose PointFocus is set. The default
    ''' 5 gives a 10x10 square, which covers the 6x6 dot completely.
    ''' </summary>
    Friend Property PointHoverRectSize As Integer
        Get
            Return _PointHoverRectSize
        End Get
        Set(ByVal value As Integer)
            _PointHoverRectSize = value
        End Set
    End Property
    ''' <summary>
    ''' Half the side of the outline square drawn around a point whose PointSelection is set.
    ''' </summary>
    Friend Property PointSelectionRectSize As Integer
        Get
            Return _PointSelectionRectSize
        End Get
        Set(ByVal value As Integer)
            _PointSelectionRectSize = value
        End Set
    End Property

    ''' <summary>
    ''' Fill colour of the hover square drawn in DrawLoadPoint.
    ''' </summary>
    Friend Property PointHoverColor As Color
        Get
            Return _PointHoverColor
        End Get
        Set(ByVal value As Color)
            _PointHoverColor = value
        End Set
    End Property

    ''' <summary>
    ''' Colour of the 1 px pen that outlines a selected point.
    ''' </summary>
    Friend Property PointSelectionColor As Color
        Get
            Return _PointSelectionColor
        End Get
        Set(ByVal value As Color)
            _PointSelectionColor = value
        End Set
    End Property

    ''' <summary>
    ''' Dot colour for J points that are not load-selected. A set LoadSeleted overrides it with red.
    ''' </summary>
    Friend Property PointNormalColorJ As Color
        Get
            Return _PointNormalColorJ
        End Get
        Set(ByVal value As Color)
            _PointNormalColorJ = value
        End Set
    End Property

    ''' <summary>
    ''' Dot colour for JM (intermediate) points that are not load-selected. Red still takes
    ''' precedence when LoadSeleted is set.
    ''' </summary>
    Friend Property PointNormalColorJM As Color
        Get
            Return _PointNormalColorJM
        End Get
        Set(ByVal value As Color)
            _PointNormalColorJM = value
        End Set
    End Property

    ''' <summary>
    ''' Used both to measure and to draw labels. DrawCanvas disposes the current font and assigns a
    ''' new 8 pt font on every run, so any font set from outside is replaced and disposed at the
    ''' next DrawCanvas.
    ''' </summary>
    Friend Property PointTextFont As Font
        Get
            Return _PointTextFont
        End Get
        Set(ByVal value As Font)
            _PointTextFont = value
        End Set
    End Property

    ''' <summary>
    ''' Pixel gap between a point and its label. The label goes above back points and below front
    ''' points, with 2 extra pixels below.
    ''' </summary>
    Friend Property PointTextOffset As Integer
        Get
            Return _PointTextOffset
        End Get
        Set(ByVal value As Integer)
            _PointTextOffset = value
        End Set
    End Property

    ''' <summary>
    ''' Colour of the brush that DrawTextRectAngle creates for each label.
    ''' </summary>
    Friend Property PointTextColor As Color
        Get
            Return _PointTextColor
        End Get
        Set(ByVal value As Color)
            _PointTextColor = value
        End Set
    End Property

    ''' <summary>
    ''' 描画可能フラグ
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Friend ReadOnly Property IsDrawPointData As Boolean
        Get
            ' True only after one of the CreatePoint_* builders has filled the dictionary.
            ' DrawCanvas replaces the dictionary with an empty one before its early exits, so a
            ' rejected row leaves this False.
            If _DwPointDictionary Is Nothing OrElse _DwPointDictionary.Count <= 0 Then Return False
            Return True
        End Get
    End Property

    ''' <summary>
    ''' キャンバスイメージをXY入力以外の手段で描画する為のグラフィック
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private ReadOnly Property CanvasGraphics As Graphics
        Get
            ' Lazy creation. The first access allocates a bitmap of owner size and a high-quality
            ' Graphics bound to it, and both live as long as the instance. Because DrawInitialize
            ' clears only an existing Graphics, the first drawing goes onto the freshly allocated
            ' transparent bitmap, and every later redraw starts from a window-colour background.
            If _CanvasImage Is Nothing Then
                _CanvasImage = New Bitmap(_OwnerWidth, _OwnerHeight)
                _CanvasGraphics = Graphics.FromImage(_CanvasImage)
                _CanvasGraphics.SmoothingMode = Drawing2D.SmoothingMode.HighQuality
            End If
            Return _CanvasGraphics
        End Get
    End Property

    ''' <summary>
    ''' キャンバスの中心点
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private ReadOnly Property CanvasCenterPoint As Point
        Get
            ' CInt rounds halves to even. An odd width of 401 gives 200.5 → 200, and 403 gives
            ' 201.5 → 202.
            Dim pt As New Point(CInt(_OwnerWidth / 2), CInt(_OwnerHeight / 2))
            Return pt
        End Get
    End Property

    ''' <summary>
    ''' データテーブル内のアームの位置タイプ
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Friend Property ArmPositionType As AppBiz.EnumArmPositionType
        Get
            ' IsNone makes DrawDividLine and DrawKLine return without drawing. IsChisen and
            ' IsHonsen choose the builder, the leftOffset and the special drawing branches.
            Return _ArmPositionType
        End Get
        Set(ByVal value As AppBiz.EnumArmPositionType)
            _ArmPositionType = value
        End Set
    End Property

    ''' <summary>
    ''' データテーブル内のアームのタイプ
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Friend Property ArmType As Integer
        Get
            ' Read by CreateBasePoint, DrawDividLine, DrawKLine, DrawLoadPoint and the right-hand
            ' branch of the special-arm division. Values 1 to 4 are handled; DrawCanvas rejects 0.
            Return _ArmType
        End Get
        Set(ByVal value As Integer)
            _ArmType = value
        End Set
    End Property

    ''' <summary>
    ''' DrawKLine reads the backing field _KType for every bay. IsDoubleWarlen draws crossed
    ''' diagonals, IsSuspenV turns the bay starting at the next-to-last J point into a V, and any
    ''' other value draws one diagonal per bay.
    ''' </summary>
    Friend Property KType As AppBiz.EnumKType
        Get
            Return _KType
        End Get
        Set(ByVal value As AppBiz.EnumKType)
            _KType = value
        End Set
    End Property

    ''' <summary>
    ''' Only IsSuiheiNotExists has an effect: it makes DrawDividLine skip the back-to-front lines at
    ''' the J points. Every other value draws them.
    ''' </summary>
    Friend Property KShuiheiType As AppBiz.EnumKSuiheiType
        Get
            Return _KShuiheiType
        End Get
        Set(ByVal value As AppBiz.EnumKSuiheiType)
            _KShuiheiType = value
        End Set
    End Property

    ''' <summary>
    ''' Selects the start x in DrawCanvas and the _L or _R builder. A value other than IsL or IsR
    ''' matches no builder, and nothing is drawn.
    ''' </summary>
    Friend Property LRType As AppBiz.EnumPointLRType
        Get
            Return _LRType
        End Get
        Set(ByVal value As AppBiz.EnumPointLRType)
            _LRType = value
        End Set
    End Property

    ''' <summary>
    ''' Number of bays. Each bay is split into three division points, so the division routines add
    ''' DivCount * 3 points to the centre, back and front lines.
    ''' </summary>
    Private Property DividCount As Integer
        Get
            Return _DividCount
        End Get
        Set(ByVal value As Integer)
            _DividCount = value
        End Set
    End Property

#End Region

#Region " 描画・更新系 "

    ''' <summary>
    ''' キャンバスイメージ作成
    ''' </summary>
    ''' <remarks></remarks>
    Friend Function DrawCanvas(pInputDataClass As InputData) As Image

        ' Both stores are replaced before any validation, so points from a previous arm never
        ' survive. After an early return of Nothing, SearchPoint finds nothing and IsDrawPointData
        ' is False, while the bitmap keeps its previous picture.
        _TwPointClassCollection = New List(Of TowerPoint)
        _DwPointDictionary = New Dictionary(Of Integer, SortedList(Of Integer, Point))

        ' Supplies every setting for the drawing. Only ArmType is checked for DBNull; a null in
        ' ArmPositionType, LRType, KType, KSuiheiType or DivCount makes the conversion below
        ' throw.
        Dim row As DataRow = pInputDataClass.GetCurrentBaseDataRow()
        If row Is Nothing Then
            Return Nothing
        End If

        ' CType of a DBNull value throws InvalidCastException, so this column must hold a number
        ' for every row that reaches here.
        ArmPositionType = CType(row.Item("ArmPositionType"), AppBiz.EnumArmPositionType)
        If Not IsDBNull(row.Item("ArmType")) Then
            ArmType = CInt(row.Item("ArmType"))
        Else
            ArmType = 0
        End If

        ' A missing (DBNull) ArmType has been turned into 0 above. Zero means nothing to draw, and
        ' the caller gets Nothing instead of the image.
        If ArmType = 0 Then
            Return Nothing
        End If

        If ArmPositionType = AppBiz.EnumArmPositionType.IsChisen Then
            ArmType = ArmType
            '0:固定値ＧＡＳＳＨＯＵ
        Else
            ArmType = ArmType
        End If

        ' The three type columns are cast directly to their enums. Whatever numbers they hold
        ' become enum values even if no case in this class handles them.
        LRType = CType(row.Item("LRType"), AppBiz.EnumPointLRType)
        KType = CType(row.Item("KType"), AppBiz.EnumKType)
        KShuiheiType = CType(row.Item("KSuiheiType"), AppBiz.EnumKSuiheiType)

        ' DividCount is later the divisor in divPix = divLength / (DividCount * 3). Zero returns
        ' Nothing here, before any division happens.
        DividCount = CInt(row.Item("DivCount"))
        If DividCount = 0 Then
            Return Nothing
        End If

        ' Disposing before replacing keeps repeated DrawCanvas calls from accumulating fonts. This
        ' class owns PointTextFont from here on.
        If PointTextFont IsNot Nothing Then PointTextFont.Dispose()
        PointTextFont = New Font("メイリオ", 8)

        '-----------------------------------------------------------------------------
        'キャンバスの中心点とスタート点
        '-----------------------------------------------------------------------------
        Dim centerPoint As Point = CanvasCenterPoint
        ' Stays (0,0) when LRType is neither IsL nor IsR. CreateBasePoint then matches no case,
        ' the dictionary stays empty, DrawInitialize returns at once, and the previous CanvasImage
        ' is returned.
        Dim startPoint As Point = New Point

        Select Case LRType
            Case AppBiz.EnumPointLRType.IsL
                ' Worked example on a 400x300 canvas with centre (200,150): a left arm starts at
                ' (20,150), inside the left edge by _OffsetX.
                startPoint = New Point(0 + _OffsetX, centerPoint.Y)
            Case AppBiz.EnumPointLRType.IsR
                ' Mirror of the left start about the centre. For a 400 px width, 200 + (200 − 20)
                ' = 380, so a right arm starts at (380,150).
                startPoint = New Point(centerPoint.X + (centerPoint.X - _OffsetX), centerPoint.Y)
        End Select


        '-----------------------------------------------------------------------------
        '描画点作成（アームのタイプ、アーム左右、把持区部・並列表示をそろえ、分岐。
        '描画点と描画データコレクションを作成）
        '-----------------------------------------------------------------------------
        CreateBasePoint(centerPoint, startPoint, LRType, ArmPositionType, ArmType, KType)

        ' A 0.1 px pen is used for all structure lines. It is disposed as soon as DrawInitialize
        ' returns, because all drawing finishes synchronously inside that call.
        Using pnFrame As New Pen(Color.Blue, 0.1F)

            '-----------------------------------------------------------------------------
            '描画処理
            '-----------------------------------------------------------------------------
            DrawInitialize(_DwPointDictionary, pnFrame)
        End Using

        ' Returns the shared bitmap, or Nothing if no builder ran and nothing has ever been drawn.
        Return Me.CanvasImage

    End Function

#Region " SearchPoint "

    ''' <summary>
    ''' 指定座標に存在する描画点が存在するかを調べる
    ''' </summary>
    ''' <param name="pPoint"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Friend Function SearchPoint(pPoint As Point?) As TowerPoint
        ' Returns the last point, in collection order, whose hit square contains pPoint. It
        ' returns Nothing for a null argument or when DrawCanvas has produced no points.
        Dim hitPoint As TowerPoint = Nothing
        Dim rect As New Rectangle

        '存在チェック
        If pPoint Is Nothing Then
            Return hitPoint
        End If
        ' Both checks protect the loop below. Before the first DrawCanvas the collection is
        ' Nothing; after a rejected row it is empty.
        If _TwPointClassCollection Is Nothing OrElse _TwPointClassCollection.Count = 0 Then
            Return hitPoint
        End If

        ' For a Chisen arm of type 2 only the first point is tested. DrawLoadPoint draws only that
        ' first point in the same case, so points that are not shown cannot be hit.
        If _ArmPositionType = AppBiz.EnumArmPositionType.IsChisen AndAlso _ArmType = 2 Then
            Dim twPoint As TowerPoint = _TwPointClassCollection(0)
            rect = CreateRectPoint(twPoint, _PointEnabledRectSize)
            If rect.Contains(pPoint.Value.X, pPoint.Value.Y) Then
                hitPoint = twPoint
            Else
                ' Side effect of the search: a point that is missed loses its hover state. A point
                ' that is hit keeps its PointFocus unchanged, so setting focus is left to the
                ' caller.
                twPoint.PointFocus = False
            End If
        Else
            ' Every point is tested and each miss has its PointFocus cleared. Calling this with
            ' the mouse position therefore also removes the hover mark from the point hovered
            ' before.
            For Each twPoint As TowerPoint In _TwPointClassCollection
                rect = CreateRectPoint(twPoint, _PointEnabledRectSize)
                If rect.Contains(pPoint.Value.X, pPoint.Value.Y) Then
                    hitPoint = twPoint
                Else
                    twPoint.PointFocus = False
                End If
            Next
        End If

        ' When hit squares overlap, a later point overwrites an earlier hit. For example, the root
        ' point registered once as a back point and once as a front point resolves to the front
        ' entry.
        Return hitPoint

    End Function

#End Region

#Region " おおもとの処理の一部を、数値指定せず上書きする "

    ''' <summary>
    ''' キャンバスイメージ再描画
    ''' </summary>
    ''' <remarks></remarks>
    Friend Function RefreshPoints(pTwPoint As TowerPoint) As Image

        ' Repaints from the stored dictionary without recomputing any geometry. Changes to focus,
        ' selection, LoadSeleted or names since the last draw appear, while all positions stay the
        ' same.
        Using pnFrame As New Pen(Color.Blue, 0.1F)
            DrawInitialize(_DwPointDictionary, pnFrame)
        End Using

        ' Returns the same bitmap object that DrawCanvas returned.
        Return Me.CanvasImage

    End Function


    ''' <summary>
    ''' キャンバスイメージ再描画
    ''' </summary>
    ''' <remarks></remarks>
    Friend Function RefreshPoints(pTwPoint As TowerPoint, pKType As AppBiz.EnumKType, pKSuiheiType As AppBiz.EnumKSuiheiType) As Image

        ' The fields must change before redrawing, because DrawDividLine reads KShuiheiType and
        ' DrawKLine reads _KType at draw time rather than taking them from the dictionary.
        _KType = pKType
        _KShuiheiType = pKSuiheiType

        ' Delegates to the plain overload, so only the line style changes and the point layout
        ' stays as DrawCanvas built it.
        Return RefreshPoints(pTwPoint)

    End Function

#End Region

    ''' <summary>
    ''' データソースからキャンバス上の描画点情報にセットする
    ''' </summary>
    ''' <remarks>キャンバス上の描画点に於ける位置・荷重掛荷重の有無・部材名が変更された場合は検出されない</remarks>
    Friend Sub DataSourceToSetPointInfo(pDataSourceView As DataView)

        ' Without a PointName column the rows cannot be matched to points. If X exists without Y
        ' the method returns; if X is missing the loop is skipped entirely.
        If pDataSourceView.Table.Columns.Contains("PointName") = False Then
            Return
        End If

        Dim wFBType As AppBiz.EnumPointFBType = AppBiz.EnumPointFBType.IsNone
        Dim wPointName As String = String.Empty
        Dim wPtType As AppBiz.EnumLoadPointType = AppBiz.EnumLoadPointType.IsNone

        ' The columns PointFBType, PointType and LoadSelectedFlg are read without a check, so they
        ' must exist whenever X and Y do.
        If pDataSourceView.Table.Columns.Contains("X") Then
            If pDataSourceView.Table.Columns.Contains("Y") = False Then
                Return
            End If

            ' For each row the method copies the canvas position of the matching TowerPoint into X
            ' and Y. It then hit-tests at that position and pushes the row's LoadSelectedFlg into
            ' the point that is found.
            For Each drv As DataRowView In pDataSourceView
                wFBType = CType(drv.Item("PointFBType"), AppBiz.EnumPointFBType)
                wPointName = CStr(drv.Item("PointName"))
                wPtType = CType(drv.Item("PointType"), AppBiz.EnumLoadPointType)

                Dim wXPix As Integer
                Dim wYPix As Integer
                ' _TwPointClassCollection must already hold the points from DrawCanvas. A row
                ' matches on FBType, PointName and LoadPointType together, and when several points
                ' match, the last one's coordinates are written.
                For Each twPoint As TowerPoint In _TwPointClassCollection
                    With twPoint
                        If .FBType = wFBType AndAlso
                           .PointName = wPointName AndAlso
                           .LoadPointType = wPtType Then
                            ' RealPoint is nullable; AddPointToCollection always assigns it before
                            ' a point enters the collection. Names changed by DrawLoadPoint, such
                            ' as those of Honsen type 4, are the names that match here.
                            wXPix = CInt(twPoint.RealPoint.Value.X)
                            wYPix = CInt(twPoint.RealPoint.Value.Y)
                            drv.Item("X") = wXPix
                            drv.Item("Y") = wYPix
                        End If
                    End With
                Next

                ' When no point matched, the row keeps its existing X and Y, and those values
                ' drive the hit test below.
                Dim xPos As Integer = ConvertSn.ToInt32Ex(drv.Item("X"))
                Dim yPos As Integer = ConvertSn.ToInt32Ex(drv.Item("Y"))

                ' SearchPoint also clears PointFocus on every point it misses, so syncing from the
                ' data source resets the hover state. It can also return a neighbouring point
                ' whose hit square overlaps this position.
                Dim hitPoint As TowerPoint =
                    SearchPoint(New Point(xPos, yPos))

                If Not (hitPoint Is Nothing) Then
                    ' CBool requires LoadSelectedFlg to hold a Boolean or a convertible value for
                    ' every row that hits a point; DBNull throws.
                    hitPoint.LoadSeleted = CBool(drv.Item("LoadSelectedFlg"))
                End If
            Next
        End If

    End Sub
#End Region

#Region " Private "

    ''' <summary>
    ''' アーム位置・タイプ・中心点・スタート点を元にベースとなる描画点を作成し、キャンバスオブジェクトを構成する
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub CreateBasePoint(pCenterPoint As Point,
                                pStartPoint As Point,
                                pLRType As AppBiz.EnumPointLRType,
                                pArmPositionType As AppBiz.EnumArmPositionType,
                                pArmType As Integer,
                                pKType As AppBiz.EnumKType)


        '-----------------------------------------------------------------------------
        'ベースデータとなるポイントの生成（描画用ポイントもすべて作成しコレクションに含める）
        '-----------------------------------------------------------------------------
        Select Case pLRType

            ' Dispatch by side, arm position and arm type. Any combination not listed leaves both
            ' stores empty, and the rest of the drawing then does nothing.
            Case AppBiz.EnumPointLRType.IsL
                Select Case pArmPositionType
                    ' Chisen arms of type 1 and type 2 use the same type-1 builder. They differ
                    ' only later, where type 2 draws and hit-tests just the first point.
                    Case AppBiz.EnumArmPositionType.IsChisen
                        Select Case pArmType
                            Case 1
                                CreatePoint_ArmType1_L(pCenterPoint, pStartPoint)
                            Case 2
                                CreatePoint_ArmType1_L(pCenterPoint, pStartPoint)
                        End Select

                    Case AppBiz.EnumArmPositionType.IsHonsen
                        Select Case pArmType
                            Case 1
                                CreatePoint_ArmType1_L(pCenterPoint, pStartPoint)
                            Case 2
                                CreatePoint_ArmType2_L(pCenterPoint, pStartPoint)
                            Case 3
                                CreatePoint_ArmType3_L(pCenterPoint, pStartPoint)
                            Case 4
                                CreatePoint_ArmType4_L(pCenterPoint, pStartPoint)
                        End Select

                End Select

            ' The right-hand dispatch mirrors the left: each case picks the _R builder with the
            ' same arm-type mapping.
            Case AppBiz.EnumPointLRType.IsR
                Select Case pArmPositionType
                    Case AppBiz.EnumArmPositionType.IsChisen
                        Select Case pArmType
                            Case 1
                                CreatePoint_ArmType1_R(pCenterPoint, pStartPoint)
                            Case 2
                                CreatePoint_ArmType1_R(pCenterPoint, pStartPoint)
                        End Select

                    Case AppBiz.EnumArmPositionType.IsHonsen
                        Select Case pArmType
                            Case 1
                                CreatePoint_ArmType1_R(pCenterPoint, pStartPoint)
                            Case 2
                                CreatePoint_ArmType2_R(pCenterPoint, pStartPoint)
                            Case 3
                                CreatePoint_ArmType3_R(pCenterPoint, pStartPoint)
                            Case 4
                                CreatePoint_ArmType4_R(pCenterPoint, pStartPoint)
                        End Select

                End Select

        End Select

    End Sub

    ''' <summary>
    ''' 描画点を作成［アームタイプ：１、左］
    ''' </summary>
    ''' <param name="pCenterPoint"></param>
    ''' <param name="pStartPoint"></param>
    ''' <remarks></remarks>
    Private Sub CreatePoint_ArmType1_L(ByVal pCenterPoint As Point,
                                       ByVal pStartPoint As Point)

        ' Every builder fills _TwPointClassCollection and adds five lists to _DwPointDictionary
        ' under keys 1 to 5: 1 the back-half outline, 2 the front-half outline, 3 the back line, 4
        ' the front line, 5 the centre line. DrawInitialize reads exactly these keys.
        ' Dictionary.Add throws on a duplicate key, so a builder may run only once after
        ' DrawCanvas recreates the dictionary.
        Dim listFore As New SortedList(Of Integer, Point)
        Dim listMiddle As New SortedList(Of Integer, Point)
        Dim listArmT As New SortedList(Of Integer, Point)
        Dim listFB As New SortedList(Of Integer, Point)

        Dim listArmB As New SortedList(Of Integer, Point)
        Dim listKFB As New SortedList(Of Integer, Point)

        ' The argument roles are swapped here. The local centerPoint is the arm root at the canvas
        ' edge, (20,150) for a 400x300 left arm, and startPoint is the canvas centre (200,150).
        ' That makes startPoint.X + (startPoint.X − _OffsetX) the far-end x: 200 + 180 = 380.
        Dim centerPoint As Point = pStartPoint
        Dim startPoint As Point = pCenterPoint

        '-----------------------------------------------------------------------------
        '表示点算出用基本点座標を記録するコレクション（後々使用する）
        '-----------------------------------------------------------------------------
        listFore.Add(listFore.Count + 1, New Point(centerPoint.X, centerPoint.Y))
        ' AddPointToCollection walks the whole list each time. Entries registered earlier are
        ' rejected by AddPointCheck because they have the same coordinate and FBType, so only the
        ' newest point is added, and the flag passed at its first registration decides whether it
        ' is a labelled load point. Here (20,150) enters as a back load point.
        AddPointToCollection(LRType, AppBiz.EnumPointFBType.IsBack, AppBiz.EnumLoadPointType.IsJointPoint,
                             listFore, True, String.Empty)
        ' Far back corner (380, 150 − 50) = (380,100). The back line therefore slants from the
        ' root to this corner.
        listFore.Add(listFore.Count + 1, New Point(startPoint.X + (startPoint.X - _OffsetX), startPoint.Y - _PanelWidth_Y_Pix))
        AddPointToCollection(LRType, AppBiz.EnumPointFBType.IsBack, AppBiz.EnumLoadPointType.IsJointPoint,
                             listFore, False, String.Empty)

        ' The back line is copied into outline 1 before anything else is appended to it.
        For Each balancePoint In listFore
            listKFB.Add(listKFB.Count + 1, balancePoint.Value)
        Next

        ' listArmT collects the vertical end post at the far end, (380,100)→(380,150), and is
        ' later extended with (380,200)→(380,150). Its points are registered as non-load
        ' IsVartical points; the list itself is not stored in the dictionary.
        listArmT.Add(1, New Point(startPoint.X + (startPoint.X - _OffsetX), startPoint.Y - _PanelWidth_Y_Pix))
        listArmT.Add(2, New Point(startPoint.X + (startPoint.X - _OffsetX), startPoint.Y))
        AddPointToCollection(LRType, AppBiz.EnumPointFBType.IsVartical, AppBiz.EnumLoadPointType.IsJointPoint,
                             listArmT, False, String.Empty)

        ' Outline 1 ends at the far-end centre: root (20,150) → (380,100) → (380,150).
        listKFB.Add(listKFB.Count + 1, listArmT(2))

        ' Centre line with key 1 = far end (380,150) and key 2 = root (20,150). The division
        ' routine takes key 1's X as the limit and key 2's X as the starting x.
        listMiddle.Add(1, New Point(startPoint.X + (startPoint.X - _OffsetX), startPoint.Y))
        listMiddle.Add(2, New Point(centerPoint.X, centerPoint.Y))
        AddPointToCollection(LRType, AppBiz.EnumPointFBType.IsMiddle, AppBiz.EnumLoadPointType.IsJointPoint,
                             listMiddle, False, String.Empty)

        ' The root is registered again, this time as a front load point. It is a separate entry
        ' because FBType differs, and TextPointCheck later lets only the first of the two carry a
        ' label.
        listFB.Add(1, New Point(centerPoint.X, centerPoint.Y))
        AddPointToCollection(LRType, AppBiz.EnumPointFBType.IsFore, AppBiz.EnumLoadPointType.IsJointPoint,
                             listFB, True, String.Empty)

        ' Far front corner (380, 150 + 50) = (380,200). The front line therefore slants from the
        ' root to this corner.
        listFB.Add(2, New Point(startPoint.X + (startPoint.X - _OffsetX), startPoint.Y + _PanelWidth_Y_Pix))
        AddPointToCollection(LRType, AppBiz.EnumPointFBType.IsFore, AppBiz.EnumLoadPointType.IsJointPoint,
                             listFB, False, String.Empty)

        ' The front line is copied into outline 2 before any division points are added to it.
        For Each balancePoint In listFB
            listArmB.Add(listArmB.Count + 1, balancePoint.Value)
        Next

        listArmT.Add(3, New Point(startPoint.X + (startPoint.X - _OffsetX), startPoint.Y + _PanelWidth_Y_Pix))
        listArmT.Add(4, New Point(startPoint.X + (startPoint.X - _OffsetX), startPoint.Y))
        AddPointToCollection(LRType, AppBiz.EnumPointFBType.IsVartical, AppBiz.EnumLoadPointType.IsJointPoint,
                             listArmT, False, String.Empty)

        ' Outline 2: root (20,150) → (380,200) → (380,150), the front half mirrored from outline
        ' 1.
        listArmB.Add(listArmB.Count + 1, listArmT(4))

        '-----------------------------------------------------------------------------
        '並列平行部分の算出
        '-----------------------------------------------------------------------------
        DividCenterLineAndFBLineCrossPointAdd(listMiddle, listFore, listFB, DividCount, LRType)

        '-----------------------------------------------------------------------------
        '比較用のコレクションに追加
        '-----------------------------------------------------------------------------
        _DwPointDictionary.Add(1, listKFB)  'K前後左線
        _DwPointDictionary.Add(2, listArmB) 'K左右線
        ' listFore holds the back line (it was passed as the back argument to the division
        ' routine), listFB the front line and listMiddle the centre line. So keys 3, 4 and 5 mean
        ' the same here as in the other builders, even though the variable names differ.
        _DwPointDictionary.Add(3, listFore)
        _DwPointDictionary.Add(4, listFB)
        _DwPointDictionary.Add(5, listMiddle)

    End Sub

    ''' <summary>
    ''' 描画点を作成［アームタイプ：１、右］
    ''' </summary>
    ''' <param name="pCenterPoint"></param>
    ''' <param name="pStartPoint"></param>
    ''' <remarks></remarks>
    Private Sub CreatePoint_ArmType1_R(ByVal pCenterPoint As Point,
                                       ByVal pStartPoint As Point)

        Dim pLRType As AppBiz.EnumPointLRType = AppBiz.EnumPointLRType.IsR
        Dim pArmTypeC As AppBiz.EnumArmTypeC = AppBiz.EnumArmTypeC.IsGasshou
        Dim pKType As AppBiz.EnumKType = _KType

        Dim listFore As New SortedList(Of Integer, Point)
        Dim listMiddle As New SortedList(Of Integer, Point)
        Dim listArmT As New SortedList(Of Integer, Point)
        Dim listFB As New SortedList(Of Integer, Point)

        Dim listArmB As New SortedList(Of Integer, Point)
        Dim listKFB As New SortedList(Of Integer, Point)

        ' Mirror of the left builder. The local centerPoint is the right-side root (380,150), and
        ' startPoint.X − (startPoint.X − _OffsetX) always equals _OffsetX, so the arm runs
        ' leftwards to x = 20 whatever the canvas width.
        Dim centerPoint As Point = pStartPoint
        Dim startPoint As Point = pCenterPoint

        '-----------------------------------------------------------------------------
        '表示点算出用基本点座標を記録するコレクション（後々使用する）
        '-----------------------------------------------------------------------------
        listFore.Add(listFore.Count + 1, New Point(centerPoint.X, centerPoint.Y))
        AddPointToCollection(LRType, AppBiz.EnumPointFBType.IsBack, AppBiz.EnumLoadPointType.IsJointPoint,
                             listFore, True, String.Empty)
        ' Far back corner (20,100) for a 400x300 canvas, paired with the root (380,150) to form
        ' the slanted back line.
        listFore.Add(listFore.Count + 1, New Point(startPoint.X - (startPoint.X - _OffsetX), startPoint.Y - _PanelWidth_Y_Pix))
        AddPointToCollection(LRType, AppBiz.EnumPointFBType.IsBack, AppBiz.EnumLoadPointType.IsJointPoint,
                             listFore, False, String.Empty)

        For Each balancePoint In listFore
            listKFB.Add(listKFB.Count + 1, balancePoint.Value)
        Next

        listArmT.Add(1, New Point(startPoint.X - (startPoint.X - _OffsetX), startPoint.Y - _PanelWidth_Y_Pix))
        listArmT.Add(2, New Point(startPoint.X - (startPoint.X - _OffsetX), startPoint.Y))
        AddPointToCollection(LRType, AppBiz.EnumPointFBType.IsVartical, AppBiz.EnumLoadPointType.IsJointPoint,
                             listArmT, False, String.Empty)

        listKFB.Add(listKFB.Count + 1, listArmT(2))

        listMiddle.Add(1, New Point(startPoint.X - (startPoint.X - _OffsetX), startPoint.Y))
        listMiddle.Add(2, New Point(centerPoint.X, centerPoint.Y))
        AddPointToCollection(LRType, AppBiz.EnumPointFBType.IsMiddle, AppBiz.EnumLoadPointType.IsJointPoint,
                             listMiddle, False, String.Empty)

        listFB.Add(1, New Point(centerPoint.X, centerPoint.Y))
        AddPointToCollection(LRType, AppBiz.EnumPointFBType.IsFore, AppBiz.EnumLoadPointType.IsJointPoint,
                             listFB, True, String.Empty)

        listFB.Add(2, New Point(startPoint.X - (startPoint.X - _OffsetX), startPoint.Y + _PanelWidth_Y_Pix))
        AddPointToCollection(LRType, AppBiz.EnumPointFBType.IsFore, AppBiz.EnumLoadPointType.IsJointPoint,
                             listFB, False, String.Empty)

        For Each balancePoint In listFB
            listArmB.Add(listArmB.Count + 1, balancePoint.Value)
        Next

        listArmT.Add(3, New Point(startPoint.X - (startPoint.X - _OffsetX), startPoint.Y + _PanelWidth_Y_Pix))
        listArmT.Add(4, New Point(startPoint.X - (startPoint.X - _OffsetX), startPoint.Y))
        AddPointToCollection(LRType, AppBiz.EnumPointFBType.IsVartical, AppBiz.EnumLoadPointType.IsJointPoint,
                             listArmT, False, String.Empty)

        ' Outline 2 for the right side: root (380,150) → (20,200) → (20,150).
        listArmB.Add(listArmB.Count + 1, listArmT(4))

        '-----------------------------------------------------------------------------
        '並列平行部分の算出
        '-----------------------------------------------------------------------------
        DividCenterLineAndFBLineCrossPointAdd(listMiddle, listFore, listFB, DividCount, LRType)

        '-----------------------------------------------------------------------------
        '比較用のコレクションに追加
        '-----------------------------------------------------------------------------
        _DwPointDictionary.Add(1, listKFB)  'K前後左線
        _DwPointDictionary.Add(2, listArmB) 'K左右線
        ' Keys 3, 4 and 5 again hold the back, front and centre lines, as DrawDividLine and
        ' DrawKLine expect.
        _DwPointDictionary.Add(3, listFore)
        _DwPointDictionary.Add(4, listFB)
        _DwPointDictionary.Add(5, listMiddle)

    End Sub


    ''' <summary>
    ''' 描画点を作成［アームタイプ：2下、左］
    ''' </summary>
    ''' <param name="pCenterPoint"></param>
    ''' <param name="pStartPoint"></param>
    ''' <remarks></remarks>
    Private Sub CreatePoint_ArmType2_L(ByVal pCenterPoint As Point,
                                       ByVal pStartPoint As Point)

        Dim pLRType As AppBiz.EnumPointLRType = AppBiz.EnumPointLRType.IsL
        Dim pArmTypeC As AppBiz.EnumArmTypeC = AppBiz.EnumArmTypeC.IsHako

        Dim listFore As New SortedList(Of Integer, Point)
        Dim listMiddle As New SortedList(Of Integer, Point)
        Dim listArmT As New SortedList(Of Integer, Point)
        Dim listFB As New SortedList(Of Integer, Point)

        Dim listArmB As New SortedList(Of Integer, Point)
        Dim listKFB As New SortedList(Of Integer, Point)

        ' Type 2 differs from type 1 in that the back and front lines start _ArmTopWidth_Y_Pix
        ' above and below the root instead of at the root. For a 400x300 left arm they run
        ' (20,120)→(380,100) and (20,180)→(380,200), so the arm is 60 px tall at the root and 100
        ' px at the far end.
        Dim centerPoint As Point = pStartPoint
        Dim startPoint As Point = pCenterPoint

        '-----------------------------------------------------------------------------
        '表示点算出用基本点座標を記録するコレクション（後々使用する）
        '-----------------------------------------------------------------------------

        '背面側
        listArmB.Add(listArmB.Count + 1, New Point(centerPoint.X, centerPoint.Y))
        ' listArmB becomes root → far back corner → far centre → root → far front corner → far
        ' centre. Its keys 1, 3, 4 and 6 are reused as the end points of the two outlines.
        AddPointToCollection(LRType, AppBiz.EnumPointFBType.IsVartical, AppBiz.EnumLoadPointType.IsJointPoint,
                             listArmB, False, String.Empty)
        ' Outline 1 begins at the root centre (20,150) and continues through the back line to
        ' (380,150).
        listKFB.Add(listKFB.Count + 1, listArmB(1))

        ' Root back point (20,120), the first load point of the back line and key 1 of the segment
        ' that the division routine intersects.
        listMiddle.Add(listMiddle.Count + 1, New Point(centerPoint.X, centerPoint.Y - _ArmTopWidth_Y_Pix))
        AddPointToCollection(LRType, AppBiz.EnumPointFBType.IsBack, AppBiz.EnumLoadPointType.IsJointPoint,
                             listMiddle, True, String.Empty)

        ' Far back corner (380,100), key 2 of the back line, registered as a non-load point.
        listMiddle.Add(listMiddle.Count + 1, New Point(startPoint.X + (startPoint.X - _OffsetX), startPoint.Y - _PanelWidth_Y_Pix))
        AddPointToCollection(LRType, AppBiz.EnumPointFBType.IsBack, AppBiz.EnumLoadPointType.IsJointPoint,
                             listMiddle, False, String.Empty)

        For Each balancePoint In listMiddle
            listKFB.Add(listKFB.Count + 1, balancePoint.Value)
        Next

        ' Vertical end post from the far back corner down to the far centre (380,150), which
        ' becomes listArmB key 3.
        listArmB.Add(listArmB.Count + 1, New Point(startPoint.X + (startPoint.X - _OffsetX), startPoint.Y - _PanelWidth_Y_Pix))
        listArmB.Add(listArmB.Count + 1, New Point(startPoint.X + (startPoint.X - _OffsetX), startPoint.Y))
        AddPointToCollection(LRType, AppBiz.EnumPointFBType.IsVartical, AppBiz.EnumLoadPointType.IsJointPoint,
                             listArmB, False, String.Empty)
        listKFB.Add(listKFB.Count + 1, listArmB(3))

        '並列
        listFore.Add(listFore.Count + 1, New Point(startPoint.X + (startPoint.X - _OffsetX), startPoint.Y))
        ' In this builder listFore is the centre line: key 1 is the far end (380,150) and key 2
        ' the root (20,150), the order the division routine expects.
        listFore.Add(listFore.Count + 1, New Point(centerPoint.X, centerPoint.Y))
        AddPointToCollection(LRType, AppBiz.EnumPointFBType.IsMiddle, AppBiz.EnumLoadPointType.IsJointPoint,
                             listFore, False, String.Empty)

        listArmB.Add(listArmB.Count + 1, New Point(centerPoint.X, centerPoint.Y))
        AddPointToCollection(LRType, AppBiz.EnumPointFBType.IsVartical, AppBiz.EnumLoadPointType.IsJointPoint,
                             listArmB, False, String.Empty)
        ' Outline 2 starts at the root centre (listArmB key 4 = (20,150)) and then follows the
        ' front line (20,180) → (380,200).
        listArmT.Add(listArmT.Count + 1, listArmB(4))

        '前面

        listFB.Add(listFB.Count + 1, New Point(centerPoint.X, centerPoint.Y + _ArmTopWidth_Y_Pix))
        AddPointToCollection(LRType, AppBiz.EnumPointFBType.IsFore, AppBiz.EnumLoadPointType.IsJointPoint,
                             listFB, True, String.Empty)

        ' Far front corner (380,200), the second key of the front segment used for intersections.
        listFB.Add(listFB.Count + 1, New Point(startPoint.X + (startPoint.X - _OffsetX), startPoint.Y + _PanelWidth_Y_Pix))
        AddPointToCollection(LRType, AppBiz.EnumPointFBType.IsFore, AppBiz.EnumLoadPointType.IsJointPoint,
                             listFB, False, String.Empty)

        For Each balancePoint In listFB
            listArmT.Add(listArmT.Count + 1, balancePoint.Value)
        Next

        listArmB.Add(listArmB.Count + 1, New Point(startPoint.X + (startPoint.X - _OffsetX), startPoint.Y + _PanelWidth_Y_Pix))
        listArmB.Add(listArmB.Count + 1, New Point(startPoint.X + (startPoint.X - _OffsetX), startPoint.Y))
        AddPointToCollection(LRType, AppBiz.EnumPointFBType.IsVartical, AppBiz.EnumLoadPointType.IsJointPoint,
                             listArmB, False, String.Empty)
        ' Outline 2 closes at the far centre (380,150), listArmB key 6.
        listArmT.Add(listArmT.Count + 1, listArmB(6))

        '-----------------------------------------------------------------------------
        '並列平行部分の算出
        '-----------------------------------------------------------------------------
        DividCenterLineAndFBLineCrossPointAdd(listFore, listMiddle, listFB, DividCount, pLRType)

        '-----------------------------------------------------------------------------
        '比較用のコレクションに追加
        '-----------------------------------------------------------------------------
        _DwPointDictionary.Add(1, listKFB)  'K前後左線
        _DwPointDictionary.Add(2, listArmT) 'K左右線
        ' Key 2 holds listArmT, the front outline; key 3 listMiddle, the back line; and key 5
        ' listFore, the centre line.
        _DwPointDictionary.Add(3, listMiddle)
        _DwPointDictionary.Add(4, listFB)
        _DwPointDictionary.Add(5, listFore)

    End Sub

    ''' <summary>
    ''' 描画点を作成［アームタイプ：2下、右］
    ''' </summary>
    ''' <param name="pCenterPoint"></param>
    ''' <param name="pStartPoint"></param>
    ''' <remarks></remarks>
    Private Sub CreatePoint_ArmType2_R(ByVal pCenterPoint As Point,
                                       ByVal pStartPoint As Point)

        Dim pLRType As AppBiz.EnumPointLRType = AppBiz.EnumPointLRType.IsR
        Dim pArmTypeC As AppBiz.EnumArmTypeC = AppBiz.EnumArmTypeC.IsHako

        Dim listFore As New SortedList(Of Integer, Point)
        Dim listMiddle As New SortedList(Of Integer, Point)
        Dim listArmT As New SortedList(Of Integer, Point)
        Dim listFB As New SortedList(Of Integer, Point)

        Dim listArmB As New SortedList(Of Integer, Point)
        Dim listKFB As New SortedList(Of Integer, Point)

        ' Right-hand mirror of type 2. The root is (380,150) and the far end is always at x =
        ' _OffsetX.
        Dim centerPoint As Point = pStartPoint
        Dim startPoint As Point = pCenterPoint

        '-----------------------------------------------------------------------------
        '表示点算出用基本点座標を記録するコレクション（後々使用する）
        '-----------------------------------------------------------------------------

        '背面側
        listArmB.Add(listArmB.Count + 1, New Point(centerPoint.X, centerPoint.Y))
        AddPointToCollection(LRType, AppBiz.EnumPointFBType.IsVartical, AppBiz.EnumLoadPointType.IsJointPoint,
                             listArmB, False, String.Empty)
        listKFB.Add(listKFB.Count + 1, listArmB(1))

        listMiddle.Add(listMiddle.Count + 1, New Point(centerPoint.X, centerPoint.Y - _ArmTopWidth_Y_Pix))
        AddPointToCollection(LRType, AppBiz.EnumPointFBType.IsBack, AppBiz.EnumLoadPointType.IsJointPoint,
                             listMiddle, True, String.Empty)

        ' Far back corner (20,100) for the right side, paired with the root back point (380,120).
        listMiddle.Add(listMiddle.Count + 1, New Point(startPoint.X - (startPoint.X - _OffsetX), startPoint.Y - _PanelWidth_Y_Pix))
        AddPointToCollection(LRType, AppBiz.EnumPointFBType.IsBack, AppBiz.EnumLoadPointType.IsJointPoint,
                             listMiddle, False, String.Empty)

        For Each balancePoint In listMiddle
            listKFB.Add(listKFB.Count + 1, balancePoint.Value)
        Next

        listArmB.Add(listArmB.Count + 1, New Point(startPoint.X - (startPoint.X - _OffsetX), startPoint.Y - _PanelWidth_Y_Pix))
        listArmB.Add(listArmB.Count + 1, New Point(startPoint.X - (startPoint.X - _OffsetX), startPoint.Y))
        AddPointToCollection(LRType, AppBiz.EnumPointFBType.IsVartical, AppBiz.EnumLoadPointType.IsJointPoint,
                             listArmB, False, String.Empty)
        listKFB.Add(listKFB.Count + 1, listArmB(3))

        '並列
        listFore.Add(listFore.Count + 1, New Point(startPoint.X - (startPoint.X - _OffsetX), startPoint.Y))
        listFore.Add(listFore.Count + 1, New Point(centerPoint.X, centerPoint.Y))
        AddPointToCollection(LRType, AppBiz.EnumPointFBType.IsMiddle, AppBiz.EnumLoadPointType.IsJointPoint,
                             listFore, False, String.Empty)

        listArmB.Add(listArmB.Count + 1, New Point(centerPoint.X, centerPoint.Y))
        AddPointToCollection(LRType, AppBiz.EnumPointFBType.IsVartical, AppBiz.EnumLoadPointType.IsJointPoint,
                             listArmB, False, String.Empty)
        listArmT.Add(listArmT.Count + 1, listArmB(4))

        '前面
        listFB.Add(listFB.Count + 1, New Point(centerPoint.X, centerPoint.Y + _ArmTopWidth_Y_Pix))
        AddPointToCollection(LRType, AppBiz.EnumPointFBType.IsFore, AppBiz.EnumLoadPointType.IsJointPoint,
                             listFB, True, String.Empty)

        listFB.Add(listFB.Count + 1, New Point(startPoint.X - (startPoint.X - _OffsetX), startPoint.Y + _PanelWidth_Y_Pix))
        AddPointToCollection(LRType, AppBiz.EnumPointFBType.IsFore, AppBiz.EnumLoadPointType.IsJointPoint,
                             listFB, False, String.Empty)

        For Each balancePoint In listFB
            listArmT.Add(listArmT.Count + 1, balancePoint.Value)
        Next

        listArmB.Add(listArmB.Count + 1, New Point(startPoint.X - (startPoint.X - _OffsetX), startPoint.Y + _PanelWidth_Y_Pix))
        listArmB.Add(listArmB.Count + 1, New Point(startPoint.X - (startPoint.X - _OffsetX), startPoint.Y))
        AddPointToCollection(LRType, AppBiz.EnumPointFBType.IsVartical, AppBiz.EnumLoadPointType.IsJointPoint,
                             listArmB, False, String.Empty)
        ' Outline 2 closes at the far-end centre (20,150).
        listArmT.Add(listArmT.Count + 1, listArmB(6))

        '-----------------------------------------------------------------------------
        '並列平行部分の算出
        '-----------------------------------------------------------------------------
        DividCenterLineAndFBLineCrossPointAdd(listFore, listMiddle, listFB, DividCount, pLRType)

        '-----------------------------------------------------------------------------
        '比較用のコレクションに追加
        '-----------------------------------------------------------------------------
        _DwPointDictionary.Add(1, listKFB)  'K前後左線
        _DwPointDictionary.Add(2, listArmT) 'K左右線
        _DwPointDictionary.Add(3, listMiddle)
        _DwPointDictionary.Add(4, listFB)
        _DwPointDictionary.Add(5, listFore)

    End Sub

    ''' <summary>
    ''' 描画点を作成［アームタイプ：3特殊門型、左］
    ''' </summary>
    ''' <param name="pCenterPoint"></param>
    ''' <param name="pStartPoint"></param>
    ''' <remarks></remarks>
    Private Sub CreatePoint_ArmType3_L(ByVal pCenterPoint As Point,
                                       ByVal pStartPoint As Point)

        Dim pLRType As AppBiz.EnumPointLRType = AppBiz.EnumPointLRType.IsL
        Dim pArmTypeC As AppBiz.EnumArmTypeC = AppBiz.EnumArmTypeC.IsHako

        Dim listFore As New SortedList(Of Integer, Point)
        Dim listMiddle As New SortedList(Of Integer, Point)
        Dim listArmT As New SortedList(Of Integer, Point)
        Dim listFB As New SortedList(Of Integer, Point)

        Dim listArmB As New SortedList(Of Integer, Point)
        Dim listKFB As New SortedList(Of Integer, Point)

        Dim centerPoint As Point = pStartPoint
        ' The root moves _ArmWidth_Tokushu_Pix into the arm, to (40,150) for a left arm. The back
        ' line gets a horizontal step (40,130)→(60,130) before slanting to (380,100), and the
        ' front line mirrors it with (40,170)→(60,170)→(380,200).
        centerPoint.X += _ArmWidth_Tokushu_Pix
        Dim startPoint As Point = pCenterPoint

        '-----------------------------------------------------------------------------
        '表示点算出用基本点座標を記録するコレクション（後々使用する）
        '-----------------------------------------------------------------------------

        '背面側
        listArmB.Add(listArmB.Count + 1, New Point(centerPoint.X, centerPoint.Y))
        AddPointToCollection(LRType, AppBiz.EnumPointFBType.IsVartical, AppBiz.EnumLoadPointType.IsJointPoint,
                             listArmB, False, String.Empty)
        listKFB.Add(listKFB.Count + 1, listArmB(1))

        ' First step point (40,130), a back load point 20 px above the shifted root.
        listMiddle.Add(listMiddle.Count + 1, New Point(centerPoint.X, centerPoint.Y - _ArmWidth_Tokushu_Pix))
        AddPointToCollection(LRType, AppBiz.EnumPointFBType.IsBack, AppBiz.EnumLoadPointType.IsJointPoint,
                             listMiddle, True, String.Empty)

        ' End of the horizontal step, (60,130). The special division routine uses this point, the
        ' back line's key 2, as the start of the slanted segment.
        listMiddle.Add(listMiddle.Count + 1, New Point(centerPoint.X + _ArmWidth_Tokushu_Pix, centerPoint.Y - _ArmWidth_Tokushu_Pix))
        AddPointToCollection(LRType, AppBiz.EnumPointFBType.IsBack, AppBiz.EnumLoadPointType.IsJointPoint,
                             listMiddle, True, String.Empty)

        listMiddle.Add(listMiddle.Count + 1, New Point(startPoint.X + (startPoint.X - _OffsetX), startPoint.Y - _PanelWidth_Y_Pix))
        AddPointToCollection(LRType, AppBiz.EnumPointFBType.IsBack, AppBiz.EnumLoadPointType.IsJointPoint,
                             listMiddle, False, String.Empty)

        For Each balancePoint In listMiddle
            listKFB.Add(listKFB.Count + 1, balancePoint.Value)
        Next

        listArmB.Add(listArmB.Count + 1, New Point(startPoint.X + (startPoint.X - _OffsetX), startPoint.Y - _PanelWidth_Y_Pix))
        listArmB.Add(listArmB.Count + 1, New Point(startPoint.X + (startPoint.X - _OffsetX), startPoint.Y))
        AddPointToCollection(LRType, AppBiz.EnumPointFBType.IsVartical, AppBiz.EnumLoadPointType.IsJointPoint,
                             listArmB, False, String.Empty)
        ' Outline 1: (40,150), (40,130), (60,130), (380,100), (380,150).
        listKFB.Add(listKFB.Count + 1, listArmB(3))

        '並列
        listFore.Add(listFore.Count + 1, New Point(startPoint.X + (startPoint.X - _OffsetX), startPoint.Y))
        ' Centre line from the far end (380,150) back to the shifted root (40,150).
        listFore.Add(listFore.Count + 1, New Point(centerPoint.X, centerPoint.Y))
        AddPointToCollection(LRType, AppBiz.EnumPointFBType.IsMiddle, AppBiz.EnumLoadPointType.IsJointPoint,
                             listFore, False, String.Empty)

        listArmB.Add(listArmB.Count + 1, New Point(centerPoint.X, centerPoint.Y))
        AddPointToCollection(LRType, AppBiz.EnumPointFBType.IsVartical, AppBiz.EnumLoadPointType.IsJointPoint,
                             listArmB, False, String.Empty)
        listArmT.Add(listArmT.Count + 1, listArmB(4))

        '前面
        listFB.Add(listFB.Count + 1, New Point(centerPoint.X, centerPoint.Y + _ArmWidth_Tokushu_Pix))
        AddPointToCollection(LRType, AppBiz.EnumPointFBType.IsFore, AppBiz.EnumLoadPointType.IsJointPoint,
                             listFB, True, String.Empty)

        ' End of the front step, (60,170), the front line's key 2 and the start of the front
        ' slanted segment.
        listFB.Add(listFB.Count + 1, New Point(centerPoint.X + _ArmWidth_Tokushu_Pix, centerPoint.Y + _ArmWidth_Tokushu_Pix))
        AddPointToCollection(LRType, AppBiz.EnumPointFBType.IsFore, AppBiz.EnumLoadPointType.IsJointPoint,
                             listFB, True, String.Empty)

        listFB.Add(listFB.Count + 1, New Point(startPoint.X + (startPoint.X - _OffsetX), startPoint.Y + _PanelWidth_Y_Pix))
        AddPointToCollection(LRType, AppBiz.EnumPointFBType.IsFore, AppBiz.EnumLoadPointType.IsJointPoint,
                             listFB, False, String.Empty)

        For Each balancePoint In listFB
            listArmT.Add(listArmT.Count + 1, balancePoint.Value)
        Next

        listArmB.Add(listArmB.Count + 1, New Point(startPoint.X + (startPoint.X - _OffsetX), startPoint.Y + _PanelWidth_Y_Pix))
        listArmB.Add(listArmB.Count + 1, New Point(startPoint.X + (startPoint.X - _OffsetX), startPoint.Y))
        AddPointToCollection(LRType, AppBiz.EnumPointFBType.IsVartical, AppBiz.EnumLoadPointType.IsJointPoint,
                             listArmB, False, String.Empty)
        ' Outline 2 closes at the far centre (380,150) after (40,150), (40,170), (60,170),
        ' (380,200).
        listArmT.Add(listArmT.Count + 1, listArmB(6))

        '-----------------------------------------------------------------------------
        '並列平行部分の算出
        '-----------------------------------------------------------------------------
        DividCenterLineAndFBLineCrossPointAddTokushu(listFore, listMiddle, listFB, DividCount, pLRType)

        '-----------------------------------------------------------------------------
        '比較用のコレクションに追加
        '-----------------------------------------------------------------------------
        _DwPointDictionary.Add(1, listKFB)  'K前後左線
        _DwPointDictionary.Add(2, listArmT) 'K左右線
        ' The back line has three keys here, so the special division routine takes keys 2 and 3 as
        ' the slanted segment.
        _DwPointDictionary.Add(3, listMiddle)
        _DwPointDictionary.Add(4, listFB)
        _DwPointDictionary.Add(5, listFore)

    End Sub

    ''' <summary>
    ''' 描画点を作成［アームタイプ：3特殊門型、右］
    ''' </summary>
    ''' <param name="pCenterPoint"></param>
    ''' <param name="pStartPoint"></param>
    ''' <remarks></remarks>
    Private Sub CreatePoint_ArmType3_R(ByVal pCenterPoint As Point,
                                       ByVal pStartPoint As Point)

        Dim pLRType As AppBiz.EnumPointLRType = AppBiz.EnumPointLRType.IsR
        Dim pArmTypeC As AppBiz.EnumArmTypeC = AppBiz.EnumArmTypeC.IsHako

        Dim listFore As New SortedList(Of Integer, Point)
        Dim listMiddle As New SortedList(Of Integer, Point)
        Dim listArmT As New SortedList(Of Integer, Point)
        Dim listFB As New SortedList(Of Integer, Point)

        Dim listArmB As New SortedList(Of Integer, Point)
        Dim listKFB As New SortedList(Of Integer, Point)

        Dim centerPoint As Point = pStartPoint
        ' On the right side the root moves 20 px to the left, to (360,150) for a 400 px canvas,
        ' and the steps run towards smaller x.
        centerPoint.X -= _ArmWidth_Tokushu_Pix
        Dim startPoint As Point = pCenterPoint

        '-----------------------------------------------------------------------------
        '表示点算出用基本点座標を記録するコレクション（後々使用する）
        '-----------------------------------------------------------------------------

        '背面側
        listArmB.Add(listArmB.Count + 1, New Point(centerPoint.X, centerPoint.Y))
        AddPointToCollection(LRType, AppBiz.EnumPointFBType.IsVartical, AppBiz.EnumLoadPointType.IsJointPoint,
                             listArmB, False, String.Empty)
        listKFB.Add(listKFB.Count + 1, listArmB(1))

        listMiddle.Add(listMiddle.Count + 1, New Point(centerPoint.X, centerPoint.Y - _ArmWidth_Tokushu_Pix))
        AddPointToCollection(LRType, AppBiz.EnumPointFBType.IsBack, AppBiz.EnumLoadPointType.IsJointPoint,
                             listMiddle, True, String.Empty)

        ' End of the right-hand back step, (340,130), which becomes bPointBase in the special
        ' division routine.
        listMiddle.Add(listMiddle.Count + 1, New Point(centerPoint.X - _ArmWidth_Tokushu_Pix, centerPoint.Y - _ArmWidth_Tokushu_Pix))
        AddPointToCollection(LRType, AppBiz.EnumPointFBType.IsBack, AppBiz.EnumLoadPointType.IsJointPoint,
                             listMiddle, True, String.Empty)

        listMiddle.Add(listMiddle.Count + 1, New Point(startPoint.X - (startPoint.X - _OffsetX), startPoint.Y - _PanelWidth_Y_Pix))
        AddPointToCollection(LRType, AppBiz.EnumPointFBType.IsBack, AppBiz.EnumLoadPointType.IsJointPoint,
                             listMiddle, False, String.Empty)

        For Each balancePoint In listMiddle
            listKFB.Add(listKFB.Count + 1, balancePoint.Value)
        Next

        listArmB.Add(listArmB.Count + 1, New Point(startPoint.X - (startPoint.X - _OffsetX), startPoint.Y - _PanelWidth_Y_Pix))
        listArmB.Add(listArmB.Count + 1, New Point(startPoint.X - (startPoint.X - _OffsetX), startPoint.Y))
        AddPointToCollection(LRType, AppBiz.EnumPointFBType.IsVartical, AppBiz.EnumLoadPointType.IsJointPoint,
                             listArmB, False, String.Empty)
        listKFB.Add(listKFB.Count + 1, listArmB(3))

        '並列
        listFore.Add(listFore.Count + 1, New Point(startPoint.X - (startPoint.X - _OffsetX), startPoint.Y))
        listFore.Add(listFore.Count + 1, New Point(centerPoint.X, centerPoint.Y))
        AddPointToCollection(LRType, AppBiz.EnumPointFBType.IsMiddle, AppBiz.EnumLoadPointType.IsJointPoint,
                             listFore, False, String.Empty)

        listArmB.Add(listArmB.Count + 1, New Point(centerPoint.X, centerPoint.Y))
        AddPointToCollection(LRType, AppBiz.EnumPointFBType.IsVartical, AppBiz.EnumLoadPointType.IsJointPoint,
                             listArmB, False, String.Empty)
        listArmT.Add(listArmT.Count + 1, listArmB(4))

        '前面
        listFB.Add(listFB.Count + 1, New Point(centerPoint.X, centerPoint.Y + _ArmWidth_Tokushu_Pix))
        AddPointToCollection(LRType, AppBiz.EnumPointFBType.IsFore, AppBiz.EnumLoadPointType.IsJointPoint,
                             listFB, True, String.Empty)

        listFB.Add(listFB.Count + 1, New Point(centerPoint.X - _ArmWidth_Tokushu_Pix, centerPoint.Y + _ArmWidth_Tokushu_Pix))
        AddPointToCollection(LRType, AppBiz.EnumPointFBType.IsFore, AppBiz.EnumLoadPointType.IsJointPoint,
                             listFB, True, String.Empty)

        listFB.Add(listFB.Count + 1, New Point(startPoint.X - (startPoint.X - _OffsetX), startPoint.Y + _PanelWidth_Y_Pix))
        AddPointToCollection(LRType, AppBiz.EnumPointFBType.IsFore, AppBiz.EnumLoadPointType.IsJointPoint,
                             listFB, False, String.Empty)

        For Each balancePoint In listFB
            listArmT.Add(listArmT.Count + 1, balancePoint.Value)
        Next

        listArmB.Add(listArmB.Count + 1, New Point(startPoint.X - (startPoint.X - _OffsetX), startPoint.Y + _PanelWidth_Y_Pix))
        listArmB.Add(listArmB.Count + 1, New Point(startPoint.X - (startPoint.X - _OffsetX), startPoint.Y))
        AddPointToCollection(LRType, AppBiz.EnumPointFBType.IsVartical, AppBiz.EnumLoadPointType.IsJointPoint,
                             listArmB, False, String.Empty)
        listArmT.Add(listArmT.Count + 1, listArmB(6))

        '-----------------------------------------------------------------------------
        '並列平行部分の算出
        '-----------------------------------------------------------------------------
        DividCenterLineAndFBLineCrossPointAddTokushu(listFore, listMiddle, listFB, DividCount, pLRType)

        '-----------------------------------------------------------------------------
        '比較用のコレクションに追加
        '-----------------------------------------------------------------------------
        _DwPointDictionary.Add(1, listKFB)  'K前後左線
        _DwPointDictionary.Add(2, listArmT) 'K左右線
        _DwPointDictionary.Add(3, listMiddle)
        _DwPointDictionary.Add(4, listFB)
        _DwPointDictionary.Add(5, listFore)

    End Sub

    ''' <summary>
    ''' 描画点を作成［アームタイプ：4特殊Ｌ、左］
    ''' </summary>
    ''' <param name="pCenterPoint"></param>
    ''' <param name="pStartPoint"></param>
    ''' <remarks></remarks>
    Private Sub CreatePoint_ArmType4_L(ByVal pCenterPoint As Point,
                                       ByVal pStartPoint As Point)

        Dim pLRType As AppBiz.EnumPointLRType = AppBiz.EnumPointLRType.IsL
        Dim pArmTypeC As AppBiz.EnumArmTypeC = AppBiz.EnumArmTypeC.IsHako

        Dim listFore As New SortedList(Of Integer, Point)
        Dim listMiddle As New SortedList(Of Integer, Point)
        Dim listArmT As New SortedList(Of Integer, Point)
        Dim listFB As New SortedList(Of Integer, Point)

        Dim listArmB As New SortedList(Of Integer, Point)
        Dim listKFB As New SortedList(Of Integer, Point)

        ' The root is not shifted, but the step has two segments: (20,130) → (40,130) → (60,130),
        ' then a slant to (380,100). The back line therefore has four keys, and the special
        ' division routine uses keys 3 and 4.
        Dim centerPoint As Point = pStartPoint
        Dim startPoint As Point = pCenterPoint

        '-----------------------------------------------------------------------------
        '表示点算出用基本点座標を記録するコレクション（後々使用する）
        '-----------------------------------------------------------------------------

        '背面側
        listArmB.Add(listArmB.Count + 1, New Point(centerPoint.X, centerPoint.Y))
        AddPointToCollection(LRType, AppBiz.EnumPointFBType.IsVartical, AppBiz.EnumLoadPointType.IsJointPoint,
                             listArmB, False, String.Empty)
        listKFB.Add(listKFB.Count + 1, listArmB(1))

        listMiddle.Add(listMiddle.Count + 1, New Point(centerPoint.X, centerPoint.Y - _ArmWidth_Tokushu_Pix))
        AddPointToCollection(LRType, AppBiz.EnumPointFBType.IsBack, AppBiz.EnumLoadPointType.IsJointPoint,
                             listMiddle, True, String.Empty)

        listMiddle.Add(listMiddle.Count + 1, New Point(centerPoint.X + _ArmWidth_Tokushu_Pix, centerPoint.Y - _ArmWidth_Tokushu_Pix))
        AddPointToCollection(LRType, AppBiz.EnumPointFBType.IsBack, AppBiz.EnumLoadPointType.IsJointPoint,
                             listMiddle, True, String.Empty)

        ' Third step point (60,130), the start of the slanted back segment, at the same x as the
        ' type 3 step end.
        listMiddle.Add(listMiddle.Count + 1, New Point(centerPoint.X + _ArmWidth_Tokushu_Pix * 2, centerPoint.Y - _ArmWidth_Tokushu_Pix))
        AddPointToCollection(LRType, AppBiz.EnumPointFBType.IsBack, AppBiz.EnumLoadPointType.IsJointPoint,
                             listMiddle, True, String.Empty)

        listMiddle.Add(listMiddle.Count + 1, New Point(startPoint.X + (startPoint.X - _OffsetX), startPoint.Y - _PanelWidth_Y_Pix))
        AddPointToCollection(LRType, AppBiz.EnumPointFBType.IsBack, AppBiz.EnumLoadPointType.IsJointPoint,
                             listMiddle, False, String.Empty)

        For Each balancePoint In listMiddle
            listKFB.Add(listKFB.Count + 1, balancePoint.Value)
        Next

        listArmB.Add(listArmB.Count + 1, New Point(startPoint.X + (startPoint.X - _OffsetX), startPoint.Y - _PanelWidth_Y_Pix))
        listArmB.Add(listArmB.Count + 1, New Point(startPoint.X + (startPoint.X - _OffsetX), startPoint.Y))
        AddPointToCollection(LRType, AppBiz.EnumPointFBType.IsVartical, AppBiz.EnumLoadPointType.IsJointPoint,
                             listArmB, False, String.Empty)
        ' Outline 1 ends at the far centre (380,150) after running through all three step points.
        listKFB.Add(listKFB.Count + 1, listArmB(3))

        '並列
        listFore.Add(listFore.Count + 1, New Point(startPoint.X + (startPoint.X - _OffsetX), startPoint.Y))
        listFore.Add(listFore.Count + 1, New Point(centerPoint.X, centerPoint.Y))
        AddPointToCollection(LRType, AppBiz.EnumPointFBType.IsMiddle, AppBiz.EnumLoadPointType.IsJointPoint,
                             listFore, False, String.Empty)

        listArmB.Add(listArmB.Count + 1, New Point(centerPoint.X, centerPoint.Y))
        AddPointToCollection(LRType, AppBiz.EnumPointFBType.IsVartical, AppBiz.EnumLoadPointType.IsJointPoint,
                             listArmB, False, String.Empty)
        listArmT.Add(listArmT.Count + 1, listArmB(4))

        '前面
        listFB.Add(listFB.Count + 1, New Point(centerPoint.X, centerPoint.Y + _ArmWidth_Tokushu_Pix))
        AddPointToCollection(LRType, AppBiz.EnumPointFBType.IsFore, AppBiz.EnumLoadPointType.IsJointPoint,
                             listFB, True, String.Empty)

        listFB.Add(listFB.Count + 1, New Point(centerPoint.X + _ArmWidth_Tokushu_Pix, centerPoint.Y + _ArmWidth_Tokushu_Pix))
        AddPointToCollection(LRType, AppBiz.EnumPointFBType.IsFore, AppBiz.EnumLoadPointType.IsJointPoint,
                             listFB, True, String.Empty)

        ' Third front step point (60,170), the start of the slanted front segment.
        listFB.Add(listFB.Count + 1, New Point(centerPoint.X + _ArmWidth_Tokushu_Pix * 2, centerPoint.Y + _ArmWidth_Tokushu_Pix))
        AddPointToCollection(LRType, AppBiz.EnumPointFBType.IsFore, AppBiz.EnumLoadPointType.IsJointPoint,
                             listFB, True, String.Empty)

        listFB.Add(listFB.Count + 1, New Point(startPoint.X + (startPoint.X - _OffsetX), startPoint.Y + _PanelWidth_Y_Pix))
        AddPointToCollection(LRType, AppBiz.EnumPointFBType.IsFore, AppBiz.EnumLoadPointType.IsJointPoint,
                             listFB, False, String.Empty)

        For Each balancePoint In listFB
            listArmT.Add(listArmT.Count + 1, balancePoint.Value)
        Next

        listArmB.Add(listArmB.Count + 1, New Point(startPoint.X + (startPoint.X - _OffsetX), startPoint.Y + _PanelWidth_Y_Pix))
        listArmB.Add(listArmB.Count + 1, New Point(startPoint.X + (startPoint.X - _OffsetX), startPoint.Y))
        AddPointToCollection(LRType, AppBiz.EnumPointFBType.IsVartical, AppBiz.EnumLoadPointType.IsJointPoint,
                             listArmB, False, String.Empty)
        listArmT.Add(listArmT.Count + 1, listArmB(6))

        '-----------------------------------------------------------------------------
        '並列平行部分の算出
        '-----------------------------------------------------------------------------
        DividCenterLineAndFBLineCrossPointAddTokushu(listFore, listMiddle, listFB, DividCount, pLRType)

        '-----------------------------------------------------------------------------
        '比較用のコレクションに追加
        '-----------------------------------------------------------------------------
        _DwPointDictionary.Add(1, listKFB)  'K前後左線
        _DwPointDictionary.Add(2, listArmT) 'K左右線
        ' Key 3 is the four-point back line that the special division routine splits at key 3.
        _DwPointDictionary.Add(3, listMiddle)
        _DwPointDictionary.Add(4, listFB)
        _DwPointDictionary.Add(5, listFore)

    End Sub

    ''' <summary>
    ''' 描画点を作成［アームタイプ：4特殊Ｌ、右］
    ''' </summary>
    ''' <param name="pCenterPoint"></param>
    ''' <param name="pStartPoint"></param>
    ''' <remarks></remarks>
    Private Sub CreatePoint_ArmType4_R(ByVal pCenterPoint As Point,
                                       ByVal pStartPoint As Point)

        Dim pLRType As AppBiz.EnumPointLRType = AppBiz.EnumPointLRType.IsR
        Dim pArmTypeC As AppBiz.EnumArmTypeC = AppBiz.EnumArmTypeC.IsHako

        Dim listFore As New SortedList(Of Integer, Point)
        Dim listMiddle As New SortedList(Of Integer, Point)
        Dim listArmT As New SortedList(Of Integer, Point)
        Dim listFB As New SortedList(Of Integer, Point)

        Dim listArmB As New SortedList(Of Integer, Point)
        Dim listKFB As New SortedList(Of Integer, Point)

        ' Right-hand mirror of type 4. The steps go from the root (380,150) to 360 and then 340
        ' before slanting to x = _OffsetX.
        Dim centerPoint As Point = pStartPoint
        Dim startPoint As Point = pCenterPoint

        '-----------------------------------------------------------------------------
        '表示点算出用基本点座標を記録するコレクション（後々使用する）
        '-----------------------------------------------------------------------------

        '背面側
        listArmB.Add(listArmB.Count + 1, New Point(centerPoint.X, centerPoint.Y))
        AddPointToCollection(LRType, AppBiz.EnumPointFBType.IsVartical, AppBiz.EnumLoadPointType.IsJointPoint,
                             listArmB, False, String.Empty)
        listKFB.Add(listKFB.Count + 1, listArmB(1))

        listMiddle.Add(listMiddle.Count + 1, New Point(centerPoint.X, centerPoint.Y - _ArmWidth_Tokushu_Pix))
        AddPointToCollection(LRType, AppBiz.EnumPointFBType.IsBack, AppBiz.EnumLoadPointType.IsJointPoint,
                             listMiddle, True, String.Empty)

        listMiddle.Add(listMiddle.Count + 1, New Point(centerPoint.X - _ArmWidth_Tokushu_Pix, centerPoint.Y - _ArmWidth_Tokushu_Pix))
        AddPointToCollection(LRType, AppBiz.EnumPointFBType.IsBack, AppBiz.EnumLoadPointType.IsJointPoint,
                             listMiddle, True, String.Empty)

        ' Third right-hand step point (340,130), the slant start used as bPointBase.
        listMiddle.Add(listMiddle.Count + 1, New Point(centerPoint.X - _ArmWidth_Tokushu_Pix * 2, centerPoint.Y - _ArmWidth_Tokushu_Pix))
        AddPointToCollection(LRType, AppBiz.EnumPointFBType.IsBack, AppBiz.EnumLoadPointType.IsJointPoint,
                             listMiddle, True, String.Empty)

        listMiddle.Add(listMiddle.Count + 1, New Point(startPoint.X - (startPoint.X - _OffsetX), startPoint.Y - _PanelWidth_Y_Pix))
        AddPointToCollection(LRType, AppBiz.EnumPointFBType.IsBack, AppBiz.EnumLoadPointType.IsJointPoint,
                             listMiddle, False, String.Empty)

        For Each balancePoint In listMiddle
            listKFB.Add(listKFB.Count + 1, balancePoint.Value)
        Next

        listArmB.Add(listArmB.Count + 1, New Point(startPoint.X - (startPoint.X - _OffsetX), startPoint.Y - _PanelWidth_Y_Pix))
        listArmB.Add(listArmB.Count + 1, New Point(startPoint.X - (startPoint.X - _OffsetX), startPoint.Y))
        AddPointToCollection(LRType, AppBiz.EnumPointFBType.IsVartical, AppBiz.EnumLoadPointType.IsJointPoint,
                             listArmB, False, String.Empty)
        listKFB.Add(listKFB.Count + 1, listArmB(3))

        '並列
        listFore.Add(listFore.Count + 1, New Point(startPoint.X - (startPoint.X - _OffsetX), startPoint.Y))
        listFore.Add(listFore.Count + 1, New Point(centerPoint.X, centerPoint.Y))
        AddPointToCollection(LRType, AppBiz.EnumPointFBType.IsMiddle, AppBiz.EnumLoadPointType.IsJointPoint,
                             listFore, False, String.Empty)

        listArmB.Add(listArmB.Count + 1, New Point(centerPoint.X, centerPoint.Y))
        AddPointToCollection(LRType, AppBiz.EnumPointFBType.IsVartical, AppBiz.EnumLoadPointType.IsJointPoint,
                             listArmB, False, String.Empty)
        listArmT.Add(listArmT.Count + 1, listArmB(4))

        '前面
        listFB.Add(listFB.Count + 1, New Point(centerPoint.X, centerPoint.Y + _ArmWidth_Tokushu_Pix))
        AddPointToCollection(LRType, AppBiz.EnumPointFBType.IsFore, AppBiz.EnumLoadPointType.IsJointPoint,
                             listFB, True, String.Empty)

        listFB.Add(listFB.Count + 1, New Point(centerPoint.X - _ArmWidth_Tokushu_Pix, centerPoint.Y + _ArmWidth_Tokushu_Pix))
        AddPointToCollection(LRType, AppBiz.EnumPointFBType.IsFore, AppBiz.EnumLoadPointType.IsJointPoint,
                             listFB, True, String.Empty)

        listFB.Add(listFB.Count + 1, New Point(centerPoint.X - _ArmWidth_Tokushu_Pix * 2, centerPoint.Y + _ArmWidth_Tokushu_Pix))
        AddPointToCollection(LRType, AppBiz.EnumPointFBType.IsFore, AppBiz.EnumLoadPointType.IsJointPoint,
                             listFB, True, String.Empty)

        listFB.Add(listFB.Count + 1, New Point(startPoint.X - (startPoint.X - _OffsetX), startPoint.Y + _PanelWidth_Y_Pix))
        AddPointToCollection(LRType, AppBiz.EnumPointFBType.IsFore, AppBiz.EnumLoadPointType.IsJointPoint,
                             listFB, False, String.Empty)

        For Each balancePoint In listFB
            listArmT.Add(listArmT.Count + 1, balancePoint.Value)
        Next

        listArmB.Add(listArmB.Count + 1, New Point(startPoint.X - (startPoint.X - _OffsetX), startPoint.Y + _PanelWidth_Y_Pix))
        listArmB.Add(listArmB.Count + 1, New Point(startPoint.X - (startPoint.X - _OffsetX), startPoint.Y))
        AddPointToCollection(LRType, AppBiz.EnumPointFBType.IsVartical, AppBiz.EnumLoadPointType.IsJointPoint,
                             listArmB, False, String.Empty)
        listArmT.Add(listArmT.Count + 1, listArmB(6))

        '-----------------------------------------------------------------------------
        '並列平行部分の算出
        '-----------------------------------------------------------------------------
        DividCenterLineAndFBLineCrossPointAddTokushu(listFore, listMiddle, listFB, DividCount, pLRType)

        '-----------------------------------------------------------------------------
        '比較用のコレクションに追加
        '-----------------------------------------------------------------------------
        _DwPointDictionary.Add(1, listKFB)  'K前後左線
        _DwPointDictionary.Add(2, listArmT) 'K左右線
        ' Keys 3 to 5 follow the shared layout of back line, front line and centre line.
        _DwPointDictionary.Add(3, listMiddle)
        _DwPointDictionary.Add(4, listFB)
        _DwPointDictionary.Add(5, listFore)

    End Sub

    ''' <summary>
    ''' 中心線とと左右の平行線との等分指定より得る交点を求める（中心線、および本線、並列線は直線である必要は無い）
    ''' </summary>
    ''' <param name="pLineC">中線</param>
    ''' <param name="pLineB">←</param>
    ''' <param name="pLineF">→</param>
    ''' <param name="pDivCount">等分数</param>
    ''' <param name="pLRType">左右の方向</param>
    ''' <remarks></remarks>
    Private Sub DividCenterLineAndFBLineCrossPointAdd(ByVal pLineC As SortedList(Of Integer, Point),
                                                      ByVal pLineB As SortedList(Of Integer, Point),
                                                      ByVal pLineF As SortedList(Of Integer, Point),
                                                      ByVal pDivCount As Integer,
                                                      ByVal pLRType As AppBiz.EnumPointLRType)

        ' Key 1 of the centre line is always the far end, so sColumnCount is the x that the
        ' division points never pass.
        Dim sColumnCount As Integer = pLineC(1).X

        ' Length of the straight centre line, root to far end: |380 − 20| = 360 for a 400 px left
        ' arm.
        Dim divLength As Integer = Math.Abs(sColumnCount - pLineC(2).X)
        ' Spacing of the division points: each of the DivCount bays is split into three. With
        ' length 360 and DivCount 4, divPix = 360 / 12 = 30. With length 355, 29.58 rounds to 30.
        Dim divPix As Integer = CInt(MathSn.Round(divLength / (pDivCount * 3), 0, MathSn.EnumRoundType.IsAwayFromZero))

        Dim cPoint As Point

        ' Starts at the root x on the centre y and moves one divPix per iteration.
        Dim cPointDefault As Point = New Point(pLineC(2).X, pLineC(1).Y)

        Dim bPoint As Point = New Point
        Dim fPoint As Point = New Point

        Dim pointType As AppBiz.EnumLoadPointType = AppBiz.EnumLoadPointType.IsNone
        Dim pointName As String = String.Empty

        Dim startPoint As Integer = 1
        Dim jointCount As Integer = 1
        Dim narrowPoint As Integer
        Dim wKType As AppBiz.EnumKType = KType
        Dim weridPointList As New SortedList(Of Integer, Point)

        ' Keys run 21 to 20 + 3·DivCount, so they sort after keys 1 and 2 and never collide with
        ' them (SortedList.Add would throw). Naming cycle: 21 → M1-1, 22 → M1-2, 23 → J "2", 24 →
        ' M2-1, 25 → M2-2, 26 → J "3". Every third key from 23 is a J point, and 23 is the
        ' leftOffset the drawing routines use for standard arms.
        For i As Integer = 1 To pDivCount * 3
            narrowPoint = 20 + i
            Select Case True
                Case narrowPoint Mod 3 = 2
                    '間隔2の測定点で、Ｊ点として認識
                    pointType = AppBiz.EnumLoadPointType.IsJointPoint
                    ' jointCount starts at 1 and is incremented before naming, so the first J
                    ' division point is named "2", the next "3", and so on.
                    jointCount += 1
                    pointName = String.Format("{0}", jointCount)
                Case narrowPoint Mod 3 = 0
                    '間隔3の測定点で、JM1（Ｊ点－１）点として認識
                    pointType = AppBiz.EnumLoadPointType.IsJointMiddlePoint
                    pointName = String.Format("M{0}-1", jointCount)
                Case narrowPoint Mod 3 = 1
                    '間隔1の測定点で、JM2（Ｊ点－２）点として認識
                    pointType = AppBiz.EnumLoadPointType.IsJointMiddlePoint
                    pointName = String.Format("M{0}-2", jointCount)
            End Select

            Select Case pLRType
                Case AppBiz.EnumPointLRType.IsL
                    ' Left arms step rightwards and are clamped at the far end. With length 355
                    ' and divPix 30, twelve steps would reach 20 + 360 = 380, so the twelfth point
                    ' is clamped to 375; with exact division the last point lands on the far end
                    ' anyway.
                    If sColumnCount >= cPointDefault.X + divPix Then
                        cPointDefault.X = cPointDefault.X + divPix
                    Else
                        cPointDefault.X = sColumnCount
                    End If

                    ' The centre point is stored under the cycle key, so the centre, back and
                    ' front lists share the key of each division point.
                    pLineC.Add(narrowPoint, New Point(cPointDefault.X, cPointDefault.Y))

                    '中心線と背面線の交点を求める
                    bPoint = New Point(cPointDefault.X, cPointDefault.Y - _PanelWidth_Y_Pix)
                    ' c and d share an X, so CrossPoint takes its vertical-line branch: X is the
                    ' division x and Y lies on the back segment (keys 1 and 2) at that x. For the
                    ' back line (20,150)–(380,100) at x = 50, Y = 145.83 → 146, giving (50,146).
                    cPoint = CrossPoint(pLineB(1), pLineB(2), pLineC(narrowPoint), bPoint)
                    ' Keys 1 and 2 remain the original endpoints because the new keys from 21 sort
                    ' after them, which keeps every later intersection on the same segment.
                    pLineB.Add(narrowPoint, cPoint)

                    ' Registered as a load point with the cycle's type and name. If the new
                    ' coordinate already exists with the same FBType, the earlier entry stays. An
                    ' example is the last J point landing on the far back corner, which was
                    ' registered before as a non-load point.
                    AddPointToCollection(pLRType, AppBiz.EnumPointFBType.IsBack, pointType,
                                         pLineB, True, pointName)

                    '中心線と前面線の交点を求める
                    fPoint = New Point(cPointDefault.X, cPointDefault.Y + _PanelWidth_Y_Pix)
                    cPoint = CrossPoint(pLineF(1), pLineF(2), pLineC(narrowPoint), fPoint)
                    pLineF.Add(narrowPoint, cPoint)

                    ' The front line gets a point with the same key and name, so each division
                    ' produces a back/front pair.
                    AddPointToCollection(pLRType, AppBiz.EnumPointFBType.IsFore, pointType,
                                         pLineF, True, pointName)

                Case AppBiz.EnumPointLRType.IsR
                    ' Right arms step leftwards from the root towards sColumnCount, which is
                    ' _OffsetX, and are clamped there.
                    If sColumnCount <= cPointDefault.X - divPix Then
                        cPointDefault.X = cPointDefault.X - divPix
                    Else
                        cPointDefault.X = sColumnCount
                    End If

                    pLineC.Add(narrowPoint, New Point(cPointDefault.X, cPointDefault.Y))

                    '中心線と背面線の交点を求める
                    bPoint = New Point(cPointDefault.X, cPointDefault.Y - _PanelWidth_Y_Pix)
                    cPoint = CrossPoint(pLineB(1), pLineB(2), pLineC(narrowPoint), bPoint)
                    pLineB.Add(narrowPoint, cPoint)

                    AddPointToCollection(pLRType, AppBiz.EnumPointFBType.IsBack, pointType,
                                         pLineB, True, pointName)

                    '中心線と前面線の交点を求める
                    fPoint = New Point(cPointDefault.X, cPointDefault.Y + _PanelWidth_Y_Pix)
                    cPoint = CrossPoint(pLineF(1), pLineF(2), pLineC(narrowPoint), fPoint)
                    pLineF.Add(narrowPoint, cPoint)

                    AddPointToCollection(pLRType, AppBiz.EnumPointFBType.IsFore, pointType,
                                         pLineF, True, pointName)
            End Select

        Next

    End Sub

    ''' <summary>
    ''' 中心線とと左右の平行線との等分指定より得る交点を求める。特殊アームの場合に使用
    ''' </summary>
    ''' <param name="pLineC"></param>
    ''' <param name="pLineB"></param>
    ''' <param name="pLineF"></param>
    ''' <param name="pDivCount"></param>
    ''' <param name="pLRType"></param>
    ''' <remarks></remarks>
    Private Sub DividCenterLineAndFBLineCrossPointAddTokushu(ByVal pLineC As SortedList(Of Integer, Point),
                                                             ByVal pLineB As SortedList(Of Integer, Point),
                                                             ByVal pLineF As SortedList(Of Integer, Point),
                                                             ByVal pDivCount As Integer,
                                                             ByVal pLRType As AppBiz.EnumPointLRType)


        ' The special division works like the standard one, but intersects only the slanted
        ' segment after the step, and derives its keys from pixel x positions instead of from 20.
        Dim cPoint As Point

        Dim bPoint As Point = New Point
        Dim fPoint As Point = New Point

        Dim pointType As AppBiz.EnumLoadPointType = AppBiz.EnumLoadPointType.IsNone
        Dim pointName As String = String.Empty

        Dim jointCount As Integer = 0
        Dim narrowPoint As Integer = 1

        Dim bPointBase As New Point
        Dim fPointBase As New Point
        Dim fLineStart As New Point
        Dim fLineEnd As New Point
        ' The point count of the back line picks the slant: 3 points (type 3) use keys 2 and 3, 4
        ' points (type 4) use keys 3 and 4. Any other count returns without adding division
        ' points.
        Select Case pLineB.Count
            Case 3
                bPointBase = pLineB(2)
                fPointBase = pLineB(3)

                fLineStart = pLineF(2)
                fLineEnd = pLineF(3)

                ' jointCount starts at 2 and is incremented before naming, so the first J division
                ' point here is named "3".
                jointCount = 2

            Case 4
                bPointBase = pLineB(3)
                fPointBase = pLineB(4)

                fLineStart = pLineF(3)
                fLineEnd = pLineF(4)

                jointCount = 2

            Case Else
                Return
        End Select

        ' Far-end x from centre line key 1: 380 for a 400 px left arm and _OffsetX for a right
        ' arm.
        Dim sColumnCount As Integer = pLineC(1).X

        Dim divLength As Integer = Math.Abs(sColumnCount - bPointBase.X)
        ' The length is measured from the slant start, not from the root. For a left type 3 on 400
        ' px: |380 − 60| = 320, and with DivCount 4 that gives 26.67 → 27.
        Dim divPix As Integer = CInt(MathSn.Round(divLength / (pDivCount * 3), 0, MathSn.EnumRoundType.IsAwayFromZero))

        ' Only the X of this point moves; the Y values below come from the centre line.
        Dim sendPointDefault As Point = bPointBase

        For i As Integer = 1 To pDivCount * 3
            Select Case pLRType
                Case AppBiz.EnumPointLRType.IsL

                    ' For both left special types bPointBase.X is _OffsetX +
                    ' 2·_ArmWidth_Tokushu_Pix, 60 with the defaults. Keys therefore run 61, 62, 63
                    ' …, and 63 is the first J point (mod 3 = 0), the same as the leftOffset 20·2
                    ' + 23 used when drawing left types 3 and 4.
                    narrowPoint = bPointBase.X + i

                    ' Here mod 3 = 0 is the J case. That makes keys 63, 66, 69 … J points and the
                    ' two keys before each of them JM points.
                    Select Case True
                        Case narrowPoint Mod 3 = 0
                            '間隔2の測定点で、Ｊ点として認識
                            pointType = AppBiz.EnumLoadPointType.IsJointPoint
                            jointCount += 1
                            pointName = String.Format("{0}", jointCount)
                        Case narrowPoint Mod 3 = 1
                            '間隔3の測定点で、JM1（Ｊ点－１）点として認識
                            '敢えて従来点位置検索用フォルダ入りコレクションを捜索するよう、（検索も編集も）プロパティにて操作
                            pointType = AppBiz.EnumLoadPointType.IsJointMiddlePoint
                            pointName = String.Format("M{0}-1", jointCount)
                        Case narrowPoint Mod 3 = 2
                            '間隔1の測定点で、JM2（Ｊ点－２）点として認識
                            pointType = AppBiz.EnumLoadPointType.IsJointMiddlePoint
                            pointName = String.Format("M{0}-2", jointCount)
                    End Select

                    ' Steps right from the slant start and is clamped at the far end, as in the
                    ' standard division.
                    If sColumnCount >= sendPointDefault.X + divPix Then
                        sendPointDefault.X = sendPointDefault.X + divPix
                    Else
                        sendPointDefault.X = sColumnCount
                    End If

                    pLineC.Add(narrowPoint, New Point(sendPointDefault.X, pLineC(1).Y))

                    bPoint = New Point(sendPointDefault.X, pLineC(1).Y - _PanelWidth_Y_Pix)
                    fPoint = New Point(sendPointDefault.X, pLineC(1).Y + _PanelWidth_Y_Pix)

                    ' The back intersection uses the slanted segment's endpoints rather than keys
                    ' 1 and 2, which would be the horizontal step.
                    cPoint = CrossPoint(bPointBase, fPointBase, pLineC(narrowPoint), bPoint)
                    pLineB.Add(narrowPoint, cPoint)

                    AddPointToCollection(pLRType, AppBiz.EnumPointFBType.IsBack, pointType,
                                         pLineB, True, pointName)

                    ' The front slant from fLineStart to fLineEnd is intersected with the same
                    ' vertical line, at the centre y plus _PanelWidth_Y_Pix.
                    cPoint = CrossPoint(fLineStart, fLineEnd, pLineC(narrowPoint), fPoint)
                    pLineF.Add(narrowPoint, cPoint)

                    AddPointToCollection(pLRType, AppBiz.EnumPointFBType.IsFore, pointType,
                                         pLineF, True, pointName)

                Case AppBiz.EnumPointLRType.IsR

                    ' For right arms fPointBase.X is always _OffsetX (20), so the keys start from
                    ' it plus the step width.
                    Select Case ArmType

                        Case 3
                            ' Type 3: 20 + 20 + i gives keys 41, 42, 43 …. With the J case at mod
                            ' 3 = 1, the first J point is 43, the leftOffset _ArmWidth_Tokushu_Pix
                            ' + 23 used for right type 3.
                            narrowPoint = fPointBase.X + _ArmWidth_Tokushu_Pix + i

                            Select Case True
                                Case narrowPoint Mod 3 = 1
                                    '間隔2の測定点で、Ｊ点として認識
                                    jointCount += 1
                                    pointType = AppBiz.EnumLoadPointType.IsJointPoint
                                    pointName = String.Format("{0}", jointCount)
                                Case narrowPoint Mod 3 = 2
                                    '間隔3の測定点で、JM1（Ｊ点－１）点として認識
                                    '敢えて従来点位置検索用フォルダ入りコレクションを捜索するよう、（検索も編集も）プロパティにて操作
                                    pointType = AppBiz.EnumLoadPointType.IsJointMiddlePoint
                                    pointName = String.Format("M{0}-1", jointCount)
                                Case narrowPoint Mod 3 = 0
                                    '間隔1の測定点で、JM2（Ｊ点－２）点として認識
                                    pointType = AppBiz.EnumLoadPointType.IsJointMiddlePoint
                                    pointName = String.Format("M{0}-2", jointCount)
                            End Select

                        Case 4
                            ' Type 4: 20 + 40 + i gives keys 61, 62, 63 …. With the J case at mod
                            ' 3 = 0, the first J point is 63, matching leftOffset 20·2 + 23.
                            narrowPoint = fPointBase.X + _ArmWidth_Tokushu_Pix * 2 + i

                            Select Case True
                                Case narrowPoint Mod 3 = 0
                                    '間隔2の測定点で、Ｊ点として認識
                                    jointCount += 1
                                    pointType = AppBiz.EnumLoadPointType.IsJointPoint
                                    pointName = String.Format("{0}", jointCount)
                                Case narrowPoint Mod 3 = 1
                                    '間隔3の測定点で、JM1（Ｊ点－１）点として認識
                                    '敢えて従来点位置検索用フォルダ入りコレクションを捜索するよう、（検索も編集も）プロパティにて操作
                                    pointType = AppBiz.EnumLoadPointType.IsJointMiddlePoint
                                    pointName = String.Format("M{0}-1", jointCount)
                                Case narrowPoint Mod 3 = 2
                                    '間隔1の測定点で、JM2（Ｊ点－２）点として認識
                                    pointType = AppBiz.EnumLoadPointType.IsJointMiddlePoint
                                    pointName = String.Format("M{0}-2", jointCount)
                            End Select

                    End Select

                    ' Steps left from the slant start (340 for a 400 px right arm) and is clamped
                    ' at sColumnCount, which is _OffsetX.
                    If sColumnCount <= sendPointDefault.X - divPix Then
                        sendPointDefault.X = sendPointDefault.X - divPix
                    Else
                        sendPointDefault.X = sColumnCount
                    End If

                    pLineC.Add(narrowPoint, New Point(sendPointDefault.X, pLineC(1).Y))

                    bPoint = New Point(sendPointDefault.X, pLineC(1).Y - _PanelWidth_Y_Pix)
                    fPoint = New Point(sendPointDefault.X, pLineC(1).Y + _PanelWidth_Y_Pix)

                    cPoint = CrossPoint(bPointBase, fPointBase, pLineC(narrowPoint), bPoint)
                    pLineB.Add(narrowPoint, cPoint)

                    AddPointToCollection(pLRType, AppBiz.EnumPointFBType.IsBack, pointType,
                                         pLineB, True, pointName)

                    cPoint = CrossPoint(fLineStart, fLineEnd, pLineC(narrowPoint), fPoint)
                    pLineF.Add(narrowPoint, cPoint)

                    AddPointToCollection(pLRType, AppBiz.EnumPointFBType.IsFore, pointType,
                                         pLineF, True, pointName)

            End Select

        Next

    End Sub

    ''' <summary>
    ''' Wraps each entry of pPointList in a new TowerPoint, built from the list key, FB type and
    ''' load flag, and appends the ones AddPointCheck accepts. Callers pass whole lists repeatedly
    ''' and rely on that rejection to add only the newest point.
    ''' </summary>
    Private Sub AddPointToCollection(ByVal pLRType As AppBiz.EnumPointLRType,
                                     ByVal pFBType As AppBiz.EnumPointFBType,
                                     ByVal pLoadPointType As AppBiz.EnumLoadPointType,
                                     ByVal pPointList As SortedList(Of Integer, Point),
                                     ByVal pLoadPointFlg As Boolean,
                                     ByVal pPointName As String)


        Dim twPointClass As TowerPoint = Nothing
        For Each baPoint In pPointList

            ' A new object is built even for entries that will be rejected, so an existing
            ' TowerPoint's flag and name are never overwritten.
            twPointClass = New TowerPoint(baPoint.Key, pFBType, pLoadPointFlg)
            With twPointClass
                ' J load points take the given name, or the text of PointNo when the name is
                ' empty. J and JM non-load points get the fixed name for drawing-only points.
                ' Other load point types keep whatever name the constructor set.
                Select Case CInt(pLoadPointType)
                    Case AppBiz.EnumLoadPointType.IsJointPoint
                        If pLoadPointFlg = True Then
                            If String.IsNullOrEmpty(pPointName) Then
                                .PointName = String.Format("{0}", .PointNo)
                            Else
                                .PointName = pPointName
                            End If
                        Else
                            ' Non-load points never receive a caller's name, even when one is
                            ' passed.
                            .PointName = "描画用"
                        End If
                    Case AppBiz.EnumLoadPointType.IsJointMiddlePoint
                        If pLoadPointFlg = True Then
                            .PointName = pPointName
                        Else
                            .PointName = "描画用"
                        End If
                End Select

                ' The load type, side and position are assigned before the duplicate check, which
                ' compares RealPoint.
                .LoadPointType = pLoadPointType
                .LRType = pLRType
                .RealPoint = baPoint.Value
                ' Duplicates are judged only by coordinate and FB type, so the first registration
                ' of a position wins.
                If AddPointCheck(twPointClass) = True Then
                    _TwPointClassCollection.Add(twPointClass)
                End If
            End With
        Next

    End Sub


    ''' <summary>
    ''' 以前に同一座標同一描画タイプの描画点が格納されていないかをチェックする
    ''' </summary>
    ''' <param name="pAddPointClass"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function AddPointCheck(pAddPointClass As TowerPoint) As Boolean
        ' True when no earlier point has the same RealPoint and FBType. The name, load type and
        ' load flag are not compared.
        Dim addFlg As Boolean = True
        If _TwPointClassCollection.Count > 0 Then
            For Each pointClass As TowerPoint In _TwPointClassCollection
                ' The root point of type 1 passes twice, once as IsBack and once as IsFore,
                ' because FBType differs even though the coordinate is the same.
                If pointClass.RealPoint.Value.Equals(pAddPointClass.RealPoint.Value) AndAlso
                   pointClass.FBType = pAddPointClass.FBType Then
                    addFlg = False
                    Exit For
                End If
            Next
        End If

        Return addFlg
    End Function

    ''' <summary>
    ''' Returns False when a label has already been drawn at this coordinate during the current
    ''' DrawLoadPoint pass. FBType is ignored here, so the root registered as both a back and a
    ''' front load point gets one label.
    ''' </summary>
    Private Function TextPointCheck(pPointClass As TowerPoint) As Boolean
        Dim addFlg As Boolean = True
        If _TwPointClassCollection.Count > 0 Then
            For Each setDrawClass As TowerPoint In _TextPointList
                ' _TextPointList is recreated at the start of every DrawLoadPoint pass, so labels
                ' are deduplicated per redraw only.
                If setDrawClass.RealPoint.Value.Equals(pPointClass.RealPoint.Value) Then
                    addFlg = False
                    Exit For
                End If
            Next
        End If

        Return addFlg
    End Function

    ''' <summary>
    ''' 描画する内容を順次描画する部分
    ''' </summary>
    ''' <param name="pDrawDic"></param>
    ''' <remarks></remarks>
    Private Sub DrawInitialize(ByVal pDrawDic As Dictionary(Of Integer, SortedList(Of Integer, Point)),
                               ByVal pPen As Pen)

        '----------------------------------------------------------------------------------------
        '描画点を初期化（元来クリアすべき場所）
        '----------------------------------------------------------------------------------------
        If pDrawDic Is Nothing Then Return
        ' Every builder adds keys 1 to 5. The lookups below would throw KeyNotFoundException for a
        ' dictionary filled any other way.
        If pDrawDic.Count = 0 Then Return

        '----------------------------------------------------------------------------------------
        'ペン
        '----------------------------------------------------------------------------------------
        If pPen Is Nothing Then pPen = New Pen(Brushes.Black, 0.1F)

        '----------------------------------------------------------------------------------------
        'キャンバス初期化
        '----------------------------------------------------------------------------------------
        If _CanvasGraphics IsNot Nothing Then
            ' Clears to the window colour so that a redraw does not stack on the old picture. On
            ' the very first draw the Graphics does not exist yet and the fresh bitmap is used as
            ' is.
            _CanvasGraphics.Clear(SystemColors.Window)
        End If

        '----------------------------------------------------------------------------------------
        '連続線を描画する（F字Ｕ字逆Ｕ字・K語部の前後左右線）
        '----------------------------------------------------------------------------------------
        'Ｋ語部
        DrawLine(pDrawDic(1), pPen)

        'Ｋ語部左右線
        DrawLine(pDrawDic(2), pPen)

        ' Lines between the back and front points at each J point, plus the special step lines,
        ' use key 3 (back) and key 4 (front).
        DrawDividLine(pDrawDic(3), pDrawDic(4), DividCount, pPen, KShuiheiType)

        ' Diagonal bracing between consecutive J points, using the back, front and centre lines.
        DrawKLine(pDrawDic(3), pDrawDic(4), pDrawDic(5), DividCount, pPen)

        ' Points are drawn last so that dots, labels and marks sit on top of every line.
        DrawLoadPoint(_TwPointClassCollection)
    End Sub

    ''' <summary>
    ''' 等分割及び左右のＶ線を描画する
    ''' </summary>
    ''' <param name="pLineB"></param>
    ''' <param name="pLineF"></param>
    ''' <param name="pDividCount"></param>
    ''' <param name="pPen"></param>
    ''' <remarks></remarks>
    Private Sub DrawDividLine(ByVal pLineB As SortedList(Of Integer, Point),
                              ByVal pLineF As SortedList(Of Integer, Point),
                              ByVal pDividCount As Integer,
                              ByVal pPen As Pen,
                              ByVal pKShuiheiType As AppBiz.EnumKSuiheiType)

        ' leftOffset is the key of the first J division point. It is 23 for the standard division
        ' (keys from 21), 63 for left types 3 and 4 and right type 4, and 43 for right type 3, as
        ' traced in the division routines.
        Dim leftOffset As Integer = 0
        Select Case ArmPositionType
            Case AppBiz.EnumArmPositionType.IsNone
                Return
            Case AppBiz.EnumArmPositionType.IsChisen
                Select Case ArmType
                    Case 2
                        ' 23 is the third standard key (20 + 3), the first with mod 3 = 2 and
                        ' therefore the first J point.
                        leftOffset = 5 + 18
                    Case Else
                        leftOffset = 5 + 18
                End Select
            Case AppBiz.EnumArmPositionType.IsHonsen
                Select Case LRType
                    Case AppBiz.EnumPointLRType.IsL
                        Select Case ArmType
                            Case 3
                                ' 20·2 + 23 = 63, the first J key when the special division starts
                                ' its keys at 60.
                                leftOffset = _ArmWidth_Tokushu_Pix * 2 + 23
                            Case 4
                                leftOffset = _ArmWidth_Tokushu_Pix * 2 + 23
                            Case Else
                                leftOffset = 5 + 18
                        End Select
                    Case AppBiz.EnumPointLRType.IsR
                        Select Case ArmType
                            Case 3
                                ' 20 + 23 = 43, the first J key for right type 3, whose keys start
                                ' at _OffsetX + _ArmWidth_Tokushu_Pix = 40.
                                leftOffset = _ArmWidth_Tokushu_Pix + 23
                            Case 4
                                leftOffset = _ArmWidth_Tokushu_Pix * 2 + 23
                            Case Else
                                leftOffset = 5 + 18
                        End Select
                End Select
        End Select

        ' Special arms also get vertical lines at the step corners. Type 3 joins back and front
        ' key 2, (60,130)–(60,170) for a left arm; type 4 joins keys 2 and 3.
        Select Case ArmPositionType
            Case AppBiz.EnumArmPositionType.IsNone
                Return
            Case AppBiz.EnumArmPositionType.IsChisen
                Select Case ArmType
                    Case 2
                End Select
            Case AppBiz.EnumArmPositionType.IsHonsen
                Select Case ArmType
                    Case 3
                        Dim pointList As SortedList(Of Integer, Point) = New SortedList(Of Integer, Point)
                        Dim bPoint As Nullable(Of Point) = Nothing
                        Dim fPoint As Nullable(Of Point) = Nothing

                        ' A line is drawn only when both lists hold the key, so a missing point
                        ' skips its line rather than failing.
                        If pLineB.ContainsKey(2) Then
                            bPoint = New Point(pLineB(2).X, pLineB(2).Y)
                        End If
                        If pLineF.ContainsKey(2) Then
                            fPoint = New Point(pLineF(2).X, pLineF(2).Y)
                        End If
                        '-----------------------------------------------------------------------------
                        '点のセットにより描画
                        '-----------------------------------------------------------------------------
                        If bPoint.HasValue AndAlso
                           fPoint.HasValue Then
                            pointList.Add(pointList.Count + 1, bPoint.Value)
                            pointList.Add(pointList.Count + 1, fPoint.Value)
                            DrawLine(pointList, pPen)
                        Else
                            '-----------------------------------------------------------------------------
                            '＃＃＃値を求められない場合の処理は未定義。
                            '-----------------------------------------------------------------------------
                        End If

                    Case 4
                        ' Type 4 has two inner step corners, keys 2 and 3 of both lines, and each
                        ' gets its own vertical line.
                        For n As Integer = 2 To 3
                            Dim pointList As SortedList(Of Integer, Point) = New SortedList(Of Integer, Point)
                            Dim bPoint As Nullable(Of Point) = Nothing
                            Dim fPoint As Nullable(Of Point) = Nothing

                            If pLineB.ContainsKey(n) Then
                                bPoint = New Point(pLineB(n).X, pLineB(n).Y)
                            End If
                            If pLineF.ContainsKey(n) Then
                                fPoint = New Point(pLineF(n).X, pLineF(n).Y)
                            End If
                            '-----------------------------------------------------------------------------
                            '点のセットにより描画
                            '-----------------------------------------------------------------------------
                            If bPoint.HasValue AndAlso
                               fPoint.HasValue Then
                                pointList.Add(pointList.Count + 1, bPoint.Value)
                                pointList.Add(pointList.Count + 1, fPoint.Value)
                                DrawLine(pointList, pPen)
                            End If
                        Next
                End Select
        End Select

        ' Only IsSuiheiNotExists suppresses these lines; every other value, including IsNone,
        ' draws them.
        If pKShuiheiType = AppBiz.EnumKSuiheiType.IsSuiheiNotExists Then Exit Sub
        Dim pDivCount As Integer = 3
        Dim divPointCount As Integer = pDividCount * 3
        ' j runs leftOffset, leftOffset + 3, … up to leftOffset + 3n − 1, which is exactly
        ' DivCount values: 23, 26, 29, 32 for n = 4. Each value joins the back and front points
        ' with that key.
        For j As Integer = leftOffset To leftOffset + divPointCount - 1 Step pDivCount

            Dim pointList As SortedList(Of Integer, Point) = New SortedList(Of Integer, Point)
            Dim bPoint As Nullable(Of Point) = Nothing
            Dim fPoint As Nullable(Of Point) = Nothing

            ' Back and front division points share keys, so the same j locates the matching pair.
            If pLineB.ContainsKey(j) Then
                bPoint = New Point(pLineB(j).X, pLineB(j).Y)
            End If
            If pLineF.ContainsKey(j) Then
                fPoint = New Point(pLineF(j).X, pLineF(j).Y)
            End If
            '-----------------------------------------------------------------------------
            '点のセットにより描画
            '-----------------------------------------------------------------------------
            If bPoint.HasValue AndAlso
                           fPoint.HasValue Then
                pointList.Add(pointList.Count + 1, bPoint.Value)
                pointList.Add(pointList.Count + 1, fPoint.Value)
                DrawLine(pointList, pPen)
            End If
        Next

    End Sub

    ''' <summary>
    ''' K点間線を描画
    ''' </summary>
    ''' <param name="pLineB"></param>
    ''' <param name="pLineF"></param>
    ''' <param name="pLineC"></param>
    ''' <param name="pDividCount"></param>
    ''' <param name="pPen"></param>
    ''' <remarks></remarks>
    Private Sub DrawKLine(ByVal pLineB As SortedList(Of Integer, Point),
                          ByVal pLineF As SortedList(Of Integer, Point),
                          ByVal pLineC As SortedList(Of Integer, Point),
                          ByVal pDividCount As Integer,
                          ByVal pPen As Pen)

        ' The 6-argument overload does the drawing. It takes the line style from the _KType field,
        ' which DrawCanvas or RefreshPoints set.
        DrawKLine(pLineB, pLineF, pLineC, AppBiz.EnumKType.IsNone, pDividCount, pPen)

    End Sub

    ''' <summary>
    ''' K点間線を描画
    ''' </summary>
    ''' <param name="pLineB"></param>
    ''' <param name="pLineF"></param>
    ''' <param name="pLineC"></param>
    ''' <param name="pKType"></param>
    ''' <param name="pDividCount"></param>
    ''' <param name="pPen"></param>
    ''' <remarks></remarks>
    Private Sub DrawKLine(ByVal pLineB As SortedList(Of Integer, Point),
                          ByVal pLineF As SortedList(Of Integer, Point),
                          ByVal pLineC As SortedList(Of Integer, Point),
                          ByVal pKType As AppBiz.EnumKType,
                          ByVal pDividCount As Integer,
                          ByVal pPen As Pen)

        ' The same leftOffset table as DrawDividLine, so the bracing starts at the first J key.
        Dim leftOffset As Integer = 0
        Select Case ArmPositionType
            Case AppBiz.EnumArmPositionType.IsChisen
                Select Case ArmType
                    Case 2
                        leftOffset = 5 + 18
                    Case Else
                        leftOffset = 5 + 18
                End Select
            Case AppBiz.EnumArmPositionType.IsHonsen
                Select Case LRType
                    Case AppBiz.EnumPointLRType.IsL
                        Select Case ArmType
                            Case 3
                                leftOffset = _ArmWidth_Tokushu_Pix * 2 + 23
                            Case 4
                                leftOffset = _ArmWidth_Tokushu_Pix * 2 + 23
                            Case Else
                                leftOffset = 5 + 18
                        End Select
                    Case AppBiz.EnumPointLRType.IsR
                        Select Case ArmType
                            Case 3
                                leftOffset = _ArmWidth_Tokushu_Pix + 23
                            Case 4
                                leftOffset = _ArmWidth_Tokushu_Pix * 2 + 23
                            Case Else
                                leftOffset = 5 + 18
                        End Select
                End Select
            Case AppBiz.EnumArmPositionType.IsNone
                Return
        End Select
        Dim pDivCount As Integer = 3
        Dim divPointCount As Integer = pDividCount * 3
        Dim beforePoint As Boolean = False
        ' The fourth-from-last key of the centre line. For a standard arm with n = 4 the keys are
        ' 1, 2, 21…32, so this is 29: the J point before the last one, which starts the final bay.
        Dim finishPoint As Integer = pLineC.Keys.Item(pLineC.Count - 4)
        Dim kType2 As AppBiz.EnumKType = AppBiz.EnumKType.IsNone
        Dim c3cnt As Integer = 1
        ' Runs one step past the last J point, 23…35 for n = 4. At the last values the i + 3 keys
        ' are missing, the lists end with fewer than two points, and DrawLineCore draws nothing.
        For i As Integer = leftOffset To leftOffset + divPointCount Step pDivCount
            Dim pointListB As SortedList(Of Integer, Point)
            Dim pointListF As SortedList(Of Integer, Point)

            pointListB = New SortedList(Of Integer, Point)
            pointListF = New SortedList(Of Integer, Point)

            c3cnt += 1

            ' kType2 is reset each iteration. Honsen types 2 to 4 overwrite it with IsDoubleWarlen
            ' every time, so those arms always get crossed diagonals and never the SuspenV end
            ' bay.
            kType2 = _KType
            Select Case ArmPositionType = AppBiz.EnumArmPositionType.IsHonsen
                Case True
                    Select Case ArmType
                        Case 2
                            ' beforePoint makes the root bracing below run only in the first
                            ' iteration.
                            kType2 = AppBiz.EnumKType.IsDoubleWarlen
                            If beforePoint = False Then
                                ' Type 2: front root to back first J, and back root to front first
                                ' J, form an X between the root and the first J point. The B and F
                                ' lists hold these crossing diagonals, not the back and front
                                ' lines.
                                If pLineF.ContainsKey(1) Then pointListB.Add(pointListB.Count + 1, pLineF(1))
                                If pLineB.ContainsKey(1) Then pointListF.Add(pointListF.Count + 1, pLineB(1))
                                If pLineB.ContainsKey(i) Then pointListB.Add(pointListB.Count + 1, pLineB(i))
                                If pLineF.ContainsKey(i) Then pointListF.Add(pointListF.Count + 1, pLineF(i))
                                DrawLine(pointListB, pPen)
                                If kType2 = AppBiz.EnumKType.IsDoubleWarlen Then
                                    DrawLine(pointListF, pPen)
                                End If

                                pointListB = New SortedList(Of Integer, Point)
                                pointListF = New SortedList(Of Integer, Point)
                                beforePoint = True

                            End If

                        Case 3
                            kType2 = AppBiz.EnumKType.IsDoubleWarlen
                            Dim bPoint As Point = New Point
                            Dim fPoint As Point = New Point
                            Dim instructY As Integer = 0

                            If beforePoint = False Then
                                If pLineB.ContainsKey(1) AndAlso pLineF.ContainsKey(1) Then

                                    ' Type 3: the midpoint y of the back and front root points,
                                    ' 150 for (40,130) and (40,170). Lines go from (40,150) to
                                    ' each step end, forming a "<" at the root.
                                    instructY = CInt((pLineF(1).Y + pLineB(1).Y) / 2)
                                    bPoint = pLineB(1)
                                    bPoint.Y = instructY
                                    pointListB.Add(pointListB.Count + 1, bPoint)

                                    fPoint = pLineF(1)
                                    fPoint.Y = instructY
                                    pointListF.Add(pointListF.Count + 1, fPoint)
                                End If

                                If pLineB.ContainsKey(2) AndAlso pLineF.ContainsKey(2) Then
                                    ' pointListB is paired with the front step end and pointListF
                                    ' with the back step end, so the two lines fan out from the
                                    ' same root centre.
                                    pointListB.Add(pointListB.Count + 1, pLineF(2))
                                    pointListF.Add(pointListF.Count + 1, pLineB(2))
                                End If

                                DrawLine(pointListB, pPen)
                                If kType2 = AppBiz.EnumKType.IsDoubleWarlen Then
                                    DrawLine(pointListF, pPen)
                                End If

                                pointListB = New SortedList(Of Integer, Point)
                                pointListF = New SortedList(Of Integer, Point)

                                ' Next, crossing diagonals run from the step ends to the first J
                                ' pair: front step end to back at i, and back step end to front at
                                ' i.
                                If pLineF.ContainsKey(2) Then pointListB.Add(pointListB.Count + 1, pLineF(2))
                                If pLineB.ContainsKey(3) Then pointListF.Add(pointListF.Count + 1, pLineB(2))

                                If pLineB.ContainsKey(i) Then pointListB.Add(pointListB.Count + 1, pLineB(i))
                                If pLineF.ContainsKey(i) Then pointListF.Add(pointListF.Count + 1, pLineF(i))

                                DrawLine(pointListB, pPen)
                                If kType2 = AppBiz.EnumKType.IsDoubleWarlen Then
                                    DrawLine(pointListF, pPen)
                                End If

                                pointListB = New SortedList(Of Integer, Point)
                                pointListF = New SortedList(Of Integer, Point)

                                beforePoint = True
                            End If

                        Case 4
                            kType2 = AppBiz.EnumKType.IsDoubleWarlen
                            If beforePoint = False Then
                                ' Type 4: first an X from the root points (key 1) to the third
                                ' step points (key 3).
                                If pLineF.ContainsKey(1) Then pointListB.Add(pointListB.Count + 1, pLineF(1))
                                If pLineB.ContainsKey(1) Then pointListF.Add(pointListF.Count + 1, pLineB(1))
                                If pLineB.ContainsKey(3) Then pointListB.Add(pointListB.Count + 1, pLineB(3))
                                If pLineF.ContainsKey(3) Then pointListF.Add(pointListF.Count + 1, pLineF(3))
                                DrawLine(pointListB, pPen)
                                If kType2 = AppBiz.EnumKType.IsDoubleWarlen Then
                                    DrawLine(pointListF, pPen)
                                End If

                                pointListB = New SortedList(Of Integer, Point)
                                pointListF = New SortedList(Of Integer, Point)

                                ' Then a second X from the third step points to the first J pair.
                                If pLineF.ContainsKey(3) Then pointListB.Add(pointListB.Count + 1, pLineF(3))
                                If pLineB.ContainsKey(3) Then pointListF.Add(pointListF.Count + 1, pLineB(3))
                                If pLineB.ContainsKey(i) Then pointListB.Add(pointListB.Count + 1, pLineB(i))
                                If pLineF.ContainsKey(i) Then pointListF.Add(pointListF.Count + 1, pLineF(i))

                                DrawLine(pointListB, pPen)
                                If kType2 = AppBiz.EnumKType.IsDoubleWarlen Then
                                    DrawLine(pointListF, pPen)
                                End If

                                pointListB = New SortedList(Of Integer, Point)
                                pointListF = New SortedList(Of Integer, Point)
                                beforePoint = True
                            End If

                    End Select

            End Select


            '-----------------------------------------------------------------------------
            'とりあえず外側線を書く
            '-----------------------------------------------------------------------------
            If pLineF.ContainsKey(i) Then pointListB.Add(pointListB.Count + 1, pLineF(i))
            ' Bracing for each bay: front at i to back at i + 3 is always drawn, and back at i to
            ' front at i + 3 only for IsDoubleWarlen. The result is one diagonal or an X per bay.
            If pLineB.ContainsKey(i) Then pointListF.Add(pointListF.Count + 1, pLineB(i))

            ' With IsSuspenV, the bay that starts at finishPoint instead starts from the centre
            ' point at i. It becomes a V to the back and front points at i + 3, and both arms are
            ' drawn because kType2 is switched to IsDoubleWarlen.
            If i = finishPoint AndAlso
               kType2 = AppBiz.EnumKType.IsSuspenV Then
                kType2 = AppBiz.EnumKType.IsDoubleWarlen
                pointListB.Clear()
                pointListF.Clear()
                If pLineC.ContainsKey(i) Then
                    pointListB.Add(pointListB.Count + 1, pLineC(i))
                    pointListF.Add(pointListF.Count + 1, pLineC(i))
                End If
            End If

            ' pDivCount is 3 here, the step from one J key to the next.
            If pLineB.ContainsKey(i + pDivCount) Then pointListB.Add(pointListB.Count + 1, pLineB(i + pDivCount))
            If pLineF.ContainsKey(i + pDivCount) Then pointListF.Add(pointListF.Count + 1, pLineF(i + pDivCount))
            DrawLine(pointListB, pPen)

            ' The second diagonal is drawn only for crossed bracing; pointListB has already been
            ' drawn.
            If kType2 = AppBiz.EnumKType.IsDoubleWarlen Then
                DrawLine(pointListF, pPen)
            End If

        Next

    End Sub

    ''' <summary>
    ''' 通常線を１本描画
    ''' </summary>
    ''' <param name="pDrawPointList"></param>
    ''' <param name="pPen"></param>
    ''' <remarks></remarks>
    Private Sub DrawLine(ByVal pDrawPointList As SortedList(Of Integer, Point),
                         ByVal pPen As Pen)
        ' Both overloads end in DrawLineCore, which draws through the lazily created
        ' CanvasGraphics.
        DrawLineCore(pDrawPointList, pPen)
    End Sub


    ''' <summary>
    ''' 通常線を１本描画
    ''' </summary>
    ''' <param name="pDrawPointList"></param>
    ''' <remarks></remarks>
    Private Sub DrawLine(ByVal pDrawPointList As SortedList(Of Integer, Point))
        ' The default pen is black and 0.75 px wide. DrawInitialize always passes its own pen
        ' instead.
        Dim pPen As New Pen(Brushes.Black, 0.75F)
        DrawLine(pDrawPointList, pPen)
    End Sub

    ''' <summary>
    ''' 指定された点からなる連続線を描画する
    ''' </summary>
    ''' <param name="pDrawPointList"></param>
    ''' <param name="pPen">使用する描画ペン</param>
    ''' <remarks></remarks>
    Private Sub DrawLineCore(ByVal pDrawPointList As SortedList(Of Integer, Point),
                             ByVal pPen As Pen)

        ' An empty list draws nothing, and a single point produces no segment, since a segment
        ' needs a previous point.
        If pDrawPointList Is Nothing OrElse pDrawPointList.Count = 0 Then
            Exit Sub
        End If

        If pPen Is Nothing Then
            Exit Sub
        End If

        ' Touching CanvasGraphics creates the bitmap on first use, so drawing works even before
        ' any clear has happened.
        With CanvasGraphics
            Dim befPoint As Point? = Nothing
            ' A SortedList iterates in key order, so the polyline follows the keys, not the
            ' insertion order. The builders use Count + 1 keys to keep the two the same.
            For Each drawPoint In pDrawPointList
                If befPoint.HasValue Then
                    .DrawLine(pPen, befPoint.Value, drawPoint.Value)
                End If
                befPoint = drawPoint.Value
            Next
        End With

    End Sub

#Region " Private / Draw TwPoint "

    ''' <summary>
    ''' 描画処理デリゲート関数（使用せず ；描画処理すべて）
    ''' </summary>
    ''' <remarks></remarks>
    Private Enum EnumDrawGroupType As Integer
        IsNone
        IsLinesB
        IsLinesF
        IsLineB
        IsLineF
        IsLineC
        IsLineV
    End Enum

    ''' <summary>
    ''' 実データに存在する指定された描画データにて描画実践
    ''' </summary>
    ''' <param name="pTwPointList"></param>
    ''' <remarks></remarks>
    Private Sub DrawLoadPoint(ByVal pTwPointList As List(Of TowerPoint))

        '-----------------------------------------------------------------------------
        '以前の描画点情報をクリア（コレクションクリアのみですべての点描画が不可となるので、わざわざ毎回すべて再走査）
        '-----------------------------------------------------------------------------
        _TextPointList = New List(Of TowerPoint)

        Dim fEditPoint As TowerPoint
        Dim sEditPoint As TowerPoint
        Dim tEditPoint As TowerPoint

        '-----------------------------------------------------------------------------
        '存在する測定点のみ描画（実測定点）
        '-----------------------------------------------------------------------------
        Select Case True
            ' Chisen type 2 shows only the first point, matching SearchPoint, which tests only
            ' that point.
            Case ArmPositionType = AppBiz.EnumArmPositionType.IsChisen AndAlso
                 ArmType = 2
                fEditPoint = pTwPointList(0)  'KSUHEI
                DrawLoadPoint(fEditPoint)

            ' Honsen type 4 relabels two points before drawing.
            Case ArmPositionType = AppBiz.EnumArmPositionType.IsHonsen AndAlso
                 ArmType = 4    'TOKUSHUL
                '-----------------------------------------------------------------------------
                '２番目の点の名称を変更し、新たに１番目相当の部分に描写
                '-----------------------------------------------------------------------------
                For Each sEditPoint In pTwPointList
                    Select Case True
                        ' The rename changes the stored TowerPoint, so it carries over to later
                        ' redraws and to the name matching in DataSourceToSetPointInfo. It happens
                        ' once: afterwards PointNo 2 is named "1-1" and PointNo 3 is named "2",
                        ' and neither condition matches again.
                        Case sEditPoint.PointNo = 2 AndAlso
                             sEditPoint.PointName = "2"
                            sEditPoint.PointName = "1-1"
                        Case sEditPoint.PointNo = 3 AndAlso
                             sEditPoint.PointName = "3"
                            sEditPoint.PointName = "2"
                        Case Else
                    End Select

                    DrawLoadPoint(sEditPoint)
                Next

            ' Every other arm draws all points; DrawLoadPoint itself skips non-load and disabled
            ' points.
            Case Else
                For Each tEditPoint In pTwPointList
                    DrawLoadPoint(tEditPoint)
                Next
        End Select

    End Sub

    ''' <summary>
    ''' 指定された描画点を描画
    ''' </summary>
    ''' <param name="pTwPoint"></param>
    ''' <remarks></remarks>
    Private Sub DrawLoadPoint(ByVal pTwPoint As TowerPoint)

        Dim rcPoint As Rectangle = New Rectangle()
        Dim b As SolidBrush = Nothing
        Dim p As Pen = Nothing

        ' Only enabled load points are drawn. Drawing-only points still shape the lines but get no
        ' dot or label.
        If pTwPoint.LoadPointFlg = False OrElse
           pTwPoint.EnabledFlg = False Then
            Return
        End If

        ' Dot rectangle: 6x6 around RealPoint with the default half size of 3.
        rcPoint = CreateRectPoint(pTwPoint, PointNormalRectSize)
        ' The label is drawn first, then the dot, the hover square and the selection outline, each
        ' on top of the previous.
        If TextPointCheck(pTwPoint) = True Then

            DrawTextRectAngle(rcPoint, pTwPoint)
            _TextPointList.Add(pTwPoint)
        End If

        '通常表示
        Select Case True
            ' A selected load point is red whatever its type. Load point types other than J and JM
            ' get no dot but still get a label and focus or selection marks.
            Case pTwPoint.LoadSeleted = True
                b = New SolidBrush(Color.Red)
                _CanvasGraphics.FillEllipse(b, rcPoint)
            Case pTwPoint.LoadPointType = AppBiz.EnumLoadPointType.IsJointPoint
                b = New SolidBrush(PointNormalColorJ)
                _CanvasGraphics.FillEllipse(b, rcPoint)
            Case pTwPoint.LoadPointType = AppBiz.EnumLoadPointType.IsJointMiddlePoint
                b = New SolidBrush(PointNormalColorJM)
                _CanvasGraphics.FillEllipse(b, rcPoint)
        End Select
        ' The brush is created per point and disposed right after filling.
        If b IsNot Nothing Then b.Dispose()

        '-----------------------------------------------------------------------------
        '（描画点コレクションを見て、）前に選択されているかまたはHover状態なら、それを示す
        '矩形を表示。ただしHoverの時にテキストボックス上なら不可
        '-----------------------------------------------------------------------------
        If pTwPoint.PointFocus = True Then
            ' The 10x10 hover square is filled over the 6x6 dot and hides it while the point has
            ' focus.
            rcPoint = CreateRectPoint(pTwPoint, PointHoverRectSize)
            Using hb As New SolidBrush(PointHoverColor)
                _CanvasGraphics.FillRectangle(hb, rcPoint)
            End Using
        End If

        '-----------------------------------------------------------------------------
        '選択されていればそれを示す選択矩形を表示
        '-----------------------------------------------------------------------------
        If pTwPoint.PointSelection = True Then
            ' The selection outline is drawn last, as a 1 px square around the point.
            rcPoint = CreateRectPoint(pTwPoint, PointSelectionRectSize)
            p = New Pen(PointSelectionColor, 1)
            p.DashStyle = Drawing2D.DashStyle.Solid
            _CanvasGraphics.DrawRectangle(p, rcPoint)
            p.Dispose()
        End If
    End Sub

    Private Function CreateRectPoint(pTwPoint As TowerPoint, pRectSize As Integer) As Rectangle

        ' A square of side 2·size centred on RealPoint. For (100,100) and size 3 the result is
        ' (97,97,6,6).
        Dim retRect As New Rectangle
        ' RealPoint must have a value; AddPointToCollection sets it for every point in the
        ' collection.
        retRect.X = pTwPoint.RealPoint.Value.X - pRectSize
        retRect.Y = pTwPoint.RealPoint.Value.Y - pRectSize
        retRect.Width = pRectSize * 2
        retRect.Height = pRectSize * 2

        Return retRect

    End Function

    ''' <summary>
    ''' テキストを描画するエリアにテキストを描画する矩形を描画する
    ''' </summary>
    ''' <param name="pRectPoint"></param>
    ''' <param name="pTwPoint"></param>
    ''' <remarks></remarks>
    Private Sub DrawTextRectAngle(ByVal pRectPoint As Rectangle,
                                  ByVal pTwPoint As TowerPoint)
        Dim retRect As New Rectangle
        Dim sf As New StringFormat
        ' Measured with a 100 px maximum width, so a longer name wraps and the rectangle grows
        ' taller.
        Dim sz As SizeF = _CanvasGraphics.MeasureString(pTwPoint.PointName, PointTextFont, 100, sf)
        Dim b As SolidBrush

        With pTwPoint
            If .LoadPointFlg Then
                Select Case .LoadPointType
                    Case AppBiz.EnumLoadPointType.IsJointPoint
                        Select Case True
                            ' Point 1 of arm type 1 is always labelled above, whatever its FBType.
                            Case .PointNo = 1 AndAlso
                                 ArmType = 1
                                'キャンバス上名称はJでも実際の名称はバラバラなものとなっている為、常にアームタイプ１の場合のみ点１の下に表示
                                retRect.X = CInt(.RealPoint.Value.X - MathSn.Round(sz.Width / 2, 0, MathSn.EnumRoundType.IsAwayFromZero))
                                ' Centred horizontally and placed above. For a 20x12 label at
                                ' (100,146) with offset 3: X = 100 − 10 = 90, Y = 146 − 3 − 12 =
                                ' 131.
                                retRect.Y = CInt(.RealPoint.Value.Y - PointTextOffset - MathSn.Round(sz.Height, 0, MathSn.EnumRoundType.IsAwayFromZero))
                                retRect.Width = CInt(MathSn.Round(sz.Width, 0, MathSn.EnumRoundType.IsAwayFromZero))
                                retRect.Height = CInt(MathSn.Round(sz.Height, 0, MathSn.EnumRoundType.IsAwayFromZero))

                            Case Else
                                Select Case .FBType
                                    Case AppBiz.EnumPointFBType.IsBack
                                        ' Back points are labelled above, using the same
                                        ' arithmetic as point 1 of arm type 1.
                                        retRect.X = CInt(.RealPoint.Value.X - MathSn.Round(sz.Width / 2, 0, MathSn.EnumRoundType.IsAwayFromZero))
                                        retRect.Y = CInt(.RealPoint.Value.Y - PointTextOffset - MathSn.Round(sz.Height, 0, MathSn.EnumRoundType.IsAwayFromZero))
                                        retRect.Width = CInt(MathSn.Round(sz.Width, 0, MathSn.EnumRoundType.IsAwayFromZero))
                                        retRect.Height = CInt(MathSn.Round(sz.Height, 0, MathSn.EnumRoundType.IsAwayFromZero))

                                    Case AppBiz.EnumPointFBType.IsFore
                                        retRect.X = CInt(.RealPoint.Value.X - MathSn.Round(sz.Width / 2, 0, MathSn.EnumRoundType.IsAwayFromZero))
                                        ' Front points are labelled below, starting offset + 2 px
                                        ' under the point: y = 200 + 5 = 205 for a point at
                                        ' (100,200).
                                        retRect.Y = .RealPoint.Value.Y + PointTextOffset + 2
                                        retRect.Width = CInt(MathSn.Round(sz.Width, 0, MathSn.EnumRoundType.IsAwayFromZero))
                                        retRect.Height = CInt(MathSn.Round(sz.Height, 0, MathSn.EnumRoundType.IsAwayFromZero))
                                End Select
                        End Select


                    ' JM points follow the same rule: above on the back line and below on the
                    ' front line.
                    Case AppBiz.EnumLoadPointType.IsJointMiddlePoint
                        Select Case .FBType
                            Case AppBiz.EnumPointFBType.IsBack
                                retRect.X = CInt(.RealPoint.Value.X - MathSn.Round(sz.Width / 2, 0, MathSn.EnumRoundType.IsAwayFromZero))
                                retRect.Y = CInt(.RealPoint.Value.Y - PointTextOffset - MathSn.Round(sz.Height, 0, MathSn.EnumRoundType.IsAwayFromZero))
                                retRect.Width = CInt(MathSn.Round(sz.Width, 0, MathSn.EnumRoundType.IsAwayFromZero))
                                retRect.Height = CInt(MathSn.Round(sz.Height, 0, MathSn.EnumRoundType.IsAwayFromZero))

                            Case AppBiz.EnumPointFBType.IsFore
                                retRect.X = CInt(.RealPoint.Value.X - MathSn.Round(sz.Width / 2, 0, MathSn.EnumRoundType.IsAwayFromZero))
                                retRect.Y = .RealPoint.Value.Y + PointTextOffset + 2
                                retRect.Width = CInt(MathSn.Round(sz.Width, 0, MathSn.EnumRoundType.IsAwayFromZero))
                                retRect.Height = CInt(MathSn.Round(sz.Height, 0, MathSn.EnumRoundType.IsAwayFromZero))
                        End Select
                End Select
            End If
        End With

        ' The brush and the StringFormat are both disposed after the string is drawn.
        b = New SolidBrush(PointTextColor)
        _CanvasGraphics.DrawString(pTwPoint.PointName, PointTextFont, b, retRect)
        b.Dispose()
        sf.Dispose()

    End Sub

    ''' <summary>
    ''' 交点
    ''' </summary>
    ''' <param name="point_a"></param>
    ''' <param name="point_b"></param>
    ''' <param name="point_c"></param>
    ''' <param name="point_d"></param>
    ''' <returns></returns>
    ''' <remarks>ホントは割り算の誤差が出やすいところは、掛け算にするなどして改良すれば
    ''' もっと正確になっていきます。</remarks>
    Private Function CrossPoint(ByVal point_a As Point,
                                ByVal point_b As Point,
                                ByVal point_c As Point,
                                ByVal point_d As Point) As Point


        '座標Aと座標Ｂの傾き（Δx≠0 の時）
        Dim m1 As Double = CDbl(point_b.Y - point_a.Y) / (point_b.X - point_a.X)
        '座標Aと座標Ｂの切片（Δx≠0 の時）
        Dim n1 As Double = point_a.Y - point_a.X * m1

        '座標Cと座標Ｄの傾き（Δx≠0 の時）
        Dim m2 As Double = CDbl(point_d.Y - point_c.Y) / (point_d.X - point_c.X)
        '座標Cと座標Ｄの切片（Δx≠0 の時）
        Dim n2 As Double = point_c.Y - point_c.X * m2

        ' m1, n1, m2 and n2 are computed before the branch tests. A zero Δx makes the Double
        ' division give an infinite or NaN slope instead of an exception, and when only one line
        ' is vertical, its branch uses the other line's finite slope. The default (0,0) is
        ' returned for parallel non-vertical lines.
        Dim ans As Point = New Point

        ' When AB is vertical, X is AB's x and Y comes from line CD at that x; a degenerate AB (a
        ' single point) returns A.
        If point_b.X = point_a.X Then
            '座標Aと座標Bのxが同じ場合（Δx = 0 ）
            ans.X = point_a.X
            If point_b.Y = point_a.Y Then
                ans.Y = point_a.Y
            Else
                ans.Y = CInt(m2 * point_a.X + n2)
            End If

        ElseIf point_c.X = point_d.X Then
            '座標Cと座標Dのxが同じ場合（Δx = 0 ）
            ans.X = point_c.X
            ' The division routines always pass a vertical CD. For back line A (20,150), B
            ' (380,100) and C (50,150), D (50,100): m1 = −0.1389, n1 = 152.78, so Y = CInt(145.83)
            ' = 146 at X = 50.
            If point_c.Y = point_d.Y Then
                ans.Y = point_c.Y
            Else
                ans.Y = CInt(m1 * point_c.X + n1)
            End If

        ElseIf m1 <> m2 Then
            '平行でない場合(Δx≠0 の時）
            Dim px As Double = -(n2 - n1) / (m2 - m1)

            ' General case: px solves m1·x + n1 = m2·x + n2, and CInt rounds both coordinates,
            ' halves to even.
            ans.X = CInt(px)
            ans.Y = CInt(m1 * px + n1)

        Else
            '平行（Δx≠0 の時）
            '交点なし
        End If

        ' Returns a whole-pixel point; the fractional part of the true crossing is lost.
        Return ans

    End Function

#End Region

#End Region

End Class
End Namespace
