''' <summary>
''' Saves a typed group name through the main form's Database, adds a top-level node for it to the
''' main form's tree when no node already matches, then closes and has the main form refresh its
''' tree.
''' </summary>
Public Class AddNewGroupForm
    Public Property MainForm() As MaterialPropertiesExplorerFormCode.MaterialPropertiesExplorerForm

    Public Sub New(Form As MaterialPropertiesExplorerFormCode.MaterialPropertiesExplorerForm)
        InitializeComponent()
        ' The owning form supplies both the database and the tree that the click handler changes.
        MainForm = Form
    End Sub

    Private Sub AddGroupButton_Click(sender As Object, e As EventArgs) Handles AddGroupButton.Click
        With MainForm
            Dim matTypeList As List(Of String)
            ' The group is saved to the database even when the tree already lists a match.
            MaterialDatabaseAccess.DatabaseUtilityCode.DatabaseUtilites.AddMaterialGroup(.Database, NewMaterialGroupTextBox.Text.Trim(), True)
            ' Only top-level node names are gathered, so a deeper node with the same name does not
            ' block the new one.
            matTypeList = (From nd As TreeNode In MainForm.ExploreMaterialsTreeView.Nodes Select nd Select nd.Name).Distinct.ToList
            Dim addNew As Boolean = True
            For Each ty As String In matTypeList
                ' Matching is by whole name and ignores case.
                If (ty.ToLower.Trim = NewMaterialGroupTextBox.Text.Trim.ToLower) Then
                    addNew = False
                End If
            Next
            ' For example, typing " Metals " when a node named "metals" exists adds nothing, since
            ' both compare as "metals".
            If (addNew = True) Then
                MainForm.ExploreMaterialsTreeView.Nodes.Add(NewMaterialGroupTextBox.Text.Trim)
            End If
            Me.Close()
            ' The refresh runs after this dialog closes, through the stored MainForm reference.
            MainForm.RefreshTreeNodes()

        End With
    End Sub
End Class
