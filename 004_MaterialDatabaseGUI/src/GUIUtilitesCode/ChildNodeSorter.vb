Namespace GUIUtilitesCode
''' <summary>
''' Orders tree nodes by their text, as SortNodes needs.
''' </summary>
Public Class ChildNodeSorter
    Implements IComparer

    Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements IComparer.Compare
        Return String.Compare(CType(x, TreeNode).Text, CType(y, TreeNode).Text)
    End Function
End Class
End Namespace
