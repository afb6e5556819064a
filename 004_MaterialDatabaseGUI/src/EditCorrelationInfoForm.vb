' Shows one material-property correlation for viewing or editing, and writes accepted edits back
' into its parent's correlation array. Edits go to a clone held in ModifiedCorrelation. Form_Shown
' loads the clone into text boxes, combo boxes and grids, and change handlers rebuild the clone's
' parts from those controls and redraw the chart. Apply rebuilds every part again, resolves units
' of measure, puts the clone into the parent's array in place of the original, makes it the new
' Correlation and starts a fresh clone. bDeferChartUpdate keeps the handlers idle until loading
' finishes, and bAllowEdits decides whether Apply and link editing are enabled.
Imports System.ComponentModel
Imports MaterialDatabaseAccess
Imports MaterialDatabaseAccess.ObjectCompareCode
Imports MaterialDatabaseAccess.UnitsOfMeasure
Imports MaterialDatabaseAccess.XsdCode
Imports MaterialDatabaseGUI.GUIUtilitesCode
Imports MaterialDatabaseGUI.MaterialPropertiesExplorerFormCode

Public Class EditCorrelationInfoForm

    ''' <summary>
    ''' The correlation as currently stored in its parent's array. Apply replaces it, so after an
    ''' Apply it refers to the newly stored object, not the one passed to the constructor.
    ''' </summary>
    Public Property Correlation As PropertyDatabaseCorrelation
    ''' <summary>
    ''' Working copy that every control edit and chart redraw reads from and writes to. Only Apply
    ''' moves it into the parent's array.
    ''' </summary>
    Private Property ModifiedCorrelation As PropertyDatabaseCorrelation
    Public Property MainForm As MaterialPropertiesExplorerForm
    Private Property TreeNode As TreeNode

    ''' <summary>
    ''' Starts True so that the change events raised while Form_Shown fills the controls do not
    ''' rebuild the clone from half-filled controls. It is also raised inside ChartUpdateRequired
    ''' while that handler reads the controls.
    ''' </summary>
    Private bDeferChartUpdate As Boolean = True
    ''' <summary>
    ''' Set only in the constructors, so a form opened read-only stays read-only even if the main
    ''' form's edit mode changes later.
    ''' </summary>
    Private Property bAllowEdits As Boolean
    ''' <summary>
    ''' Edits are allowed when the correlation has a negative ID, or when the main form's edit-mode
    ''' menu item is checked at construction. The node is kept so Apply can update its Tag and
    ''' status text.
    ''' </summary>
    Public Sub New(ByRef Correlation As PropertyDatabaseCorrelation, ByRef MainForm As MaterialPropertiesExplorerForm, ByRef Node As TreeNode)

        ' This call is required by the designer.
        InitializeComponent()
        Me.Correlation = Correlation

        ' Working on a clone keeps the stored correlation unchanged until Apply. The clone is
        ' given the original's Parent.
        ModifiedCorrelation = Me.Correlation.Clone
        ModifiedCorrelation.Parent = Me.Correlation.Parent

        ' Add any initialization after the InitializeComponent() call.
        Me.MainForm = MainForm
        TreeNode = Node

        bAllowEdits = False

        If Correlation.ID < 0 Then
            bAllowEdits = True
        Else
            If MainForm.EVVOTIXEditModeToolStripMenuItem.Checked Then
                bAllowEdits = True
            End If
        End If

    End Sub

    ''' <summary>
    ''' Same setup as the other constructor, but with no tree node. Apply then skips the node Tag,
    ''' the main form's info panel and the status text, and only refreshes the tree.
    ''' </summary>
    Public Sub New(ByRef Correlation As PropertyDatabaseCorrelation, ByRef MainForm As MaterialPropertiesExplorerForm)

        ' This call is required by the designer.
        InitializeComponent()
        Me.Correlation = Correlation

        ModifiedCorrelation = Me.Correlation.Clone
        ModifiedCorrelation.Parent = Me.Correlation.Parent

        ' Add any initialization after the InitializeComponent() call.
        Me.MainForm = MainForm
        TreeNode = Nothing

        bAllowEdits = False

        If Correlation.ID < 0 Then
            bAllowEdits = True
        Else
            If MainForm.EVVOTIXEditModeToolStripMenuItem.Checked Then
                bAllowEdits = True
            End If
        End If

    End Sub
    ''' <summary>
    ''' The order matters. Functional-form items must exist before FillCorrelationInfo sets the
    ''' combo box text, so that the text can select a matching item. The flag is cleared only after
    ''' every control is filled, so the chart is drawn once from the loaded clone.
    ''' </summary>
    Private Sub Form_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown

        FillFunctionFormComboBox()
        FillCorrelationInfo()
        UpdateFunctionalFormLabel()
        EnableOrDisableDataGrids(ModifiedCorrelation)
        FillMaterialCorrelationLinkLabel()
        FillTableInterpMethodComboBox()
        FillUOMComboBoxes()
        bDeferChartUpdate = False

        AddPointsToChart()

        If bAllowEdits Then
            ApplyModificationsButton.Enabled = True
            EditMaterialCorrelationLinksButton.Enabled = True
            Me.Text = "Edit Correlation for " & Correlation.DependentVariable.Name & " (Correlation ID = " & Correlation.ID & ")"
        Else
            ApplyModificationsButton.Enabled = False
            EditMaterialCorrelationLinksButton.Enabled = False
            Me.Text = "View Correlation for " & Correlation.DependentVariable.Name & " (Correlation ID = " & Correlation.ID & ") [Read Only]"
        End If
    End Sub

    Private Sub FillFunctionFormComboBox()

        CorrelationFunctionalFormComboBox.Items.Clear()

        ' Items are added in the order that Enum.GetValues returns them. FunctionalForm_Modified
        ' relies on this when it stores SelectedIndex as the enum value.
        For Each FunctionalForm In [Enum].GetValues(GetType(CorrelationalForm))

            CorrelationFunctionalFormComboBox.Items.Add(FunctionalForm.ToString)

        Next

    End Sub
    ''' <summary>
    ''' Only IndependentVariables(0) is shown, and any further independent variables are not
    ''' displayed. NumericUpDown.Value throws ArgumentOutOfRangeException if a stored high or low
    ''' value lies outside the control's Minimum and Maximum.
    ''' </summary>
    Public Sub FillCorrelationInfo()

        CorrelationFunctionalFormComboBox.Text = ModifiedCorrelation.FunctionalForm.ToString

        IndependentVariableNameTextBox.Text = ModifiedCorrelation.IndependentVariables(0).Name
        ' Setting a UOM combo box's text raises UOM_TextHasChanged, which reloads the matching
        ' units list.
        IndependentVariableUOMComboBox.Text = ModifiedCorrelation.IndependentVariables(0).UnitOfMeasure
        IndependentVariableUnitsComboBox.Text = ModifiedCorrelation.IndependentVariables(0).Units
        IndpendentVariableHighValueNumericUpDown.Value = ModifiedCorrelation.IndependentVariables(0).HighValue
        IndpendentVariableLowValueNumericUpDown.Value = ModifiedCorrelation.IndependentVariables(0).LowValue

        DependentVariableNameTextBox.Text = ModifiedCorrelation.DependentVariable.Name
        DependentVariableUOMComboBox.Text = ModifiedCorrelation.DependentVariable.UnitOfMeasure
        DependentVariableUnitsComboBox.Text = ModifiedCorrelation.DependentVariable.Units
        DependentVariableHighValueNumericUpDown.Value = ModifiedCorrelation.DependentVariable.HighValue
        DependentVariableLowValueNumericUpDown.Value = ModifiedCorrelation.DependentVariable.LowValue

        ' Grid column headers follow the variable names, so the table columns read as property
        ' against independent variable.
        PropertyValueColumn.HeaderText = ModifiedCorrelation.DependentVariable.Name
        IndependentVariableColumn.HeaderText = ModifiedCorrelation.IndependentVariables(0).Name

        FillSourcesGridView()

        FillNotesGridView()

        FillPropertyConstantsGridView()

        FillPropertyTableGridView()

    End Sub
    Public Sub FillSourcesGridView()

        SourcesGridView.Rows.Clear()

        ' For an empty Source array GetUpperBound(0) is -1, so no rows are added. Rows.Add puts
        ' each row before any new-row placeholder, so the row index matches i.
        For i = 0 To ModifiedCorrelation.DataInfo.Source.GetUpperBound(0)

            SourcesGridView.Rows.Add()
            SourcesGridView.Item(0, i).Value = ModifiedCorrelation.DataInfo.Source(i)

        Next

    End Sub
    Public Sub FillNotesGridView()

        NotesGridView.Rows.Clear()

        For i = 0 To ModifiedCorrelation.DataInfo.Note.GetUpperBound(0)

            NotesGridView.Rows.Add()
            NotesGridView.Item(0, i).Value = ModifiedCorrelation.DataInfo.Note(i)

        Next

    End Sub
    Public Sub FillPropertyTableGridView()

        ' When there is no property table, the grid is not cleared, and it keeps whatever rows it
        ' already had.
        If ModifiedCorrelation.PropertyTable IsNot Nothing Then

            TableInterpolationMethodComboBox.Text = ModifiedCorrelation.PropertyTable.TableInterpolationMethod.ToString

            CorrelationPropertyTableDataGridView.Rows.Clear()

            For i = 0 To ModifiedCorrelation.PropertyTable.TableRecords.GetUpperBound(0)

                CorrelationPropertyTableDataGridView.Rows.Add()
                CorrelationPropertyTableDataGridView(0, i).Value = ModifiedCorrelation.PropertyTable.TableRecords(i).IndependentVariableValues(0)
                CorrelationPropertyTableDataGridView(1, i).Value = ModifiedCorrelation.PropertyTable.TableRecords(i).DependentVariableValue

            Next

        End If

    End Sub
    Public Sub FillPropertyConstantsGridView()

        ' The constants grid is cleared even when Constants is Nothing, so the grid then shows no
        ' constants.
        CorrelationDataGridView.Rows.Clear()

        If ModifiedCorrelation.Constants IsNot Nothing Then
            For i = 0 To ModifiedCorrelation.Constants.GetUpperBound(0)

                CorrelationDataGridView.Rows.Add()
                CorrelationDataGridView(0, i).Value = ModifiedCorrelation.Constants(i).SubscriptLabel
                CorrelationDataGridView(1, i).Value = ModifiedCorrelation.Constants(i).Value
                CorrelationDataGridView(2, i).Value = ModifiedCorrelation.Constants(i).Units

            Next
        End If

    End Sub
    Private Sub UpdateFunctionalFormLabel()

        ' The label shows the equation text for the currently selected functional form.
        Dim FunctionalFormString As String = DatabaseUtilityCode.StringUtilities.sGetFunctionalFormEquation(ModifiedCorrelation.FunctionalForm)
        FunctionalFormDisplayLabel.Text = FunctionalFormString
    End Sub
    ''' <summary>
    ''' This handler is not gated by bDeferChartUpdate. It also runs while FillCorrelationInfo sets
    ''' the combo box text, so the label, the group boxes and the chart all follow the loaded form.
    ''' </summary>
    Private Sub FunctionalForm_Modified(sender As Object, e As EventArgs) Handles CorrelationFunctionalFormComboBox.TextChanged, CorrelationFunctionalFormComboBox.SelectedIndexChanged

        ' The selected index is stored directly as the enum value. This is correct only while the
        ' combo box items stay in GetValues order.
        ModifiedCorrelation.FunctionalForm = CorrelationFunctionalFormComboBox.SelectedIndex

        UpdateFunctionalFormLabel()
        EnableOrDisableDataGrids(ModifiedCorrelation)
        AddPointsToChart()
    End Sub
    ''' <summary>
    ''' Table interpolation uses the property table grid, and every other form uses the constants
    ''' grid. Exactly one of the two group boxes is shown at a time.
    ''' </summary>
    Private Sub EnableOrDisableDataGrids(Corr As PropertyDatabaseCorrelation)

        If Corr.FunctionalForm = CorrelationalForm.tableinterpolation Then

            CorrelationDataGroupBox.Enabled = False
            CorrelationDataGroupBox.Visible = False

            PropertyTableGroupBox.Enabled = True
            PropertyTableGroupBox.Visible = True

        Else

            CorrelationDataGroupBox.Enabled = True
            CorrelationDataGroupBox.Visible = True

            PropertyTableGroupBox.Enabled = False
            PropertyTableGroupBox.Visible = False

        End If

    End Sub
    Private Sub AddPointsToChart()

        GUIUtilites.AddPointsToSplineChart(Chart1, ModifiedCorrelation)
        ' In the chart's axis collection, index 0 is the X axis and index 1 is the Y axis. The Y
        ' axis is labelled with the dependent variable, and the X axis with the first independent
        ' variable.
        Chart1.ChartAreas(0).Axes(1).Title = ModifiedCorrelation.DependentVariable.Name & " (" & ModifiedCorrelation.DependentVariable.Units & ") "
        Chart1.ChartAreas(0).Axes(0).Title = ModifiedCorrelation.IndependentVariables(0).Name & " (" & ModifiedCorrelation.IndependentVariables(0).Units & ")"

        ' Keeps the Y-axis label font family but fixes its size at 8 points.
        Chart1.ChartAreas(0).Axes(1).LabelStyle.Font = New Font(Chart1.ChartAreas(0).Axes(1).LabelStyle.Font.FontFamily.Name, 8)
    End Sub
    Public Sub FillMaterialCorrelationLinkLabel()

        ' The count is taken from the stored Correlation, not from the working clone.
        Dim NumberOfMaterials As Integer = DatabaseUtilityCode.IntegerUtilities.iGetNumberOfMaterialsLinkedToCorrelation(Correlation)
        NumberOfLinkedMaterialsLabel.Text = "This correlation is linked to " & NumberOfMaterials & " materials."

    End Sub
    ''' <summary>
    ''' Rebuilds every part of the clone from the controls, including sources and notes, which
    ''' ChartUpdateRequired does not read. Unit-of-measure data is then resolved before the clone is
    ''' stored.
    ''' </summary>
    Private Sub ApplyModsBtn_Click() Handles ApplyModificationsButton.Click

        ModifiedCorrelation.Constants = GetConstanstFromGridView()
        ModifiedCorrelation.DataInfo = GetDataInfo()
        ModifiedCorrelation.DependentVariable = GetDependentVariableInfo()
        ModifiedCorrelation.FunctionalForm = GetFunctionalForm()
        ModifiedCorrelation.IndependentVariables = GetIndependentVariablesInfo()
        ModifiedCorrelation.PropertyTable = GetPropertyTable()
        DatabaseUtilityCode.DatabaseUtilites.ResolveUnitsOfMeasure(ModifiedCorrelation)


        Dim Target As PropertyDatabaseCorrelation = Correlation
        Dim Comparer As ObjectComparer = New ObjectComparer
        ' The lookup uses ObjectComparer.Equals, not reference identity. If no entry matches,
        ' FindIndex returns -1 and the assignment below throws before the tree is touched.
        Dim Index = Array.FindIndex(Of PropertyDatabaseCorrelation)(Correlation.Parent.Correlation, Function(Corr As PropertyDatabaseCorrelation) Comparer.Equals(Corr, Target))
        Correlation.Parent.Correlation(Index) = ModifiedCorrelation
        ' Correlation is now the object stored in the parent array. Editing continues on a fresh
        ' clone, so later grid or text edits stay out of the stored object until the next Apply.
        Correlation = ModifiedCorrelation
        ModifiedCorrelation = Correlation.Clone
        ModifiedCorrelation.Parent = Correlation.Parent

        If TreeNode IsNot Nothing Then
            ' Points the node's Tag at the newly stored object, so later use of the node sees the
            ' applied edits. ModifiedCorrelation is a clone at this point, so its ID matches the
            ' stored one.
            TreeNode.Tag.Correlation = Correlation
            MainForm.FillCorrelationInfo(Correlation)
            ' TreeNode.Parent.Text is read here, so a node passed to the constructor must have a
            ' parent.
            MainForm.LastActionToolStripStatusLabel.Text = "Last Action: <" & Now.ToString & "> Correlation ID " & ModifiedCorrelation.ID & " (" & TreeNode.Parent.Text & ") modified."
        End If
        MainForm.RefreshTreeNodes()

    End Sub
    ''' <summary>
    ''' A row is kept only when column 0 parses as an integer and column 1 parses as a double. Units
    ''' are copied as they are. For example, a row with "2", "1.5e-3" and "W/m-K" becomes
    ''' SubscriptLabel 2 and Value 0.0015. A row with "a" and "3" is dropped, and so is an empty
    ''' new-row placeholder.
    ''' </summary>
    Private Function GetConstanstFromGridView() As PropertyDatabaseCorrelationConstants()

        Dim ConstantsList As New List(Of PropertyDatabaseCorrelationConstants)

        For i As Integer = 0 To CorrelationDataGridView.Rows.Count - 1

            Dim Constant = New PropertyDatabaseCorrelationConstants

            Dim ConstOrderSuccess As Boolean = False
            Dim ConstValueSuccess As Boolean = False

            Dim ConstOrderString As String = CorrelationDataGridView.Item(0, i).Value
            ' TryParse writes into the property through VB's copy-in and copy-out of ByRef
            ' property arguments. A failed parse leaves 0 in it.
            ConstOrderSuccess = Integer.TryParse(ConstOrderString, Constant.SubscriptLabel)

            Dim ConstValueString As String = CorrelationDataGridView.Item(1, i).Value
            ConstValueSuccess = Double.TryParse(ConstValueString, Constant.Value)

            Constant.Units = CorrelationDataGridView.Item(2, i).Value

            If ConstOrderSuccess And ConstValueSuccess Then
                ConstantsList.Add(Constant)
            End If
        Next

        Return ConstantsList.ToArray

    End Function
    ''' <summary>
    ''' Notes and sources are read back from their single-column grids, in row order.
    ''' </summary>
    Private Function GetDataInfo() As PropertyDatabaseCorrelationDataInfo

        Dim NewDataInfo As New PropertyDatabaseCorrelationDataInfo

        NewDataInfo.Note = GUIUtilites.sGetListFromSingleColumnGridView(NotesGridView).ToArray
        NewDataInfo.Source = GUIUtilites.sGetListFromSingleColumnGridView(SourcesGridView).ToArray

        Return NewDataInfo

    End Function
    Private Function GetDependentVariableInfo() As PropertyDatabaseCorrelationDependentVariable

        Dim NewDependentVar As New PropertyDatabaseCorrelationDependentVariable

        NewDependentVar.HighValue = DependentVariableHighValueNumericUpDown.Value
        NewDependentVar.LowValue = DependentVariableLowValueNumericUpDown.Value
        NewDependentVar.Name = DependentVariableNameTextBox.Text
        NewDependentVar.Units = DependentVariableUnitsComboBox.Text
        NewDependentVar.UnitOfMeasure = DependentVariableUOMComboBox.Text
        ' No control edits UOMobjTitle, so it is carried over from the current correlation; Apply
        ' sets it again, with its index, from UnitOfMeasure.
        NewDependentVar.UOMobjTitle = ModifiedCorrelation.DependentVariable.UOMobjTitle

        Return NewDependentVar

    End Function
    ''' <summary>
    ''' Matching ignores case and surrounding spaces. If the combo box text matches no enum name,
    ''' the result falls back to polynomial.
    ''' </summary>
    Private Function GetFunctionalForm() As CorrelationalForm
        Dim ReturnForm = CorrelationalForm.polynomial
        For Each FunctionalForm In [Enum].GetValues(GetType(CorrelationalForm))

            If FunctionalForm.ToString.ToLower.Trim = CorrelationFunctionalFormComboBox.Text.ToLower.Trim Then
                ReturnForm = FunctionalForm
            End If

        Next

        Return ReturnForm

    End Function
    ''' <summary>
    ''' Builds a one-element array. Any independent variables after the first are not carried over.
    ''' </summary>
    Private Function GetIndependentVariablesInfo() As PropertyDatabaseCorrelationIndependentVariables()
        Dim NewIndependentVar As New PropertyDatabaseCorrelationIndependentVariables
        Dim NewIndependentVarList As New List(Of PropertyDatabaseCorrelationIndependentVariables)

        NewIndependentVar.HighValue = IndpendentVariableHighValueNumericUpDown.Value
        NewIndependentVar.LowValue = IndpendentVariableLowValueNumericUpDown.Value
        NewIndependentVar.Name = IndependentVariableNameTextBox.Text
        NewIndependentVar.Units = IndependentVariableUnitsComboBox.Text
        NewIndependentVar.UnitOfMeasure = IndependentVariableUOMComboBox.Text
        ' Like the dependent variable, UOMobjTitle has no control, so it is copied from the
        ' current clone.
        NewIndependentVar.UOMobjTitle = ModifiedCorrelation.IndependentVariables(0).UOMobjTitle

        NewIndependentVarList.Add(NewIndependentVar)

        Return NewIndependentVarList.ToArray

    End Function
    Private Function GetPropertyTable() As PropertyDatabaseCorrelationPropertyTable

        Dim PropTable As New PropertyDatabaseCorrelationPropertyTable

        Dim TableRecordList As New List(Of PropertyDatabaseCorrelationPropertyTableTableRecords)

        ' LINEAR is used when the combo box text matches no InterpolationMethod name. Matching
        ' ignores case and surrounding spaces.
        Dim TableInterpMethod As InterpolationMethod = InterpolationMethod.LINEAR

        For Each Method In [Enum].GetValues(GetType(InterpolationMethod))

            If Method.ToString.ToLower.Trim = TableInterpolationMethodComboBox.Text.ToLower.Trim Then
                TableInterpMethod = Method
            End If

        Next

        PropTable.TableInterpolationMethod = TableInterpMethod

        ' Cells are looked up by column name, so the column order in the grid does not matter
        ' here.
        For Each TableRow As DataGridViewRow In CorrelationPropertyTableDataGridView.Rows

            Dim NewTableRecord As New PropertyDatabaseCorrelationPropertyTableTableRecords
            ' RMISS is -1E24. The preset never reaches the table, since a record is kept only
            ' after both cells overwrite it.
            NewTableRecord.IndependentVariableValues(0) = PropertyCalculationCode.PropertyCalculator.RMISS
            NewTableRecord.DependentVariableValue = PropertyCalculationCode.PropertyCalculator.RMISS

            Dim IndependentVariableValueString As String = ""
            Dim DependentVariableValueString As String = ""

            IndependentVariableValueString = TableRow.Cells(IndependentVariableColumn.Name).Value
            DependentVariableValueString = TableRow.Cells(PropertyValueColumn.Name).Value

            ' A row is kept only when both cells are numeric. For example, "300" with "12.5" gives
            ' a record, while "" with "5" or the blank new-row placeholder is skipped.
            If IsNumeric(IndependentVariableValueString) And IsNumeric(DependentVariableValueString) Then
                NewTableRecord.IndependentVariableValues(0) = TableRow.Cells(IndependentVariableColumn.Name).Value
                NewTableRecord.DependentVariableValue = TableRow.Cells(PropertyValueColumn.Name).Value

                TableRecordList.Add(NewTableRecord)
            End If
        Next

        PropTable.TableRecords = TableRecordList.ToArray

        Return PropTable

    End Function
    Private Sub FillTableInterpMethodComboBox()

        TableInterpolationMethodComboBox.Items.Clear()

        For Each Method In [Enum].GetValues(GetType(InterpolationMethod))

            TableInterpolationMethodComboBox.Items.Add(Method.ToString.Trim)

        Next

    End Sub
    ''' <summary>
    ''' Rebuilds the parts of the clone that affect the chart, then redraws it. DataInfo is left
    ''' alone until Apply.
    ''' </summary>
    Private Sub ChartUpdateRequired(sender As Object, e As EventArgs) Handles CorrelationFunctionalFormComboBox.TextChanged, CorrelationFunctionalFormComboBox.SelectedIndexChanged, IndependentVariableNameTextBox.TextChanged, CorrelationPropertyTableDataGridView.CellValueChanged, CorrelationPropertyTableDataGridView.UserDeletedRow, DependentVariableNameTextBox.TextChanged, CorrelationDataGridView.CellValueChanged, CorrelationDataGridView.UserDeletedRow, DependentVariableUnitsComboBox.TextChanged

        If Not bDeferChartUpdate Then

            ' Raising the flag while the controls are read makes any event raised during the read
            ' skip this body instead of re-entering it.
            bDeferChartUpdate = True
            ModifiedCorrelation.Constants = GetConstanstFromGridView()
            ModifiedCorrelation.DependentVariable = GetDependentVariableInfo()
            ModifiedCorrelation.FunctionalForm = GetFunctionalForm()
            ModifiedCorrelation.IndependentVariables = GetIndependentVariablesInfo()
            ModifiedCorrelation.PropertyTable = GetPropertyTable()
            bDeferChartUpdate = False

            AddPointsToChart()
        End If

    End Sub
    Private Sub EditMaterialCorrelationLinksButton_Click(sender As Object, e As EventArgs) Handles EditMaterialCorrelationLinksButton.Click

        ' The links form gets this form as its owner reference and is shown modelessly, so both
        ' forms stay usable.
        Dim EditMaterialCorrForm As New EditMaterialCorrelationLinksForm(Me)
        EditMaterialCorrForm.Show()

    End Sub
    Private Sub FillUOMComboBoxes()

        ' Both UOM combo boxes get the same full list. The units lists are then rebuilt for
        ' whatever UOM text is now shown.
        Dim UOMList As List(Of String) = UOMAccess.GetListOfUOM

        DependentVariableUOMComboBox.Items.Clear()
        IndependentVariableUOMComboBox.Items.Clear()

        DependentVariableUOMComboBox.Items.AddRange(UOMList.ToArray)
        IndependentVariableUOMComboBox.Items.AddRange(UOMList.ToArray)

        FillUnitsComboBoxes()
    End Sub
    Private Sub FillUnitsComboBoxes()


        IndependentVariableUnitsComboBox.Items.Clear()
        DependentVariableUnitsComboBox.Items.Clear()

        ' Each units list comes from the UOM text currently in its combo box, so it is rebuilt
        ' whenever that text changes.
        IndependentVariableUnitsComboBox.Items.AddRange(UOMAccess.GetListOfUnits(IndependentVariableUOMComboBox.Text).ToArray)

        DependentVariableUnitsComboBox.Items.AddRange(UOMAccess.GetListOfUnits(DependentVariableUOMComboBox.Text).ToArray)

    End Sub
    ''' <summary>
    ''' Runs on every text change in either UOM combo box, including the changes made while the form
    ''' loads, and rebuilds both units lists each time.
    ''' </summary>
    Private Sub UOM_TextHasChanged(sender As Object, e As EventArgs) Handles IndependentVariableUOMComboBox.TextChanged, DependentVariableUOMComboBox.TextChanged
        FillUnitsComboBoxes()
    End Sub
End Class
