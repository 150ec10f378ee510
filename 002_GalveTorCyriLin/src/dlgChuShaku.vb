' A dialog that collects a note whose length limit is counted in bytes, and hands it back through
' Chushaku after OK. Each constructor sets the byte limit on the text box. The label states the
' limit in full-width characters as half that number. Enter and Shift+Enter move focus between
' controls instead of reaching the text box.
#Region "NameSpace"
Imports System.Windows.Forms
Imports GrapeCity.Win.Editors
Imports GalveTor.Win.Forms.ValroRo
Imports GalveTor.Win.Forms.GSForms

#End Region

Public Class dlgChuShaku

#Region "定数"
    Private Const ConstMaxLengthExplain As String = "※全角{0}文字以内で入力してください。"
    Private Const ConstMaxLength As Integer = 100
#End Region

#Region "コンストラクタ"
    Public Sub New()
        InitializeComponent()

        'ラベルの長さ制限文の表示
        Me.LabelMojiMax.Text = String.Format(ConstMaxLengthExplain, Math.Floor((50)).ToString())
        Me.txtChuShaku.MaxLengthUnit = LengthUnit.Byte
        Me.txtChuShaku.MaxLength = ConstMaxLength
        Me.txtChuShaku.Focus()
    End Sub

    ''' <summary>
    ''' The label shows half the limit, rounded down, so 101 gives 50. MaxLength itself counts
    ''' bytes.
    ''' </summary>
    Public Sub New(ByVal pIntMaxLength As Integer)
        InitializeComponent()

        'ラベルの長さ制限文の表示を変更
        Me.LabelMojiMax.Text = String.Format(ConstMaxLengthExplain, Math.Floor((pIntMaxLength / 2)).ToString())
        Me.txtChuShaku.MaxLengthUnit = LengthUnit.Byte
        Me.txtChuShaku.MaxLength = pIntMaxLength
        Me.txtChuShaku.Focus()
    End Sub
#End Region

#Region "プロパティ"

    ''' <summary>注釈</summary>
    Public ReadOnly Property Chushaku() As String
        Get
            Return Me.txtChuShaku.Text
        End Get
    End Property
#End Region

#Region "メソッド"
    Private Sub OK_Button_Click(ByVal sender As Object, ByVal e As EventArgs) Handles OK_Button.Click
        Try

            ' On a modal form, setting DialogResult to OK is what lets the caller tell a confirmed
            ' note apart and then read Chushaku.
            Me.DialogResult = DialogResult.OK
            Me.Close()

        Catch ex As Exception
            '処理結果を初期化
            Me.DialogResult = DialogResult.Cancel
            ' The new exception carries only the text of the original, not the original as an
            ' inner exception.
            Throw New Exception(ex.ToString)
        End Try
    End Sub

    ''' <summary>Enterキーまたは Shift+Enter キーによりフォーカス移動をする</summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean
        Select Case keyData
            Case Keys.Enter
                ' The arguments mean: move forward, tab stops only, include nested controls, and
                ' wrap at the end. Returning True keeps Enter from reaching the focused control.
                Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
                Return True
            Case Keys.Shift Or Keys.Enter
                ' Shift+Enter walks the tab order backward, with the same wrap rules.
                Me.SelectNextControl(Me.ActiveControl, False, True, True, True)
                Return True

        End Select
        ' Every other key goes through normal processing.
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

#End Region
End Class
