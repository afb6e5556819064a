' Gathers static helpers over the material property database: an enum of outcomes for saving the
' user database, a fixed list of product form names, and integer lookups that query the database
' arrays with LINQ. The lookups read MaterialInfo, MaterialGroup, Correlation, Designation and the
' two link arrays, and resolve materials and designations through DatabaseUtilites.GetMatInfo and
' GetDesignationList. The new-ID generators number user items downward from the current minimum
' and other items upward from the maximum. Several lookups report a failed match with
' PropertyCalculator.IMISS instead of throwing.
Imports System.IO
Imports System.Runtime.CompilerServices
Imports MaterialDatabaseAccess.COMExtension
Imports MaterialDatabaseAccess.DatabaseUtilityCode
Imports MaterialDatabaseAccess.InterfaceCode
Imports MaterialDatabaseAccess.ObjectCompareCode
Imports MaterialDatabaseAccess.ReadWriteFilesCode
Imports MaterialDatabaseAccess.XsdCode

Namespace DatabaseUtilityCode
Partial Public NotInheritable Class DatabaseUtilites

    ''' <summary>
    ''' Outcome codes for saving the user database file, with one value for each way a save can end:
    ''' nothing to save, the three failure cases, or a successful write.
    ''' </summary>
    Public Enum DatabaseSaveResults
        NoUserMaterialsToSave = 0   'If no user materials created or modified, then do nothing when saving the user database file
        UnableToCreateDirectory = 1
        UnableToWriteToReadOnlyFile = 2
        UnableToSaveFile = 3
        SuccessulSave = 4
    End Enum


End Class
''' <summary>
''' Holds a fixed set of product form names, listed in alphabetical order in a shared array.
''' </summary>
Public Class ProductFormsList
    Shared AvailProdForms() As String = New String() {"Bar", "Bar (Billet)", "Bar (Extruded)",
                "Bar (Shapes)", "Boltings", "Castings",
                "Fittings", "Fittings (Seamless)", "Fittings (Welded)", "Forgings",
                "Pipe", "Pipe (Cast)", "Pipe (Forged)", "Pipe (Seamless)", "Pipe (Welded)",
                "Plate", "Plate (Sheet)", "Plate (Strip)", "Profiles (Extruded)",
                "Rod", "Rod (Extruded)", "Rounds",
                "Tee", "Tee (Seamless)", "Tee (Welded)",
                "Tube", "Tube (Condenser, Seamless)", "Tube (Condenser, Welded)", "Tube (Drawn, Seamless)",
                "Tube (Extruded, Seamless)", "Tube (Finned)", "Tube (Seamless)",
                "Tube (U-bend, Seamless)", "Tube (U-bend, Welded)",
                "Tube (Welded)", "Unspec. Form", "Wire", "Wire (Flat)"}

    Public Shared ReadOnly Property AvailableProductForms As List(Of String)
        Get
            ' ToList builds a new list on each call, so a caller that adds or removes entries
            ' changes only its own copy and never the shared array.
            Return AvailProdForms.ToList()
        End Get
    End Property
End Class
Public NotInheritable Class IntegerUtilities

    ''' <summary>Returns number of materials linked to Correlation.</summary>
    Public Shared Function iGetNumberOfMaterialsLinkedToCorrelation(ByVal Correlation As PropertyDatabaseCorrelation) As Integer
        Dim lCorrMatInfoLinksWithDuplicatesRemoved As New List(Of PropertyDatabaseMaterialInfo)
        Dim lMatInfoWithDuplicatesRemoved As IEnumerable(Of PropertyDatabaseMaterialInfo)

        ' Correlation.Parent must be set. Each material-correlation link that carries this
        ' correlation's ID is mapped to its material record, and Distinct drops records that
        ' compare equal, so a material linked twice is meant to count once.
        lMatInfoWithDuplicatesRemoved = (From MatInfoLink In Correlation.Parent.MaterialCorrelationLink
                    Where MatInfoLink.CorrelationID = Correlation.ID
                    Select MatInfo = DatabaseUtilites.GetMatInfo(Correlation.Parent, MatInfoLink.MaterialID)).Distinct()
        lCorrMatInfoLinksWithDuplicatesRemoved = lMatInfoWithDuplicatesRemoved.ToList()
        Return lCorrMatInfoLinksWithDuplicatesRemoved.Count
    End Function

    ''' <summary>
    ''' Searches ObjArray with ObjectComparer for ObjToFind cast to a correlation. The cast throws
    ''' for any other type, and Array.FindIndex returns -1 when nothing matches.
    ''' </summary>
    Public Shared Function iFindObjIndex(ByVal ObjArray() As Object, ByVal ObjToFind As Object) As Integer
        'Returns index of Correlation in ObjArray
        Dim CorrToFind As PropertyDatabaseCorrelation, iFoundCorrIndex As Integer
        Dim ObjComparer As New ObjectComparer
        CorrToFind = CType(ObjToFind, PropertyDatabaseCorrelation)
        iFoundCorrIndex = Array.FindIndex(ObjArray, Function(Obj) ObjComparer.Equals(Obj, CorrToFind))
        Return iFoundCorrIndex
    End Function


    ''' <summary>
    ''' Converts the database to XsdCode.PropertyDatabase and delegates to the overload below.
    ''' </summary>
    Public Shared Function iGetEVVOTIXCodeFromMaterialID(ByVal Database As MaterialPropertyDatabase, ByVal MaterialID As Integer) As Integer
        Return iGetEVVOTIXCodeFromMaterialID(CType(Database, XsdCode.PropertyDatabase), MaterialID)
    End Function

    Public Shared Function iGetEVVOTIXCodeFromMaterialID(ByVal Database As XsdCode.PropertyDatabase, ByVal MaterialID As Integer) As Integer
        Dim MatInfo As PropertyDatabaseMaterialInfo
        MatInfo = DatabaseUtilites.GetMatInfo(Database, MaterialID)
        Dim lDesigList As List(Of PropertyDatabaseDesignation)
        lDesigList = DatabaseUtilites.GetDesignationList(Database, MatInfo)
        ' Only designations whose type, trimmed and lower-cased, is evvotix are kept, so " EVVOTIX
        ' " matches. Distinct removes repeated numbers and keeps them in first-seen order.
        Dim ldDesigListWithoutDuplicates As IEnumerable(Of String) = (From Dsg In lDesigList
                        Where Dsg.DesignationType.Trim.ToLower = "evvotix"
                        Select Dsg.Number).Distinct()
        Dim lEVVOTIXNumbers = ldDesigListWithoutDuplicates.ToList()
        If lEVVOTIXNumbers.Count = 0 Then Return PropertyCalculationCode.PropertyCalculator.IMISS
        Dim sEVVOTIXNumber As String, iTempEVVOTIXNumber As Integer
        iTempEVVOTIXNumber = PropertyCalculationCode.PropertyCalculator.IMISS
        ' Only the first number is used. One that does not parse as an integer, such as "12A",
        ' yields IMISS, so callers see a missing code and a malformed code the same way.
        sEVVOTIXNumber = lEVVOTIXNumbers(0)
        If Integer.TryParse(sEVVOTIXNumber, iTempEVVOTIXNumber) Then
            Return iTempEVVOTIXNumber
        Else
            Return PropertyCalculationCode.PropertyCalculator.IMISS
        End If
    End Function

    Public Shared Function iGetMaterialGroupID(ByVal Database As PropertyDatabase, ByVal sMaterialGroupName As String) As Integer
        Dim MatGrpColl As IEnumerable(Of Integer)
        ' Group names match regardless of case and surrounding spaces, so " abc " finds "ABC".
        ' When several groups share a name, the first in array order wins.
        MatGrpColl = From MatGrp In Database.MaterialGroup
            Where MatGrp.Name.Trim.ToLower = sMaterialGroupName.Trim.ToLower()
            Select MatGrp.ID
        Dim iID As Integer = PropertyCalculationCode.PropertyCalculator.IMISS
        If MatGrpColl.Count > 0 Then
            iID = (MatGrpColl.ToList())(0)
        End If
        Return iID
    End Function

    ''' <summary>Returns new unique Database.MaterialInfo.ID .</summary>
    Public Shared Function iGetNewMaterialInfoID(ByVal Database As PropertyDatabase, Optional ByVal bIsUserMaterial As Boolean = False) As Integer
        ' Every path that reaches the Return below overwrites this starting value. A Nothing array
        ' returns 0 before any IDs are read.
        Dim iNewID As Integer = -3200
        If Database.MaterialInfo Is Nothing Then Return 0
        Dim IDColl As IEnumerable(Of Integer)
        IDColl = From MatInfo In Database.MaterialInfo
                Select MatInfo.ID
        ' The colon keeps the clamp inside the If, so only user IDs are capped at -1000. Existing
        ' IDs {1, 5} give 0, which is lowered to -1000, while {-1200, 5} give -1201.
        If bIsUserMaterial = True Then iNewID = IDColl.Min() - 1 : If iNewID > -1000 Then iNewID = -1000
        ' Other materials take the next ID above the largest, so {-1200, 5} gives 6.
        If bIsUserMaterial = False Then iNewID = IDColl.Max() + 1
        Return iNewID
    End Function

    Public Shared Function iGetNewMaterialGroupID(ByVal Database As PropertyDatabase, Optional ByVal bIsUserCorrelation As Boolean = False) As Integer
        Dim iNewID As Integer = -3200
        If Database.MaterialGroup Is Nothing Then Return 0
        Dim IDColl As IEnumerable(Of Integer) = From Grp In Database.MaterialGroup
                Select Grp.ID
        ' An empty group list starts user numbering at -1 and other numbering at 0.
        If IDColl.Count = 0 Then
            If bIsUserCorrelation = True Then Return -1
            Return 0
        End If
        ' No clamp applies here, so with IDs {3, 7} a user group gets 2 and a normal one gets 8.
        If bIsUserCorrelation = True Then iNewID = IDColl.Min() - 1
        If bIsUserCorrelation = False Then iNewID = IDColl.Max() + 1
        Return iNewID
    End Function

    Public Shared Function iGetNewCorrelationID(ByVal Database As PropertyDatabase, Optional ByVal bIsUserCorrelation As Boolean = False) As Integer
        Dim iNewID As Integer = -3200
        If Database.Correlation Is Nothing Then Return 0
        Dim IDColl As IEnumerable(Of Integer) = From Corr In Database.Correlation
                Select Corr.ID
        Dim iMinID As Integer = IDColl.Min(), iMaxID As Integer = IDColl.Max()
        ' Lowering the minimum to 0 keeps user correlation IDs negative. IDs {4, 9} give -1 for a
        ' user correlation and 10 otherwise, while {-3, 9} give -4.
        If iMinID > 0 Then iMinID = 0
        If bIsUserCorrelation = True Then iNewID = iMinID - 1
        If bIsUserCorrelation = False Then iNewID = iMaxID + 1
        Return iNewID
    End Function

    Public Shared Function iGetNewDesignationID(ByVal Database As PropertyDatabase, Optional ByVal bIsUserCorrelation As Boolean = False) As Integer
        Dim iNewID As Integer = -3200
        If Database.Designation Is Nothing Then Return 0
        Dim IDColl As IEnumerable(Of Integer) = From Dsg In Database.Designation
                Select Dsg.ID
        Dim iMinID As Integer = IDColl.Min(), iMaxID As Integer = IDColl.Max()
        ' Uses the same scheme as for correlations: user designations take one below min(existing,
        ' 0), and others take the maximum plus one.
        If iMinID > 0 Then iMinID = 0
        If bIsUserCorrelation = True Then iNewID = iMinID - 1
        If bIsUserCorrelation = False Then iNewID = iMaxID + 1
        Return iNewID
    End Function

    Public Shared Function iGetMaterialIDFromEVVOTIXCode(ByVal Database As PropertyDatabase, ByVal iHTRIcode As Integer) As Integer
        Dim iFinalMatID As Integer
        iFinalMatID = PropertyCalculationCode.PropertyCalculator.IMISS
        ' A designation matches when its trimmed number equals the code's decimal text, so 42
        ' matches " 42 " but not "042".
        Dim DesigColl As IEnumerable(Of Integer) = From Desig In Database.Designation
                Where Desig.DesignationType.Trim.ToLower = "evvotix" AndAlso Desig.Number.Trim = "" & iHTRIcode.ToString() & ""
                Select Desig.ID Distinct

        If DesigColl.Count > 0 Then
            Dim lDesigList As List(Of Integer) = DesigColl.ToList()
            ' The first distinct designation ID in array order is used. Its material links are
            ' sorted by MaterialID so the smallest linked material is returned; links to materials
            ' 30 and 12 give 12. A designation with no links leaves IMISS.
            Dim iDesigID As Integer = lDesigList(0)
            Dim MatIDColl As IEnumerable(Of Integer) = From Link In Database.MaterialDesignationLink
                Where Link.DesignationID = iDesigID
                Order By Link.MaterialID
                Select Link.MaterialID Distinct
            Dim lMatIDList As List(Of Integer)
            lMatIDList = MatIDColl.ToList()
            If lMatIDList.Count > 0 Then iFinalMatID = lMatIDList(0)
        Else
            ' With no matching designation, the code itself is returned unchanged as the material
            ' ID.
            iFinalMatID = iHTRIcode
        End If
        Return iFinalMatID
    End Function


End Class
End Namespace
