Imports MaterialDatabaseAccess.COMExtension
Imports MaterialDatabaseAccess.DatabaseViewCode
Imports MaterialDatabaseAccess.ObjectCompareCode
Imports MaterialDatabaseAccess.PropertyCalculationCode
Imports MaterialDatabaseAccess.UnitsOfMeasure

''' <summary>
''' Tests of name lookups, views, property calculation, units, object comparison and the COM and DLL
''' entry points, each against its own database from Build.
''' </summary>
Public Class PropertyTests

    <Fact>
    Public Sub LookupsAndReports_DescribeTheShippedMaterials()
        Dim Db = Build()
        Dim Steel = DatabaseUtilites.GetMatInfo(Db, 1)
        ' The names are joined with commas. The display name combines the material's name, code
        ' and product form.
        Assert.Equal("Carbon Steel,SA-214", StringUtilities.sGetMaterialInfoNames(Steel))
        Assert.Equal("Carbon steel", StringUtilities.sGetEVVOTIXMaterialName(Db, 1))
        Assert.Equal("Carbon steel 1 Tube (Welded)", StringUtilities.sGetEVVOTIXMaterialDisplayName(Db, Steel))
        Assert.Contains("ASME", StringUtilities.sGetDesignationInfo(Db, Steel))
        Assert.Contains("Carbon Steels", StringUtilities.sGetMaterialGroupInfo(Steel))
        Assert.Contains("Thermal Conductivity", StringUtilities.sGetCorrelationInfo(DatabaseUtilites.GetCorrelation(Db, 2)))
        ' "Unspec." is treated as no value and becomes an empty string.
        Assert.Equal("", StringUtilities.sCheckForUnspec("Unspec."))
        Dim Builder As New MaterialNameBuilder("{ID} {Name} <UNS> {ASTM} {Grade}", True)
        ' Tokens in braces and in angle brackets are filled from the material, and with True one
        ' name is built for each of Steel's two names. The test shows "{ID} {Name} <UNS> {ASTM}
        ' {Grade}" producing "1 Carbon Steel K01807 A214" and "1 SA-214 K01807 A214".
        Assert.Equal(New String() {"1 Carbon Steel K01807 A214", "1 SA-214 K01807 A214"}, Builder.sGetNameList(Steel).ToArray())
        Assert.Equal("#1", New MaterialNameBuilder("#<ID>", False).sGetNameList(Steel)(0))
        Assert.Equal(1, IntegerUtilities.iGetEVVOTIXCodeFromMaterialID(Db, 1))
        Assert.Equal(2, IntegerUtilities.iGetMaterialIDFromEVVOTIXCode(Db, 2))
        ' A code with no matching material comes back unchanged (77 gives 77). An unknown group
        ' name gives -32000, the not-found answer these lookups share.
        Assert.Equal(77, IntegerUtilities.iGetMaterialIDFromEVVOTIXCode(Db, 77))
        Assert.Equal(-32000, IntegerUtilities.iGetMaterialGroupID(Db, "none"))
        Assert.Equal(2, IntegerUtilities.iGetNumberOfMaterialsLinkedToCorrelation(DatabaseUtilites.GetCorrelation(Db, 2)))
        ' The group name matches after trimming and ignoring case: " user materials " finds User
        ' Materials.
        Assert.True(BooleanUtilities.bIsMaterialInGroup(Db, " user materials ", -1000))
        Assert.False(BooleanUtilities.bIsMaterialInGroup(Db, "Copper and Brass", 1))
        Assert.Contains("Tube (Welded)", ProductFormsList.AvailableProductForms)
    End Sub

    <Fact>
    Public Sub DatabaseViewAndMaterialList_BuildTreeAndGrid()
        Dim Db = Build()
        Dim View As New DatabaseView(Db, "{Name} {Grade}", Nothing, True)
        Assert.Equal(4, View.MaterialGroupList.Count)
        Dim Carbon = View.MaterialGroupList.First(Function(g) g.MaterialGroup.ID = 1)
        ' The node names follow the "{Name} {Grade}" pattern. A blank grade leaves the bare name,
        ' as "Carbon Steel" shows.
        Assert.Equal(New String() {"Carbon Steel", "My Steel", "SA-214"}, Carbon.MaterialInfoList.Select(Function(m) m.NodeName).OrderBy(Function(s) s).ToArray())
        Dim SteelNode = Carbon.MaterialInfoList.First(Function(m) m.ID = 1)
        SteelNode.BuildPropertyList()
        ' BuildPropertyList is called first, before PropertyInfoList is read, so each material
        ' node builds its property list on demand.
        Assert.Contains(SteelNode.PropertyInfoList, Function(p) p.NodeName = "Density" AndAlso p.CorrelationInfoList.Count = 1)
        ' A group whose name holds "all" inside a word is shown, and a link row stored twice lists its correlation once.
        DatabaseUtilites.AddMaterialGroup(Db, "Nickel Alloys", True)
        ' Concatenating the link array with itself stores every material-correlation row twice.
        Db.MaterialCorrelationLink = Db.MaterialCorrelationLink.Concat(Db.MaterialCorrelationLink).ToArray()
        View = New DatabaseView(Db, "{Name}", Nothing, True)
        Assert.Contains(View.MaterialGroupList, Function(g) g.MaterialGroup.Name = "Nickel Alloys")
        SteelNode = View.MaterialGroupList.First(Function(g) g.MaterialGroup.ID = 1).MaterialInfoList.First(Function(m) m.ID = 1)
        SteelNode.BuildPropertyList()
        Assert.All(SteelNode.PropertyInfoList, Sub(p) Assert.Equal(p.CorrelationInfoList.Count, p.CorrelationInfoList.Select(Function(c) c.Correlation.ID).Distinct().Count()))

        Dim List = DatabaseUtilites.BuildMaterialList(Db)
        Assert.Equal(4, List.RowCount)
        ' The grid has thirteen columns. Column 9 joins a name with the composition ("SA-214
        ' C-Si"), and column 12 holds "1" for this material.
        Assert.Equal(13, List.ColumnCount)
        Dim Row = List.RowList.First(Function(r) r.ColumnValues(0) = "1")
        Assert.Equal("SA-214 C-Si", Row.ColumnValues(9))
        Assert.Equal("1", Row.ColumnValues(12))
        ' With no materials loaded, the list still has a row: cell (1, 0) holds the explanatory
        ' message.
        Assert.Equal("No material data were loaded.", DatabaseUtilites.BuildMaterialList(New PropertyDatabase).MaterialDataItem(1, 0))
    End Sub

    <Fact>
    Public Sub PropertyCalculator_EveryFormAtAPointWithUnits()
        Dim Db = Build()
        Dim Calc As New PropertyCalculator
        Dim At = Function(mat As Integer, prop As PhysicalProperty, t As Double, tu As String, vu As String) As Double
                     ' FindCorrelation picks the correlation that Calc keeps, so the following
                     ' CalculatePointValue call works on it.
                     Calc.FindCorrelation(Db, mat, prop, t)
                     Return Calc.CalculatePointValue(t, tu, vu)
                 End Function
        Assert.Equal(7837.0, At(1, PhysicalProperty.Density, 100, "C", "kg/m3"), 6)
        ' The same density as the line above, divided by 16.018463373960138 to turn kg/m3 into
        ' lb/ft3.
        Assert.Equal(7837.0 / 16.018463373960138, At(1, PhysicalProperty.Density, 100, "C", "lb/ft3"), 6)
        Assert.Equal(47.55, At(1, PhysicalProperty.ThermalConductivity, 250, "C", "W/m-K"), 6)
        Assert.Equal(212 * 300 ^ 0.12, At(1, PhysicalProperty.SpecificHeatCapacity, 300, "K", "J/kg-K"), 6)
        ' 26.85 C and 300 K are the same temperature and give the same value, so the input is
        ' converted to the correlation's own unit before 300 enters the power law.
        Assert.Equal(212 * 300 ^ 0.12, At(1, PhysicalProperty.SpecificHeatCapacity, 26.85, "C", "J/kg-K"), 6)
        Assert.Equal(203 * Math.Exp(-0.035), At(1, PhysicalProperty.ModulusOfElasticity, 100, "C", "GPa"), 6)
        Assert.Equal(230.0, At(1, PhysicalProperty.YieldStrength, 20, "C", "MPa"), 6)
        Assert.Equal(0.000016 + 0.000001 * Math.Log(4), At(2, PhysicalProperty.CoefficientOfThermalExpansion, 400, "C", "1/C"), 12)
    End Sub

    <Fact>
    Public Sub PropertyCalculator_RulesForRangesCachesAndMissingData()
        Dim Db = Build()
        Dim Calc As New PropertyCalculator
        Assert.Equal(7, Calc.FindCorrelation(Db, 2, PhysicalProperty.Density, 100).ID)
        ' Material 2 has a 20-300 C density correlation (7) and a 300-800 C one (8). 900 C lies
        ' above both ranges and still gets 8.
        Assert.Equal(8, Calc.FindCorrelation(Db, 2, PhysicalProperty.Density, 600).ID)
        Assert.Equal(8, Calc.FindCorrelation(Db, 2, PhysicalProperty.Density, 900).ID)
        Dim CachedItems = Db.CorrelationCacheList.Count
        ' Repeating the same lookup leaves CorrelationCacheList the same length, so a cached
        ' answer is reused rather than added again.
        Assert.Equal(8, Calc.FindCorrelation(Db, 2, PhysicalProperty.Density, 900).ID)
        Assert.Equal(CachedItems, Db.CorrelationCacheList.Count)
        Assert.Null(Calc.FindCorrelation(Db, 3, PhysicalProperty.YieldStrength, 100))
        ' Lookups for data a material lacks return Nothing rather than throwing.
        Assert.Null(Calc.FindCorrelation(Db, 1, PhysicalProperty.TensileStrength, 100))
        Assert.Equal(PhysicalProperty.TensileStrength, PropertyCalculator.iGetEnumFromPropertyName("Tensile Strength"))
        Calc.Correlation = DatabaseUtilites.GetCorrelation(Db, 10)
        ' Correlation 10 gives 8530 even at 5000 with no units. An empty unit string is accepted,
        ' while an unknown unit gives RMISS.
        Assert.Equal(8530.0, Calc.CalculatePointValue(5000))
        Assert.Equal(8530.0, Calc.CalculatePointValue(100, "C", ""))
        Assert.Equal(PropertyCalculator.RMISS, Calc.CalculatePointValue(100, "C", "bogus"))
        Calc.Correlation = DatabaseUtilites.GetCorrelation(Db, 5)
        ' Correlation 5 answers RMISS at 0, and only two points come back from the -10 to 20 C
        ' range in steps of 10. A range of zero width yields no points.
        Assert.Equal(PropertyCalculator.RMISS, Calc.CalculatePointValue(0))
        Assert.Equal(2, Calc.CalculateCurvePoints(-10, 20, 10, "C", "1/C").Count)
        Assert.Empty(Calc.CalculateCurvePoints(5, 5, 1, "C", "1/C"))
    End Sub

    <Fact>
    Public Sub PropertyCurve_BuiltAcrossRangesAndInterpolated()
        Dim Db = Build()
        Dim Curve = DatabaseUtilites.BuildPropertyCurve(Db, 2, PhysicalProperty.Density, 200, 400, 100, "C", "kg/m3")
        ' The curve from 200 to 400 C in steps of 100 spans both density correlations of material
        ' 2, which is why two correlations are listed.
        Assert.Equal(New Double() {7840, 7810, 7768}, Curve.Points.Select(Function(p) Math.Round(p.YValue, 6)).ToArray())
        Assert.Equal(2, Curve.Correlations.Count)
        ' 250 lies midway between the points 7840 at 200 and 7810 at 300, so linear interpolation
        ' gives 7825.
        Assert.Equal(7825.0, PropertyCalculator.InterpolateCurve(Curve, 250), 6)
        Assert.Equal(7702.0, Curve.CorrelationCalc(600, "C", "kg/m3"), 6)
        ' The test expects 7702 at 600 C, and 7636 at 1000 C with False passed as the fourth
        ' argument.
        Assert.Equal(7636.0, Curve.CorrelationCalc(1000, "C", "kg/m3", False), 6)
        Dim Calc As New PropertyCalculator With {.Correlation = DatabaseUtilites.GetCorrelation(Db, 9)}
        ' On correlation 9 the curve runs over the correlation's own range in five steps; it ends
        ' at 21.2 and takes its CurveType from the property.
        Dim Whole = Calc.CalculateCurve(5)
        Assert.Equal(PhysicalProperty.ThermalConductivity, Whole.CurveType)
        Assert.Equal(21.2, Whole.Points.Last().YValue, 6)
    End Sub

    <Fact>
    Public Sub UOMAccess_ListsConvertsAndRejectsUnits()
        UOMAccess.GetUOMData()
        Assert.Contains("Thermal Conductivity", UOMAccess.GetListOfUOM())
        ' Titles match without regard to case. The unit list can be reached by index or by title
        ' and is the same either way.
        Dim iTemp As Integer = UOMAccess.FindUOMIndexFromTitle("temperature")
        Assert.Equal(New String() {"C", "F", "K", "R"}, UOMAccess.GetListOfUnits(iTemp).ToArray())
        Assert.Equal(UOMAccess.GetListOfUnits("Temperature"), UOMAccess.GetListOfUnits(iTemp))
        ' 100 C is 212 F. Converting between two identical names that are not units returns the
        ' value unchanged, 5 stays 5.
        Assert.Equal(212.0, UOMAccess.Convert(iTemp, "C", "F", 100), 9)
        Assert.Equal(5.0, UOMAccess.Convert(iTemp, "x", "x", 5))
        ' The title is trimmed before matching, and 1 ksi comes back as 1000 psi.
        Assert.Equal(1000.0, UOMAccess.FindUOMFromTitle(" Mechanical Stress ").Convert("ksi", "psi", 1), 6)
        Assert.False(UOMAccess.IsInvalidUnit("F", iTemp))
        ' Unit names are case-sensitive: "F" is valid, while "f" is not.
        Assert.True(UOMAccess.IsInvalidUnit("f", iTemp))
        Assert.Equal(-32000, UOMAccess.FindUOMIndexFromTitle("Nothing such"))
        Assert.Empty(UOMAccess.GetListOfUnits("Nothing such"))
        UOMAccess.InterrogateUOMObjects()
        UOMAccess.Release()
        ' Convert still works after Release, so the unit data are loaded again when next needed.
        Assert.Equal(32.0, UOMAccess.Convert(iTemp, "C", "F", 0), 9)
    End Sub

    <Fact>
    Public Sub ObjectComparer_MessagesAndClone()
        Dim Db = Build()
        Dim Original = DatabaseUtilites.GetCorrelation(Db, 1)
        Dim Copy = CType(Original.Clone(), PropertyDatabaseCorrelation)
        ' Clone copies in depth: the dependent variable, constants, ranges and table records are
        ' new objects.
        Assert.NotSame(Original.DependentVariable, Copy.DependentVariable)
        Assert.NotSame(Original.Constants(0), Copy.Constants(0))
        Assert.NotSame(Original.IndependentVariables(0), Copy.IndependentVariables(0))
        Assert.NotSame(Original.PropertyTable.TableRecords(0), Copy.PropertyTable.TableRecords(0))
        Dim Comparer As New ObjectComparer
        Assert.True(Comparer.Equals(Original, Copy))
        Assert.Empty(Comparer.GetComparisonMessages(Original, Copy))
        Copy.DependentVariable.Units = "lb/ft3"
        Copy.ID = 99
        Assert.False(Comparer.Equals(Original, Copy))
        Dim Messages = Comparer.GetComparisonMessages(Original, Copy)
        ' Each difference message shows the two values in braces, and the ID change shows as
        ' "{99}".
        Assert.Contains(Messages, Function(m) m.Contains("{kg/m3}") AndAlso m.Contains("{lb/ft3}"))
        Assert.Contains(Messages, Function(m) m.Contains("{99}"))
        ' With bCompareID off, a copy differing only in ID compares equal again.
        Comparer.bCompareID = False
        Copy.DependentVariable.Units = "kg/m3"
        Assert.True(Comparer.Equals(Original, Copy))
        Assert.Equal({"One of the compared objects is Null. A comparison is not defined."}, Comparer.GetComparisonMessages(Original, Nothing))
        ' Distinct with this comparer keeps one of an object and its clone, so equal objects also
        ' hash alike.
        Assert.Single(New Object() {Original, Original.Clone()}.Distinct(Comparer))
        ' An array or a string that is Nothing on one side only is a difference, not a failure.
        Copy.DataInfo.Source = Nothing
        Assert.False(Comparer.Equals(Original, Copy))
        Assert.Contains("One of the compared objects is Null. A comparison is not defined.", Comparer.GetComparisonMessages(Original, Copy))
        Copy.DependentVariable.Units = Nothing
        ' A Nothing value prints as empty braces. The message lists the first object's value first
        ' and the second's last.
        Assert.Contains(Comparer.GetComparisonMessages(Copy, Original), Function(m) m.Contains("Units = {};") AndAlso m.EndsWith("Units = {kg/m3}"))
        ' Lists are compared element by element, however many elements they hold.
        Assert.True(Comparer.Equals(New List(Of Double) From {1.0}, New List(Of Double) From {1.0}))
        ' List messages name the element index, as ".Item[2]" for the third element, each side
        ' ending in ";".
        Assert.Equal({".Item[0] = {1};.Item[0] = {2};"}, Comparer.GetComparisonMessages(New List(Of Double) From {1.0}, New List(Of Double) From {2.0}))
        Assert.Equal({".Item[2] = {3};.Item[2] = {4};"}, Comparer.GetComparisonMessages(New List(Of Double) From {1.0, 2.0, 3.0}, New List(Of Double) From {1.0, 2.0, 4.0}))
        ' The debug dump ends on a date and on an empty array.
        ObjectComparer.RecurseProperties(Tuple.Create(Date.Today, New String() {}), 0)
    End Sub

    <Fact>
    Public Sub ComEntry_CreateObjectBuildsAndAnswersOutsideCallers()
        ' Db is typed Object, so every member call below is bound at run time, as it would be for
        ' an outside COM caller.
        Dim Db As Object = CreateObject("MaterialDatabaseAccess.PropertyDatabase")
        Assert.IsAssignableFrom(Of IPropertyDatabase)(Db)
        Db.UserDatabasePath = Path.Combine(LibDir, "UserMaterials.xml")
        Db.BuildDatabase()
        Assert.Equal(4, Db.MaterialCount)
        Assert.Equal(12, Db.CorrelationCount)
        Assert.Equal(13, Db.DesignationCount)
        Assert.Equal(7837.0, Db.CalculatePointProperty(1, PhysicalProperty.Density, 100.0, "C", "kg/m3"), 6)
        ' 500 F is 260 C: the 20-300 C correlation of stainless steel, not the 300-800 C one.
        Assert.Equal(7822.0, Db.CalculatePointProperty(2, PhysicalProperty.Density, 500.0, "F", "kg/m3"), 6)
        Assert.Equal(2, Db.GetMaterialIDFromEVVOTIXCode(2))
        Assert.Equal(3, Db.GetEVVOTIXCodeFromMaterialID(3))
        Assert.Equal("Admiralty brass", Db.GetEVVOTIXMaterialName(3))
        Assert.Equal("Admiralty Brass,SB-111 C44300", Db.GetMaterialNameByID(3))
        ' A full joined name and a single name both find their material, and an unknown name gives
        ' -32000.
        Assert.Equal(3, Db.GetMaterialIDFromName("Admiralty Brass,SB-111 C44300"))
        Assert.Equal(1, Db.GetMaterialIDFromName("SA-214"))
        Assert.Equal(-32000, Db.GetMaterialIDFromName("Unobtainium"))
        ' Material 3 has no mechanical design code, so it answers -32000.
        Assert.Equal(2, Db.GetMechanicalDesignCode(2))
        Assert.Equal(-32000, Db.GetMechanicalDesignCode(3))
        Assert.True(Db.IsMaterialInGroup("Copper and Brass", 3))
        Assert.Equal(500.0, Db.GetCorrelationHighLimit(1, PhysicalProperty.ModulusOfElasticity, "C"))
        Assert.Equal(-20.0, Db.GetCorrelationLowLimit(1, PhysicalProperty.Density, "C"))
        ' The limits are converted into the unit asked for: 500 C becomes 932 F and -20 C becomes
        ' -4 F.
        Assert.Equal(932.0, Db.GetCorrelationHighLimit(1, PhysicalProperty.Density, "F"), 9)
        Assert.Equal(-4.0, Db.GetCorrelationLowLimit(1, PhysicalProperty.Density, "F"), 9)
        Dim List As IMaterialDataList = Db.BuildMaterialList()
        Assert.Equal("Code", List.ColumnName(0))
        Db.UpdatePropertyGrid(1, PhysicalProperty.Density, 0, 200, 50, "C", "kg/m3")
        ' The grid runs 0 to 200 C in steps of 50. At 50 it gives 7870 - 0.33 × 50 = 7853.5, the
        ' same as the linear correlation evaluated in the next assert at 200.
        Assert.Equal(7853.5, Db.InterpolatePointFromGrid(1, PhysicalProperty.Density, 50), 6)
        Assert.Equal(7870 - 0.33 * 200, Db.CalculatePointFromCorrelation(1, PhysicalProperty.Density, 200, True, "C", "kg/m3"), 6)
        ' Each material keeps its own grid: brass's thermal conductivity, not carbon steel's.
        Db.UpdatePropertyGrid(1, PhysicalProperty.ThermalConductivity, 100, 300, 100, "C", "W/m-K")
        Db.UpdatePropertyGrid(3, PhysicalProperty.ThermalConductivity, 100, 300, 100, "C", "W/m-K")
        ' Brass's grid, from 100 to 300 C in steps of 100, gives 116.5 at 150 and 121.5 at 250.
        Assert.Equal(116.5, Db.InterpolatePointFromGrid(3, PhysicalProperty.ThermalConductivity, 150), 6)
        Assert.Equal(121.5, Db.CalculatePointFromCorrelation(3, PhysicalProperty.ThermalConductivity, 250, True, "C", "W/m-K"), 6)
        ' Brass has no yield strength: the lookups answer RMISS, and no grid is kept for it.
        Assert.Equal(PropertyCalculator.RMISS, Db.CalculatePointProperty(3, PhysicalProperty.YieldStrength, 100.0, "C", "MPa"))
        Assert.Equal(PropertyCalculator.RMISS, Db.GetCorrelationHighLimit(3, PhysicalProperty.YieldStrength, "C"))
        Assert.Equal(PropertyCalculator.RMISS, Db.GetCorrelationLowLimit(3, PhysicalProperty.YieldStrength, "C"))
        Db.UpdatePropertyGrid(3, PhysicalProperty.YieldStrength, 100, 300, 100, "C", "MPa")
        Assert.Equal(PropertyCalculator.RMISS, Db.InterpolatePointFromGrid(3, PhysicalProperty.YieldStrength, 150))
        Dim Mat As IMaterial = Db.Materials(0)
        Assert.Equal(1, Mat.ID)
        Assert.Equal(2, Mat.NameCount)
        ' The material is indexed by name, so Mat(1) is the second of its two names.
        Assert.Equal("SA-214", Mat(1))
        Dim Corr As ICorrelation = Db.Correlations(1)
        Assert.Equal(2, Corr.ID)
        Assert.Equal("Handbook data", CType(Corr.DataInfo, ICorrelationDataInfo).Sources(0))
        Assert.Equal(COMExtension.CorrelationalForm.tableinterpolation, Corr.FunctionalForm)
        Dim Table As ICorrelationPropertyTable = Corr.PropertyTable
        ' The COM table view has as many records as the stored table and exposes each
        ' DependentVariableValue as DependentVariable.
        Dim Stored = DatabaseUtilites.GetCorrelation(Db, 2).PropertyTable.TableRecords
        Assert.Equal(Stored.Length, Table.RecordCount)
        Assert.Equal(Stored(1).DependentVariableValue, Table(1).DependentVariable)
        Assert.Equal(5, CType(Db.Designations(4), IDesignation).ID)
        ' The ProgID "MaterialDatabaseAccess.CorrPropTabRec" creates a
        ' CorrelationPropertyTableRecord, so the name differs from the class.
        Assert.IsType(Of CorrelationPropertyTableRecord)(CreateObject("MaterialDatabaseAccess.CorrPropTabRec"))
        Db.ReleaseUOMobjects()
    End Sub

    <Fact>
    Public Sub DllExports_CreateReleaseAndRejectUnknownNames()
        Dim Ptr As IntPtr
        ' An empty name and an unknown name both return &H80040111 and leave Ptr at IntPtr.Zero.
        Assert.Equal(&H80040111, DllExportCode.DllExports.DllCreateObject("", Ptr))
        Assert.Equal(&H80040111, DllExportCode.DllExports.DllCreateObject("Other.Thing", Ptr))
        Assert.Equal(IntPtr.Zero, Ptr)
        ' Releasing a zero pointer returns -3201.
        Assert.Equal(-3201, DllExportCode.DllExports.ReleaseDatabase(IntPtr.Zero))
        ' A known ProgID returns 0 and a non-zero pointer, which ReleaseDatabase then frees with
        ' 0.
        Dim Code = DllExportCode.DllExports.DllCreateObject("MaterialDatabaseAccess.PropertyDatabase", Ptr)
        Assert.Equal(0, Code)
        Assert.NotEqual(IntPtr.Zero, Ptr)
        Assert.Equal(0, DllExportCode.DllExports.ReleaseDatabase(Ptr))
    End Sub

End Class
