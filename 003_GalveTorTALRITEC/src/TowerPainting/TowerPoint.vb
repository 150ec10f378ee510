' Holds the state of one numbered point on a tower drawing. Its identity (number, front/back type,
' and whether it is a load point) is fixed by the constructor. Name, position, enabled state,
' left/right type, load-point type and three selection or focus flags can change afterwards. Each
' setter simply replaces its field, with no validation and no effect on any other property.
Option Strict On
Option Explicit On
Option Infer Off

Imports System.Drawing

Namespace TowerPainting

    Public Class TowerPoint

        Private _PointNo As Integer = 0
        Private _PointName As String = String.Empty
        ''' <summary>
        ''' Nullable and starting as Nothing, so callers must check HasValue before drawing with it,
        ''' because no position exists until one is assigned.
        ''' </summary>
        Private _RealPoint As Point? = Nothing
        Private _LoadPointFlg As Boolean = False
        ''' <summary>
        ''' A new point starts enabled, while every other flag starts False and every type starts
        ''' IsNone.
        ''' </summary>
        Private _EnabledFlg As Boolean = True
        Private _FBType As AppBiz.EnumPointFBType = AppBiz.EnumPointFBType.IsNone
        ''' <summary>
        ''' Unlike FBType, the left/right and load-point types start IsNone and can be reassigned
        ''' after construction through their setters.
        ''' </summary>
        Private _LRType As AppBiz.EnumPointLRType = AppBiz.EnumPointLRType.IsNone
        Private _LoadPointType As AppBiz.EnumLoadPointType = AppBiz.EnumLoadPointType.IsNone
        Private _PointFocus As Boolean = False
        Private _LoadSelected As Boolean = False
        Private _PointSelection As Boolean = False

        ''' <summary>
        ''' PointNo, FBType and LoadPointFlg have no setters, so a point cannot later change number,
        ''' side or load-point status; a new instance is needed instead.
        ''' </summary>
        Friend Sub New(pPointNo As Integer, pFBType As AppBiz.EnumPointFBType, pLoadPointFlg As Boolean)
            _PointNo = pPointNo
            _FBType = pFBType
            _LoadPointFlg = pLoadPointFlg
        End Sub

        Friend ReadOnly Property PointNo As Integer
            Get
                Return _PointNo
            End Get
        End Property

        Friend Property PointName As String
            Get
                Return _PointName
            End Get
            Set(value As String)
                _PointName = value
            End Set
        End Property

        Friend Property RealPoint As Point?
            Get
                Return _RealPoint
            End Get
            Set(value As Point?)
                _RealPoint = value
            End Set
        End Property

        Friend ReadOnly Property LoadPointFlg As Boolean
            Get
                Return _LoadPointFlg
            End Get
        End Property

        Friend Property EnabledFlg As Boolean
            Get
                Return _EnabledFlg
            End Get
            Set(value As Boolean)
                _EnabledFlg = value
            End Set
        End Property

        Friend ReadOnly Property FBType As AppBiz.EnumPointFBType
            Get
                Return _FBType
            End Get
        End Property

        Friend Property LRType As AppBiz.EnumPointLRType
            Get
                Return _LRType
            End Get
            Set(value As AppBiz.EnumPointLRType)
                _LRType = value
            End Set
        End Property

        Friend Property LoadPointType As AppBiz.EnumLoadPointType
            Get
                Return _LoadPointType
            End Get
            Set(value As AppBiz.EnumLoadPointType)
                _LoadPointType = value
            End Set
        End Property

        Friend Property PointFocus As Boolean
            Get
                Return _PointFocus
            End Get
            Set(value As Boolean)
                _PointFocus = value
            End Set
        End Property

        ''' <summary>
        ''' Backs _LoadSelected, independent of PointSelection and PointFocus, so setting one flag
        ''' never clears the others.
        ''' </summary>
        Friend Property LoadSeleted As Boolean
            Get
                Return _LoadSelected
            End Get
            Set(value As Boolean)
                _LoadSelected = value
            End Set
        End Property

        Friend Property PointSelection As Boolean
            Get
                Return _PointSelection
            End Get
            Set(value As Boolean)
                _PointSelection = value
            End Set
        End Property
    End Class

End Namespace
