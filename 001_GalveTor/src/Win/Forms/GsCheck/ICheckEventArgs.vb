' Describes the state an input check event passes around: flags for an ended check and a pending
' check, the read-only check mode, an optional exception for the user, and caller context.
Namespace Win.Forms.GsCheck
  Public Interface ICheckEventArgs
    ''' <summary>チェック終了</summary>
    Property CheckEnd As Boolean
    ''' <summary>要チェック</summary>
    Property CheckShorizumi As Boolean
    ''' <summary>チェックイベント発生の詳細なタイプ(カスタムのみ/クラス内チェックのみ...)</summary>
    ReadOnly Property CheckEventType As EnumCheckProcessType
    ''' <summary>ユーザーにメッセージを表達したい場合入力する.メッセージボックスのtextになる。</summary>
    Property CustomCheckEx As Exception
    ''' <summary>チェック処理の呼び出し側から使用状況を返す(EX SearchがありならparentForm,Sがidgetなど)</summary>
    Property CheckUseStatus As Object
  End Interface
End Namespace
