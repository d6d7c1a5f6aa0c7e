Namespace HorizontalMerging
    ' One text drawn across several columns of a data-source row (MyGridViewHandler.MergeCells).
    Public Class MyMergedCellInfo
        Public ReadOnly DisplayText As String
        Public ReadOnly RowHandle As Integer
        Public ReadOnly Columns As New List(Of DevExpress.XtraGrid.Columns.GridColumn)()

        Public Sub New(ByVal displayText As String, ByVal rowHandle As Integer)
            Me.DisplayText = displayText
            Me.RowHandle = rowHandle
        End Sub
    End Class
End Namespace
