' Carries the details of an editing control that is about to be shown in a MultiRow grid. It
' extends the library's arguments with the edited cell and its row and column indexes, which the
' constructor stores and the read-only properties return unchanged.
Namespace Win.Forms.GSMultiRow
    Public Class CustomEditingControlShowingEventArgs : Inherits GrapeCity.Win.MultiRow.EditingControlShowingEventArgs
#Region " Variables "
        ''' <summary>
        ''' The -1 initializers are always replaced, since the only constructor assigns all three
        ''' fields from its arguments.
        ''' </summary>
        Private _Cell As GrapeCity.Win.MultiRow.Cell = Nothing
        Private _RowIndex As Integer = -1
        Private _ColumnIndex As Integer = -1
#End Region

#Region " Constructor "

        Public Sub New(ByVal pControl As System.Windows.Forms.Control, ByVal pCellStyle As GrapeCity.Win.MultiRow.CellStyle, _
                       ByVal pCell As GrapeCity.Win.MultiRow.Cell, ByVal pRowIndex As Integer, ByVal pColumnIndex As Integer)

            ' MyBaseのコンストラクタ呼び出し
            MyBase.New(pControl, pCellStyle)

            Me._Cell = pCell
            Me._RowIndex = pRowIndex
            Me._ColumnIndex = pColumnIndex

        End Sub

#End Region

#Region " Property "
        ''' <summary>
        ''' 対象となるCellを取得します
        ''' </summary>
        Public ReadOnly Property Cell() As GrapeCity.Win.MultiRow.Cell
            Get
                Return Me._Cell
            End Get
        End Property

        ''' <summary>
        ''' 対象となる行インデックスを取得します
        ''' </summary>
        Public ReadOnly Property RowIndex() As Integer
            Get
                Return Me._RowIndex
            End Get
        End Property

        ''' <summary>
        ''' 列インデックスを取得します
        ''' </summary>
        Public ReadOnly Property ColumnIndex() As Integer
            Get
                Return Me._ColumnIndex
            End Get
        End Property
#End Region

    End Class
End Namespace
