' Holds a four-sided border description, with one color and one style per side, used as the value
' that PanelMyBorderExDesigner's border verb edits. Every setter stores its value and raises
' PropertyChanged with the property's own name. Each property has a ShouldSerialize/Reset pair
' that the Windows Forms designer finds by naming convention. The designer uses these to leave
' default values out of generated code and to restore them. The defaults are AppWorkspace for
' colors and None for styles, so a new instance describes no visible border.
#Region "追加"
Imports GalveTor.Win.Forms.ObtaTra
Imports System.ComponentModel
Imports System.ComponentModel.Design


#End Region

Namespace Win.Forms.ObtaTra
    Public Class MyBorder
        ''' <summary>
        ''' These must stay declared above the private fields. Instance initializers run in textual
        ''' order, so moving these below would let the fields read unassigned values instead of the
        ''' defaults.
        ''' </summary>
        Public ReadOnly ColorStyleDefault As Color = System.Drawing.SystemColors.AppWorkspace
        Public ReadOnly BorderStyleDefault As Win.Forms.ObtaTra.MyBorderStyleEnum = Win.Forms.ObtaTra.MyBorderStyleEnum.None

#Region "コンストラクタ"
#End Region

#Region "プロパティ、フィールド"
        ''' <summary>
        ''' Every side starts at the defaults, so a new MyBorder serializes nothing and
        ''' BorderNoneGlyph treats it as borderless.
        ''' </summary>
        Private _TopColor As Color = ColorStyleDefault
        Private _BottomColor As Color = ColorStyleDefault
        Private _LeftColor As Color = ColorStyleDefault
        Private _RightColor As Color = ColorStyleDefault
        Private _TopStyle As MyBorderStyleEnum = BorderStyleDefault
        Private _BottomStyle As MyBorderStyleEnum = BorderStyleDefault
        Private _LeftStyle As MyBorderStyleEnum = BorderStyleDefault
        Private _RightStyle As MyBorderStyleEnum = BorderStyleDefault
#End Region

#Region "定数、列挙"
#End Region

#Region "構造体"
#End Region

#Region "メソッド"
#End Region

#Region "プロパティ"
        Public Property TopColor() As Color
            Get
                Return _TopColor
            End Get
            Set(ByVal value As Color)
                _TopColor = value
                ' Inside the setter the current method is set_TopColor, so stripping set_ yields
                ' TopColor as the event's property name. The event fires even when the new value
                ' equals the old one.
                Dim e As PropertyChangedEventArgs = New PropertyChangedEventArgs(System.Reflection.MethodBase.GetCurrentMethod.Name.Replace("set_", ""))
                RaiseEvent PropertyChanged(Me, e)
            End Set
        End Property
        ''' <summary>
        ''' デフォルト値を設定する場合、プロパティにShouldSerializeプレフィックスを付けたメソッドを作成します。
        ''' 返却するブール値がTrueの場合は値を保存します。
        ''' Falseの場合、リソース内に値を設定するコードの作成を抑制します。 
        ''' </summary>
        ''' <returns>保持しているプロパティがデフォルトの設定かを返却します。</returns>
        ''' <remarks></remarks>
        Private Function ShouldSerializeTopColor() As Boolean
            ' True means the designer writes TopColor into generated code. Color equality also
            ' compares the known-color identity, so a color with AppWorkspace's ARGB value built
            ' from raw values still counts as different and is written.
            Return Not _TopColor = ColorStyleDefault
        End Function

        ''' <summary>
        ''' 設定されているプロパティの状態をナルまたはデフォルトに戻します。処理コードの自動作成機能を利用する場合、プロパティにRestプレフィックスを付けたメソッドを作成します。
        ''' この場合、対象周辺のプロパティ作成のコードはInitializeComponentに追加されずに、コンストラクタの一番下部に追加されます。
        ''' </summary>
        ''' <remarks></remarks>
        Protected Sub ResetTopColor()
            ' Assigns through the property so that PropertyChanged is raised for a reset as well.
            Me.TopColor = ColorStyleDefault
        End Sub

        Public Property BottomColor() As Color
            Get
                Return _BottomColor
            End Get
            Set(ByVal value As Color)
                _BottomColor = value
                Dim e As PropertyChangedEventArgs = New PropertyChangedEventArgs(System.Reflection.MethodBase.GetCurrentMethod.Name.Replace("set_", ""))
                RaiseEvent PropertyChanged(Me, e)
            End Set
        End Property
        ''' <summary>
        ''' Private visibility is enough, because the designer locates ShouldSerialize and Reset
        ''' methods by reflection on their names.
        ''' </summary>
        Private Function ShouldSerializeBottomColor() As Boolean
            Return Not _BottomColor = ColorStyleDefault
        End Function
        Protected Sub ResetBottomColor()
            Me.BottomColor = ColorStyleDefault
        End Sub

        Public Property LeftColor() As Color
            Get
                Return _LeftColor
            End Get
            Set(ByVal value As Color)
                _LeftColor = value
                Dim e As PropertyChangedEventArgs = New PropertyChangedEventArgs(System.Reflection.MethodBase.GetCurrentMethod.Name.Replace("set_", ""))
                RaiseEvent PropertyChanged(Me, e)
            End Set
        End Property
        Private Function ShouldSerializeLeftColor() As Boolean
            Return Not _LeftColor = ColorStyleDefault
        End Function
        Protected Sub ResetLeftColor()
            Me.LeftColor = ColorStyleDefault
        End Sub

        Public Property RightColor() As Color
            Get
                Return _RightColor
            End Get
            Set(ByVal value As Color)
                _RightColor = value
                Dim e As PropertyChangedEventArgs = New PropertyChangedEventArgs(System.Reflection.MethodBase.GetCurrentMethod.Name.Replace("set_", ""))
                RaiseEvent PropertyChanged(Me, e)
            End Set
        End Property
        Private Function ShouldSerializeRightColor() As Boolean
            Return Not _RightColor = ColorStyleDefault
        End Function
        Protected Sub ResetRightColor()
            Me.RightColor = ColorStyleDefault
        End Sub

        Public Property TopStyle() As Win.Forms.ObtaTra.MyBorderStyleEnum
            Get
                Return _TopStyle
            End Get
            Set(ByVal value As Win.Forms.ObtaTra.MyBorderStyleEnum)
                ' Styles follow the same pattern as colors. Any style other than None on any side
                ' stops BorderNoneGlyph from drawing its dashed frame.
                _TopStyle = value
                Dim e As PropertyChangedEventArgs = New PropertyChangedEventArgs(System.Reflection.MethodBase.GetCurrentMethod.Name.Replace("set_", ""))
                RaiseEvent PropertyChanged(Me, e)
            End Set
        End Property
        Private Function ShouldSerializeTopStyle() As Boolean
            ' Compared against BorderStyleDefault (None), so only sides with a real style are
            ' written to designer code.
            Return Not _TopStyle = BorderStyleDefault
        End Function
        Protected Sub ResetTopStyle()
            Me.TopStyle = BorderStyleDefault
        End Sub

        Public Property BottomStyle() As Win.Forms.ObtaTra.MyBorderStyleEnum
            Get
                Return _BottomStyle
            End Get
            Set(ByVal value As Win.Forms.ObtaTra.MyBorderStyleEnum)
                _BottomStyle = value
                Dim e As PropertyChangedEventArgs = New PropertyChangedEventArgs(System.Reflection.MethodBase.GetCurrentMethod.Name.Replace("set_", ""))
                RaiseEvent PropertyChanged(Me, e)
            End Set
        End Property
        Private Function ShouldSerializeBottomStyle() As Boolean
            Return Not _BottomStyle = BorderStyleDefault
        End Function
        Protected Sub ResetBottomStyle()
            Me.BottomStyle = BorderStyleDefault
        End Sub

        Public Property LeftStyle() As Win.Forms.ObtaTra.MyBorderStyleEnum
            Get
                Return _LeftStyle
            End Get
            Set(ByVal value As Win.Forms.ObtaTra.MyBorderStyleEnum)
                _LeftStyle = value
                Dim e As PropertyChangedEventArgs = New PropertyChangedEventArgs(System.Reflection.MethodBase.GetCurrentMethod.Name.Replace("set_", ""))
                RaiseEvent PropertyChanged(Me, e)
            End Set
        End Property
        Private Function ShouldSerializeLeftStyle() As Boolean
            Return Not _LeftStyle = BorderStyleDefault
        End Function
        Protected Sub ResetLeftStyle()
            Me.LeftStyle = BorderStyleDefault
        End Sub

        Public Property RightStyle() As Win.Forms.ObtaTra.MyBorderStyleEnum
            Get
                Return _RightStyle
            End Get
            Set(ByVal value As Win.Forms.ObtaTra.MyBorderStyleEnum)
                _RightStyle = value
                Dim e As PropertyChangedEventArgs = New PropertyChangedEventArgs(System.Reflection.MethodBase.GetCurrentMethod.Name.Replace("set_", ""))
                RaiseEvent PropertyChanged(Me, e)
            End Set
        End Property
        Private Function ShouldSerializeRightStyle() As Boolean
            Return Not _RightStyle = BorderStyleDefault
        End Function
        Protected Sub ResetRightStyle()
            ' Reset affects this one side only; the other three keep their values.
            Me.RightStyle = BorderStyleDefault
        End Sub

#End Region

#Region "イベント"
        ''' <summary>
        ''' Raised by every setter, including through the Reset methods that call them, with this
        ''' MyBorder as sender.
        ''' </summary>
        Public Event PropertyChanged(ByVal sender As Object, ByVal e As PropertyChangedEventArgs)
#End Region

    End Class
End Namespace
