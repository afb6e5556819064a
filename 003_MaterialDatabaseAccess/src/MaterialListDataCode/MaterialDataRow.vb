' One row of a material data list: its cell strings in column order, its index, and the owning
' list.
Namespace MaterialListDataCode

    Public Class MaterialDataRow
        Private Parent As COMExtension.MaterialDataList
        Public Property ColumnValues As List(Of String)
        Public Property RowIndex As Integer

        Public Sub New(ByVal mdList As COMExtension.MaterialDataList, ByVal Index As Integer)
            Parent = mdList
            RowIndex = Index
            ColumnValues = New List(Of String)
        End Sub

    End Class



End Namespace
