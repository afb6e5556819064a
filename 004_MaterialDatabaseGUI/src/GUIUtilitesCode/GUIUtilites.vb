Imports System.Windows.Forms.DataVisualization.Charting

Imports MaterialDatabaseAccess.PropertyCalculationCode
Imports MaterialDatabaseAccess.XsdCode
Imports MaterialDatabaseAccess.DatabaseUtilityCode
Imports MaterialDatabaseAccess.DatabaseViewCode

Imports MaterialDatabaseGUI.MaterialPropertiesExplorerFormCode
Imports MaterialDatabaseAccess.UnitsOfMeasure


Namespace GUIUtilitesCode
Public Class GUIUtilites

    ''' <summary>
    ''' Sorts the children of every level with ChildNodeSorter, recursing after each level is
    ''' rebuilt. Returns the same node it was given.
    ''' </summary>
    Shared Function SortNodes(ByVal ParentNode As System.Windows.Forms.TreeNode) As TreeNode
        Dim childNodes(ParentNode.Nodes.Count - 1) As TreeNode

        ' The children are copied out first because Clear empties the collection that AddRange
        ' then refills in sorted order.
        ParentNode.Nodes.CopyTo(childNodes, 0)
        Array.Sort(childNodes, New ChildNodeSorter)

        ParentNode.Nodes.Clear()
        ParentNode.Nodes.AddRange(childNodes)

        'do the same for all the child nodes
        For Each n As TreeNode In ParentNode.Nodes
            SortNodes(n)
        Next

        Return ParentNode
    End Function



    Public Class MaterialListComboBoxItem

        Public Property MaterialName() As String

        Public Property MaterialID() As Integer


        Public Sub New(ByVal Name As String, _
                        ByVal ID As Integer)

            Me.MaterialName = Name
            Me.MaterialID = ID

        End Sub

        ''' <summary>
        ''' Combo boxes display items through ToString, so only the name is shown while the ID
        ''' travels with the item.
        ''' </summary>
        Public Overrides Function ToString() As String
            Return Me.MaterialName
        End Function

    End Class

    Public Class CorrelationCompareMaterialListItem
        Public Property Material() As PropertyDatabaseMaterialInfo
        Public Property Correlation() As PropertyDatabaseCorrelation

        Public Property MaterialDisplayName() As String

        Public Sub New(ByVal Mat As PropertyDatabaseMaterialInfo, _
                        ByVal Corr As PropertyDatabaseCorrelation, _
                        ByVal sMatName As String)

            Me.Material = Mat
            Me.Correlation = Corr
            Me.MaterialDisplayName = sMatName

        End Sub


        Public Overrides Function ToString() As String
            Dim sCorrName As String
            sCorrName = StringUtilities.sBuildCorrelationNodeName(Me.Correlation)
            StringUtilities.sGetMaterialInfoNames(Me.Material)

            ' Gives "display name {correlation node name}", which also serves as the tab text and
            ' series name.
            Return MaterialDisplayName & " {" & sCorrName & "}"

        End Function
    End Class

    ''' <summary>
    ''' Generates a list of materials with a specified property correlation
    ''' </summary>
    ''' <param name="Database">The PropertyDatabase object for the database in question</param>
    ''' <param name="sDependentVar">String containing the name of the property for which you want to search</param>
    ''' <param name="sMatNameFrmt">String containing the material name format used for the view</param>
    Public Shared Function GetListOfMaterialsWithPropertyCorrelation(ByVal Database As PropertyDatabase, _
                                                                    ByVal sDependentVar As String, _
                                                                    ByVal sMatNameFrmt As String) As List(Of CorrelationCompareMaterialListItem)

        'find all correlations for the dependent variable
        Dim allCorrWithDependentPropNameQuery = From Corr In Database.Correlation _
                                                Where Corr.DependentVariable.Name.Trim.ToLower = sDependentVar.Trim.ToLower

        Dim allDependentVarCorrelations = (From Corr In allCorrWithDependentPropNameQuery _
                                           Select Corr).Distinct

        ' Returns Nothing rather than an empty list when the property has no correlation or no
        ' material links to one, so callers must check for Nothing.
        If allDependentVarCorrelations.Count = 0 Then
            'there is no correlation applicable so return nothing
            Return Nothing
        End If

        'now find all of the links to these materials
        Dim AllLinks = (From Link In Database.MaterialCorrelationLink _
                        From Corr In allDependentVarCorrelations.ToList _
                       Where Link.CorrelationID = Corr.ID _
                       Select Link).Distinct


        'remember that it's possible to have more than one correlation of 
        'the same property for a material, so use a generic list to store the 
        'materials with their property correlations
        If AllLinks.Count = 0 Then
            'no links found so return nothing
            Return Nothing
        End If

        Dim PropCorrelationList As New List(Of CorrelationCompareMaterialListItem)
        For Each Link In AllLinks.ToList

            'for each item, grab the info and add to list
            Dim Mat As PropertyDatabaseMaterialInfo
            Dim Corr As PropertyDatabaseCorrelation

            Mat = DatabaseUtilites.GetMatInfo(Database, Link.MaterialID)
            Corr = DatabaseUtilites.GetCorrelation(Database, Link.CorrelationID)

            'display names
            Dim sMatDisplayName As String
            sMatDisplayName = StringUtilities.sGetEVVOTIXMaterialDisplayName(Database, Mat)

            Dim sNodeNames As List(Of String)
            sNodeNames = MaterialGroupView.GetListOfNodeNames(Mat, sMatNameFrmt, False, sMatDisplayName)

            ' A material listed under several node names for the chosen name format gives one list
            ' item per name, all sharing the same correlation.
            For Each sNodeName As String In sNodeNames
                Dim NewMatCorr As New CorrelationCompareMaterialListItem(Mat, Corr, sNodeName)
                PropCorrelationList.Add(NewMatCorr)
            Next
        Next


        Dim QueryResult As List(Of CorrelationCompareMaterialListItem)
        ' Items are grouped by material ID. Items with the same ID keep the order of their links.
        QueryResult = (From itm In PropCorrelationList Order By itm.Material.ID Select itm).Distinct.ToList

        Return QueryResult
    End Function

    Public Shared Function RemoveDuplicateWords(v As String) As String
        Dim wordDictionary As New Dictionary(Of String, Boolean)
        Dim ResultString As New Text.StringBuilder

        ' Words are split on spaces, commas, semicolons and periods and compared without case. The
        ' first spelling is kept and the punctuation is dropped. For example, "Steel, steel
        ' alloy." gives "Steel alloy", and input with no words gives "".
        For Each s As String In v.Split(New Char() {" "c, ","c, ";"c, "."c}, StringSplitOptions.RemoveEmptyEntries)
            Dim temp As String = s.ToLower
            If Not wordDictionary.ContainsKey(temp) Then
                ResultString.Append(s).Append(" "c)
                wordDictionary.Add(temp, True)
            End If
        Next
        Return ResultString.ToString().Trim()
    End Function


    ''' <summary>
    ''' Compares correlations of different materials in a spline chart
    ''' </summary>
    Shared Sub CompareCorrelationItems(ByRef Frm As MaterialPropertiesExplorerForm, _
                                       ByVal CompareItmList As List(Of CorrelationCompareMaterialListItem))



        ' With an empty list the chart, grid and tabs are left as they were.
        If CompareItmList.Count = 0 Then
            Exit Sub
        End If

        'clear the chart and grid view
        InitializeChart(Frm.CorrelationCompareChart)
        ' The grid must be reset before any curve is added, because each curve looks up
        ' "IndependentVariableColumn" and adds its own column.
        InitializeGrid(Frm.CorrelationCompareGridView)

        'remove all pages from the correlation info tab
        Frm.CorrCompCorrelationInfoTabControl.TabPages.Clear()

        'clear the series from the chart
        Frm.CorrelationCompareChart.Series.Clear()


        For Each itm As CorrelationCompareMaterialListItem In CompareItmList
            'add a new tab page for each correlation info
            Dim NewTabPage As New CorrelationInfoTabPage
            Frm.CorrCompCorrelationInfoTabControl.TabPages.Add(NewTabPage)

            'add correlation info
            Dim CorrInfo As New Text.StringBuilder("Correlation Information for Material:")
            CorrInfo.AppendLine(StringUtilities.sGetMaterialInfoHeader)
            CorrInfo.AppendLine(StringUtilities.sGetMaterialInfo(itm.Material))
            CorrInfo.AppendLine(StringUtilities.sGetCorrelationInfo(itm.Correlation))

            NewTabPage.CorrelationInfoTextBox.Text = CorrInfo.ToString
            NewTabPage.Text = itm.ToString

            AddPointsToSplineChart(Frm, Frm.CorrelationCompareChart, Frm.CorrelationCompareGridView, itm.ToString, itm.Correlation)
        Next

        'set axis titles
        Dim sXaxis As String = ""
        Dim sYaxis As String = ""

        ' Axis titles come from the first item only, so all compared items are expected to share
        ' the same property and independent variable. The units shown are the selected ones, not
        ' the correlation's own.
        With CompareItmList.Item(0).Correlation
            sXaxis = .IndependentVariables(0).Name & " [" & Frm.CorrCompareXaxisUnitsComboBox.Text & "]"
            sYaxis = .DependentVariable.Name & " [" & Frm.CorrCompareYaxisUnitsComboBox.Text & "]"
        End With

        ' In a chart area, Axes(0) is the X axis and Axes(1) is the Y axis.
        Frm.CorrelationCompareChart.ChartAreas(0).Axes(1).Title = sYaxis
        Frm.CorrelationCompareChart.ChartAreas(0).Axes(0).Title = sXaxis

    End Sub


    ''' <summary>
    ''' Adds points to a chart with lower, normal and upper ranges for correlations
    ''' </summary>
    ''' <param name="Frm">Form containing chart and grid</param>
    ''' <param name="MyChart">Chart to which property points will be added; must contain ref to ensure actions are reflected in calling routine</param>
    ''' <param name="MyGrid">Grid to which property points will be added; must make reference to ensure actions are reflected in calling routine</param>
    ''' <param name="sCurveName">Name of the series which will be added to the grid and chart</param>
    ''' <param name="MyCorrelation">Correlation from which points will be acquired</param>
    Public Shared Sub AddPointsToSplineChart(ByRef Frm As MaterialPropertiesExplorerForm, _
                                                     ByRef MyChart As Chart, _
                                                     ByRef MyGrid As DataGridView, _
                                                    ByVal sCurveName As String, _
                                                    ByRef MyCorrelation As PropertyDatabaseCorrelation)
        Dim sSeriesName As String = ""

        'get the user selected units
        Dim sYaxisUnits As String = Frm.CorrCompareYaxisUnitsComboBox.Text
        Dim sXaxisUnits As String = Frm.CorrCompareXaxisUnitsComboBox.Text

        'get the series name from the desired curve name
        sSeriesName = sCurveName

        'with the Correlation, rename the X axis column header in the DataGridView and
        'calculate the curve

        'rename the x axis column
        Dim sColHead As String
        With MyCorrelation
            sColHead = .IndependentVariables(0).Name & " [" & sXaxisUnits & "]"
        End With
        If MyGrid.Columns("IndependentVariableColumn").HeaderText <> sColHead Then
            'renames
            MyGrid.Columns("IndependentVariableColumn").HeaderText = sColHead
        End If

        'calculate the curve with value pairs
        Dim Calc As New PropertyCalculator


        'get the x range
        Dim dMinVal As Double = CDbl(Frm.CorrCompareMinXNumericUpDown.Value)
        Dim dMaxVal As Double = CDbl(Frm.CorrCompareMaxXNumericUpDown.Value)
        Dim dStep As Double = CDbl(Frm.CorrCompareXStepNumericUpDown.Value)

        Dim dLowRange As Double = MyCorrelation.IndependentVariables(0).LowValue
        Dim dHighRange As Double = MyCorrelation.IndependentVariables(0).HighValue
        ' A correlation whose low and high bounds are equal is treated as valid from 0 to twice
        ' that value. For example, 300..300 becomes 0..600, so the low/normal/high split still has
        ' a non-empty middle.
        If dHighRange = dLowRange Then
            dLowRange = 0
            dHighRange = 2 * dHighRange
        End If

        'convert the ranges to the units of the dropdown list
        Dim UOM As Object = UOMAccess.FindUOMFromTitle(MyCorrelation.IndependentVariables(0).UOMobjTitle)
        ' The bounds are converted into the selected X units only when a unit object is found for
        ' the variable's unit title. Otherwise they stay in the correlation's own units while the
        ' curves are asked for in the selected units.
        If Not UOM Is Nothing Then
            dLowRange = UOM.Convert(MyCorrelation.IndependentVariables(0).Units, sXaxisUnits, dLowRange)
            dHighRange = UOM.Convert(MyCorrelation.IndependentVariables(0).Units, sXaxisUnits, dHighRange)
        End If

        Calc.Correlation = MyCorrelation

        ' Three curves are calculated: from the user's minimum up to the correlation's low bound,
        ' across the overlap of the user range and the correlation range, and from the high bound
        ' up to the user's maximum. The outer two are drawn as extrapolations.
        Dim PointsPrev As List(Of PointValuePair) = Calc.CalculateCurve(dMinVal, dLowRange, dStep, sXaxisUnits, sYaxisUnits).Points
        Dim PointsNext As List(Of PointValuePair) = Calc.CalculateCurve(dHighRange, dMaxVal, dStep, sXaxisUnits, sYaxisUnits).Points

        Dim Points As List(Of PointValuePair) = Calc.CalculateCurve(Math.Max(dLowRange, dMinVal), Math.Min(dHighRange, dMaxVal), dStep, sXaxisUnits, sYaxisUnits).Points


        'set the name if the series name is already present in the chart
        Dim SeriesList As New List(Of String)
        For Each ExistingSer As Series In MyChart.Series
            SeriesList.Add(ExistingSer.Name)
        Next
        ' Series names must be unique in the chart and also name the grid column. A repeated name
        ' gets " (1)", " (2)" and so on, whichever is first free. For example, a second "Steel
        ' {A}" becomes "Steel {A} (1)".
        If SeriesList.Contains(sSeriesName) Then
            Dim iIndex As Integer = 1
            Dim sString As String = sSeriesName

            sSeriesName &= " (" & iIndex & ")"
            Do While True
                sSeriesName = sString & " (" & iIndex & ")"
                If SeriesList.Contains(sSeriesName) Then
                    iIndex += 1
                Else
                    Exit Do
                End If
            Loop
        End If

        'rename the y axis column
        With MyCorrelation
            sColHead = sSeriesName & " " & .DependentVariable.Name & " [" & sYaxisUnits & "]"
        End With
        'add the series to the grid
        MyGrid.Columns.Add(sSeriesName, sColHead)

        'add the series name and color formatting to the chart series collection
        Dim ser As Series = MyChart.Series.Add(sSeriesName)
        ser.ChartType = SeriesChartType.Spline

        'clear the series
        ser.Points.Clear()
        ' The normal range is drawn thicker (5) than the extrapolated ranges (2) so the two can be
        ' told apart.
        ser.BorderWidth = 5


        Dim SerItemPrev As Series = MyChart.Series.Add(sSeriesName & " (low extrap.)")
        SerItemPrev.ChartType = SeriesChartType.Spline

        'clear the series
        SerItemPrev.Points.Clear()
        SerItemPrev.BorderWidth = 2
        SerItemPrev.BorderDashStyle = ChartDashStyle.DashDot


        Dim SerItmPost As Series = MyChart.Series.Add(sSeriesName & " (high extrap.)")
        SerItmPost.ChartType = SeriesChartType.Spline
        SerItmPost.BorderWidth = 2
        SerItmPost.BorderDashStyle = ChartDashStyle.DashDot

        'make sure there are enough rows
        Dim iSampleSize As Integer = PointsPrev.Count + Points.Count + PointsNext.Count
        ' The grid only grows: it keeps as many rows as the longest curve added so far.
        If MyGrid.Rows.Count < iSampleSize Then
            MyGrid.Rows.Add(iSampleSize - MyGrid.Rows.Count)
        End If

        'populate the grid and the series
        Dim iIVColIndex As Integer = MyGrid.Columns.Item("IndependentVariableColumn").Index
        ' The Y column is found by the unique series name given to it above.
        Dim iPrpColIndex As Integer = MyGrid.Columns.Item(sSeriesName).Index

        For Each Pt As PointValuePair In PointsPrev
            SerItemPrev.Points.Add(Pt.YValue).XValue = Pt.XValue
            AddPointToGrid(MyGrid, iIVColIndex, iPrpColIndex, Pt)
        Next

        For Each Pt As PointValuePair In Points
            ser.Points.Add(Pt.YValue).XValue = Pt.XValue

            AddPointToGrid(MyGrid, iIVColIndex, iPrpColIndex, Pt)
        Next

        For Each Pt As PointValuePair In PointsNext
            SerItmPost.Points.Add(Pt.YValue).XValue = Pt.XValue

            AddPointToGrid(MyGrid, iIVColIndex, iPrpColIndex, Pt)

        Next


        'apply palette to get colors
        MyChart.ApplyPaletteColors()

        'give the extrapolated series the same color as the main series
        SerItmPost.Color = ser.Color
        ' ser.Color is read only after ApplyPaletteColors. Before that call an automatically
        ' colored series has no color assigned yet, so the extrapolated series could not copy it.
        SerItemPrev.Color = ser.Color

        ' Each correlation gets a single legend entry; the dash-dot extrapolation series share its
        ' color instead.
        SerItemPrev.IsVisibleInLegend = False
        SerItmPost.IsVisibleInLegend = False

        'reduce the font size
        MyChart.Legends(0).Font = New Font("Arial", 8)

    End Sub

    ''' <summary>
    ''' Adds a point to curve points with a check to prevent duplicate independent variable values
    ''' </summary>
    ''' <param name="MyGrid">The grid to which point points will be added</param>
    ''' <param name="Pt">Point value pair to add</param>
    Private Shared Sub AddPointToGrid(ByVal MyGrid As DataGridView, _
                                      ByVal iIVColIndex As Integer, _
                                      ByVal iPrpColIndex As Integer, _
                                      ByVal Pt As PointValuePair)

        'populate the grid and the series
        ' Rows are shared by all compared curves and are paired by X value. A row already holding
        ' this X gets only the Y; if this curve already has a Y there, the point is skipped.
        Dim iTarget As Integer = -1
        For i As Integer = 0 To MyGrid.Rows.Count - 1
            ' The empty row for user input stays last and is never filled here.
            If MyGrid.Rows(i).IsNewRow Then Exit For
            Dim XCell As Object = MyGrid(iIVColIndex, i).Value
            If XCell Is Nothing Then
                If iTarget < 0 Then iTarget = i
            ElseIf Pt.XValue = CDbl(XCell) Then
                If MyGrid(iPrpColIndex, i).Value Is Nothing Then
                    'fill only the dependent variable
                    MyGrid(iPrpColIndex, i).Value = Pt.YValue
                End If
                Return
            End If
        Next

        'fill both independent and dependent variables in the first free row
        If iTarget < 0 Then iTarget = MyGrid.Rows.Add()
        MyGrid(iIVColIndex, iTarget).Value = Pt.XValue
        MyGrid(iPrpColIndex, iTarget).Value = Pt.YValue


    End Sub

    ''' <summary>
    ''' Assigns units combo box items for the correlation compare section
    ''' </summary>
    Shared Sub SetAxisUnitsComboBoxItems(ByRef Frm As MaterialPropertiesExplorerForm, _
                                         ByVal CompareItmList As List(Of CorrelationCompareMaterialListItem))
        If CompareItmList.Count = 0 Then
            Exit Sub
        End If

        'this gets comparable units based on the units of the first item in the list
        'correlations of the same property are expected to have identical or 
        'convertible units to lessen the chance of human data entry error

        'get the list of units for the first item
        Dim XaxisUnits As List(Of String)
        Dim YaxisUnits As List(Of String)

        Frm.CorrCompareXaxisUnitsComboBox.Items.Clear()
        Frm.CorrCompareYaxisUnitsComboBox.Items.Clear()

        Dim UOMDependent As Object = UOMAccess.FindUOMFromTitle(CompareItmList.Item(0).Correlation.DependentVariable.UOMobjTitle)
        Dim UOMIndependent As Object = UOMAccess.FindUOMFromTitle(CompareItmList.Item(0).Correlation.IndependentVariables(0).UOMobjTitle)

        ' If either unit object is not found, both lists stay empty and the unit text is left
        ' unchanged.
        If Not UOMDependent Is Nothing AndAlso _
           Not UOMIndependent Is Nothing Then
            ' The unit objects are declared Object, so title and Convert are resolved by late
            ' binding at run time.
            XaxisUnits = UOMAccess.GetListOfUnits(UOMIndependent.title)
            YaxisUnits = UOMAccess.GetListOfUnits(UOMDependent.title)

            Frm.CorrCompareXaxisUnitsComboBox.Items.AddRange(XaxisUnits.ToArray)
            Frm.CorrCompareYaxisUnitsComboBox.Items.AddRange(YaxisUnits.ToArray)

            'Make sure text in textboxes is in list, set to the current correlation
            'using the first index (units of first item)
            ' if it's not, set the text to the correlation's units
            If Not XaxisUnits.Contains(Frm.CorrCompareXaxisUnitsComboBox.Text.Trim) Then
                ' A unit already chosen is kept if it is valid for this property. Otherwise the
                ' first item's own unit is selected.
                Frm.CorrCompareXaxisUnitsComboBox.Text = CompareItmList.Item(0).Correlation.IndependentVariables(0).Units
            End If
            If Not YaxisUnits.Contains(Frm.CorrCompareYaxisUnitsComboBox.Text.Trim) Then
                Frm.CorrCompareYaxisUnitsComboBox.Text = CompareItmList.Item(0).Correlation.DependentVariable.Units
            End If

        End If


    End Sub


    ''' <summary>
    ''' Replaces spaces with line breaks in the string in order to make long tooltips much more readable
    ''' </summary>
    ''' <param name="strOrig">Original string</param>
    ''' <returns>New string with linebreaks</returns>
    Shared Function SplitToolTip(ByVal strOrig As String) As String

        ' This makes long tooltips MUCH more readable.
        Const chSep = " "
        Const chReplace = (vbCrLf)
        Dim strarSplit() As String
        Dim str As String
        Dim strLine As String = ""
        Dim strNew As String = ""


        ' Splits on single spaces only; every word is put back with a trailing space.
        strarSplit = strOrig.Split(chSep)
        For Each str In strarSplit
            strLine += str & chSep
            ' A break is inserted once a line passes 70 characters, so a line can run past 70 by
            ' up to one word.
            If Len(strLine) > 70 Then
                strNew += strLine + chReplace
                strLine = ""
            End If
        Next str
        ' If the text after the last break is under 8 characters (trailing space included), the
        ' last CrLf (2 characters) is removed so the short tail joins the previous line. For
        ' example, a 72-character line followed by "end " gives one line, not a line plus a
        ' four-character orphan. The length check skips this when no break was ever added.
        If Len(strLine) < 8 AndAlso strNew.Length >= 2 Then
            strNew = strNew.Substring(0, strNew.Length - 2)
        End If

        SplitToolTip = strNew + strLine

    End Function


    ''' <summary>
    ''' Plots a single correlation with the chart rebuilt from scratch: legends, series and areas
    ''' are all removed, so no legend remains.
    ''' </summary>
    Shared Sub AddPointsToSplineChart(ByVal MyChart As Chart, _
                                      ByVal Correlation As PropertyDatabaseCorrelation)

        'Updates the chart and the grid with correlation information for the material
        Dim Calc As New PropertyCalculator
        Dim Points As List(Of PointValuePair)
        ' Curve resolution is a fixed 100 points.
        Dim iNumPts As Integer = 100

        With Calc
            .Correlation = Correlation
            Points = .CalculateCurve(iNumPts).Points
        End With

        'set the axes
        'set titles for spline chart
        With MyChart


            .Legends.Clear()
            .Series.Clear()
            .ChartAreas.Clear()
            .ChartAreas.Add("Correlation Curve")



            'add the current series
            Dim ser As Series = .Series.Add("Property")
            ser.ChartType = SeriesChartType.Spline

            ' now iterate through the points list and add
            If Correlation.FunctionalForm = CorrelationalForm.polynomial Then
                'add the points to the chart
                Dim RecordList As New List(Of PropertyDatabaseCorrelationPropertyTableTableRecords)

                ' Only polynomial fits that carry a property table also show their source data as
                ' markers.
                If Not Correlation.PropertyTable Is Nothing Then
                    'means the correlation was done by polynomial fitting so
                    'we should be able to grab points from the correlation data
                    Dim PointSer As Series = .Series.Add("Property Points")
                    PointSer.ChartType = SeriesChartType.Point
                    RecordList = Correlation.PropertyTable.TableRecords.ToList
                    ' The records are sorted by the first independent value so the markers follow
                    ' X order.
                    RecordList = _
                        (From Rec In RecordList _
                         Select Rec _
                         Order By Rec.IndependentVariableValues(0)).ToList

                    'now add
                    PointSer.Points.Clear()

                    PointSer.MarkerStyle = MarkerStyle.Circle
                    PointSer.MarkerColor = Color.DarkBlue
                    PointSer.MarkerSize = 6

                    For Each Rec In RecordList
                        PointSer.Points.Add(Rec.DependentVariableValue).XValue = Rec.IndependentVariableValues(0)
                    Next
                End If
            End If

            ser.Points.Clear()
            ser.BorderWidth = 2

            For Each Pt As PointValuePair In Points
                ser.Points.Add(Pt.YValue).XValue = Pt.XValue
            Next

            'set grid lines, labels, titles and range
            .ChartAreas(0).Axes(1).MinorGrid.Enabled = True
            .ChartAreas(0).Axes(1).MinorGrid.LineColor = Color.LightGray
            .ChartAreas(0).Axes(1).MinorGrid.LineDashStyle = ChartDashStyle.Dash

            .ChartAreas(0).Axes(0).MinorGrid.Enabled = True
            .ChartAreas(0).Axes(0).MinorGrid.LineColor = Color.LightGray
            .ChartAreas(0).Axes(0).MinorGrid.LineDashStyle = ChartDashStyle.Dash

            'set axes start value
            .ChartAreas(0).Axes(1).IsStartedFromZero = False

            'label format
            .ChartAreas(0).Axes(1).LabelStyle.Format = "G4"
            .ChartAreas(0).Axes(0).LabelStyle.Format = "G4"


            ' This single-curve view titles the axes in the correlation's own units, without
            ' conversion.
            .ChartAreas(0).Axes(1).Title = Correlation.DependentVariable.Name & _
                " (" & Correlation.DependentVariable.Units & ") "

            .ChartAreas(0).Axes(0).Title = Correlation.IndependentVariables(0).Name & _
                " (" & Correlation.IndependentVariables(0).Units & ")"

        End With

    End Sub

    ''' <summary>
    ''' Lists points from several correlations as point series, one per correlation, with a grid row
    ''' per point that records whether it lies outside the correlation's range.
    ''' </summary>
    Shared Sub AddPointsToSplineChart(ByRef MyChart As Chart, _
                                     ByRef MyGrid As DataGridView, _
                                     ByRef MyCorrelationTreeView As TreeView, _
                                     ByRef MyCorrInfoTextBox As TextBox, _
                                     ByVal MyCurveDict As Dictionary(Of PointValuePair, PropertyDatabaseCorrelation))


        'Updates the chart and the grid with correlation information for the material

        MyCorrelationTreeView.Nodes.Clear()
        MyGrid.Rows.Clear()
        MyCorrInfoTextBox.Clear()

        MyChart.Series.Clear()
        MyChart.ChartAreas.Clear()
        MyChart.ChartAreas.Add("Correlation Curves")

        Dim Imagelist As New ImageList

        Dim N As Integer = 1
        Dim Key As PointValuePair
        Dim PrevCorr As PropertyDatabaseCorrelation = Nothing
        Dim Ser As Series = Nothing

        Dim sSeriesName As String = ""
        Dim sExtrapComment As String = ""


        'cycle through the point and grab the correlation every time it changes from
        'the last point for the corresponding correlation
        For Each kvp As KeyValuePair(Of PointValuePair, PropertyDatabaseCorrelation) In MyCurveDict
            Key = kvp.Key
            ' A new series starts each time the correlation object changes by reference from the
            ' previous point. This relies on the dictionary enumerating each correlation's points
            ' together; a correlation that reappears later gets another "Correlation N" series.
            Dim Corr As PropertyDatabaseCorrelation = kvp.Value

            'if it hasn't changed since the last loop do nothing
            If Not Corr Is PrevCorr Then
                'create the new series
                sSeriesName = "Correlation " & N
                ' The tree node carries its correlation in Tag so that it can be looked up from
                ' the node later.
                MyCorrelationTreeView.Nodes.Add(sSeriesName).Tag = kvp.Value
                Ser = MyChart.Series.Add(sSeriesName)
                N += 1
                'set the properties of the series
                With Ser
                    .ChartType = SeriesChartType.Point
                    .Points.Clear()
                    .BorderWidth = 2
                End With

                'set the necessary column names for the grid
                Dim sColumnName As String = Corr.IndependentVariables(0).Name & _
                         " [" & Corr.IndependentVariables(0).Units & "]"
                ' With several correlations, the headers end up showing the names and units of the
                ' last correlation processed.
                If MyGrid.Columns("IndependentVariableColumn").HeaderText <> sColumnName Then
                    'renames the independent variable column heading
                    MyGrid.Columns("IndependentVariableColumn").HeaderText = sColumnName
                End If

                sColumnName = Corr.DependentVariable.Name & " [" & Corr.DependentVariable.Units & "]"
                If MyGrid.Columns("PropertyValueColumn").HeaderText <> sColumnName Then
                    'renames the dependent variable column heading
                    MyGrid.Columns("PropertyValueColumn").HeaderText = sColumnName
                End If

            End If

            'see if the property is extrapolated
            sExtrapComment = "Normal"
            ' The comparisons are strict, so a point exactly on the low or high bound counts as
            ' "Normal". The comparison is made against X as stored in the dictionary, without unit
            ' conversion.
            If Corr.IndependentVariables(0).LowValue > Key.XValue Then
                sExtrapComment = "Extrapolated below correlation's low " & Corr.IndependentVariables(0).Name
            End If
            If Corr.IndependentVariables(0).HighValue < Key.XValue Then
                sExtrapComment = "Extrapolated above correlation's high " & Corr.IndependentVariables(0).Name
            End If
            'add the key values to the series
            Ser.Points.Add(Key.YValue).XValue = Key.XValue

            'add the points to the grid
            Dim iRow As Integer = MyGrid.Rows.Add
            ' The grid must already contain these four named columns; this routine renames headers
            ' but never creates columns.
            MyGrid.Item(MyGrid.Columns("IndependentVariableColumn").Index, iRow).Value = Key.XValue
            MyGrid.Item(MyGrid.Columns("PropertyValueColumn").Index, iRow).Value = Key.YValue
            MyGrid.Item(MyGrid.Columns("CorrelationNameColumn").Index, iRow).Value = sSeriesName
            MyGrid.Item(MyGrid.Columns("CorrelationRelevanceColumn").Index, iRow).Value = sExtrapComment

            'set the new correlation value 
            PrevCorr = kvp.Value
        Next

        'set axes
        With MyChart
            .ChartAreas(0).Axes(1).MinorGrid.Enabled = True
            .ChartAreas(0).Axes(1).MinorGrid.LineColor = Color.LightGray
            .ChartAreas(0).Axes(1).MinorGrid.LineDashStyle = ChartDashStyle.Dash

            .ChartAreas(0).Axes(0).MinorGrid.Enabled = True
            .ChartAreas(0).Axes(0).MinorGrid.LineColor = Color.LightGray
            .ChartAreas(0).Axes(0).MinorGrid.LineDashStyle = ChartDashStyle.Dash

            'set axes start value
            .ChartAreas(0).Axes(1).IsStartedFromZero = False

            'label format
            .ChartAreas(0).Axes(1).LabelStyle.Format = "G4"
            .ChartAreas(0).Axes(0).LabelStyle.Format = "G4"


        End With

        'assign the image list to the treeview
        MyCorrelationTreeView.ImageList = Imagelist


    End Sub
    ''' <summary>
    ''' Initializes the spline chart
    ''' </summary>
    ''' <param name="MyChart">Chart to which property points will be added; must contain ref to ensure actions are reflected in calling routine</param>
    Private Shared Sub InitializeChart(ByRef MyChart As Chart)

        'clears the item in the chart

        MyChart.ChartAreas.Clear()
        ' The area is recreated under a fixed name; series already in the chart are not removed
        ' here.
        MyChart.ChartAreas.Add("Correlation Curves")

        With MyChart.ChartAreas("Correlation Curves")
            .Axes(1).MajorGrid.LineColor = Color.DarkGray
            .Axes(0).MajorGrid.LineColor = Color.DarkGray

            .Axes(1).MajorGrid.LineDashStyle = ChartDashStyle.Dash
            .Axes(0).MajorGrid.LineDashStyle = ChartDashStyle.Dash

            .Axes(1).MinorGrid.Enabled = True
            .Axes(1).MinorGrid.LineColor = Color.LightGray
            .Axes(1).MinorGrid.LineDashStyle = ChartDashStyle.Dash

            .Axes(0).MinorGrid.Enabled = True
            .Axes(0).MinorGrid.LineColor = Color.LightGray
            .Axes(0).MinorGrid.LineDashStyle = ChartDashStyle.Dash

            'set axes start value
            .Axes(1).IsStartedFromZero = False

            'label format
            .Axes(1).LabelStyle.Format = "G4"
            .Axes(0).LabelStyle.Format = "G4"

            .Axes(1).LabelStyle.Font = New Font("Arial", 8)
            .Axes(0).LabelStyle.Font = New Font("Arial", 8)

        End With

    End Sub

    ''' <summary>
    ''' Sets the grid columns and clears the grid
    ''' </summary>
    ''' <param name="MyGrid">Grid to which property points will be added; must make reference to ensure actions are reflected in calling routine</param>
    Private Shared Sub InitializeGrid(ByRef MyGrid As DataGridView)
        'clears the items in the grid
        MyGrid.Rows.Clear()
        ' All columns are removed; only the X column is recreated, and each compared curve adds
        ' its own Y column.
        MyGrid.Columns.Clear()

        MyGrid.Columns.Add("IndependentVariableColumn", "Independent Variable")

    End Sub

    Public Shared Function sGetListFromSingleColumnGridView(ByVal GrdView As DataGridView) As List(Of String)
        'returns the non-empty values of the first column as a list
        Dim SelectedStrings As New List(Of String)

        Dim sCurrCellVal As String = ""
        For Each Row As DataGridViewRow In GrdView.Rows
            ' Cells that are Nothing or only whitespace, such as the new-row placeholder, are
            ' skipped. Kept values are returned untrimmed.
            sCurrCellVal = CType(Row.Cells(0).Value, String)
            If Not sCurrCellVal Is Nothing Then
                If sCurrCellVal.Trim <> "" Then
                    SelectedStrings.Add(sCurrCellVal)
                End If
            End If
        Next

        Return SelectedStrings


    End Function

End Class
End Namespace
