' Exposes the material property database to COM clients as a late-bound IDispatch interface, with
' a fixed GUID and DispIds. Members fall into three groups: indexed access to materials,
' correlations and designations, each paired with a count property; loading from two XML files;
' and property calculation, either directly from a correlation or through a grid or correlation
' cached for a material and property. The PhysicalProperty enum selects which quantity a call
' works on, and unit strings name the units of the independent and dependent variables.
Imports System.Runtime.InteropServices
Imports MaterialDatabaseAccess.PropertyCalculationCode
Imports MaterialDatabaseAccess.XsdCode
Namespace COMExtension
''' <summary>
''' The Guid fixes the interface identity in COM registration, and InterfaceIsIDispatch makes
''' clients call members through IDispatch by name or DispId. Changing the Guid or any DispId breaks
''' clients already bound to the old values.
''' </summary>
<InterfaceType(ComInterfaceType.InterfaceIsIDispatch), ComVisible(True), Guid("CA1E6875-76D7-4381-B131-9BE963AF60D9")> _
Public Interface IPropertyDatabase
    ''' <summary>
    ''' This is a parameterised property, so COM sees it as a property that takes an index argument.
    ''' The count sits in the next DispId.
    ''' </summary>
    <DispId(1)> Property Materials(ByVal iIndx As Integer) As Material
    <DispId(2)> ReadOnly Property MaterialCount() As Integer
    <DispId(3)> Property Correlations(ByVal iIndx As Integer) As Correlation
    <DispId(4)> ReadOnly Property CorrelationCount() As Integer
    <DispId(5)> Property Designations(ByVal iIndx As Integer) As Designation
    <DispId(6)> ReadOnly Property DesignationCount() As Integer
    ''' <summary>
    ''' Both file names are optional with defaults, so a COM client may call this with no arguments.
    ''' </summary>
    <DispId(7)> Sub BuildDatabase(Optional ByVal EVVOTIXDatabaseXMLName As String = "EVVOTIXMaterialProperties.xml", Optional ByVal UserDatabaseXMLName As String = "UserMaterialProperties.xml")
    <DispId(8)> Function CalculatePointProperty(ByVal MaterialID As Integer, ByVal PropertyToCalc As PhysicalProperty, ByVal dIndependentVariable As Double, ByVal sIndVarUnits As String, ByVal sDepVarUnits As String) As Double
    <DispId(9)> Function GetMaterialIDFromName(ByVal MaterialName As String) As Integer
    <DispId(10)> Function GetMaterialNameByID(ByVal MaterialID As Integer) As String
    <DispId(11)> Function GetMaterialIDFromEVVOTIXCode(ByVal EVVOTIXCode As Integer) As Integer
    <DispId(12)> Function GetMechanicalDesignCode(ByVal MaterialID As Integer) As Integer
    <DispId(13)> Function GetCorrelationHighLimit(ByVal MaterialID As Integer, ByVal PropertyToCalc As PhysicalProperty, ByVal sIndVarUnits As String) As Double
    <DispId(14)> Function GetCorrelationLowLimit(ByVal MaterialID As Integer, ByVal PropertyToCalc As PhysicalProperty, ByVal sIndVarUnits As String) As Double
    <DispId(15)> Sub CompareAndReportProp(ByVal sCase As String, ByVal MaterialID As Integer, ByVal PropertyToCheck As PhysicalProperty, ByVal OrigVal As Double, ByVal DatabaseVal As Double)
    <DispId(16)> Function IsMaterialInGroup(ByVal sGroupName As String, ByVal MaterialID As Integer) As Boolean
    <DispId(17)> Function GetEVVOTIXCodeFromMaterialID(ByVal MaterialID As Integer) As Integer
    <DispId(18)> Function GetEVVOTIXMaterialName(ByVal MaterialID As Integer) As String
    <DispId(19)> Sub UpdatePropertyGrid(ByVal MaterialID As Integer, ByVal PropertyToGrid As PhysicalProperty, ByVal dMin As Double, ByVal dMax As Double, ByVal dStep As Double, ByVal sIndVarUnits As String, ByVal sDepVarUnits As String)
    ''' <summary>
    ''' Unlike the calculation calls, this takes no unit strings, so units cannot be chosen per call
    ''' here.
    ''' </summary>
    <DispId(20)> Function InterpolatePointFromGrid(ByVal MaterialID As Integer, ByVal PropertyGridToInterpolate As PhysicalProperty, ByVal dIndependentVariable As Double) As Double
    ''' <summary>
    ''' bAllowExtrapolation decides whether a value outside the correlation range is calculated or
    ''' treated differently from one inside it.
    ''' </summary>
    <DispId(21)> Function CalculatePointFromCorrelation(ByVal MaterialID As Integer, ByVal PropertyType As PhysicalProperty, ByVal dIndependentVariable As Double, ByVal bAllowExtrapolation As Boolean, ByVal sIndVarUnits As String, ByVal sDepVarUnits As String) As Double
    <DispId(22)> Sub UpdatePropertyCorrelation(ByVal MaterialID As Integer, ByVal PropertyToCache As PhysicalProperty, ByVal dMin As Double, ByVal dMax As Double, ByVal sIndVarUnits As String, ByVal sDepVarUnits As String)
    <DispId(23)> Function BuildMaterialList() As MaterialDataList
    <DispId(24)> Sub ReleaseUOMobjects()
End Interface
''' <summary>
''' The values are set explicitly because COM clients pass plain integers. Renumbering or reordering
''' these members would silently change which property a client asks for.
''' </summary>
<ComVisible(True)> _
Public Enum PhysicalProperty
    ThermalConductivity = 0
    SpecificHeatCapacity = 1
    CoefficientOfThermalExpansion = 2
    YieldStrength = 3
    ModulusOfElasticity = 4
    Density = 5
    TensileStrength = 6
    ModulusOfRigidity = 7
    RuptureStrength = 8
    ThermalDiffusivity = 9
    AllowableStress = 10
End Enum
''' <summary>
''' XsdCode declares an enum with the same name and member. Code that imports both namespaces must
''' qualify the name.
''' </summary>
<ComVisible(True)> _
Public Enum InterpolationMethod
    linear = 0
End Enum
End Namespace
