' Shows one material record for viewing or editing, and works on a clone so changes reach the
' database only when Apply is clicked. The constructors keep the live record, clone it, and allow
' edits when the main form's edit-mode menu item is checked or the material belongs to the "User
' Materials" group. On Shown, the combo boxes are filled before the fields, and the names, groups
' and designations grids are filled from the live record. Applying copies the control values into
' the clone and rebuilds the database's designation links from the grid. It then puts the clone
' into the parent's material array at the original's position and refreshes the main form.
Imports MaterialDatabaseAccess

Public Class EditMaterialInfoForm
    ''' <summary>
    ''' The live record being shown; after an apply it points at the former clone, so later applies
    ''' and lookups use the saved data.
    ''' </summary>
    Public Property MaterialInfo As MaterialDatabaseAccess.XsdCode.PropertyDatabaseMaterialInfo
    ''' <summary>
    ''' Working copy that receives control values on apply; it replaces the live record only then.
    ''' </summary>
    Private Property ModfiedMatInfo As MaterialDatabaseAccess.XsdCode.PropertyDatabaseMaterialInfo
    ''' <summary>
    ''' Tree node for the material, or Nothing when the two-argument constructor is used; apply then
    ''' skips the node and status label update.
    ''' </summary>
    Private Property TreeNode As TreeNode
    Private Property MainForm As MaterialPropertiesExplorerFormCode.MaterialPropertiesExplorerForm
    ''' <summary>
    ''' Set once in the constructor; it controls the Apply and Add Designation buttons and the
    ''' View/Edit wording of the title.
    ''' </summary>
    Private Property bAllowEdits As Boolean
    Public Sub New(ByRef Form As MaterialPropertiesExplorerFormCode.MaterialPropertiesExplorerForm, ByRef MatInfo As MaterialDatabaseAccess.XsdCode.PropertyDatabaseMaterialInfo, ByRef Node As TreeNode)


        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

        Me.MaterialInfo = MatInfo
        Me.ModfiedMatInfo = DirectCast(MaterialInfo.Clone, XsdCode.PropertyDatabaseMaterialInfo)
        ' Parent is set explicitly so the copy points at the same database as the original, which
        ' later applies reach through MaterialInfo.Parent after the swap.
        Me.ModfiedMatInfo.Parent = Me.MaterialInfo.Parent
        Me.TreeNode = Node
        Me.MainForm = Form
        bAllowEdits = False
        ' Edit mode already grants editing, so the group lookup is skipped.
        If Form.EVVOTIXEditModeToolStripMenuItem.Checked = True Then bAllowEdits = True : Exit Sub
        ' Otherwise only materials in the "User Materials" group of this record's database are
        ' editable.
        If DatabaseUtilityCode.BooleanUtilities.bIsMaterialInGroup(MatInfo.Parent, "User Materials", MatInfo.ID) = True Then
            bAllowEdits = True
        End If

    End Sub

    ''' <summary>
    ''' Same setup as the other constructor but without a tree node.
    ''' </summary>
    Public Sub New(ByRef Form As MaterialPropertiesExplorerFormCode.MaterialPropertiesExplorerForm, ByRef MatInfo As MaterialDatabaseAccess.XsdCode.PropertyDatabaseMaterialInfo)


        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

        Me.MaterialInfo = MatInfo
        Me.ModfiedMatInfo = DirectCast(MaterialInfo.Clone, XsdCode.PropertyDatabaseMaterialInfo)
        Me.ModfiedMatInfo.Parent = Me.MaterialInfo.Parent
        Me.TreeNode = Nothing
        Me.MainForm = Form
        Me.bAllowEdits = False
        If Form.EVVOTIXEditModeToolStripMenuItem.Checked = True Then Me.bAllowEdits = True : Exit Sub
        If DatabaseUtilityCode.BooleanUtilities.bIsMaterialInGroup(MatInfo.Parent, "User Materials", MatInfo.ID) = True Then
            Me.bAllowEdits = True
        End If

    End Sub
#Region "Form Shown"
    ''' <summary>
    ''' The combo boxes are filled before FillMaterialInfo so the Form and chart texts it sets can
    ''' match existing items.
    ''' </summary>
    Private Sub Me_IsShown() Handles MyBase.Shown
        FillExternalPressureChartComboBox()
        FillProductFormComboBox()
        FillMaterialInfo()
        Me.Text = sGetFormName()
        If bAllowEdits Then
            ApplyModificationsButton.Enabled = True
            AddNewDesignationButton.Enabled = True
        Else
            ApplyModificationsButton.Enabled = False
            AddNewDesignationButton.Enabled = False
        End If

    End Sub
    Private Sub FillMaterialInfo()
        MaterialIDLabel.Text = sGetMatIDLabel()
        NomCompTextBox.Text = ModfiedMatInfo.NominalComposition
        CodeTextBox.Text = ModfiedMatInfo.Code
        FormComboBox.Text = ModfiedMatInfo.Form
        ClassTextBox.Text = ModfiedMatInfo.Class
        GradeTextBox.Text = ModfiedMatInfo.Grade
        TypeTextBox.Text = ModfiedMatInfo.Type
        TemperTextBox.Text = ModfiedMatInfo.Temper
        ExternalPressureTableComboBox.Text = ModfiedMatInfo.ExternalPressureChart.ToString
        StrengthTableTextBox.Text = ModfiedMatInfo.StrengthTable
        ' A negative stored dimension stands for no value; its box is shown blank, though Value
        ' still holds the negative number and is saved back as is.
        MinDimNumericUpDown.Value = ModfiedMatInfo.MinDimension
        MaxDimNumericUpDown.Value = ModfiedMatInfo.MaxDimension
        If MinDimNumericUpDown.Value < 0 Then MinDimNumericUpDown.Text = String.Empty
        If MaxDimNumericUpDown.Value < 0 Then MaxDimNumericUpDown.Text = String.Empty

        FillMaterialGroupGrid()
        FillNamesGrid()
        FillDesignationGridView()
    End Sub
    Private Sub FillExternalPressureChartComboBox()
        ExternalPressureTableComboBox.Items.Clear()
        For Each EnumMember In [Enum].GetValues(GetType(XsdCode.ExternalPressureTable))
            ExternalPressureTableComboBox.Items.Add(EnumMember.ToString)
        Next
    End Sub
    Private Sub FillProductFormComboBox()
        FormComboBox.Items.Clear()
        For Each ProductForm In DatabaseUtilityCode.ProductFormsList.AvailableProductForms
            FormComboBox.Items.Add(ProductForm)
        Next
    End Sub
    Private Sub FillNamesGrid()
        NamesGridView.Rows.Clear()
        ' Names come from the live record; at open time it matches the clone.
        For i = 0 To MaterialInfo.Names.Count - 1
            Dim iNewRowNum As Integer = NamesGridView.Rows.Add

            Dim NewRow As DataGridViewRow = NamesGridView.Rows(iNewRowNum)
            NamesGridView.Item(NamesColumn.Index, i).Value = MaterialInfo.Names(i)
        Next
    End Sub


    Private Sub ApplyModsBtn_Click() Handles ApplyModificationsButton.Click
        ModfiedMatInfo.NominalComposition = NomCompTextBox.Text.Trim
        ModfiedMatInfo.Code = CodeTextBox.Text.Trim
        ModfiedMatInfo.Form = FormComboBox.Text.Trim
        ModfiedMatInfo.Class = ClassTextBox.Text.Trim
        ModfiedMatInfo.Grade = GradeTextBox.Text.Trim
        ModfiedMatInfo.Type = TypeTextBox.Text.Trim
        ModfiedMatInfo.Temper = TemperTextBox.Text.Trim
        ModfiedMatInfo.StrengthTable = StrengthTableTextBox.Text.Trim
        ' The selected index is cast straight to the enum, so the item at position i is saved as
        ' the enum value numbered i.
        ModfiedMatInfo.ExternalPressureChart = CType(ExternalPressureTableComboBox.SelectedIndex, XsdCode.ExternalPressureTable)
        ModfiedMatInfo.MinDimension = MinDimNumericUpDown.Value
        ModfiedMatInfo.MaxDimension = MaxDimNumericUpDown.Value
        ' Blank name rows, including the grid's empty new-row placeholder, are dropped.
        ModfiedMatInfo.Names = sGetMatNames(NamesGridView)
        ModfiedMatInfo.MaterialGroupID = iGetMatGroups()

        ' This runs before the swap while MaterialInfo still holds the original; the ID is not
        ' edited here, so links match the clone too.
        LinkDesignations()
        Dim Target As XsdCode.PropertyDatabaseMaterialInfo = MaterialInfo
        Dim Comparer As MaterialDatabaseAccess.ObjectCompareCode.ObjectComparer = New MaterialDatabaseAccess.ObjectCompareCode.ObjectComparer
        Dim MatchesTarget = Function(MtInf As XsdCode.PropertyDatabaseMaterialInfo) Comparer.Equals(MtInf.ID, Target.ID)
        ' The record is located by ID rather than by reference; if no entry matches, FindIndex
        ' returns -1 and the assignment below throws.
        Dim iMatIndex As Integer = Array.FindIndex(MaterialInfo.Parent.MaterialInfo, MatchesTarget)
        MaterialInfo.Parent.MaterialInfo(iMatIndex) = ModfiedMatInfo
        MaterialInfo = ModfiedMatInfo
        If TreeNode IsNot Nothing Then
            ' Tag is accessed late-bound, so its object must expose a MaterialInfo member.
            TreeNode.Tag.MaterialInfo = ModfiedMatInfo
            MainForm.LastActionToolStripStatusLabel.Text = "Last Action: <" & Now.ToString & "> Material ID " & ModfiedMatInfo.ID & " (" & TreeNode.Text & ") modified."
        End If
        MainForm.FillMaterialInfo(ModfiedMatInfo)
        MainForm.RefreshTreeNodes()

    End Sub

    Private Function sGetMatNames(ByVal MyGridView As DataGridView) As String()
        Dim sList As List(Of String) = New List(Of String)

        ' A cell that is Nothing or only whitespace, such as the placeholder row, is skipped; the
        ' kept names are trimmed.
        For Each Row As DataGridViewRow In MyGridView.Rows
            Dim CheckVal As Object = Row.Cells(NamesColumn.Index).Value
            If CheckVal IsNot Nothing AndAlso CheckVal.ToString.Trim <> "" Then
                sList.Add(Row.Cells(NamesColumn.Index).Value.ToString.Trim)
            End If
        Next

        Return sList.ToArray
    End Function

    Private Function iGetMatGroups() As Integer()
        Dim sList As List(Of Integer) = New List(Of Integer)

        For Each Row As DataGridViewRow In MaterialGroupsGridView.Rows
            Dim CheckVal As Object = Row.Cells(MaterialGroupComboBoxColumn.Index).Value
            If CheckVal IsNot Nothing AndAlso CheckVal.ToString.Trim <> "" Then
                Dim MatGroupName = CheckVal.ToString.Trim
                ' Group names are matched case-insensitively after trimming; with duplicate names
                ' the first ID wins, and with no match Item(0) throws.
                Dim MatGrpID As Integer = (From MatGrp As XsdCode.PropertyDatabaseMaterialGroup In MaterialInfo.Parent.MaterialGroup Where MatGrp.Name.Trim.ToLower = MatGroupName.ToLower).Select(Function(MatGrp) MatGrp.ID).ToList.Item(0)
                sList.Add(MatGrpID)
            End If
        Next

        Return sList.ToArray
    End Function
    Private Function sGetMatGroups() As String()
        ' Supplies the dropdown choices for the group column, read from the main form's database.
        Return DatabaseUtilityCode.StringUtilities.sGetMaterialGroupNames(MainForm.Database).ToArray
    End Function

    Private Function sGetFormName() As String
        ' Example: an editable material with ID 12 and names A and B gives "Edit Material ID 12
        ' (A, B)", and a read-only one with name A gives "View Material ID 12 (A) [Read Only]".
        Dim sName As String = "View "
        If bAllowEdits Then
            sName = "Edit "
        End If

        sName = sName & sGetMatIDLabel() & " ("
        For i = 0 To MaterialInfo.Names.Count - 1
            If i = 0 Then
                sName = sName & MaterialInfo.Names(i)
            Else
                sName = sName & ", " & MaterialInfo.Names(i)
            End If
        Next
        sName = sName & ")"
        If bAllowEdits = False Then
            sName = sName & " [Read Only]"
        End If
        Return sName
    End Function

    Private Function sGetMatIDLabel() As String
        Return "Material ID " & MaterialInfo.ID
    End Function

    Private Sub FillMaterialGroupGrid()
        MaterialGroupsGridView.Rows.Clear()

        ' The column's choices are reset before rows are added, so each group name set below is
        ' one of the listed choices.
        MaterialGroupComboBoxColumn.Items.Clear()
        MaterialGroupComboBoxColumn.Items.AddRange(sGetMatGroups())

        For i = 0 To MaterialInfo.MaterialGroupID.Count - 1
            Dim iNewRowNum As Integer = MaterialGroupsGridView.Rows.Add

            Dim NewRow As DataGridViewRow = MaterialGroupsGridView.Rows(iNewRowNum)
            ' The group ID is also kept in the row Tag, while the cell holds the display name that
            ' iGetMatGroups later maps back to an ID.
            Dim iMatGroupID As Integer = MaterialInfo.MaterialGroupID(i)
            Dim MatGroupName As String = DatabaseUtilityCode.StringUtilities.sGetMaterialGroupName(MainForm.Database, iMatGroupID)
            MaterialGroupsGridView.Item(MaterialGroupComboBoxColumn.Index, i).Value = MatGroupName
            NewRow.Tag = iMatGroupID
        Next

    End Sub
#End Region
    Public Sub FillDesignationGridView()
        '1. Find the designation ID
        Dim DesignationIDs = (From Link As XsdCode.PropertyDatabaseMaterialDesignationLink In MainForm.Database.MaterialDesignationLink Where Link.MaterialID = MaterialInfo.ID).Select(Function(Link) Link.DesignationID).Distinct
        ' Each designation is paired with every linked ID and kept where they are equal, which
        ' leaves the designations linked to this material.
        Dim Designations = (From Dsg In MainForm.Database.Designation From iDsgID In DesignationIDs.ToList Where Dsg.ID = iDsgID Select Dsg).Distinct.ToList
        '2. Display all required information
        DesignationInfoGridView.Rows.Clear()
        For i = 0 To Designations.Count - 1
            Dim iNewRowNum As Integer = DesignationInfoGridView.Rows.Add

            Dim NewRow As DataGridViewRow = DesignationInfoGridView.Rows(iNewRowNum)

            ' The grid was cleared first, so row i is the row just added.
            DesignationInfoGridView.Item(DesignationIDColumn.Index, i).Value = Designations(i).ID
            DesignationInfoGridView.Item(DesignationTypeColumn.Index, i).Value = Designations(i).DesignationType
            DesignationInfoGridView.Item(DesignationCountryColumn.Index, i).Value = Designations(i).Country
            DesignationInfoGridView.Item(DesignationNumberColumn.Index, i).Value = Designations(i).Number
            DesignationInfoGridView.Item(DesignationNomCompColumn.Index, i).Value = sGetNomCompString(Designations(i).NominalComposition)
        Next
    End Sub

    ''' <summary>
    ''' Joins compositions with commas, for example {"Cr", "Ni"} gives "Cr, Ni"; Nothing gives an
    ''' empty string.
    ''' </summary>
    Private Function sGetNomCompString(ByVal NominalComps() As String) As String
        If IsNothing(NominalComps) = True Then
            Return ""
        End If
        Dim sNomCompList As String = ""
        For Each sNomComp In NominalComps
            ' An empty first entry leaves the text empty, so the next entry starts the list
            ' without a leading comma.
            If sNomCompList = "" Then
                sNomCompList = sNomComp
            Else
                sNomCompList = sNomCompList & ", " & sNomComp
            End If
        Next
        Return sNomCompList
    End Function

    Private Sub LinkDesignations()
        ' Links of other materials are kept and every link of this material is dropped, then
        ' rebuilt from the designation grid, so the grid becomes the full set of this material's
        ' links.
        Dim List1 As List(Of XsdCode.PropertyDatabaseMaterialDesignationLink) = (From Link As XsdCode.PropertyDatabaseMaterialDesignationLink In MaterialInfo.Parent.MaterialDesignationLink.ToList Where Not Link.MaterialID = MaterialInfo.ID).Select(Function(Link) Link).Distinct.ToList
        Dim list2 As List(Of XsdCode.PropertyDatabaseMaterialDesignationLink) = dsgGetMaterialDesgnationLinkList()
        List1.AddRange(list2.ToArray)
        ' The whole link array of the database is replaced, not edited in place.
        MaterialInfo.Parent.MaterialDesignationLink = List1.ToArray
    End Sub

    Private Function dsgGetMaterialDesgnationLinkList() As List(Of XsdCode.PropertyDatabaseMaterialDesignationLink)
        Dim DsgLinks As List(Of XsdCode.PropertyDatabaseMaterialDesignationLink) = New List(Of XsdCode.PropertyDatabaseMaterialDesignationLink)
        For Each DsgRow As DataGridViewRow In DesignationInfoGridView.Rows
            Dim objDsgID As Object = DsgRow.Cells.Item(DesignationIDColumn.Index).Value
            ' Rows whose ID cell is empty are ignored.
            If objDsgID IsNot Nothing AndAlso objDsgID.ToString.Trim <> "" Then
                ' The cell value is converted implicitly to Integer, so a non-numeric value throws
                ' here.
                Dim DsgID As Integer = objDsgID
                Dim DsgLink As XsdCode.PropertyDatabaseMaterialDesignationLink = New XsdCode.PropertyDatabaseMaterialDesignationLink With {.Parent = MaterialInfo.Parent, .DesignationID = DsgID, .MaterialID = MaterialInfo.ID}
                DsgLinks.Add(DsgLink)
            End If
        Next
        Return DsgLinks
    End Function
    Private Sub AddNewDsgBtn_Click(sender As Object, e As EventArgs) Handles AddNewDesignationButton.Click
        ' This form is passed in so the dialog can reach it; Show is modeless, so both forms stay
        ' usable.
        Dim NewForm As AddMaterialDesignationLinkForm = New AddMaterialDesignationLinkForm(Me)
        NewForm.Show()
    End Sub
End Class
