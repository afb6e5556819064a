' Adds and removes correlations, material groups, material infos and designations in a
' PropertyDatabase, and keeps the link tables in step with those records. Each change copies the
' database's current array into a List, edits the list, and assigns a new array back to the
' database property, so code holding an earlier array still sees the old contents. The remove
' routines take an edit-mode flag. Without that flag, each one uses the record's ID or its
' user-added flag to decide whether removal is allowed, and returns False when it is refused.
' AddMaterialGroup, AddMaterialInfo and AddDesignation get new IDs from IntegerUtilities, and they
' return a matching record that already exists instead of adding a duplicate.
Imports MaterialDatabaseAccess.XsdCode
Imports MaterialDatabaseAccess.DataReader
Imports MaterialDatabaseAccess.DatabaseUtilityCode
Imports MaterialDatabaseAccess.ObjectCompareCode

Namespace DatabaseUtilityCode
Partial Public NotInheritable Class DatabaseUtilites

    ''' <summary>
    ''' Removes a correlation and every material link that points to it. In edit mode any
    ''' correlation can be removed. Otherwise only a correlation with a negative ID is removed, and
    ''' a positive ID is refused with False.
    ''' </summary>
    Public Shared Function RemoveCorrelation(ByRef Database As PropertyDatabase, _
                                             CorrToRemove As PropertyDatabaseCorrelation, _
                                             bEVVOTIXEditMode As Boolean) As Boolean
        If bEVVOTIXEditMode OrElse CorrToRemove.ID < 0 Then
            'remove the correlation
            Dim NewCorrelations As List(Of PropertyDatabaseCorrelation) = (From corr As PropertyDatabaseCorrelation In Database.Correlation Where corr.ID <> CorrToRemove.ID Select corr).ToList

            'remove the material links to the correlation
            Dim NewMatCorrLinks As List(Of PropertyDatabaseMaterialCorrelationLink) = (From link As PropertyDatabaseMaterialCorrelationLink In Database.MaterialCorrelationLink Where link.CorrelationID <> CorrToRemove.ID Select link).ToList

            ' Both arrays are replaced only after both filtered lists are built, so the
            ' correlation and its links leave the database together.
            Database.Correlation = NewCorrelations.ToArray
            Database.MaterialCorrelationLink = NewMatCorrLinks.ToArray
        ElseIf CorrToRemove.ID > 0 Then
            Return False
        End If

        Return True
    End Function

    ''' <summary>Adds a material group to the database if it does not exist. Returns new or existing group</summary>
    ''' <param name="Database">database to add material group</param>
    ''' <param name="NewMaterialGroupName">the name of the new group to add</param>
    ''' <param name="bIsUserMatGrp">flag to indicate that this is a user materials group</param>
    ''' <remarks>if the NewMaterialGroupName is not unique to the database, a reference to the existing group is returned</remarks>
    Public Shared Function AddMaterialGroup(ByRef Database As PropertyDatabase, _
                               Optional NewMaterialGroupName As String = "New Material Group", _
                               Optional bIsUserMatGrp As Boolean = False) As PropertyDatabaseMaterialGroup
        Dim lstMatGroups As List(Of PropertyDatabaseMaterialGroup)
        ' MaterialGroup can be Nothing when the database has no groups yet; starting from an empty
        ' list lets the first group be added.
        If Database.MaterialGroup Is Nothing Then
            lstMatGroups = New List(Of PropertyDatabaseMaterialGroup)
        Else
            lstMatGroups = Database.MaterialGroup.ToList
        End If
        ' Names are matched with case-sensitive String.Equals, so "Steel" and "steel" become
        ' separate groups. The query is deferred and runs again on each ToList call.
        Dim ExistingGroups = From Grp As PropertyDatabaseMaterialGroup In lstMatGroups _
                             Where Grp.Name.Equals(NewMaterialGroupName) _
                             Select Grp

        'No matching group exists, build a new one
        If ExistingGroups.ToList.Count = 0 Then
            Dim NewMatGrp As New PropertyDatabaseMaterialGroup(Database)
            ' The user flag is passed to the ID allocator, so user groups and built-in groups get
            ' their IDs from the same helper with different arguments.
            NewMatGrp.ID = IntegerUtilities.iGetNewMaterialGroupID(Database, bIsUserMatGrp)
            NewMatGrp.Name = NewMaterialGroupName

            lstMatGroups.Add(NewMatGrp)
            Database.MaterialGroup = lstMatGroups.ToArray

            'Set value to indicate its a user added group
            NewMatGrp.IsUserAddedGroup = bIsUserMatGrp
            Return NewMatGrp
        Else
            'Return reference to the existing group
            Return ExistingGroups.ToList(0)
        End If

    End Function

    ''' <summary>
    ''' Removes a material group and strips its ID from every material's group list. Outside edit
    ''' mode only a user-added group can be removed; any other group returns False and the database
    ''' is left unchanged.
    ''' </summary>
    Public Shared Function RemoveMaterialGroup(ByRef Database As PropertyDatabase, _
                                               MatGrpToRemove As PropertyDatabaseMaterialGroup, _
                                               bEVVOTIXEditMode As Boolean) As Boolean
        If MatGrpToRemove.IsUserAddedGroup Or bEVVOTIXEditMode Then
            Dim lstMatGroups As List(Of PropertyDatabaseMaterialGroup)
            If Database.MaterialGroup Is Nothing Then
                lstMatGroups = New List(Of PropertyDatabaseMaterialGroup)
            Else
                lstMatGroups = Database.MaterialGroup.ToList
            End If

            'remove material group from database and all material infos containing that group
            Dim NewGroups As IEnumerable(Of PropertyDatabaseMaterialGroup) = From grp As PropertyDatabaseMaterialGroup In lstMatGroups Where grp.ID <> MatGrpToRemove.ID Select grp
            Database.MaterialGroup = NewGroups.ToArray

            For Each MatInfo As PropertyDatabaseMaterialInfo In Database.MaterialInfo
                ' Example: removing group 7 turns a material's group IDs {3, 7} into {3}. A
                ' material without group 7 gets a new array holding the same IDs.
                Dim NewMatInfoMatGroups = From iGrp As Integer In MatInfo.MaterialGroupID Where iGrp <> MatGrpToRemove.ID Select iGrp
                MatInfo.MaterialGroupID = NewMatInfoMatGroups.ToArray
            Next

            Return True
        Else
            Return False
        End If

    End Function


    ''' <summary>
    ''' Builds a material info from the given fields and adds it unless an equal one already exists.
    ''' A new ID is allocated before the duplicate check, with the user flag passed to
    ''' IntegerUtilities.
    ''' </summary>
    Public Shared Function AddMaterialInfo(ByRef Database As PropertyDatabase, _
                                           MaterialGroupIDs As Integer(), _
                                           Names As String(), _
                                           Code As String, _
                                           Form As String, _
                                           Grade As String, _
                                           NominalComp As String, _
                                           sClass As String, _
                                           Type As String, _
                                           Temper As String, _
                                           MinDimension As Double, _
                                           MaxDimension As Double, _
                                           StrengthTable As String, _
                                           CompInfo As PropertyDatabaseMaterialInfoComponentInfo(), _
                                           ExtPressureTable As ExternalPressureTable, _
                                           Optional bIsUserMatinfo As Boolean = False) As PropertyDatabaseMaterialInfo

        ' Starting with an empty list covers a database that has no MaterialInfo array yet.
        Dim lstMatInfo As New List(Of PropertyDatabaseMaterialInfo)

        If Database.MaterialInfo IsNot Nothing Then
            lstMatInfo = Database.MaterialInfo.ToList
        End If

        Dim MatInfo As New PropertyDatabaseMaterialInfo(Database)
        With MatInfo
            .ID = IntegerUtilities.iGetNewMaterialInfoID(Database, bIsUserMatinfo)
            .MaterialGroupID = MaterialGroupIDs
            .Names = Names
            .Code = Code
            .Form = Form
            .Grade = Grade
            .NominalComposition = NominalComp
            .Class = sClass
            .Type = Type
            .Temper = Temper
            .MaxDimension = MaxDimension
            .MinDimension = MinDimension
            .StrengthTable = StrengthTable
            .CompositionInfo = CompInfo
            .ExternalPressureChart = ExtPressureTable
        End With

        'Check if material info already exists. If so return a reference to the existing material info
        Dim ObjComperer As New ObjectComparer()
        ' The comparer ignores ID and designations. The new object carries a just-allocated ID, so
        ' comparing IDs would stop the duplicate check from ever finding a match.
        ObjComperer.bCompareID = False
        ObjComperer.bCompareDesignations = False
        If MatInfo.ID = 164 Then
            MatInfo.ID = MatInfo.ID
        End If

        ' When a match is found, the existing object is returned and the database is not changed;
        ' the new object and its allocated ID are dropped.
        If lstMatInfo.Contains(MatInfo, ObjComperer) Then
            Return lstMatInfo.Find(Function(material) ObjComperer.Equals(material, MatInfo))
        End If

        lstMatInfo.Add(MatInfo)
        Database.MaterialInfo = lstMatInfo.ToArray

        Return MatInfo
    End Function


    ''' <summary>Creates a copy of a material info object and adds the copy to a database</summary>
    ''' <param name="Database">database to add the material info copy to</param>
    ''' <param name="MatInfoToCopy">material info object to copy</param>
    ''' <returns>newly copied and added material info</returns>
    ''' <remarks>exact copies of any correlations the material info object has are also added to the provided database,
    ''' and its material designation links are copied</remarks>
    Public Shared Function AddMaterialInfoCopy(ByRef Database As PropertyDatabase, _
                                               ByRef MatInfoToCopy As PropertyDatabaseMaterialInfo, _
                                               Optional bIsUserMatinfo As Boolean = False) As XsdCode.PropertyDatabaseMaterialInfo
        Dim SourceMatInfo As PropertyDatabaseMaterialInfo = MatInfoToCopy
        Dim lstMatInfo As List(Of PropertyDatabaseMaterialInfo)
        lstMatInfo = Database.MaterialInfo.ToList

        ' Clone supplies the copied field values; the copy then gets its own ID and its Parent is
        ' set to the target database.
        Dim MatInfoCopy As XsdCode.PropertyDatabaseMaterialInfo = DirectCast(MatInfoToCopy.Clone, PropertyDatabaseMaterialInfo)
        MatInfoCopy.ID = IntegerUtilities.iGetNewMaterialInfoID(Database, bIsUserMatinfo)
        MatInfoCopy.Parent = Database

        'Copy any correlations
        Dim MatCorrLinks = From MatCorrLink As PropertyDatabaseMaterialCorrelationLink In Database.MaterialCorrelationLink Where MatCorrLink.MaterialID = SourceMatInfo.ID Select MatCorrLink.CorrelationID Distinct
        ' Each distinct correlation linked to the source is duplicated through AddCorrelationCopy.
        ' The copy is linked to the new correlation IDs instead of sharing the source's
        ' correlations. SourceMatInfo.ID is still the original's ID, because only the clone
        ' received a new one.
        For Each CorrID As Integer In MatCorrLinks
            Dim NewCorr As PropertyDatabaseCorrelation = AddCorrelationCopy(Database, GetCorrelation(Database, CorrID), False, bIsUserMatinfo)
            Dim NewMatCorrLink As New PropertyDatabaseMaterialCorrelationLink(Database, MatInfoCopy.ID, NewCorr.ID)
        Next

        'Copy any material designations
        Dim MatDsgLinks = From MatDsgLink As PropertyDatabaseMaterialDesignationLink In Database.MaterialDesignationLink Where MatDsgLink.MaterialID = SourceMatInfo.ID Select MatDsgLink.DesignationID Distinct
        ' Designations are not duplicated: the copy is linked to the same designation IDs as the
        ' source.
        For Each DsgId As Integer In MatDsgLinks.ToList
            Dim NewMatDsg As New PropertyDatabaseMaterialDesignationLink(Database, MatInfoCopy.ID, DsgId)
        Next

        'Copy the user material group if necessary
        If bIsUserMatinfo Then
            ' A user copy keeps all of the source's groups and also joins the group named "User
            ' Materials", which is looked up by name.
            Dim GroupIDs As New List(Of Integer)(MatInfoCopy.MaterialGroupID)
            GroupIDs.Add(IntegerUtilities.iGetMaterialGroupID(Database, "User Materials"))
            MatInfoCopy.MaterialGroupID = GroupIDs.ToArray
        End If

        lstMatInfo.Add(MatInfoCopy)
        Database.MaterialInfo = lstMatInfo.ToArray
        Return MatInfoCopy
    End Function


    ''' <summary>
    ''' Removes a material info together with its designation links and correlation links. Outside
    ''' edit mode only IDs below -999 qualify, and a positive ID is refused with False.
    ''' </summary>
    Public Shared Function RemoveMaterialInfo(ByRef Database As PropertyDatabase, _
                                              MatInfoToRemove As PropertyDatabaseMaterialInfo, _
                                              bEVVOTIXEditMode As Boolean) As Boolean
        If bEVVOTIXEditMode OrElse MatInfoToRemove.ID < -999 Then
            'remove the material info object
            Dim NewMatInfos As List(Of PropertyDatabaseMaterialInfo) = (From mat As PropertyDatabaseMaterialInfo In Database.MaterialInfo Where mat.ID <> MatInfoToRemove.ID Select mat).ToList

            'remove the material designation links for the material info
            Dim NewMatDsg As List(Of PropertyDatabaseMaterialDesignationLink) = (From link As PropertyDatabaseMaterialDesignationLink In Database.MaterialDesignationLink Where link.MaterialID <> MatInfoToRemove.ID Select link).ToList

            'remove the material correlation links for the material info
            Dim NewMatCorr As List(Of PropertyDatabaseMaterialCorrelationLink) = (From link As PropertyDatabaseMaterialCorrelationLink In Database.MaterialCorrelationLink Where link.MaterialID <> MatInfoToRemove.ID Select link).ToList

            ' All three arrays are replaced after the filtered lists are complete. The
            ' correlations themselves stay in the database; only the links from this material are
            ' dropped.
            Database.MaterialInfo = NewMatInfos.ToArray
            Database.MaterialCorrelationLink = NewMatCorr.ToArray
            Database.MaterialDesignationLink = NewMatDsg.ToArray
        ElseIf MatInfoToRemove.ID > 0 Then
            Return False
        End If

        Return True
    End Function


    ''' <summary>
    ''' Creates a designation and adds it, unless the comparer finds an equal one when ID is
    ''' ignored; in that case the existing designation is returned. The user flag is used only by
    ''' the ID allocator.
    ''' </summary>
    Public Shared Function AddDesignation(ByRef Database As PropertyDatabase, _
                                          Country As String, _
                                          DesignationType As String, _
                                          Number As String, _
                                          NomComp As String(), _
                                          Optional bIsUserCorrelation As Boolean = False) As PropertyDatabaseDesignation

        ' Starting with an empty list covers a database that has no Designation array yet.
        Dim lstDesignation As New List(Of PropertyDatabaseDesignation)
        If Database.Designation IsNot Nothing Then
            lstDesignation = Database.Designation.ToList
        End If

        'Create new designation
        Dim NewDesignation As New PropertyDatabaseDesignation
        With NewDesignation
            .ID = IntegerUtilities.iGetNewDesignationID(Database, bIsUserCorrelation)
            .Country = Country
            .DesignationType = DesignationType
            .Number = Number
            .NominalComposition = NomComp
            ' Unlike the other records here, the designation is built with a parameterless
            ' constructor, so Parent is assigned explicitly.
            .Parent = Database
        End With

        'Check if designation already exists. If so return a reference to the existing designation
        Dim ObjComp As New ObjectComparer()
        ObjComp.bCompareID = False
        If lstDesignation.Contains(NewDesignation, ObjComp) Then
            ' Find uses the same comparer, so it returns the element that made Contains succeed.
            Return lstDesignation.Find(Function(dsg) ObjComp.Equals(dsg, NewDesignation))
        Else
            lstDesignation.Add(NewDesignation)
            Database.Designation = lstDesignation.ToArray
        End If

        Return NewDesignation
    End Function

End Class
End Namespace
