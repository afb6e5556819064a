' Holds the name, position and visibility of one column of a MaterialDataList, together with a
' reference back to that list; every new column starts hidden.
Imports MaterialDatabaseAccess.COMExtension

Namespace MaterialListDataCode
Public Class MaterialDataColumn

    Private Parent As MaterialDataList
    Public Property ColumnIndex As Integer
    Public Property Name As String
    Public Property IsVisible As Boolean

    Public Sub New(mdList As MaterialDatabaseAccess.COMExtension.MaterialDataList, sColumnName As String, Index As Integer)
        Name = sColumnName
        ColumnIndex = Index
        Parent = mdList
        IsVisible = False
    End Sub

End Class
End Namespace
