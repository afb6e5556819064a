' Exposes the material property database to COM clients through IPropertyDatabase, building on the
' XML-backed PropertyDatabase class it inherits. Indexed properties hand out entries of the base
' arrays converted into COMExtension types. Most other members delegate to the shared utility
' modules and pass this object in as the database. Correlation-based members create a fresh
' PropertyCalculator for each call. They convert between the caller's units and the correlation's
' own units through UOMAccess, whose objects ReleaseUOMobjects releases.
Imports System.Runtime.InteropServices
Imports System.Xml
Imports MaterialDatabaseAccess.DatabaseUtilityCode.DatabaseUtilites
Imports MaterialDatabaseAccess.COMExtension
Imports MaterialDatabaseAccess.XsdCode
Imports MaterialDatabaseAccess.PropertyCalculationCode
Imports MaterialDatabaseAccess.DatabaseUtilityCode
Imports MaterialDatabaseAccess.UnitsOfMeasure


Namespace COMExtension

''' <summary>
''' ClassInterfaceType.None lets COM clients reach the class only through IPropertyDatabase. The
''' fixed Guid and ProgId let clients create it by class ID or by the name
''' MaterialDatabaseAccess.PropertyDatabase, so changing either breaks registered clients.
''' </summary>
<ClassInterface(ClassInterfaceType.None), ComVisible(True), Guid("7938898C-4E6D-4845-8076-810B4054B78D"),  _
ProgId("MaterialDatabaseAccess.PropertyDatabase")> _
Public Class MaterialPropertyDatabase
    Inherits MaterialDatabaseAccess.XsdCode.PropertyDatabase
    Implements IPropertyDatabase

#Region "Public Interface Functions"

#Region "Additional Properties"

    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public ReadOnly Property MaterialCount() As Integer Implements IPropertyDatabase.MaterialCount
        Get
            ' MaterialInfo is Nothing before any material has been loaded, so the count is
            ' reported as 0 instead of failing.
            If MaterialInfo Is Nothing Then
                Return 0
            Else
                Return MaterialInfo.Count
            End If
        End Get
    End Property


    '''<remarks/>    
    Property Materials(ByVal iIndx As Integer) As COMExtension.Material Implements IPropertyDatabase.Materials
        Get
            ' TypeCopier.CopyObjectProperties turns the stored base-class entry into a
            ' COMExtension.Material so that COM clients receive the COM-visible type. The index
            ' goes straight to MaterialInfo, so an index outside it raises an exception.
            Return TypeCopier.CopyObjectProperties(MaterialInfo(iIndx), GetType(COMExtension.Material))
        End Get
        Set(ByVal value As COMExtension.Material)
            ' The setter stores the given object itself at that index, with no conversion back to
            ' the base type.
            MaterialInfo(iIndx) = value
        End Set
    End Property


    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public ReadOnly Property CorrelationCount() As Integer Implements IPropertyDatabase.CorrelationCount
        Get
            Return Me.Correlation.Count
        End Get
    End Property


    '''<remarks/>    
    Property Correlations(ByVal iIndx As Integer) As Correlation Implements IPropertyDatabase.Correlations
        Get
            ' Correlations and Designations follow the same pattern as Materials, each for its own
            ' array.
            Return TypeCopier.CopyObjectProperties(Me.Correlation(iIndx), GetType(COMExtension.Correlation))
        End Get
        Set(ByVal value As Correlation)
            Me.Correlation(iIndx) = value
        End Set
    End Property


    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public ReadOnly Property DesignationCount() As Integer Implements IPropertyDatabase.DesignationCount
        Get
            Return Me.Designation.Count
        End Get
    End Property


    '''<remarks/>    
    Property Designations(ByVal iIndx As Integer) As Designation Implements IPropertyDatabase.Designations
        Get
            Return TypeCopier.CopyObjectProperties(Me.Designation(iIndx), GetType(COMExtension.Designation))
        End Get
        Set(ByVal value As Designation)
            Me.Designation(iIndx) = value
        End Set
    End Property


#End Region

#Region "Build Database Functions"
    ''' <summary>
    ''' COM creation through the ProgId needs this public parameterless constructor.
    ''' </summary>
    Public Sub New()
        MyBase.New()
    End Sub

   
    ''' <summary>
    ''' The defaults are the two XML file names used when a COM client calls without arguments. Both
    ''' names are passed unchanged to the base class build.
    ''' </summary>
    Public Overloads Sub BuildDatabase(Optional ByVal EVVOTIXDatabaseXMLName As String = "EVVOTIXMaterialProperties.xml", _
    Optional ByVal UserDatabaseXMLName As String = "UserMaterialProperties.xml") Implements IPropertyDatabase.BuildDatabase

        MyBase.BuildDatabase(EVVOTIXDatabaseXMLName, UserDatabaseXMLName)

    End Sub

#End Region

#Region "Property Calculation Functions"
    Public Function CalculatePointProperty(ByVal MaterialID As Integer, ByVal PropertyToCalc As PhysicalProperty, _
         ByVal dIndependentVariable As Double, ByVal sIndVarUnits As String, ByVal sDepVarUnits As String) As Double Implements IPropertyDatabase.CalculatePointProperty

        ' Each call uses its own calculator, so the Correlation it selects belongs to this call
        ' only.
        Dim PropCalc As New PropertyCalculator

        ' FindCorrelation must run before CalculatePointValue, because it selects the correlation
        ' that the second call evaluates. It compares the value with the ranges in the
        ' correlations' own units, so the value is converted into those of the first one found
        ' (a property's correlations share them) and the correlation is found again.
        PropCalc.FindCorrelation(Me, MaterialID, PropertyToCalc, dIndependentVariable)
        If PropCalc.Correlation Is Nothing Then Return PropertyCalculator.RMISS
        Dim IndVar = PropCalc.Correlation.IndependentVariables(0)
        ' When the variable's UOMobjIndex is IMISS, no conversion is made and the first
        ' correlation found stays selected.
        If IndVar.UOMobjIndex <> PropertyCalculator.IMISS Then PropCalc.FindCorrelation(Me, MaterialID, PropertyToCalc, UOMAccess.Convert(IndVar.UOMobjIndex, sIndVarUnits.Trim, IndVar.Units.Trim, dIndependentVariable))
        ' CalculatePointValue receives the caller's original value and both unit strings, not the
        ' converted value. It evaluates whichever correlation is left in PropCalc.Correlation.
        CalculatePointProperty = PropCalc.CalculatePointValue(dIndependentVariable, sIndVarUnits, sDepVarUnits)

    End Function

#End Region

#Region "Utility Functions"
    Public Function GetMaterialIDFromEVVOTIXCode(ByVal EVVOTIXCode As Integer) As Integer Implements IPropertyDatabase.GetMaterialIDFromEVVOTIXCode
        GetMaterialIDFromEVVOTIXCode = DatabaseUtilityCode.IntegerUtilities.iGetMaterialIDFromEVVOTIXCode(Me, EVVOTIXCode)
    End Function

    Public Function GetMaterialIDFromName(ByVal MaterialName As String) As Integer Implements IPropertyDatabase.GetMaterialIDFromName
        ' The reverse of GetMaterialNameByID: the first material whose joined names, or one of
        ' them, are MaterialName; -32000 when none is.
        GetMaterialIDFromName = (From Mat In MaterialInfo Where StringUtilities.sGetMaterialInfoNames(Mat) = MaterialName OrElse Mat.Names.Contains(MaterialName) Select Mat.ID).DefaultIfEmpty(PropertyCalculator.IMISS).First
    End Function

    Public Function GetMaterialNameByID(ByVal MaterialID As Integer) As String Implements IPropertyDatabase.GetMaterialNameByID
        GetMaterialNameByID = DatabaseUtilityCode.StringUtilities.sGetMaterialNameByID(Me, MaterialID)
    End Function

    Public Function GetMechanicalDesignCode(ByVal MaterialID As Integer) As Integer Implements IPropertyDatabase.GetMechanicalDesignCode
        ' The number of the material's first "Mechanical Design Code" designation; -32000 when it
        ' has none or the number is not an integer.
        Dim Codes = GetDesignationsByType(Me, GetMatInfo(Me, MaterialID), "Mechanical Design Code", Nothing)
        ' Integer.TryParse sets the result to 0 when parsing fails, so the result is overwritten
        ' with IMISS in that case. OrElse skips the parse when the material has no such
        ' designation.
        If Codes.Count = 0 OrElse Not Integer.TryParse(Codes(0).Number, GetMechanicalDesignCode) Then GetMechanicalDesignCode = PropertyCalculator.IMISS
    End Function

#Region "Correlation Limit Functions"
    ''' <summary> Gets the High Calc Limit for a specific property </summary>
    ''' <param name="MaterialID"> Unqiue identifier of the material </param>
    ''' <param name="PropertyToCalc"> The property to check
    ''' <param name="sIndVarUnits"> The units of the Independent Variable </param>
    Public Function GetCorrelationHighLimit(ByVal MaterialID As Integer, ByVal PropertyToCalc As PhysicalProperty, _
         ByVal sIndVarUnits As String) As Double Implements IPropertyDatabase.GetCorrelationHighLimit

        Dim PropCalc As New PropertyCalculator

        ' The limit comes from the matching correlation for this material and property, in its
        ' units, and is returned in sIndVarUnits.
        GetCorrelationHighLimit = PropCalc.FindCorrelationHighLimit(Me, MaterialID, PropertyToCalc)
        ' With no matching correlation, the value from FindCorrelationHighLimit is returned as it
        ' is, unconverted.
        If PropCalc.Correlation Is Nothing Then Return GetCorrelationHighLimit
        Dim IndVar = PropCalc.Correlation.IndependentVariables(0)
        ' The conversion runs the opposite way to CalculatePointProperty, from the correlation's
        ' units into sIndVarUnits. A limit stored as 500 in the correlation's units therefore
        ' comes back expressed in the caller's units.
        If IndVar.UOMobjIndex <> PropertyCalculator.IMISS Then GetCorrelationHighLimit = UOMAccess.Convert(IndVar.UOMobjIndex, IndVar.Units.Trim, sIndVarUnits.Trim, GetCorrelationHighLimit)

    End Function
    ''' <summary> Gets the Low Calc Limit for a specific property </summary>
    ''' <param name="MaterialID"> Unqiue identifier of the material </param>
    ''' <param name="PropertyToCalc"> The property to check
    ''' <param name="sIndVarUnits"> The units of the Independent Variable </param>
    Public Function GetCorrelationLowLimit(ByVal MaterialID As Integer, ByVal PropertyToCalc As PhysicalProperty, _
         ByVal sIndVarUnits As String) As Double Implements IPropertyDatabase.GetCorrelationLowLimit

        Dim PropCalc As New PropertyCalculator

        ' Same steps as GetCorrelationHighLimit but for the low limit. The limit is returned
        ' unconverted when no correlation matches or the unit index is IMISS.
        GetCorrelationLowLimit = PropCalc.FindCorrelationLowLimit(Me, MaterialID, PropertyToCalc)
        If PropCalc.Correlation Is Nothing Then Return GetCorrelationLowLimit
        Dim IndVar = PropCalc.Correlation.IndependentVariables(0)
        If IndVar.UOMobjIndex <> PropertyCalculator.IMISS Then GetCorrelationLowLimit = UOMAccess.Convert(IndVar.UOMobjIndex, IndVar.Units.Trim, sIndVarUnits.Trim, GetCorrelationLowLimit)
    End Function
#End Region
    Public Sub CompareAndReportProp(ByVal sCase As String, ByVal MaterialID As Integer, ByVal PropertyToCheck As PhysicalProperty, ByVal OrigVal As Double, ByVal DatabaseVal As Double) Implements IPropertyDatabase.CompareAndReportProp

        ' Delegates to the module routine of the same name, which is not given this database.
        DatabaseUtilites.CompareAndReportProp(sCase, MaterialID, PropertyToCheck, OrigVal, DatabaseVal)

    End Sub
#End Region



    ''' <summary>
    ''' This lookup and the two below pass this object to the utility functions, so they read the
    ''' database's current contents.
    ''' </summary>
    Public Function IsMaterialInGroup(ByVal sGroupName As String, ByVal MaterialID As Integer) As Boolean Implements IPropertyDatabase.IsMaterialInGroup
        IsMaterialInGroup = BooleanUtilities.bIsMaterialInGroup(Me, sGroupName, MaterialID)
    End Function

    Public Function GetEVVOTIXCodeFromMaterialID(ByVal MaterialID As Integer) As Integer Implements IPropertyDatabase.GetEVVOTIXCodeFromMaterialID
        GetEVVOTIXCodeFromMaterialID = IntegerUtilities.iGetEVVOTIXCodeFromMaterialID(Me, MaterialID)
    End Function

    Public Function GetEVVOTIXMaterialName(ByVal MaterialID As Integer) As String Implements IPropertyDatabase.GetEVVOTIXMaterialName
        GetEVVOTIXMaterialName = StringUtilities.sGetEVVOTIXMaterialName(Me, MaterialID)
    End Function

    Public Function InterpolatePointFromGrid(ByVal MaterialID As Integer, ByVal PropertyGridToInterpolate As PhysicalProperty, _
                         ByVal dIndependentVariable As Double) As Double Implements IPropertyDatabase.InterpolatePointFromGrid
        ' Curves are selected by their material and CurveType, as UpdatePropertyGrid keeps them.
        Dim PropCurves = From Curve In Me.PropertyCurves Where Curve.MaterialID = MaterialID AndAlso Curve.CurveType = PropertyGridToInterpolate

        ' Distinct removes repeated entries by the curves' own equality. Only the first remaining
        ' curve is interpolated, using the linear method, and any further curves of the same
        ' material and type are ignored.
        Dim PropCurvesDistinct = (From Curve In PropCurves Select Curve).Distinct()

        Dim CurList = PropCurvesDistinct.ToList()

        ' When no curve of the material and type exists, the result is RMISS, which is -1E+24.
        Dim RetVal As Double = PropertyCalculator.RMISS

        If CurList.Count > 0 Then
            RetVal = CurList(0).Interpolate(dIndependentVariable, InterpolationMethod.linear)
        End If

        Return RetVal

    End Function

    Public Sub UpdatePropertyGrid(ByVal MaterialID As Integer, ByVal PropertyToGrid As PhysicalProperty, _
                      ByVal dMin As Double, ByVal dMax As Double, ByVal dStep As Double, ByVal sIndVarUnits As String, _
                      ByVal sDepVarUnits As String) Implements IPropertyDatabase.UpdatePropertyGrid

        DatabaseUtilites.UpdatePropertyGrid(Me, MaterialID, PropertyToGrid, dMin, dMax, dStep, sIndVarUnits, sDepVarUnits)


    End Sub

    Public Function CalculatePointFromCorrelation(ByVal MaterialID As Integer, ByVal PropertyType As PhysicalProperty, _
                       ByVal dIndependentVariable As Double, ByVal bAllowExtrapolation As Boolean, ByVal sIndVarUnits As String, _
                       ByVal sReturnVarUnits As String) As Double Implements IPropertyDatabase.CalculatePointFromCorrelation
        
        Dim PropCurves = From Curve In Me.PropertyCurves Where Curve.MaterialID = MaterialID AndAlso Curve.CurveType = PropertyType

        Dim PropCurvesDistinct = (From Curve In PropCurves Select Curve).Distinct()

        Dim CurList = PropCurvesDistinct.ToList()

        ' The same -1E+24 result is returned when no curve of the material matches PropertyType.
        Dim RetVal As Double = PropertyCalculator.RMISS

        If CurList.Count > 0 Then
            ' Unlike InterpolatePointFromGrid, the first curve is evaluated by its
            ' CorrelationCalc, which receives both unit strings and bAllowExtrapolation.
            RetVal = CurList(0).CorrelationCalc(dIndependentVariable, sIndVarUnits, sReturnVarUnits, bAllowExtrapolation)
        End If

        Return RetVal

    End Function

    Public Sub UpdatePropertyCorrelation(ByVal MaterialID As Integer, ByVal PropertyToGrid As PhysicalProperty, _
                     ByVal dMin As Double, ByVal dMax As Double, ByVal sIndVarUnits As String, _
                     ByVal sDepVarUnits As String) Implements IPropertyDatabase.UpdatePropertyCorrelation

        ' This is the same routine as UpdatePropertyGrid with the step fixed at 1.0, so callers
        ' give only the range and the units.
        DatabaseUtilites.UpdatePropertyGrid(Me, MaterialID, PropertyToGrid, dMin, dMax, 1.0, sIndVarUnits, sDepVarUnits)


    End Sub

    Public Function BuildMaterialList() As MaterialDataList Implements IPropertyDatabase.BuildMaterialList

        ' The utility module builds the list from this database as it stands now.
        BuildMaterialList = DatabaseUtilites.BuildMaterialList(Me)

    End Function
    Public Sub ReleaseUOMobjects() Implements IPropertyDatabase.ReleaseUOMobjects
        ' Calls UOMAccess.Release on the same UOMAccess whose Convert is used by the point and
        ' limit methods above.
        UnitsOfMeasure.UOMAccess.Release()
    End Sub
#End Region

End Class
End Namespace
