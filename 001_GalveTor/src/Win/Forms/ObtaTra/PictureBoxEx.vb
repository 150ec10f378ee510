Imports System.ComponentModel

Namespace Win.Forms.ObtaTra

    ''' <summary>
    ''' PictureBoxEx クラス（ピクチャーボックスの機能を管理するクラス）
    ''' </summary>
    ''' <remarks></remarks>
    <ToolboxItem(True)> _
    Public Class PictureBoxEx
        Inherits PictureBoxExBase

        ''' <summary>
        ''' PictureBoxEx クラス（コンストラクタ）
        ''' </summary>
        ''' <remarks></remarks>
        Public Sub New()
            ' Adds nothing to PictureBoxExBase and serves as its toolbox-visible form.
            MyBase.New()
        End Sub

#Region "Definition"
#End Region

#Region "Properties"

#End Region

    End Class
End Namespace
