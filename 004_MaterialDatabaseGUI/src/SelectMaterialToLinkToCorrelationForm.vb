' Lets the user pick a material from a copy of the main window's materials tree and link it to the
' correlation being edited in the owning links form. When the form is shown, it copies the tree
' and sets its title. Selecting a material node shows that material's details and stores the
' material on the link button. Clicking the button builds the link, refreshes the owner's link
' grid and closes the form.
Imports MaterialDatabaseAccess.DatabaseUtilityCode.StringUtilities
Imports MaterialDatabaseAccess.XsdCode
Imports MaterialDatabaseAccess.DatabaseViewCode
Public Class SelectMaterialToLinkToCorrelationForm
    Private Property MainForm As EditMaterialCorrelationLinksForm
    Public Sub New(ByVal Form As EditMaterialCorrelationLinksForm)
        InitializeComponent()
        ' The owning form must be stored before the form is shown, because the tree, the title and
        ' the link all reach through it.
        MainForm = Form
    End Sub
    Public Sub Me_IsShown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        FillTreeView()
        Text = sGetFormName()
    End Sub
#Region "UI Functions"
    Private Sub FillTreeView()
        ' The copy is made from the live tree, so it reflects whatever that tree holds when this
        ' form is shown.
        Dim ExploreTreeView As TreeView = MainForm.ParentCorrInfoForm.MainForm.ExploreMaterialsTreeView
        Dim ndResultList As New List(Of TreeNode)
        ndResultList = GetNodeListFromTreeView(ExploreTreeView, 2)
        MaterialSelectTreeView.Nodes.AddRange(ndResultList.ToArray())
    End Sub


    Private Function sGetFormName() As String
        ' For correlation ID 5, the title reads "Select Material to Link to Correlation ID 5 ("
        ' followed by the dependent variable's name and ")".
        Return "Select Material to Link to Correlation ID " & CStr(MainForm.Correlation.ID) & " (" & MainForm.Correlation.DependentVariable.Name & ")"
    End Function

    Private Sub FillMaterialInfo(ByVal Mat As PropertyDatabaseMaterialInfo)
        Dim MaterialInfoToReturn As New System.Text.StringBuilder("")
        MaterialInfoToReturn.AppendLine(sGetMaterialGroupInfo(Mat))
        MaterialInfoToReturn.AppendLine(sGetMaterialInfoHeader())
        MaterialInfoToReturn.AppendLine(sGetMaterialInfo(Mat))
        MaterialInfoToReturn.AppendLine(sGetDesignationInfoHeader(Mat))
        ' The designation section is built from the material's parent together with the material
        ' itself.
        MaterialInfoToReturn.AppendLine(sGetDesignationInfo(Mat.Parent, Mat))
        MaterialInfoTextBox.Text = MaterialInfoToReturn.ToString
    End Sub

    Private Function GetNodeListFromTreeView(ByVal MainTreeView As TreeView, ByVal iNodeDepthLevel As Integer) As List(Of TreeNode)
        Dim ndNodeList As New List(Of TreeNode)
        For Each ndNode As TreeNode In MainTreeView.Nodes
            ' Each top-level node is copied with level limit 1, so the copy keeps the roots and
            ' their direct children.
            Dim ndCopiedNode As TreeNode = RecurseChildNodes(ndNode, 1)
            ndNodeList.Add(ndCopiedNode)
        Next
        Return ndNodeList
    End Function

    Public Function RecurseChildNodes(ByRef ndParentNode As TreeNode, ByVal iRecurseLevel As Integer) As TreeNode
        Dim ndNewNode As New TreeNode
        ndNewNode.Tag = ndParentNode.Tag
        ndNewNode.Text = ndParentNode.Text
        For Each ndChildNode As TreeNode In ndParentNode.Nodes
            Dim ndNewChildNode As TreeNode = RecurseChildNodes(ndChildNode, iRecurseLevel)
            ' Every child is copied, but it is attached only when its level in the source tree is
            ' at most the limit. With limit 1, a child at level 1 is kept, and grandchildren at
            ' level 2 are dropped.
            If ndChildNode.Level <= iRecurseLevel Then
                ndNewNode.Nodes.Add(ndNewChildNode)
            End If
        Next
        Return ndNewNode
    End Function
#End Region
    Private Sub MaterialsTreeNode_ItemSelect(ByVal sender As Object, ByVal e As System.EventArgs) Handles MaterialSelectTreeView.AfterSelect
        Dim TagObject As Object = CType(sender, TreeView).SelectedNode.Tag
        ' The exact type is compared, so only nodes tagged with a MaterialInfoView update the
        ' details and the button.
        If TagObject.GetType Is GetType(MaterialInfoView) Then
            Dim Mat As MaterialInfoView = CType(TagObject, MaterialInfoView)
            FillMaterialInfo(Mat.MaterialInfo)
            LinkMaterialButton.Text = "Link Material ID " & CStr(Mat.MaterialInfo.ID) & " to Correlation ID " & CStr(MainForm.Correlation.ID)
            LinkMaterialButton.Tag = Mat.MaterialInfo
        End If
    End Sub
    Private Sub LinkMaterialButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LinkMaterialButton.Click
        Dim SelectedMaterial As PropertyDatabaseMaterialInfo
        SelectedMaterial = LinkMaterialButton.Tag
        ' The button's Tag stays Nothing until a material node is selected, so an earlier click
        ' does nothing.
        If SelectedMaterial IsNot Nothing Then
            Dim LinkToCreate As New PropertyDatabaseMaterialCorrelationLink(SelectedMaterial.Parent, SelectedMaterial.ID, MainForm.Correlation.ID)
            MainForm.FillMaterialCorrelationLinkGridView()
            Me.Close()
        End If
    End Sub
End Class
