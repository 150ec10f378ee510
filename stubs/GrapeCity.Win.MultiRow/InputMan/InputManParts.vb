' 代替部品（stand-in）: GrapeCity MultiRow の InputMan セルの部品（ショートカット・スピン・ドロップダウン・サイドボタン・リスト列）の代わり。プロジェクトの呼び出し側から書いたもの。
Namespace GrapeCity.Win.MultiRow.InputMan

    ''' <summary>キーと、そのキーで行う動作の名前（"SetZero"・"SwitchSign" など）</summary>
    Public Class ShortcutDictionaryEntry
        Friend ReadOnly Key As Keys
        Friend ReadOnly Action As String

        Public Sub New(key As Keys, action As String)
            Me.Key = key
            Me.Action = action
        End Sub
    End Class

    ''' <summary>セルのショートカットキーの一覧。編集コントロールへ引き継がれます。</summary>
    Public Class ShortcutDictionary
        Friend ReadOnly Entries As New List(Of ShortcutDictionaryEntry)

        Public Sub AddRange(ParamArray entries As ShortcutDictionaryEntry())
            Me.Entries.AddRange(entries)
        End Sub
    End Class

    ''' <summary>上下キーやスピンボタンで値を増減するかどうか</summary>
    Public Class Spin
        Public Property AllowSpin As Boolean = True
        Public Property Wrap As Boolean
    End Class

    ''' <summary>ドロップダウンの開き方</summary>
    Public Class DropDown
        Public Property AllowDrop As Boolean = True
        Public Property AutoDropDown As Boolean
        Public Property AllowResize As Boolean = True
        Public Property AutoWidth As Boolean
    End Class

    ''' <summary>電卓のポップアップを開くかどうか</summary>
    Public Class PopUpCalculator
        Public Property AllowPopUp As Boolean = True
    End Class

    ''' <summary>セルの右端のボタン。編集を始めると編集コントロールに同じボタンを作ります。</summary>
    Public MustInherit Class SideButtonBase
        Friend MustOverride Function CreateEditorButton() As Editors.SideButtonBase
    End Class

    ''' <summary>文字を表示するボタン（クリックは GcMultiRowEx の GcTextBoxCellSideButtonClick などで受けます）</summary>
    Public Class SideButton
        Inherits SideButtonBase

        Public Property Text As String = String.Empty
        Public Property ButtonWidth As Integer = 22

        Friend Overrides Function CreateEditorButton() As Editors.SideButtonBase
            Return New Editors.SideButton With {.Text = Me.Text, .ButtonWidth = Me.ButtonWidth}
        End Function
    End Class

    ''' <summary>ドロップダウンを開くボタン</summary>
    Public Class DropDownButton
        Inherits SideButtonBase

        Friend Overrides Function CreateEditorButton() As Editors.SideButtonBase
            Return New Editors.DropDownButton
        End Function
    End Class

    ''' <summary>値を増減するボタン</summary>
    Public Class SpinButton
        Inherits SideButtonBase

        Friend Overrides Function CreateEditorButton() As Editors.SideButtonBase
            Return New Editors.SpinButton
        End Function
    End Class

    Public Class SideButtonCollection
        Inherits ItemCollection(Of SideButtonBase)

        Public Sub Add(button As SideButtonBase)
            List.Add(button)
        End Sub

        Public Sub Clear()
            List.Clear()
        End Sub
    End Class

    ''' <summary>コンボボックスセルのリストの1列（データソースの1列）</summary>
    Public Class ListColumn
        Friend Name As String
        Public Property Visible As Boolean = True
        Public Property AutoWidth As Boolean
    End Class

    Public Class ListColumnCollection
        Inherits ItemCollection(Of ListColumn)

        Default Public ReadOnly Property Item(index As Integer) As ListColumn
            Get
                Return List(index)
            End Get
        End Property

        Public Function IndexOf(column As ListColumn) As Integer
            Return List.IndexOf(column)
        End Function
    End Class

End Namespace
