' Handles the Data Tools menu, the compare list and the point calculator of the material explorer
' form. Each add or remove handler passes the form's Database and the checked state of the EVVOTIX
' edit-mode item to DatabaseUtilites, then calls RefreshTreeNodes so the tree shows the change.
' The compare handlers rebuild the item list from MaterialsToCompareListBox and pass it to
' CompareCorrelationItems. The point calculator takes its correlation from CorrGraphChart.Tag and
' writes the result and units back into the controls. bAreEventsActive stops those writes from
' starting the calculation again.
Imports System.Windows.Forms.DataVisualization.Charting
Imports MaterialDatabaseAccess.XsdCode
Imports MaterialDatabaseAccess.DatabaseUtilityCode
Imports MaterialDatabaseAccess.DatabaseViewCode
Imports MaterialDatabaseAccess.ProjectCode
Imports MaterialDatabaseAccess.PropertyCalculationCode
Imports MaterialDatabaseAccess.UnitsOfMeasure
Imports MaterialDatabaseGUI.GUIUtilitesCode.GUIUtilites

Namespace MaterialPropertiesExplorerFormCode
Partial Public Class MaterialPropertiesExplorerForm
    Inherits System.Windows.Forms.Form

#Region " Class declarations "

    ' Changing a calculate point information
    Private Structure CalcPointResult
        ''' <summary>
        ''' Holds the units the calculation used and the formatted result. All three stay empty when
        ''' no value was produced, so writing them back clears the controls.
        ''' </summary>
        Public IndVarUnits As String
        Public DepVarUnits As String
        Public Result As String
    End Structure
#End Region


#Region " Data Tools menu "

#Region " Compare materials/correlations "

    Private Sub RemoveFromCompareButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RemoveFromCompareButton.Click
        ' Always removes the first selected item, because each removal changes SelectedItems and
        ' would break a For Each over that collection.
        Do While MaterialsToCompareListBox.SelectedItems.Count > 0
            MaterialsToCompareListBox.Items.Remove(MaterialsToCompareListBox.SelectedItems(0))
        Loop
        Dim lstCompareMatProperty As New List(Of CorrelationCompareMaterialListItem)
        Dim o As Object
        ' Add converts each Object item to CorrelationCompareMaterialListItem, so any other item
        ' type in the list box fails at run time.
        For Each o In MaterialsToCompareListBox.Items
            lstCompareMatProperty.Add(o)
        Next
        ' Redraws the comparison with only the items that are left.
        CompareCorrelationItems(Me, lstCompareMatProperty)
    End Sub

    ''' <summary>
    ''' One handler serves all five axis controls, so any change to range, step or units recomputes
    ''' the whole comparison.
    ''' </summary>
    Private Sub CorrCompareXaxis_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CorrCompareMinXNumericUpDown.ValueChanged, CorrCompareMaxXNumericUpDown.ValueChanged, CorrCompareXStepNumericUpDown.ValueChanged, CorrCompareXaxisUnitsComboBox.TextChanged, CorrCompareYaxisUnitsComboBox.TextChanged
        Dim lstCompareMatProperty As New List(Of CorrelationCompareMaterialListItem)
        Dim o As Object
        For Each o In MaterialsToCompareListBox.Items
            lstCompareMatProperty.Add(o)
        Next
        CompareCorrelationItems(Me, lstCompareMatProperty)
    End Sub

#End Region

#Region " Add/Remove groups "

    Private Sub RemoveGroupToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RemoveGroupToolStripMenuItem.Click
        Dim mgv As MaterialGroupView = ExploreMaterialsTreeView.SelectedNode.Tag
        ' RemoveMaterialGroup returns False when it refuses, and the user is then told why. The
        ' edit-mode flag goes with the call so the utility can apply its own rule.
        If DatabaseUtilites.RemoveMaterialGroup(Database, mgv.MaterialGroup, EVVOTIXEditModeToolStripMenuItem.Checked) Then
            RefreshTreeNodes()
        Else
            MsgBox("Only groups added in this session may be removed.", MsgBoxStyle.OkOnly, "Unwilling to remove the " & mgv.MaterialGroup.Name & " group")
        End If
    End Sub

    Private Sub AddNewGroupToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddNewGroupToolStripMenuItem.Click
        ' Receives this form and opens without blocking, so the handler returns at once.
        Dim angf As New AddNewGroupForm(Me)
        angf.Show()
    End Sub
#End Region

#Region " Add/Remove Materials "

    Private Sub AddNewMaterialToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddNewMaterialToolStripMenuItem.Click
        ' The material that GetMatInfo returns for 1 serves as the template for every new
        ' material.
        Dim m As PropertyDatabaseMaterialInfo = DatabaseUtilites.GetMatInfo(Database, 1)
        ' The last argument is the inverse of the edit-mode check, unlike the remove calls, which
        ' pass it as is.
        Dim nmi As PropertyDatabaseMaterialInfo = DatabaseUtilites.AddMaterialInfoCopy(Database, m, Not EVVOTIXEditModeToolStripMenuItem.Checked)
        ' Only the first name is replaced. Any other names come over from the template.
        nmi.Names(0) = "!New User Material"
        ' Links to the "Mechanical Design Code" designation are removed from the copy, so it does
        ' not keep the template's.
        DatabaseUtilites.RemoveDesignationLinks(Database, nmi, {"Mechanical Design Code"})
        ' The tree is refreshed before the editor opens, so the copy is already listed while it is
        ' being edited.
        RefreshTreeNodes()
        Dim emf As New EditMaterialInfoForm(Me, nmi)
        emf.Show()
    End Sub

    Private Sub CreateNewMaterialFromSelectedMaterialToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CreateNewMaterialFromSelectedMaterialToolStripMenuItem.Click
        ' Tag is reached late-bound, so any node tag with a materialinfo member works here.
        Dim m As PropertyDatabaseMaterialInfo = ExploreMaterialsTreeView.SelectedNode.Tag.materialinfo
        ' Unlike the blank-material handler, this copy keeps the names and designation links of
        ' the selected material.
        Dim nmi As PropertyDatabaseMaterialInfo = DatabaseUtilites.AddMaterialInfoCopy(Database, m, Not EVVOTIXEditModeToolStripMenuItem.Checked)
        RefreshTreeNodes()
        Dim emf As New EditMaterialInfoForm(Me, nmi)
        emf.Show()
    End Sub

    Private Sub RemoveDeleteSelectedMaterialToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RemoveDeleteSelectedMaterialToolStripMenuItem.Click
        Dim mi As PropertyDatabaseMaterialInfo = ExploreMaterialsTreeView.SelectedNode.Tag.materialinfo
        ' The edit-mode flag is passed as is. A False return means the material was kept.
        If DatabaseUtilites.RemoveMaterialInfo(Database, mi, EVVOTIXEditModeToolStripMenuItem.Checked) Then
            RefreshTreeNodes()
        Else
            MsgBox("Only user-defined materials may be removed/deleted.", MsgBoxStyle.OkOnly, "Unwilling to remove/delete material ID " & mi.ID)
        End If
    End Sub
#End Region

#Region " Add/Remove correlations/material properties "

    Private Sub AddMaterialPropertyCorrelationToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddMaterialPropertyCorrelationToolStripMenuItem.Click
        Dim stn As TreeNode = ExploreMaterialsTreeView.SelectedNode
        Dim mi As PropertyDatabaseMaterialInfo = ExploreMaterialsTreeView.SelectedNode.Tag.materialinfo
        ' Allowed when edit mode is on or the ID is below -999. For example, ID -1000 passes and
        ' -999 shows the refusal message.
        If EVVOTIXEditModeToolStripMenuItem.Checked = True Or mi.ID < -999 Then
            Dim pc As New PropertyDatabaseCorrelation
            pc.DependentVariable.Name = "!New Material Property"
            ' The pieces of the default-built correlation are stored through AddCorrelation. The
            ' returned object replaces pc so the editor works on the stored correlation and its
            ' ID.
            pc = DatabaseUtilites.AddCorrelation(Database, pc.FunctionalForm, pc.DependentVariable, pc.IndependentVariables, pc.DataInfo, pc.Constants, True)
            ' The link is built from the material's parent, the material ID and the new
            ' correlation ID.
            Dim mplc As New PropertyDatabaseMaterialCorrelationLink(mi.Parent, mi.ID, pc.ID)
            Dim ecif As New EditCorrelationInfoForm(pc, Me)
            ecif.Show()
            ' Refresh all of the tree nodes
            RefreshTreeNodes()
            ' Returning here means the refusal message appears only when the condition failed.
            Exit Sub
        End If
        MsgBox("You may only add new material properties to user-defined materials.", MsgBoxStyle.OkOnly, "Unwilling to add new material property")
    End Sub

    Private Sub RemoveSelectedCorrelationToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RemoveSelectedCorrelationToolStripMenuItem.Click
        ' Late-bound call on the node tag, as with materialinfo above.
        Dim pc As PropertyDatabaseCorrelation = ExploreMaterialsTreeView.SelectedNode.Tag.correlation()
        If DatabaseUtilites.RemoveCorrelation(Database, pc, EVVOTIXEditModeToolStripMenuItem.Checked) Then
            RefreshTreeNodes()
        Else
            MsgBox("Only user-defined correlations may be removed/deleted.", MsgBoxStyle.OkOnly, "Unwilling to remove/delete correlation ID " & pc.ID)
        End If
    End Sub
#End Region

#End Region


#Region " Calculate point value "

    Private Sub CalculatePointValueInputTextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CalculatePointValueInputTextBox.TextChanged
        CalculatePointValueOnCorrGraphChart()
    End Sub

    ''' <summary>
    ''' Fills the unit list just before it opens, from the dimensional index kept in the combo's
    ''' Tag. Clearing first keeps repeated openings from adding duplicates. A combo with no Tag
    ''' keeps its current items.
    ''' </summary>
    Private Sub CalcPointValueIndVarUnitsComboBox_DropDown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CalcPointValueIndVarUnitsComboBox.DropDown, CalcPointValueDepVarUnitsComboBox.DropDown
        Dim cb As ComboBox = sender
        If cb.Tag IsNot Nothing Then
            Dim DimensionalIndex As Object = cb.Tag
            cb.Items.Clear()
            cb.Items.AddRange((UOMAccess.GetListOfUnits(DimensionalIndex)).ToArray)
            ResizeCalcPointControls()
        End If
    End Sub

    Private Sub CalcPointValueIndVarUnitsComboBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CalcPointValueIndVarUnitsComboBox.TextChanged, CalcPointValueDepVarUnitsComboBox.TextChanged
        ' Events are switched off while the unit text is written back, because those writes raise
        ' this same TextChanged event again.
        If bAreEventsActive Then
            ' Blank or invalid units come back replaced by the correlation's own units, so the
            ' combo text is corrected. A failed calculation returns empty fields, which clears
            ' both boxes.
            Dim cpr As CalcPointResult = CalculatePointValueOnCorrGraphChart(CalculatePointValueInputTextBox.Text, CalcPointValueIndVarUnitsComboBox.Text, CalcPointValueDepVarUnitsComboBox.Text)
            bAreEventsActive = False
            CalculatePointValueResultTextBox.Text = cpr.Result
            CalcPointValueDepVarUnitsComboBox.Text = cpr.DepVarUnits
            CalcPointValueIndVarUnitsComboBox.Text = cpr.IndVarUnits
            bAreEventsActive = True
            ResizeCalcPointControls()
        End If
    End Sub

    ''' <summary>
    ''' Sizes each control to the width of its text and places the controls one after another. If
    ''' the text measures 45.3 pixels, the independent-unit combo becomes 65 wide, Panel11 ends at
    ''' its right edge and Panel10 starts there. The result box starts at 0 and the dependent-unit
    ''' combo follows it.
    ''' </summary>
    Private Sub ResizeCalcPointControls()
        Dim gr As Graphics = Me.CreateGraphics()
        Dim sz As New SizeF
        sz = gr.MeasureString(CalcPointValueIndVarUnitsComboBox.Text, CalcPointValueIndVarUnitsComboBox.Font)
        CalcPointValueIndVarUnitsComboBox.Width = 20 + sz.Width
        With Panel11
            .Width = CalcPointValueIndVarUnitsComboBox.Left + CalcPointValueIndVarUnitsComboBox.Width
        End With
        Panel10.Left = Panel11.Width
        CalculatePointValueResultTextBox.Left = 0
        sz = gr.MeasureString(CalculatePointValueResultTextBox.Text, CalculatePointValueResultTextBox.Font)
        CalculatePointValueResultTextBox.Width = sz.Width
        ' Combo box
        CalcPointValueDepVarUnitsComboBox.Left = CalculatePointValueResultTextBox.Width
        sz = gr.MeasureString(CalcPointValueDepVarUnitsComboBox.Text, CalcPointValueDepVarUnitsComboBox.Font)
        CalcPointValueDepVarUnitsComboBox.Width = 20 + sz.Width
        ' Makes the dropdown list as wide as its longest unit name.
        CalcPointValueDepVarUnitsComboBox.DropDownWidth = szeGetDropdownListSize(CalcPointValueDepVarUnitsComboBox).Width
        gr.Dispose()
    End Sub

    ''' <summary>
    ''' Measures every item and keeps the size of the widest one, so the first item wins a tie. An
    ''' empty list gives 0 by 0.
    ''' </summary>
    Public Function szeGetDropdownListSize(ByVal cmboBox As ComboBox) As SizeF
        Dim gr As Graphics = Me.CreateGraphics()
        Dim szeMaxSize As New SizeF
        szeMaxSize.Height = 0
        szeMaxSize.Width = 0
        Dim pTemp As SizeF
        Dim sItem As String
        ''loop items of ComboBox
        For Each sItem In cmboBox.Items
            pTemp = gr.MeasureString(sItem, cmboBox.Font)
            If pTemp.Width > szeMaxSize.Width Then
                szeMaxSize = pTemp
            End If
        Next
        gr.Dispose()
        Return (szeMaxSize)
    End Function

    Private Function CalculatePointValueOnCorrGraphChart(ByVal sIndVar As String, ByVal sIndVarUnits As String, ByVal sDepVarUnits As String) As CalcPointResult
        ' The fields start empty, so every path that produces no value returns an empty result.
        CalculatePointValueOnCorrGraphChart.IndVarUnits = String.Empty
        CalculatePointValueOnCorrGraphChart.DepVarUnits = String.Empty
        CalculatePointValueOnCorrGraphChart.Result = String.Empty
        ' IsNumeric is checked first, so CDbl below does not get text it cannot convert.
        If IsNumeric(sIndVar) Then
            Dim pc As New PropertyCalculator
            ' The correlation now on the chart is kept in the chart's Tag. With none there, the
            ' result stays empty.
            pc.Correlation = CorrGraphChart.Tag
            If pc.Correlation IsNot Nothing Then
                Dim IndVar As Double = CDbl(sIndVar)
                ' Only the first independent variable is used. Its units fall back to the
                ' correlation's units when blank or not valid for that dimension.
                If sIndVarUnits.Trim = String.Empty OrElse UOMAccess.IsInvalidUnit(sIndVarUnits, pc.Correlation.IndependentVariables(0).UOMobjIndex) Then sIndVarUnits = pc.Correlation.IndependentVariables(0).Units
                If sDepVarUnits.Trim = String.Empty OrElse UOMAccess.IsInvalidUnit(sDepVarUnits, pc.Correlation.DependentVariable.UOMobjIndex) Then sDepVarUnits = pc.Correlation.DependentVariable.Units
                Dim x As Double = pc.CalculatePointValue(IndVar, sIndVarUnits, sDepVarUnits)
                Dim sResult As String = String.Empty
                ' RMISS is the value returned when no result was produced. In that case the units
                ' are left empty too.
                If x <> PropertyCalculator.RMISS Then
                    ' For example, x = 1.5 gives the text " = 1.5".
                    sResult = " = " & x.ToString
                    CalculatePointValueOnCorrGraphChart.Result = sResult
                    CalculatePointValueOnCorrGraphChart.DepVarUnits = sDepVarUnits                 ' This is correct
                    CalculatePointValueOnCorrGraphChart.IndVarUnits = sIndVarUnits                 ' This is correct
                End If
            End If
        End If
    End Function

    ''' <summary>
    ''' This version does not switch off bAreEventsActive. Writing the unit text can therefore raise
    ''' the combo TextChanged handler, which recalculates once with the same values.
    ''' </summary>
    Private Sub CalculatePointValueOnCorrGraphChart()
        Dim cpr As CalcPointResult = CalculatePointValueOnCorrGraphChart(CalculatePointValueInputTextBox.Text, CalcPointValueIndVarUnitsComboBox.Text, CalcPointValueDepVarUnitsComboBox.Text)
        CalculatePointValueResultTextBox.Text = cpr.Result
        CalcPointValueDepVarUnitsComboBox.Text = cpr.DepVarUnits
        CalcPointValueIndVarUnitsComboBox.Text = cpr.IndVarUnits
        ResizeCalcPointControls()
    End Sub
#End Region


    ''' <summary>
    ''' Shows the current Checked state. When checked, it uses image 1 with bold, italic and
    ''' underlined text. When not checked, it uses image 0 with a regular font of the same family
    ''' and size.
    ''' </summary>
    Private Sub EVVOTIXEditModeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EVVOTIXEditModeToolStripMenuItem.Click
        If EVVOTIXEditModeToolStripMenuItem.Checked Then
            EVVOTIXEditModeToolStripMenuItem.Image = OnOrOffImageList.Images.Item(1)
            EVVOTIXEditModeToolStripMenuItem.Text = "EVVOTIX Edit Mode is ON"
            EVVOTIXEditModeToolStripMenuItem.Font = New System.Drawing.Font(EVVOTIXEditModeToolStripMenuItem.Font.FontFamily.Name, EVVOTIXEditModeToolStripMenuItem.Font.Size, System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic Or System.Drawing.FontStyle.Underline)
        Else
            EVVOTIXEditModeToolStripMenuItem.Image = OnOrOffImageList.Images.Item(0)
            EVVOTIXEditModeToolStripMenuItem.Text = "EVVOTIX Edit Mode is OFF"
            EVVOTIXEditModeToolStripMenuItem.Font = New System.Drawing.Font(EVVOTIXEditModeToolStripMenuItem.Font.FontFamily.Name, EVVOTIXEditModeToolStripMenuItem.Font.Size)
        End If
    End Sub

    ''' <summary>
    ''' A change to the name format rebuilds the tree only while events are active.
    ''' </summary>
    Private Sub MaterialNameFormatTextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MaterialNameFormatTextBox.TextChanged
        If bAreEventsActive Then
            RefreshTreeNodes()
        End If
    End Sub


    Private Sub TestCodeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TestCodeToolStripMenuItem.Click
        ' Used for testing only
    End Sub
End Class
End Namespace
