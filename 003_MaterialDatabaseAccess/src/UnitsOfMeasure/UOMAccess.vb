Option Strict Off
Option Explicit On
Imports System.Runtime.InteropServices
Imports System.Runtime.InteropServices.Marshal
Imports NRegFreeCom


Namespace UnitsOfMeasure
''' <summary>
''' Holds one shared COM connection and its unit data for the whole process. Every member reads the
''' same fields, and Release clears them for all callers.
''' </summary>
Public Module UOMAccess
    'initialize variables
    Private Property UOM_data As Object
    Private Property uom_connection_object As Object
    Private UOMDictionary As Dictionary(Of String, Integer)
    ''' <summary>
    ''' The module constructor runs before first use of any member. It forces a fresh load, so the
    ''' manifest and UOM.unt must already sit beside the assembly.
    ''' </summary>
    Sub New()
        InitializeUOMObjects(True)
    End Sub

    Private has_been_released As Boolean = False
    Private Sub InitializeUOMObjects(force_initialization As Boolean)
        ' Reloading is skipped only when it is not forced, Release has not been called since, and
        ' both objects exist.
        If force_initialization = True OrElse has_been_released = True OrElse UOM_data Is Nothing Then
            ' initialization required
        ElseIf uom_connection_object Is Nothing Then
            ' initialization required
        Else
            Return
        End If

        Dim asm_path As String = IO.Path.GetDirectoryName(System.Reflection.Assembly.GetExecutingAssembly.location)
        Dim id As Guid = New Guid("e2cbcb03-cf8d-11d1-b2b9-44455354616f")
        ' The component is created through the side-by-side manifest, so the manifest must be in
        ' the assembly folder rather than in the registry.
        Dim connection_object As Object = ActivationContext.CreateInstanceWithManifest(id, IO.Path.Combine(asm_path, "htrigui.sxs.manifest"))

        Dim unit_database_object = New IO.FileInfo(IO.Path.Combine(asm_path, "UOM.unt"))
        Dim data_object As Object = connection_object.FindUOMData(unit_database_object.FullName, True)

        ' The fields are assigned only after both calls succeed. If creation throws, the earlier
        ' objects and the release flag stay as they were.
        UOM_data = data_object
        uom_connection_object = connection_object
        has_been_released = False
    End Sub

    Public Sub Finalize()
        Release()
    End Sub

    Public Sub Release()
        Try
            ' Any exception while releasing is ignored. The fields are still cleared and the flag
            ' set, so the next InitializeUOMObjects builds new objects.
            If UOM_data IsNot Nothing Then Dim result = System.Runtime.InteropServices.Marshal.ReleaseComObject(UOM_data)
            If uom_connection_object IsNot Nothing Then Dim result = System.Runtime.InteropServices.Marshal.ReleaseComObject(uom_connection_object)
            ' possibly invalid operation exceptions...
        Catch ex As Exception
            ' do nothing, if the object is already disposed then not much we can do here...
        End Try
        UOM_data = Nothing
        uom_connection_object = Nothing
        has_been_released = True
    End Sub

    Public Sub GetUOMData()
        InitializeUOMObjects(False)
        ' The dictionary is filled only while it is empty. Later calls, including those after
        ' Release, reuse the indexes already stored.
        If UOMDictionary Is Nothing Then UOMDictionary = New Dictionary(Of String, Integer)
        Dim lUnit As Object
        Dim uom_unit As Object
        If UOMDictionary.Count = 0 Then
            uom_unit = Nothing
            For lUnit = 0 To UOM_data.GetUnitCount - 1
                uom_unit = UOM_data.GetUnit(lUnit)
                Dim title As String = uom_unit.title
                ' Keys are lower-cased titles, so two titles differing only in case make Add throw
                ' an ArgumentException.
                UOMDictionary.Add(title.ToLower, lUnit)
            Next
        End If
    End Sub

    ''' <summary>
    ''' This routine uses UOM_data without initializing it, so GetUOMData must have run first. Group
    ''' indexes not found stay 0.
    ''' </summary>
    Public Sub InterrogateUOMObjects()
        Dim TestObject As Object
        TestObject = UOM_data
        Dim idxSi, idxUS, idxMKH, idxInternal As Integer
        Dim lUnit As Object
        Dim lGroup As Integer
        Dim nStop As Integer
        nStop = TestObject.GetGroupCount - 1
        For lGroup = 0 To nStop
            Select Case TestObject.GetGroupName(lGroup).ToUpper
                Case "SI"
                    idxSi = lGroup
                Case "US"
                    idxUS = lGroup
                Case "MKH"
                    idxMKH = lGroup
                Case "INTERNAL"
                    idxInternal = lGroup
                Case Else
                    Debug.WriteLine("Unhandled Group '" & TestObject.GetGroupName(lGroup) & "'")
            End Select
        Next

        For lUnit = 0 To TestObject.GetUnitCount - 1
            Dim uomunit = TestObject.GetUnit(lUnit)
            Dim UnitTitle As String = uomunit.name.ToString
            Debug.WriteLine(UnitTitle & " : " & uomunit.UnitDescription & " : " & uomunit.UnitDisplay & " : ID= " & uomunit.UnitId)

            Dim iGroupID As Integer
            Debug.WriteLine("Group Name = " & TestObject.GetGroupName(uomunit.GetGroupID))
            Debug.WriteLine("Group Display = " & uomunit.GetGroupDisplay(uomunit.GetGroupID))
            Dim lExtraDisplays As Integer = uomunit.GetEnumDisplayCount - 1
            For iGroupID = 0 To lExtraDisplays
                Debug.WriteLine("Display " & CStr(iGroupID) & " Enum = " & uomunit.GetEnumDisplay(iGroupID))
            Next

            Dim dGroupVal As Double
            dGroupVal = uomunit.ConvertGroups(idxInternal, idxUS, 1.0)
            Debug.WriteLine("Conversion of 1.0 from " & uomunit.GetGroupDisplay(idxInternal) & " to " & uomunit.GetGroupDisplay(idxUS) & " = " & dGroupVal)
        Next lUnit

        'Test code for conversion
        With TestObject
            Dim myTempC, myTempF As Double
            Dim t As Integer
            Dim nUnit As Object
            nUnit = .FindUnitName("Temperature")
            For t = 0 To 100
                myTempC = t
                ' With a standard Celsius to Fahrenheit conversion, 100 C prints as 212 F.
                myTempF = nUnit.Convert("C", "F", myTempC)
                Debug.Print(myTempC & " C = " & myTempF & " F")
            Next
        End With

        Dim Uom_MechanicalStress As Object
        Dim unit_MechStress As Object

        Uom_MechanicalStress = FindUOMFromTitle("Mechanical Stress")

        unit_MechStress = TestObject.FindUnitName("Mechanical_Stress")
        Dim dVal As Double
        dVal = Uom_MechanicalStress.Convert("1000-psi", "psi", 1)
        Debug.Print("dVal = " & dVal.ToString)
        dVal = Uom_MechanicalStress.Convert("ksi", "psi", 1)
        Debug.Print("dVal = " & dVal.ToString)
        dVal = Uom_MechanicalStress.Convert("10001-psi", "psi", 1)
        Debug.Print("dVal = " & dVal.ToString)
        dVal = Uom_MechanicalStress.Convert("1000-psi", "wrong", 1)
        Debug.Print("dVal = " & dVal.ToString)
        dVal = Uom_MechanicalStress.Convert("incorrect", "wrong", 1)
        Debug.Print("dVal = " & dVal.ToString)
    End Sub

    Public Function FindUOMFromTitle(sUOMTitle As String) As Object
        Dim uomgroup As Object
        Try
            uomgroup = Nothing
            For lGroup = 0 To UOM_data.GetUnitCount - 1
                uomgroup = UOM_data.GetUnit(lGroup)
                ' Matching ignores case and surrounding spaces on both sides, and the first match
                ' is returned.
                If uomgroup.title.ToLower.Trim = sUOMTitle.ToLower.Trim Then
                    Return uomgroup
                End If
            Next
        Catch ex As System.InvalidCastException
            'This has occurred sometimes if the dll does not exist in the same directory.
            ' All other exceptions are passed on to the calling procedure.
            ' This is a very basic check... if there is an exception, restart the UOM Access connection...
            InitializeUOMObjects(True)
            ' The objects are recreated and the search is repeated once. A second failure is
            ' passed on to the calling procedure.
            For lGroup = 0 To UOM_data.GetUnitCount - 1
                uomgroup = UOM_data.GetUnit(lGroup)
                If uomgroup.title.ToLower.Trim = sUOMTitle.ToLower.Trim Then
                    Return uomgroup
                End If
            Next
        End Try
        Return Nothing
    End Function

    ''' <summary>
    ''' Returns the index corresponding to the string.
    ''' </summary>
    ''' <param name="sUOMTitle">Name of the UOM quantity in the units of measure XML</param>
    ''' <returns></returns>
    ''' <remarks>Executing FindUOMFromTitle multiple times has an execution time of about 1 ms, so
    ''' when running in a loop 200 times, you want to minimize the execution of this method.. Hence
    ''' the need for FindUOMIndexFromTitle, since the UOMDictionary approach calls essentially be O(1)
    ''' execution.</remarks>
    Public Function FindUOMIndexFromTitle(sUOMTitle As String) As Integer
        ' GetUOMData must have run first, or UOMDictionary is Nothing. The title is lower-cased
        ' but not trimmed here, unlike in FindUOMFromTitle.
        If UOMDictionary.ContainsKey(sUOMTitle.ToLower) Then
            Return UOMDictionary(sUOMTitle.ToLower)
        End If
        ' Callers must check for -32000, because it is not a valid index.
        Return PropertyCalculationCode.PropertyCalculator.IMISS 'arbitrary number
    End Function


    Public Function GetListOfUOM() As List(Of String)
        Dim s As New List(Of String)
        ' Generate complete list of UOM titles (for pulldown list) and send to form
        Dim uomcontainer As Object
        For uomcontainer = 0 To UOM_data.GetUnitCount - 1
            Dim uom = UOM_data.GetUnit(uomcontainer)
            s.Add(CStr(uom.title))
        Next
        ' After sorting, list positions no longer match unit indexes. Use FindUOMIndexFromTitle to
        ' get an index.
        s.Sort()
        Return s
    End Function

    Public Function GetListOfUnits(sUOMTitle As String) As List(Of String)
        Dim s As New List(Of String)
        Dim UnitGroup As Object = FindUOMFromTitle(sUOMTitle.Trim)
        Dim lU As Object
        If UnitGroup Is Nothing Then Return s
        For lU = 0 To UnitGroup.GetEnumDisplayCount - 1
            s.Add(UnitGroup.GetEnumDisplay(lU))
        Next
        s.Sort()
        Return s
    End Function
    Public Function GetListOfUnits(iUOMIndex As Integer) As List(Of String)
        Dim s As New List(Of String)
        Dim UnitGroup As Object = UOM_data.GetUnit(iUOMIndex)
        Dim lU As Object
        If UnitGroup Is Nothing Then Return s
        For lU = 0 To UnitGroup.GetEnumDisplayCount - 1
            s.Add(UnitGroup.GetEnumDisplay(lU))
        Next
        s.Sort()
        Return s
    End Function

    Public Function Convert(uomObjIndex As Integer, sFromUnits As String, sToUnits As String, dValueToConvert As Double) As Double
        Try
            GetUOMData()
            Dim UnitGroup = UOM_data.GetUnit(uomObjIndex)
            ' The comparison is exact and case-sensitive. Equal names return the value unchanged
            ' without calling the component.
            If sFromUnits <> sToUnits Then
                ' only attempt to convert units if they aren't the same units
                Return UnitGroup.Convert(sFromUnits, sToUnits, dValueToConvert)
            End If
            Return dValueToConvert
        Catch ex As Exception When TypeOf ex Is InvalidCastException OrElse TypeOf ex Is NullReferenceException
            ' try again to get a valid UOM object from the database
            ' Either exception forces a full reload and one retry. A second failure is passed on
            ' to the calling procedure.
            InitializeUOMObjects(True)
            GetUOMData()
            Dim retry_unit = UOM_data.GetUnit(uomObjIndex)
            If sFromUnits <> sToUnits Then
                Return retry_unit.Convert(sFromUnits, sToUnits, dValueToConvert)
            End If
            Return dValueToConvert
        End Try
    End Function


    ''' <summary>
    ''' Checks to see if the units for the independent variable in the supplied material curve are valid.
    ''' </summary>
    ''' <param name="sIndVarUnits"></param>
    ''' <param name="iUOMIndex"></param>
    ''' <returns>False if units are okay, True if not okay. Default value is True (so don't crunch unit cells unless properly configured.)-</returns>
    Public Function IsInvalidUnit(sIndVarUnits As String, iUOMIndex As Integer) As Boolean
        Dim lstOfUnits As List(Of String) = GetListOfUnits(iUOMIndex)
        ' The match is exact and case-sensitive. An empty unit list makes every unit invalid, so
        ' True is returned.
        Return Not (lstOfUnits.Contains(sIndVarUnits))
    End Function

End Module
End Namespace
