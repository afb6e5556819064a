' Loads a material property database from XML files and shows it as a four-level tree of groups,
' materials, properties and correlations. Node selection fills the info text boxes and the
' correlation chart. RebuildDatabase replaces Database and calls RefreshTreeNodes, which starts a
' BackgroundWorker whose DoWork builds a DatabaseView into DBView under a lock. RunWorkerCompleted
' then calls PushViewToTreeNodes on the UI thread to rebuild the nodes and restore the previous
' selection. A list box of XML paths can be edited in place and used to rebuild from chosen files,
' and other handlers open edit forms, save user data and feed the correlation compare tab.
Imports System.ComponentModel
Imports MaterialDatabaseAccess
Imports MaterialDatabaseAccess.XsdCode
Imports MaterialDatabaseAccess.DatabaseUtilityCode
Imports MaterialDatabaseAccess.DatabaseViewCode
Imports MaterialDatabaseGUI.GUIUtilitesCode.GUIUtilites
Imports System.IO


Namespace MaterialPropertiesExplorerFormCode
Partial Public Class MaterialPropertiesExplorerForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' UpdateTreeNodes assigns a new worker for every rebuild. Because the field is WithEvents, the
    ''' assignment unhooks the handlers from the previous worker, so only the newest worker's
    ''' completion reaches PushViewToTreeNodes.
    ''' </summary>
    Private WithEvents TreeNodeBuilder As BackgroundWorker
    ''' <summary>
    ''' Guards both the cancellation check in DoWork and the CancelAsync call in UpdateTreeNodes. A
    ''' worker that has been cancelled therefore cannot publish its view into DBView afterwards.
    ''' </summary>
    Private ReadOnly TreeNodeBuilderLock As New Object()
    Private bAreEventsActive As Boolean = False
    ''' <summary>
    ''' A single text box is reused for in-place editing of DatabaseConfigPathsListBox items. Its
    ''' LostFocus and KeyPress handlers write the edited text back to the selected item.
    ''' </summary>
    Private WithEvents editBox As New System.Windows.Forms.TextBox()

    Public Sub New()
        CoreModule.EnsureInitialized()
        InitializeComponent()
    End Sub

    Private Sub MaterialPropertiesExplorerForm_v4_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        bAreEventsActive = True
    End Sub

    ''' <summary>
    ''' Hides the edit-mode and test menu items and drops the configuration tab before anything is
    ''' built. The database must be rebuilt before the property combo is filled because the property
    ''' list is read from Database. The tree itself is still being built in the background at that
    ''' point.
    ''' </summary>
    Private Sub Me_IsShown(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Shown
        EVVOTIXEditModeToolStripMenuItem.Visible = False
        TestCodeToolStripMenuItem.Visible = False
        TabControl1.TabPages.Remove(DatabaseConfigurationTabPage)
        RebuildDatabase()
        CorrelationCompareAvailPropComboBox.Items.Clear()
        Dim PropertyList As List(Of String) = StringUtilities.GetListOfAvailableProperties(Database)
        If PropertyList IsNot Nothing Then
            CorrelationCompareAvailPropComboBox.Items.AddRange(PropertyList.ToArray())
        End If
    End Sub

    ''' <summary>
    ''' Builds from the two named default files. The tree is refreshed only on success, but the
    ''' build log is shown either way. The log is written after RefreshTreeNodes clears
    ''' MaterialInfoTextBox, so it stays visible.
    ''' </summary>
    Private Sub RebuildDatabase()
        Database = New PropertyDatabase()
        Dim bSuccess As Boolean = DatabaseUtilites.BuildDatabase(Database, "EVVOTIXTube.bnk.xml", "UserMaterials.xml")
        If bSuccess Then
            DatabaseConfigPathsListBox.Items.Clear()
            If Database.DatabaseLocations IsNot Nothing Then
                DatabaseConfigPathsListBox.Items.AddRange(Database.DatabaseLocations)
            End If
            RefreshTreeNodes()
        End If
        MaterialInfoTextBox.Text = String.Join(Environment.NewLine, Database.DatabaseBuildLog)
    End Sub

    ''' <summary>
    ''' Adds each file in list order without checking a result and always refreshes the tree. With
    ''' an empty list the database stays empty, and UpdateTreeNodes starts no worker if MaterialInfo
    ''' is Nothing.
    ''' </summary>
    Private Sub RebuildDatabase(ByVal sXMLList As List(Of String))
        Database = New PropertyDatabase()
        For Each sXMLFile As String In sXMLList
            Database.AddXMLFileToDatabase(sXMLFile)
        Next
        DatabaseConfigPathsListBox.Items.Clear()
        If Database.DatabaseLocations IsNot Nothing Then
            DatabaseConfigPathsListBox.Items.AddRange(Database.DatabaseLocations)
        End If
        RefreshTreeNodes()
    End Sub

    ''' <summary>
    ''' Records the selected node as a list of indices from the root, rebuilds every node from
    ''' DBView, then walks the same indices to select the matching node again.
    ''' </summary>
    Public Sub PushViewToTreeNodes()
        Dim SelectedPath As New List(Of Integer)
        Dim SelNode As TreeNode
        Dim Level As Integer
        Dim ParentNode As TreeNode
        If ExploreMaterialsTreeView.SelectedNode IsNot Nothing Then
            SelNode = ExploreMaterialsTreeView.SelectedNode
            Level = 0
            ParentNode = SelNode
            Do While Level < SelNode.Level
                If ParentNode.Parent Is Nothing Then
                    Exit Do
                End If
                If Level = ParentNode.Parent.Level Then
                    SelectedPath.Add(ParentNode.Parent.Index)
                    Level += 1
                    ParentNode = SelNode
                Else
                    ParentNode = ParentNode.Parent
                End If
            Loop
            SelectedPath.Add(SelNode.Index)
        End If

        ' Each node's Tag holds its view object, which MaterialsTreeNode_ItemSelect dispatches on
        ' by type. Each level gets its own context menu, so the edit menus only appear on material
        ' and correlation nodes.
        ExploreMaterialsTreeView.Nodes.Clear()
        For Each GroupView As MaterialGroupView In DBView.MaterialGroupList
            Dim GroupNode As TreeNode = ExploreMaterialsTreeView.Nodes.Add(GroupView.NodeName)
            GroupNode.Tag = GroupView
            GroupNode.ContextMenuStrip = GroupInfoContextMenuStrip
            For Each MatView As MaterialInfoView In GroupView.MaterialInfoList
                Dim MatNode As TreeNode = GroupNode.Nodes.Add(MatView.NodeName)
                MatNode.Tag = MatView
                MatNode.ContextMenuStrip = MaterialInfoContextMenuStrip
                For Each PropView As PropertyInfoView In MatView.PropertyInfoList
                    Dim PropNode As TreeNode = MatNode.Nodes.Add(PropView.NodeName)
                    PropNode.Tag = PropView
                    PropNode.ContextMenuStrip = NoActionsAvailableContextMenuStrip
                    For Each CorrView As CorrelationInfoView In PropView.CorrelationInfoList
                        Dim CorrNode As TreeNode = PropNode.Nodes.Add(CorrView.NodeName)
                        CorrNode.Tag = CorrView
                        CorrNode.ContextMenuStrip = CorrelationInfoContextMenuStrip
                    Next
                Next
            Next
            ' Sorting happens after the group's subtree is filled. The restored indices therefore
            ' refer to positions in the sorted order.
            GroupNode = SortNodes(GroupNode)
        Next

        Dim Nodes As TreeNodeCollection
        If SelectedPath.Count > 0 Then
            Nodes = ExploreMaterialsTreeView.Nodes
            ' An index that is out of range is skipped. The next index is then tried against the
            ' same collection, because Nodes is only advanced on a match.
            For Each Index As Integer In SelectedPath
                If Nodes.Count > 0 AndAlso Index < Nodes.Count Then
                    ' Setting SelectedNode raises AfterSelect for every level passed through.
                    ' MaterialsTreeNode_ItemSelect therefore runs at each step and refills the
                    ' text boxes.
                    ExploreMaterialsTreeView.SelectedNode = Nodes(Index)
                    Nodes = Nodes(Index).Nodes
                End If
            Next
            If ExploreMaterialsTreeView.SelectedNode IsNot Nothing Then
                ExploreMaterialsTreeView.SelectedNode.Expand()
            End If
        End If

        NumberMaterialsToolStripStatusLabel.Text = CStr(Database.MaterialInfo.Count()) & " Materials " & CStr(Database.Correlation.Count()) & " Correlations"
    End Sub

    ''' <summary>
    ''' Runs on the worker thread. Database is captured once, so a reassignment during the build
    ''' does not change which database this view is made from.
    ''' </summary>
    Private Sub TreeNodeBuilder_DoWork(ByVal sender As Object, ByVal e As DoWorkEventArgs) Handles TreeNodeBuilder.DoWork
        Dim Worker As BackgroundWorker = CType(sender, BackgroundWorker)
        Dim SourceDatabase As PropertyDatabase = Database
        If SourceDatabase.MaterialInfo IsNot Nothing Then
            Dim StartTime As DateTime = DateTime.Now
            Dim View As DatabaseView
            Dim EndTime As DateTime
            View = New DatabaseView(SourceDatabase, MaterialNameFormatTextBox.Text, Worker, False)
            ' CancelAsync is called under this same lock. Once cancellation is requested, the
            ' check here stops a stale view from replacing DBView.
            SyncLock TreeNodeBuilderLock
                If Worker.CancellationPending Then
                    e.Cancel = True
                    Exit Sub
                End If
                DBView = View
            End SyncLock
            EndTime = DateTime.Now
            ' Stored for the completed handler's status message.
            TreeNodeBuildDuration = EndTime.Subtract(StartTime)
        End If
    End Sub

    ''' <summary>
    ''' The worker is created on the UI thread, so this handler runs there and may rebuild the tree.
    ''' If DoWork skipped the build, DBView and the duration keep their earlier values.
    ''' </summary>
    Private Sub TreeNodeBuilder_RunWorkerCompleted(ByVal sender As Object, ByVal e As RunWorkerCompletedEventArgs) Handles TreeNodeBuilder.RunWorkerCompleted
        PushViewToTreeNodes()
        LastActionToolStripStatusLabel.Text = "   Last Action: <" & Now.ToString() & "> Rebuilt Database Tree View: rebuilding took " & TreeNodeBuildDuration.TotalSeconds.ToString() & " seconds."
    End Sub

    Public Sub RefreshTreeNodes()
        MaterialInfoTextBox.Clear()
        CorrelationInfoTextBox.Clear()
        LastActionToolStripStatusLabel.Text = "...Building Nodes..."
        UpdateTreeNodes()
    End Sub

    Private Sub UpdateTreeNodes()
        ' The old worker keeps running until it reaches its cancellation check. Its completion is
        ' no longer handled once the field is reassigned below.
        If TreeNodeBuilder IsNot Nothing AndAlso TreeNodeBuilder.IsBusy Then
            SyncLock TreeNodeBuilderLock
                TreeNodeBuilder.CancelAsync()
            End SyncLock
        End If
        TreeNodeBuilder = New BackgroundWorker()
        TreeNodeBuilder.WorkerReportsProgress = True
        TreeNodeBuilder.WorkerSupportsCancellation = True
        ' Without material data no worker is started. The tree keeps its previous nodes and the
        ' status stays at the building message.
        If Database.MaterialInfo IsNot Nothing Then
            TreeNodeBuilder.RunWorkerAsync()
        End If
    End Sub

    ''' <summary>
    ''' Stacks the group, material and designation sections, each with a header, one per line.
    ''' </summary>
    Public Sub FillMaterialInfo(ByVal Mat As PropertyDatabaseMaterialInfo)
        Dim InfoText As New System.Text.StringBuilder("")
        InfoText.AppendLine(StringUtilities.sGetMaterialGroupInfo(Mat))
        InfoText.AppendLine(StringUtilities.sGetMaterialInfoHeader())
        InfoText.AppendLine(StringUtilities.sGetMaterialInfo(Mat))
        InfoText.AppendLine(StringUtilities.sGetDesignationInfoHeader(Mat))
        InfoText.AppendLine(StringUtilities.sGetDesignationInfo(Database, Mat))
        MaterialInfoTextBox.Text = InfoText.ToString()
    End Sub

    Public Sub FillCorrelationInfo(ByVal Corr As PropertyDatabaseCorrelation)
        CorrelationInfoTextBox.Text = StringUtilities.sGetCorrelationInfo(Corr)
    End Sub

    ''' <summary>
    ''' Dispatch compares exact runtime types, so a Tag of a derived type matches no branch.
    ''' </summary>
    Private Sub MaterialsTreeNode_ItemSelect(ByVal sender As Object, ByVal e As EventArgs) Handles ExploreMaterialsTreeView.AfterSelect
        Dim Tree As TreeView = CType(sender, TreeView)
        Dim NodeTag As Object = Tree.SelectedNode.Tag
        If NodeTag IsNot Nothing Then
            Dim TagType As Type = NodeTag.GetType()
            If TagType = GetType(MaterialInfoView) Then
                Dim MatView As MaterialInfoView = CType(NodeTag, MaterialInfoView)
                FillMaterialInfo(MatView.MaterialInfo)
                CorrelationInfoTextBox.Text = "<Select a Correlation>"
                ' The material's child nodes are rebuilt from a freshly built property list each
                ' time it is selected.
                UpdateMatInfoNode(Tree.SelectedNode)
            ElseIf TagType = GetType(CorrelationInfoView) Then
                Dim CorrView As CorrelationInfoView = CType(NodeTag, CorrelationInfoView)
                FillCorrelationInfo(CorrView.Correlation)
                FillMaterialInfo(CorrView.Parent.MaterialInfo)
                AddPointsToChart(CorrView.Correlation)
                ' The unit combo boxes' Tags receive the unit indices of the dependent variable
                ' and the first independent variable, before the point value on the chart is
                ' calculated.
                CalcPointValueDepVarUnitsComboBox.Tag = CorrView.Correlation.DependentVariable.UOMobjIndex
                CalcPointValueIndVarUnitsComboBox.Tag = CorrView.Correlation.IndependentVariables(0).UOMobjIndex
                CalculatePointValueOnCorrGraphChart()
            ElseIf TagType = GetType(MaterialGroupView) Then
                Dim GroupView As MaterialGroupView = CType(NodeTag, MaterialGroupView)
                FillMaterialGroupInfo(GroupView.MaterialGroup)
            End If
        End If
    End Sub

    Private Sub AddPointsToChart(ByVal Corr As PropertyDatabaseCorrelation)
        AddPointsToSplineChart(CorrGraphChart, Corr)
        ' The chart's Tag keeps the correlation that was just plotted.
        CorrGraphChart.Tag = Corr
    End Sub

    ''' <summary>
    ''' Overlays editBox on the selected item's rectangle; with Offset 0 it sits exactly on the
    ''' item's corner and is 10 pixels narrower. When nothing is selected, nothing happens.
    ''' </summary>
    Private Sub CreateEditBox(ByVal sender As Object)
        Dim Offset As Integer = 0
        Dim SourceListBox As ListBox = CType(sender, ListBox)
        Dim ItemIndex As Integer = SourceListBox.SelectedIndex
        If ItemIndex >= 0 Then
            Dim ItemRect As Rectangle = SourceListBox.GetItemRectangle(ItemIndex)
            Dim ItemText As String = DirectCast(SourceListBox.Items(ItemIndex), String)
            editBox.Location = New Point(ItemRect.X + Offset, ItemRect.Y + Offset)
            editBox.Size = New Size(ItemRect.Width - 10, ItemRect.Height - Offset)
            editBox.Show()
            SourceListBox.Controls.AddRange(New Control() {editBox})
            editBox.Text = ItemText
            editBox.Focus()
            editBox.SelectAll()
        End If
    End Sub

    Private Sub FocusOver(ByVal sender As Object, ByVal e As EventArgs) Handles editBox.LostFocus
        With DatabaseConfigPathsListBox
            Dim ItemIndex As Integer = .SelectedIndex
            .Items(ItemIndex) = editBox.Text
            editBox.Hide()
        End With
    End Sub

    ''' <summary>
    ''' Only Enter commits and hides the box. Other keys are typed into the box as usual.
    ''' </summary>
    Private Sub EditOver(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles editBox.KeyPress
        With DatabaseConfigPathsListBox
            Dim ItemIndex As Integer = .SelectedIndex
            If e.KeyChar = ControlChars.Cr Then
                .Items(ItemIndex) = editBox.Text
                editBox.Hide()
            End If
        End With
    End Sub

    Private Sub EditiableListBox_Click(ByVal sender As Object, ByVal e As EventArgs) Handles DatabaseConfigPathsListBox.DoubleClick
        CreateEditBox(sender)
    End Sub

    Private Sub AddXMLFileButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles AddXMLFileButton.Click
        ' Adds a placeholder entry. The rebuild button ignores it unless a file by that name
        ' exists.
        DatabaseConfigPathsListBox.Items.Add("New XML Path")
    End Sub

    Private Sub RemoveXMLFileButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles RemoveXMLFileButton.Click
        If DatabaseConfigPathsListBox.SelectedIndex >= 0 Then
            DatabaseConfigPathsListBox.Items.RemoveAt(DatabaseConfigPathsListBox.SelectedIndex)
        End If
    End Sub

    ''' <summary>
    ''' Only non-blank paths to existing files are kept. With items "a.xml", "" and "New XML Path"
    ''' and only a.xml present, the list is just "a.xml". The rebuild then refills the list box from
    ''' DatabaseLocations, so dropped entries disappear.
    ''' </summary>
    Private Sub RebuildDatabaseButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles RebuildDatabaseButton.Click
        Dim XMLList As New List(Of String)
        For Each sPath As String In DatabaseConfigPathsListBox.Items
            If sPath.Trim() <> "" AndAlso New FileInfo(sPath).Exists Then
                XMLList.Add(sPath)
            End If
        Next
        RebuildDatabase(XMLList)
    End Sub

    ''' <summary>
    ''' A right-click selects the node under the cursor, so a context menu acts on that node. Over
    ''' empty space GetNodeAt returns Nothing and the selection is cleared.
    ''' </summary>
    Private Sub TreeView_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles ExploreMaterialsTreeView.MouseDown
        If e.Button = MouseButtons.Right Then
            ExploreMaterialsTreeView.SelectedNode = ExploreMaterialsTreeView.GetNodeAt(e.X, e.Y)
        End If
    End Sub

    Private Sub SaveDatabaseToolStripMenuItem3_Click(ByVal sender As Object, ByVal e As EventArgs) Handles SaveDatabaseToolStripMenuItem3.Click
        ' The edit-mode menu item's checked state is passed to the save. On success the database
        ' is rebuilt from the default files, and the method exits before any message box.
        Dim SaveResult As DatabaseUtilites.DatabaseSaveResults = Database.SaveDatabase(EVVOTIXEditModeToolStripMenuItem.Checked)
        If SaveResult = DatabaseUtilites.DatabaseSaveResults.SuccessulSave Then
            RebuildDatabase()
            LastActionToolStripStatusLabel.Text = "     Last Action: Database saved " & Now.ToString()
            Exit Sub
        End If
        Dim sMessage As String = ""
        Dim sStatus As String = ""
        ' Supplies the folder name and full path used in the failure messages below.
        Dim UserFile As New FileInfo(Database.UserDatabasePath)
        Select Case SaveResult
            Case DatabaseUtilites.DatabaseSaveResults.NoUserMaterialsToSave
                sMessage = String.Format("There are no user-defined material data to save. An empty database file '{0}' was created.", Database.UserDatabasePath)
                sStatus = String.Format("     Last Action: An empty database file '{0}' created {1}", Database.UserDatabasePath, Now.ToString())
            Case DatabaseUtilites.DatabaseSaveResults.UnableToCreateDirectory
                sMessage = String.Format("Unable to create folder '{0}'. Ensure this location is not read-only.", UserFile.DirectoryName)
                sStatus = String.Format("     Last Action: failed to create folder '{0}' on {1}", UserFile.DirectoryName, Now.ToString())
            Case DatabaseUtilites.DatabaseSaveResults.UnableToSaveFile
                sMessage = String.Format("Unable to save user-defined material data to '{0}'. Ensure this location exists and is not read-only.", UserFile.FullName)
                sStatus = String.Format("     Last Action: failed to save user-defined material data to '{0}' on {1}", UserFile.FullName, Now.ToString())
            Case DatabaseUtilites.DatabaseSaveResults.UnableToWriteToReadOnlyFile
                sMessage = String.Format("Unable to save user-defined material data to '{0}' because the file is read-only.", UserFile.FullName)
                sStatus = String.Format("     Last Action: failed to save user-defined material data to '{0}' on {1}", UserFile.FullName, Now.ToString())
        End Select
        MsgBox(sMessage, MsgBoxStyle.OkOnly)
        LastActionToolStripStatusLabel.Text = sStatus
    End Sub

    ''' <summary>
    ''' Returns an empty string for blank input or text containing "unspec." in any case; otherwise
    ''' it appends a space for use as a prefix. For example, "1.4301" becomes "1.4301 ".
    ''' </summary>
    Public Function sQualifyDesignationNumber(ByVal sDesigNum As String) As String
        Dim sResult As String
        If sDesigNum.ToLower().Trim().Contains("unspec.") Or sDesigNum.Trim() = "" Then
            sResult = ""
        Else
            sResult = sDesigNum & " "
        End If
        Return sResult
    End Function

    ''' <summary>
    ''' Handles both a node double-click and the menu item. The two new view instances only supply
    ''' types for the exact-type tests. The materialinfo and correlation members are reached
    ''' late-bound through Tag.
    ''' </summary>
    Private Sub EditSelectedMaterialInformationToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ExploreMaterialsTreeView.NodeMouseDoubleClick, EditSelectedMaterialInformationToolStripMenuItem.Click
        Dim MatInfoView As New MaterialInfoView()
        Dim CorrInfoView As New CorrelationInfoView()
        If Not IsNothing(ExploreMaterialsTreeView.SelectedNode) Then
            If ExploreMaterialsTreeView.SelectedNode.Tag.GetType() Is MatInfoView.GetType() Then
                Dim EditMatForm As New EditMaterialInfoForm(Me, ExploreMaterialsTreeView.SelectedNode.Tag.materialinfo, ExploreMaterialsTreeView.SelectedNode)
                EditMatForm.Show()
            ElseIf ExploreMaterialsTreeView.SelectedNode.Tag.GetType() Is CorrInfoView.GetType() Then
                Dim EditCorrForm As New EditCorrelationInfoForm(ExploreMaterialsTreeView.SelectedNode.Tag.correlation, Me, ExploreMaterialsTreeView.SelectedNode)
                EditCorrForm.Show()
            End If
        End If
    End Sub

    Private Sub EditSelectedCorrelationToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles EditSelectedCorrelationToolStripMenuItem.Click
        Dim SelNode As TreeNode = ExploreMaterialsTreeView.SelectedNode
        ' This menu is attached only to correlation nodes, and a right-click selects the node
        ' first. The selected Tag is therefore expected to be a CorrelationInfoView.
        Dim EditCorrForm As New EditCorrelationInfoForm(ExploreMaterialsTreeView.SelectedNode.Tag.Correlation, Me, SelNode)
        EditCorrForm.Show()
    End Sub

    ''' <summary>
    ''' Rebuilds from the single file named in the combo box, replacing the configured path list.
    ''' </summary>
    Private Sub ApplyDatabaseSelectionButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ApplyDatabaseSelectionButton.Click
        DatabaseConfigPathsListBox.Items.Clear()
        Dim XMLList As New List(Of String)
        XMLList.Add(DatabaseSourceFileComboBox.Text)
        RebuildDatabase(XMLList)
    End Sub

    Private Sub FillMaterialGroupInfo(ByVal MatGrp As PropertyDatabaseMaterialGroup)
        Dim InfoText As New System.Text.StringBuilder("")
        InfoText.AppendLine(StringUtilities.sGetMaterialGroupInfo(MatGrp))
        MaterialInfoTextBox.Text = InfoText.ToString()
    End Sub

    ''' <summary>
    ''' Regenerates the property list and replaces the material node's children with fresh property
    ''' and correlation nodes, using the same tags and menus as PushViewToTreeNodes.
    ''' </summary>
    Private Sub UpdateMatInfoNode(ByRef Node As TreeNode)
        Dim MatView As MaterialInfoView = CType(Node.Tag, MaterialInfoView)
        MatView.BuildPropertyList()
        With Node
            .Nodes.Clear()
            For Each PropView As PropertyInfoView In MatView.PropertyInfoList
                Dim PropNode As TreeNode = .Nodes.Add(PropView.NodeName)
                PropNode.Tag = PropView
                PropNode.ContextMenuStrip = NoActionsAvailableContextMenuStrip
                For Each CorrView As CorrelationInfoView In PropView.CorrelationInfoList
                    Dim CorrNode As TreeNode = PropNode.Nodes.Add(CorrView.NodeName)
                    CorrNode.Tag = CorrView
                    CorrNode.ContextMenuStrip = CorrelationInfoContextMenuStrip
                Next
            Next
        End With
    End Sub

    ''' <summary>
    ''' Both events are handled, so typing and selecting each re-query the materials that have a
    ''' correlation for the entered property name.
    ''' </summary>
    Private Sub CorrCmprAvailProp_Change(ByVal sender As Object, ByVal e As EventArgs) Handles CorrelationCompareAvailPropComboBox.TextChanged, CorrelationCompareAvailPropComboBox.SelectedIndexChanged
        Dim MaterialList As New List(Of CorrelationCompareMaterialListItem)
        Dim sProperty As String = CorrelationCompareAvailPropComboBox.Text
        MaterialList = GetListOfMaterialsWithPropertyCorrelation(Database, sProperty, MaterialNameFormatTextBox.Text)
        AvailableMaterialsListBox.Items.Clear()
        If MaterialList IsNot Nothing Then
            AvailableMaterialsListBox.Items.AddRange(MaterialList.ToArray())
        End If
    End Sub

    Private Sub MoveToCompareButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles MoveToCompareButton.Click
        Dim CompareList As New List(Of CorrelationCompareMaterialListItem)
        ' Selected items are appended without checking whether they are already in the compare
        ' list.
        For Each SelectedItem As Object In AvailableMaterialsListBox.SelectedItems
            MaterialsToCompareListBox.Items.Add(SelectedItem)
        Next
        CompareList = New List(Of CorrelationCompareMaterialListItem)
        ' The full compare list, not just the newly moved items, is passed to the axis-unit setup
        ' and then to the comparison.
        For Each CompareItem As Object In MaterialsToCompareListBox.Items
            CompareList.Add(CType(CompareItem, CorrelationCompareMaterialListItem))
        Next
        SetAxisUnitsComboBoxItems(Me, CompareList)
        CompareCorrelationItems(Me, CompareList)
        AvailableMaterialsListBox.ClearSelected()
    End Sub
End Class

End Namespace
