Namespace DatabaseUtilityCode
''' <summary>
''' this namespace contains utility functions that return Boolean values
''' </summary>
''' <remarks></remarks>
Public NotInheritable Class BooleanUtilities
    ''' <summary>
    ''' returns true or false 
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function bIsMaterialInGroup(ByVal Database As COMExtension.MaterialPropertyDatabase, ByVal sGroupName As String, ByVal MaterialID As Integer) As Boolean
        ' The local's declared type makes the call below bind to the PropertyDatabase overload,
        ' not back to this one.
        Dim PDB As XsdCode.PropertyDatabase = Database
        Return bIsMaterialInGroup(PDB, sGroupName, MaterialID)

    End Function
    ''' <summary>
    ''' returns true or false 
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function bIsMaterialInGroup(ByVal Database As XsdCode.PropertyDatabase, ByVal sGroupName As String, ByVal MaterialID As Integer) As Boolean
        'this function returns a value that is used in the C++ code
        'to determine whether display rules are active against an object
        Dim bIsItInThere As Boolean = False
        ' Membership is checked by group ID, so the name is turned into an ID first. Whatever ID
        ' comes back is searched for in the material's MaterialGroupID as it is.
        Dim iGroupID As Integer = IntegerUtilities.iGetMaterialGroupID(Database, sGroupName)
        Dim MaterialInfo As XsdCode.PropertyDatabaseMaterialInfo = DatabaseUtilites.GetMatInfo(Database, MaterialID)
        If MaterialInfo.MaterialGroupID.Contains(iGroupID) Then bIsItInThere = True
        Return bIsItInThere
    End Function
End Class

End Namespace
