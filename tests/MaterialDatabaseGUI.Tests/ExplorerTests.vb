Imports System.Windows.Forms.DataVisualization.Charting
Imports MaterialDatabaseAccess.PropertyCalculationCode
Imports MaterialDatabaseAccess.UnitsOfMeasure

''' <summary>
''' Each test opens its own explorer with Start, which returns only after the status bar reports the
''' tree rebuilt. It then sets controls directly and reads back the form's controls and its
''' in-memory database.
''' </summary>
Public Class ExplorerTests
    Implements IDisposable

    ''' <summary>
    ''' Runs after every test. CloseAll disposes every form still open, dialogs included, so the
    ''' next test's Shown and AnswerMessageBoxes see only that test's forms in
    ''' Application.OpenForms.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        CloseAll()
    End Sub

    <Fact>
    Public Sub Start_LoadsDatabaseIntoInfoBoxTreeAndStatusBar()
        Dim f = Start()
        Assert.Contains("Finished adding data", f.MaterialInfoTextBox.Text)
        Dim Groups = f.ExploreMaterialsTreeView.Nodes.Cast(Of TreeNode).ToList()
        Assert.All(Groups, Sub(n) Assert.IsType(Of MaterialGroupView)(n.Tag))
        ' Checks, for every node at any depth, that its children are in current-culture text order
        ' by comparing the sorted sequence with the actual one. The order of the top-level group
        ' nodes themselves is not checked, since only child collections are compared.
        Assert.All(AllNodes(f.ExploreMaterialsTreeView.Nodes), Sub(n) Assert.Equal(n.Nodes.Cast(Of TreeNode).Select(Function(c) c.Text).OrderBy(Function(t) t, StringComparer.CurrentCulture), n.Nodes.Cast(Of TreeNode).Select(Function(c) c.Text)))
        ' FirstCorrelation selects materials one by one, because properties are filled only on
        ' selection. It returns Nothing when no material has a correlation, and the Parent lookups
        ' below would then throw.
        Dim CorrNode = FirstCorrelation(f)
        Assert.IsType(Of PropertyInfoView)(CorrNode.Parent.Tag)
        Assert.IsType(Of MaterialInfoView)(CorrNode.Parent.Parent.Tag)
        ' The label joins both counts, e.g. 12 materials and 30 correlations give "12 Materials 30
        ' Correlations".
        Assert.Equal(f.Database.MaterialInfo.Count & " Materials " & f.Database.Correlation.Count & " Correlations", f.NumberMaterialsToolStripStatusLabel.Text)
        Assert.NotEmpty(f.CorrelationCompareAvailPropComboBox.Items)
    End Sub

    <Fact>
    Public Sub SelectNode_ShowsInfoAndDrawsCorrelationCurve()
        Dim f = Start()
        ' Pick returns the node it selected, so its Tag can be cast in the same expression.
        Dim Grp = CType(Pick(f, f.ExploreMaterialsTreeView.Nodes(0)).Tag, MaterialGroupView)
        Assert.Contains(Grp.MaterialGroup.Name, f.MaterialInfoTextBox.Text)
        Dim Mat = CType(Pick(f, Find(Of MaterialInfoView)(f)).Tag, MaterialInfoView)
        Assert.Contains(Mat.MaterialInfo.Code, f.MaterialInfoTextBox.Text)
        ' A material is selected but no correlation yet, so the correlation box still holds its
        ' placeholder.
        Assert.Equal("<Select a Correlation>", f.CorrelationInfoTextBox.Text)
        Dim Corr = CType(Pick(f, FirstCorrelation(f)).Tag, CorrelationInfoView).Correlation
        Assert.Contains(Corr.DependentVariable.Name, f.CorrelationInfoTextBox.Text)
        ' The chart keeps the displayed correlation in its Tag as the very same object, not a
        ' copy.
        Assert.Same(Corr, f.CorrGraphChart.Tag)
        Dim Curve = f.CorrGraphChart.Series("Property").Points
        Dim Calc As New PropertyCalculator With {.Correlation = Corr}
        ' More than ten points guarantees that index 5 exists for the next check.
        Assert.True(Curve.Count > 10)
        ' An independent calculator on the same correlation gives the expected Y at the sixth
        ' point, compared to 6 decimal places.
        Assert.Equal(Calc.CalculatePointValue(Curve(5).XValue), Curve(5).YValues(0), 6)
    End Sub

    <Fact>
    Public Sub PointCalculator_ConvertsUnitsAndHandlesEmptyValueAndInvalidUnit()
        Dim f = Start()
        Dim Corr = CType(Pick(f, FirstCorrelation(f)).Tag, CorrelationInfoView).Correlation
        Dim Calc As New PropertyCalculator With {.Correlation = Corr}
        Dim IndUnits = Corr.IndependentVariables(0).Units, DepUnits = Corr.DependentVariable.Units
        ' Setting the input text alone triggers the calculation, with no button press. The result
        ' defaults to the correlation's own units.
        f.CalculatePointValueInputTextBox.Text = "100"
        Assert.Equal(" = " & Calc.CalculatePointValue(100, IndUnits, DepUnits).ToString(), f.CalculatePointValueResultTextBox.Text)
        Assert.Equal(IndUnits, f.CalcPointValueIndVarUnitsComboBox.Text)

        ' Takes the first unit of the same measure that differs from the correlation's own. First
        ' throws if that measure lists only one unit.
        Dim Other = UOMAccess.GetListOfUnits(Corr.IndependentVariables(0).UOMobjIndex).First(Function(u) u <> IndUnits)
        f.CalcPointValueIndVarUnitsComboBox.Text = Other
        Assert.Equal(" = " & Calc.CalculatePointValue(100, Other, DepUnits).ToString(), f.CalculatePointValueResultTextBox.Text)
        Assert.Equal(Other, f.CalcPointValueIndVarUnitsComboBox.Text)

        ' Other was in effect before this, yet an unknown unit sends the box back to the
        ' correlation's own units, not to the last valid choice.
        f.CalcPointValueIndVarUnitsComboBox.Text = "no such unit"
        Assert.Equal(IndUnits, f.CalcPointValueIndVarUnitsComboBox.Text)
        Assert.Equal(" = " & Calc.CalculatePointValue(100, IndUnits, DepUnits).ToString(), f.CalculatePointValueResultTextBox.Text)

        f.CalculatePointValueInputTextBox.Text = ""
        ' Empty input clears the result instead of showing an error.
        Assert.Equal("", f.CalculatePointValueResultTextBox.Text)
    End Sub

    <Fact>
    Public Sub Groups_AddNewGroupThenRemoveIt()
        Dim f = Start()
        ' The dialog is shown non-modally and receives the explorer, so the test can fill it and
        ' click while the explorer stays live.
        Dim Add As New AddNewGroupForm(f)
        Add.Show()
        Add.NewMaterialGroupTextBox.Text = "Test Group"
        Add.AddGroupButton.PerformClick()
        ' Adding a group rebuilds the tree. WaitTree pumps messages until the status contains
        ' "Rebuilt".
        WaitTree(f)
        Assert.False(Add.Visible)
        Dim Node = Pick(f, Find(Of MaterialGroupView)(f, Function(g) g.MaterialGroup.Name = "Test Group"))
        Assert.True(CType(Node.Tag, MaterialGroupView).MaterialGroup.IsUserAddedGroup)
        ' Removal acts on the node selected by Pick just above.
        f.RemoveGroupToolStripMenuItem.PerformClick()
        WaitTree(f)
        Assert.DoesNotContain(f.Database.MaterialGroup, Function(g) g.Name = "Test Group")
        ' Contains is used because a top-level node's text may carry more than the group name.
        Assert.DoesNotContain(f.ExploreMaterialsTreeView.Nodes.Cast(Of TreeNode), Function(n) n.Text.Contains("Test Group"))
    End Sub
End Class

''' <summary>
''' Same pattern as the explorer tests. Only the save test writes files, and it writes them into its
''' own temporary folder.
''' </summary>
Public Class EditingTests
    Implements IDisposable

    Public Sub Dispose() Implements IDisposable.Dispose
        CloseAll()
    End Sub

    <Fact>
    Public Sub Materials_AddEditLinkDesignationCopyAndDelete()
        Dim f = Start()
        Dim Before = f.Database.MaterialInfo.Count
        f.AddNewMaterialToolStripMenuItem.PerformClick()
        WaitTree(f)
        ' Shown pumps until a form of this type has a title with this prefix, then returns the
        ' last one opened.
        Dim Edit = Shown(Of EditMaterialInfoForm)("Edit Material ID")
        Dim NewID = Edit.MaterialInfo.ID
        Assert.Equal(Before + 1, f.Database.MaterialInfo.Count)
        Assert.Equal("!New User Material", Edit.MaterialInfo.Names(0))
        Assert.Contains(Edit.MaterialInfo.Code, Edit.CodeTextBox.Text)
        Edit.CodeTextBox.Text = "X-1"

        Edit.AddNewDesignationButton.PerformClick()
        ' The dialog title carries the new material's ID, so this also confirms it belongs to the
        ' right material.
        Dim Link = Shown(Of AddMaterialDesignationLinkForm)("Add Designation for Material ID " & NewID)
        Link.TabControl1.SelectedTab = Link.CreateNewDesignationTabPage
        Link.NewCountryTextBox.Text = "USA"
        Link.NewDesignationTypeTextBox.Text = "UNS"
        Link.NewDesignationNumberTextBox.Text = "K99999"
        Link.CreateNewDesignationButton.PerformClick()
        ' Single confirms the designation was created exactly once.
        Dim Dsg = f.Database.Designation.Single(Function(d) d.Number = "K99999")
        ' No selection step comes between creating and linking.
        Link.LinkDesignationButton.PerformClick()
        Assert.Contains(Edit.DesignationInfoGridView.Rows.Cast(Of DataGridViewRow), Function(r) CInt(r.Cells(0).Value) = Dsg.ID)

        ' The new code reaches the database only on Apply.
        Edit.ApplyModificationsButton.PerformClick()
        WaitTree(f)
        Assert.Equal("X-1", f.Database.MaterialInfo.Single(Function(m) m.ID = NewID).Code)
        Assert.Contains(f.Database.MaterialDesignationLink, Function(l) l.MaterialID = NewID AndAlso l.DesignationID = Dsg.ID)

        Pick(f, Find(Of MaterialInfoView)(f, Function(m) m.MaterialInfo.ID = NewID))
        ' The copy keeps the code but gets a fresh ID, so the material count rises by two in all.
        f.CreateNewMaterialFromSelectedMaterialToolStripMenuItem.PerformClick()
        WaitTree(f)
        Dim Copy = Shown(Of EditMaterialInfoForm)("Edit Material ID").MaterialInfo
        Assert.NotEqual(NewID, Copy.ID)
        Assert.Equal("X-1", Copy.Code)
        Assert.Equal(Before + 2, f.Database.MaterialInfo.Count)

        Pick(f, Find(Of MaterialInfoView)(f, Function(m) m.MaterialInfo.ID = Copy.ID))
        f.RemoveDeleteSelectedMaterialToolStripMenuItem.PerformClick()
        WaitTree(f)
        Assert.DoesNotContain(f.Database.MaterialInfo, Function(m) m.ID = Copy.ID)
        Assert.DoesNotContain(AllNodes(f.ExploreMaterialsTreeView.Nodes), Function(n) TypeOf n.Tag Is MaterialInfoView AndAlso CType(n.Tag, MaterialInfoView).MaterialInfo.ID = Copy.ID)
    End Sub

    <Fact>
    Public Sub Correlations_AddEditWithReplotLinkMaterialsAndRemove()
        Dim f = Start()
        ' Picks a material with an ID below -999, for which adding a correlation proceeds. The
        ' refusals test shows the same command refused for a material with a positive ID.
        Dim UserMat = CType(Pick(f, Find(Of MaterialInfoView)(f, Function(m) m.MaterialInfo.ID < -999)).Tag, MaterialInfoView).MaterialInfo
        Dim Before = f.Database.Correlation.Count
        f.AddMaterialPropertyCorrelationToolStripMenuItem.PerformClick()
        WaitTree(f)
        Dim Edit = Shown(Of EditCorrelationInfoForm)("Edit Correlation for !New Material Property")
        Dim CorrID = Edit.Correlation.ID
        Assert.Equal(Before + 1, f.Database.Correlation.Count)

        ' A new correlation has no source data: each of its graphs holds only its curve, over its own range.
        Dim CurveOnly = Sub(c As Chart)
                            Assert.True(c.Series("Property").Points.Count > 10)
                            Assert.All(c.Series.SelectMany(Function(s) s.Points), Sub(p)
                                                                                      Assert.InRange(p.XValue, 0.0, 400.0)
                                                                                      Assert.Equal(8000 - 0.5 * p.XValue, p.YValues(0), 6)
                                                                                  End Sub)
                        End Sub
        Edit.CorrelationFunctionalFormComboBox.Text = "polynomial"
        Edit.IndpendentVariableLowValueNumericUpDown.Value = 0
        Edit.IndpendentVariableHighValueNumericUpDown.Value = 400
        ' The grid is cleared so only the two terms remain. Their first column is the power and
        ' their second the coefficient, which gives 8000 - 0.5x.
        Edit.CorrelationDataGridView.Rows.Clear()
        Edit.CorrelationDataGridView.Rows.Add("0", "8000", "")
        Edit.CorrelationDataGridView.Rows.Add("1", "-0.5", "")
        Edit.DependentVariableNameTextBox.Text = "Test Property"
        Edit.DependentVariableUOMComboBox.Text = "Density"
        Edit.DependentVariableUnitsComboBox.Text = "kg/m3"
        Edit.IndependentVariableUOMComboBox.Text = "Temperature"
        Edit.IndependentVariableUnitsComboBox.Text = "C"
        ' Axis 1 is the Y axis. Its title follows the dependent name as it is typed, before Apply.
        Assert.StartsWith("Test Property", Edit.Chart1.ChartAreas(0).Axes(1).Title)
        CurveOnly(Edit.Chart1)
        Edit.ApplyModificationsButton.PerformClick()
        WaitTree(f)
        Assert.Equal("Test Property", f.Database.Correlation.Single(Function(c) c.ID = CorrID).DependentVariable.Name)
        ' After Apply, edits stay in the dialog until the next Apply.
        Edit.CorrelationFunctionalFormComboBox.Text = "exponential"
        ' The form was switched to exponential without Apply, so the database still holds
        ' polynomial.
        Assert.Equal(MaterialDatabaseAccess.XsdCode.CorrelationalForm.polynomial, f.Database.Correlation.Single(Function(c) c.ID = CorrID).FunctionalForm)
        ' The form is set back so the later charts, drawn from the dialog's pending state, still
        ' show the polynomial line.
        Edit.CorrelationFunctionalFormComboBox.Text = "polynomial"

        Edit.EditMaterialCorrelationLinksButton.PerformClick()
        Dim Links = Shown(Of EditMaterialCorrelationLinksForm)("Edit Material Links")
        CurveOnly(Links.CorrGraphChart)
        ' The first link row is the user material the correlation was created under.
        Assert.Equal(UserMat.ID, CInt(Links.MaterialInfoGridView.Rows(0).Cells(0).Value))
        Links.AddNewMaterialLinkButton.PerformClick()
        Dim SelectMat = Shown(Of SelectMaterialToLinkToCorrelationForm)("Select Material to Link")
        ' Requires a material with ID 1 in the shipped data.
        SelectMat.MaterialSelectTreeView.SelectedNode = AllNodes(SelectMat.MaterialSelectTreeView.Nodes).First(Function(n) TypeOf n.Tag Is MaterialInfoView AndAlso CType(n.Tag, MaterialInfoView).MaterialInfo.ID = 1)
        SelectMat.LinkMaterialButton.PerformClick()
        ' Applying the links updates the edit dialog's label and the database at once, with no
        ' tree wait.
        Links.ApplyModificationsButton.PerformClick()
        Assert.Equal("This correlation is linked to 2 materials.", Edit.NumberOfLinkedMaterialsLabel.Text)
        ' Both sides are sorted so the comparison ignores link order.
        Assert.Equal({1, UserMat.ID}.OrderBy(Function(i) i), f.Database.MaterialCorrelationLink.Where(Function(l) l.CorrelationID = CorrID).Select(Function(l) l.MaterialID).OrderBy(Function(i) i))

        ' The material must be selected first, since its correlations appear under it only on
        ' selection.
        Pick(f, Find(Of MaterialInfoView)(f, Function(m) m.MaterialInfo.ID = UserMat.ID))
        Pick(f, Find(Of CorrelationInfoView)(f, Function(c) c.Correlation.ID = CorrID))
        CurveOnly(f.CorrGraphChart)
        ' The units chosen in the edit dialog convert at once: 100 C gives 7950 kg/m3, asked in lb/ft3.
        f.CalculatePointValueInputTextBox.Text = "100"
        f.CalcPointValueDepVarUnitsComboBox.Text = "lb/ft3"
        Assert.Equal("lb/ft3", f.CalcPointValueDepVarUnitsComboBox.Text)
        ' One lb/ft3 is 16.018463373960138 kg/m3, so 7950 kg/m3 is about 496.30 lb/ft3. The " = "
        ' prefix is stripped before parsing.
        Assert.Equal(7950 / 16.018463373960138, CDbl(f.CalculatePointValueResultTextBox.Text.Replace(" = ", "")), 6)
        ' Removing the correlation also removes its material links.
        f.RemoveSelectedCorrelationToolStripMenuItem.PerformClick()
        WaitTree(f)
        Assert.Equal(Before, f.Database.Correlation.Count)
        Assert.DoesNotContain(f.Database.MaterialCorrelationLink, Function(l) l.CorrelationID = CorrID)
    End Sub

    <Fact>
    Public Sub Save_ReportsEmptyUserFileWritesUserMaterialsAndCorrelationsReloadsAndReportsFailure()
        ' A fresh folder with no user file, so saving starts from an empty user database and the
        ' shipped files are untouched.
        Dim Dir = Path.Combine(Path.GetTempPath(), "gui-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(Dir)
        Dim UserFile = Path.Combine(Dir, "UserMaterials.xml")
        Dim f = Start(Dir)
        ' With no user file, the save raises exactly one message box and still creates the file.
        Assert.Equal(1, AnswerMessageBoxes(Sub() f.SaveDatabaseToolStripMenuItem3.PerformClick()))
        Assert.Contains("An empty database file", f.LastActionToolStripStatusLabel.Text)
        Assert.True(File.Exists(UserFile))

        f.Dispose()
        ' Restarts on a copy of the shipped user file so the remaining steps edit real user data.
        File.Copy(Path.Combine(BinDir, "UserMaterials.xml"), UserFile, True)
        f = Start(Dir)
        f.AddNewMaterialToolStripMenuItem.PerformClick()
        WaitTree(f)
        ' A new correlation with no notes or table records is saved, and after a restart
        ' it shows and edits like any other.
        Pick(f, Find(Of MaterialInfoView)(f, Function(m) m.MaterialInfo.Names(0) = "!New User Material"))
        f.AddMaterialPropertyCorrelationToolStripMenuItem.PerformClick()
        WaitTree(f)
        Dim Edit = Shown(Of EditCorrelationInfoForm)("Edit Correlation for !New Material Property")
        Dim CorrID = Edit.Correlation.ID
        Edit.ApplyModificationsButton.PerformClick()
        WaitTree(f)
        f.SaveDatabaseToolStripMenuItem3.PerformClick()
        ' The save message is checked before WaitTree, since the status then changes to the tree
        ' rebuild.
        Assert.Contains("Database saved", f.LastActionToolStripStatusLabel.Text)
        WaitTree(f)
        Assert.Contains("!New User Material", File.ReadAllText(UserFile))
        f.Dispose()
        ' The restart reloads everything from UserFile, proving the correlation round-trips.
        f = Start(Dir)
        Pick(f, Find(Of MaterialInfoView)(f, Function(m) m.MaterialInfo.Names(0) = "!New User Material"))
        Pick(f, Find(Of CorrelationInfoView)(f, Function(c) c.Correlation.ID = CorrID))
        Assert.StartsWith("Correlation developed for !New Material Property", f.CorrelationInfoTextBox.Text)
        f.EditSelectedCorrelationToolStripMenuItem.PerformClick()
        Assert.Equal(CorrID, Shown(Of EditCorrelationInfoForm)("Edit Correlation for !New Material Property").Correlation.ID)

        ' The target lies beneath UserFile, which is a file, so creating its folder fails and one
        ' message box reports it.
        f.Database.UserDatabasePath = Path.Combine(UserFile, "sub", "UserMaterials.xml")
        Assert.Equal(1, AnswerMessageBoxes(Sub() f.SaveDatabaseToolStripMenuItem3.PerformClick()))
        Assert.Contains("failed to create folder", f.LastActionToolStripStatusLabel.Text)
        ' The folder is deleted only when every assert above passes.
        Directory.Delete(Dir, True)
    End Sub

    <Fact>
    Public Sub Refusals_BuiltInGroupMaterialAndPropertyGiveMessageAndKeepData()
        Dim f = Start()
        ' Joins the three counts into one string, so a single comparison covers them all.
        Dim Counts = Function() f.Database.MaterialGroup.Count & "/" & f.Database.MaterialInfo.Count & "/" & f.Database.Correlation.Count
        Dim Before = Counts()
        ' Each refusal below raises exactly one message box.
        Pick(f, Find(Of MaterialGroupView)(f, Function(g) Not g.MaterialGroup.IsUserAddedGroup))
        Assert.Equal(1, AnswerMessageBoxes(Sub() f.RemoveGroupToolStripMenuItem.PerformClick()))
        Pick(f, Find(Of MaterialInfoView)(f, Function(m) m.MaterialInfo.ID > 0))
        Assert.Equal(1, AnswerMessageBoxes(Sub() f.RemoveDeleteSelectedMaterialToolStripMenuItem.PerformClick()))
        ' Adding a correlation is refused for the built-in material, with its positive ID, still
        ' selected from the previous step.
        Assert.Equal(1, AnswerMessageBoxes(Sub() f.AddMaterialPropertyCorrelationToolStripMenuItem.PerformClick()))
        Assert.Equal(Before, Counts())
    End Sub

    <Fact>
    Public Sub Compare_MaterialsInChartGridAndInfoTabs_FollowsAxisRangeAndUnits()
        Dim f = Start()
        f.TabControl1.SelectedTab = f.CorrelationCompareTabPage
        ' Tries properties in turn until one has at least two materials. The item list is copied
        ' before looping.
        For Each Prop In f.CorrelationCompareAvailPropComboBox.Items.Cast(Of String).ToList()
            f.CorrelationCompareAvailPropComboBox.SelectedItem = Prop
            If f.AvailableMaterialsListBox.Items.Count >= 2 Then Exit For
        Next
        Dim n = f.AvailableMaterialsListBox.Items.Count
        Assert.True(n >= 2)
        For i = 0 To n - 1
            f.AvailableMaterialsListBox.SetSelected(i, True)
        Next
        f.MoveToCompareButton.PerformClick()
        Assert.Equal(n, f.MaterialsToCompareListBox.Items.Count)
        Assert.Equal(n, f.CorrCompCorrelationInfoTabControl.TabPages.Count)
        ' Each material adds three series, and only one of them is listed in the legend.
        Assert.Equal(3 * n, f.CorrelationCompareChart.Series.Count)
        ' The legend names each material once (not its extrapolations), and the chart draws each name.
        Dim Listed = f.CorrelationCompareChart.Series.Where(Function(s) s.IsVisibleInLegend).ToList()
        Assert.Equal(f.MaterialsToCompareListBox.Items.Cast(Of Object).Select(Function(m) m.ToString()), Listed.Select(Function(s) s.Name))
        For Each Ser In Listed
            ' The chart is drawn to a bitmap before and after renaming the series. A different
            ' image shows the legend really draws that name, which is then restored.
            Dim Drawn = Render(f.CorrelationCompareChart)
            Ser.Name &= "?"
            Assert.NotEqual(Drawn, Render(f.CorrelationCompareChart))
            Ser.Name = Ser.Name.TrimEnd("?"c)
        Next
        ' One X column plus one column per material.
        Assert.Equal(n + 1, f.CorrelationCompareGridView.Columns.Count)
        Dim First = CType(f.MaterialsToCompareListBox.Items(0), GUIUtilitesCode.GUIUtilites.CorrelationCompareMaterialListItem)
        Assert.Contains(First.Correlation.DependentVariable.Name, CType(f.CorrCompCorrelationInfoTabControl.TabPages(0), GUIUtilitesCode.CorrelationInfoTabPage).CorrelationInfoTextBox.Text)

        f.CorrCompareMinXNumericUpDown.Value = 20
        f.CorrCompareMaxXNumericUpDown.Value = 120
        f.CorrCompareXStepNumericUpDown.Value = 25
        ' With a minimum of 20, maximum 120 and step 25, the smallest X drawn by any series is 20.
        Dim Xs = f.CorrelationCompareChart.Series.SelectMany(Function(s) s.Points).Select(Function(p) p.XValue).ToList()
        Assert.Equal(20.0, Xs.Min(), 6)
        ' Series named "extrap." may run outside the range, so only the others are held to 20 to
        ' 120.
        Dim InRange = f.CorrelationCompareChart.Series.Where(Function(s) Not s.Name.Contains("extrap.")).SelectMany(Function(s) s.Points)
        Assert.All(InRange, Sub(p) Assert.InRange(p.XValue, 20.0, 120.0))
        ' Each grid row holds one X and, for each material, the Y drawn at that X, also where the materials' ranges end apart.
        f.CorrCompareMaxXNumericUpDown.Value = 900
        For Each Row In f.CorrelationCompareGridView.Rows.Cast(Of DataGridViewRow).Where(Function(r) r.Cells(0).Value IsNot Nothing)
            For c = 1 To n
                If Row.Cells(c).Value Is Nothing Then Continue For
                ' Series are matched by the column-name prefix, so a material's extrapolated
                ' series count too.
                Dim Drawn = f.CorrelationCompareChart.Series.Where(Function(s) s.Name.StartsWith(f.CorrelationCompareGridView.Columns(c).Name)).SelectMany(Function(s) s.Points)
                ' Exact equality: the grid must hold the same X and Y values that are drawn.
                Assert.Contains(Drawn, Function(p) p.XValue = CDbl(Row.Cells(0).Value) AndAlso p.YValues(0) = CDbl(Row.Cells(c).Value))
            Next
        Next

        Dim Other = f.CorrCompareXaxisUnitsComboBox.Items.Cast(Of String).First(Function(u) u <> f.CorrCompareXaxisUnitsComboBox.Text)
        ' Changing the X units relabels both the grid's X column and the chart's X axis.
        f.CorrCompareXaxisUnitsComboBox.Text = Other
        Assert.Contains("[" & Other & "]", f.CorrelationCompareGridView.Columns(0).HeaderText)
        Assert.Contains("[" & Other & "]", f.CorrelationCompareChart.ChartAreas(0).Axes(0).Title)
    End Sub

    <Fact>
    Public Sub Options_MaterialNameFormatRelabelsTree()
        Dim f = Start()
        ' The {ID} placeholder is filled per material, e.g. ID 5 gives "#5". Changing the format
        ' rebuilds the tree.
        f.MaterialNameFormatTextBox.Text = "#{ID}"
        WaitTree(f)
        Dim Mats = AllNodes(f.ExploreMaterialsTreeView.Nodes).Where(Function(n) TypeOf n.Tag Is MaterialInfoView).ToList()
        Assert.NotEmpty(Mats)
        Assert.All(Mats, Sub(m) Assert.Equal("#" & CType(m.Tag, MaterialInfoView).MaterialInfo.ID, m.Text))
    End Sub
End Class
