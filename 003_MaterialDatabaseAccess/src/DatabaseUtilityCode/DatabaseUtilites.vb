' Merges property-database XML files into one in-memory PropertyDatabase, creates empty database
' files, and fills unit-of-measure fields on correlations. AddXMLFileToDatabase first registers
' LoadFromSameFolder as the assembly resolver. It then reads the file and appends incoming groups,
' correlations, materials and designations whose IDs are not yet present, and appends all link
' records. After that it resolves units on correlations that lack them, points each record's
' Parent at the target database, and records the file path in DatabaseLocations.
' ResolveUnitsOfMeasure is called from that merge.
Namespace DatabaseUtilityCode
Partial Public NotInheritable Class DatabaseUtilites

#Region "Methods: Public"
    ''' <summary>
    ''' Resolver for the current AppDomain that looks for a missing assembly as a .dll beside the
    ''' executing assembly; it returns Nothing when no such file exists, so resolution fails as it
    ''' would without the handler.
    ''' </summary>
    Public Shared Function LoadFromSameFolder(ByVal sender As Object, ByVal args As ResolveEventArgs) As System.Reflection.Assembly
        Dim myFolder As String = System.IO.Path.GetDirectoryName(System.Reflection.Assembly.GetExecutingAssembly().Location)

        Const dllExtension As String = ".dll"
        ' AssemblyName strips version, culture and key from the requested display name, so a
        ' request for "Foo, Version=..., Culture=neutral" looks for Foo.dll in this folder.
        Dim assemblyPath As String = System.IO.Path.Combine(myFolder, New System.Reflection.AssemblyName(args.Name).Name + dllExtension)

        Dim loadedAssembly As System.Reflection.Assembly = Nothing
        If System.IO.File.Exists(assemblyPath) Then loadedAssembly = System.Reflection.Assembly.LoadFrom(assemblyPath)

        Return loadedAssembly
    End Function

    Public Shared Sub AddXMLFileToDatabase(ByRef Database As XsdCode.PropertyDatabase, ByVal sXMLDatabaseFilePath As String)

        'Attach event handler to current app domain
        RemoveHandler System.AppDomain.CurrentDomain.AssemblyResolve, AddressOf LoadFromSameFolder
        ' Removing before adding keeps repeated calls from stacking duplicate handlers; removing a
        ' handler that was never added does nothing.
        AddHandler System.AppDomain.CurrentDomain.AssemblyResolve, AddressOf LoadFromSameFolder

        ' A blank or whitespace-only path, or a file that does not exist, leaves Database
        ' unchanged and adds no location, though the resolver stays registered.
        If sXMLDatabaseFilePath.Trim = String.Empty Then
            Exit Sub
        End If

        Dim fiDatabaseFile As New IO.FileInfo(sXMLDatabaseFilePath)
        If Not fiDatabaseFile.Exists Then
            Exit Sub
        End If

        Dim newDatabase As XsdCode.PropertyDatabase = XsdCode.PropertyDatabase.Deserialize(sXMLDatabaseFilePath)

        Dim i As Integer

        'Load data into the database

        'Load Material Groups
        If newDatabase.MaterialGroup IsNot Nothing Then
            ' With no existing groups, the incoming array itself is adopted rather than merged.
            If Database.MaterialGroup Is Nothing Then
                Database.MaterialGroup = newDatabase.MaterialGroup
            Else
                Dim lGrps As List(Of XsdCode.PropertyDatabaseMaterialGroup) = Database.MaterialGroup.ToList
                Dim lIDs As New List(Of Integer)
                lIDs = lGrps.Select(Of Integer)(Function(grp) grp.ID).Distinct.ToList

                ' Only incoming groups whose ID is absent from the target survive, so existing
                ' records win on an ID clash: existing IDs {1,2} and incoming {2,3} append only
                ' the incoming 3.
                Dim uniqueGrps = newDatabase.MaterialGroup.Where(Function(grp As XsdCode.PropertyDatabaseMaterialGroup) Not lIDs.Contains(grp.ID)).Select(Of XsdCode.PropertyDatabaseMaterialGroup)(Function(grp As XsdCode.PropertyDatabaseMaterialGroup) grp).Distinct
                lGrps.AddRange(uniqueGrps.ToArray)
                Database.MaterialGroup = lGrps.ToArray
            End If
        End If

        'Load Correlations
        If newDatabase.Correlation IsNot Nothing Then
            If Database.Correlation Is Nothing Then
                Database.Correlation = newDatabase.Correlation
            Else
                ' An empty incoming array skips rebuilding the existing array.
                If newDatabase.Correlation.Count > 0 Then
                    Dim lCorrs As List(Of XsdCode.PropertyDatabaseCorrelation) = Database.Correlation.ToList
                    Dim lIDs As List(Of Integer) = lCorrs.Select(Of Integer)(Function(corr) corr.ID) _
                                                   .Distinct.ToList
                    Dim uniqueCorrs = newDatabase.Correlation _
                                            .Where(Function(corr As XsdCode.PropertyDatabaseCorrelation) Not lIDs.Contains(corr.ID)) _
                                            .Select(Of XsdCode.PropertyDatabaseCorrelation)(Function(corr As XsdCode.PropertyDatabaseCorrelation) corr).Distinct

                    lCorrs.AddRange(uniqueCorrs.ToArray)
                    Database.Correlation = lCorrs.ToArray
                End If
            End If

            'Load Units of Measure into Dependent and Independent Variables
            If Not Database.Correlation Is Nothing Then
                ' This pass covers every correlation now in the target, including earlier ones,
                ' but skips those whose dependent variable already has a title, so previously
                ' resolved correlations are not recomputed.
                For Each corr As XsdCode.PropertyDatabaseCorrelation In Database.Correlation
                    If corr.DependentVariable.UOMobjTitle Is Nothing Then ResolveUnitsOfMeasure(corr)
                Next
            End If
        End If

        'Load Material Data
        If newDatabase.MaterialInfo IsNot Nothing Then
            ' Material records follow the same keep-existing-ID rule as groups and correlations.
            If Database.MaterialInfo Is Nothing Then
                Database.MaterialInfo = newDatabase.MaterialInfo

            Else
                If newDatabase.MaterialInfo.Count > 0 Then
                    Dim lMats As List(Of XsdCode.PropertyDatabaseMaterialInfo) = Database.MaterialInfo.ToList
                    Dim lIDs As List(Of Integer) = lMats.Select(Of Integer)(Function(mat) mat.ID) _
                                                   .Distinct.ToList
                    Dim uniqueMats = newDatabase.MaterialInfo _
                                      .Where(Function(mat As XsdCode.PropertyDatabaseMaterialInfo) Not lIDs.Contains(mat.ID)) _
                                      .Select(Of XsdCode.PropertyDatabaseMaterialInfo)(Function(mat As XsdCode.PropertyDatabaseMaterialInfo) mat).Distinct


                    lMats.AddRange(uniqueMats.ToArray)
                    Database.MaterialInfo = lMats.ToArray
                End If
            End If


        End If

        'Load Material Properties Specification or Common Designations
        If newDatabase.Designation IsNot Nothing Then
            ' Designations are merged by ID like the collections above, but without the
            ' empty-array check.
            If Database.Designation Is Nothing Then
                Database.Designation = newDatabase.Designation
            Else
                Dim lDsgs As List(Of XsdCode.PropertyDatabaseDesignation) = Database.Designation.ToList
                Dim lIDs As List(Of Integer) = lDsgs.Select(Of Integer)(Function(dsg) dsg.ID) _
                                               .Distinct.ToList()
                Dim uniqueDsgs = newDatabase.Designation _
                                  .Where(Function(dsg As XsdCode.PropertyDatabaseDesignation) Not lIDs.Contains(dsg.ID)) _
                                  .Select(Of XsdCode.PropertyDatabaseDesignation)(Function(dsg As XsdCode.PropertyDatabaseDesignation) dsg).Distinct
                lDsgs.AddRange(uniqueDsgs.ToArray)
                Database.Designation = lDsgs.ToArray

            End If

        End If

        'Load Material Correlation Links
        If newDatabase.MaterialCorrelationLink IsNot Nothing Then
            ' Link records carry no ID check, so loading the same file twice duplicates its links
            ' while the ID-keyed collections stay unchanged.
            If Database.MaterialCorrelationLink Is Nothing Then
                Database.MaterialCorrelationLink = newDatabase.MaterialCorrelationLink
            Else
                Dim lLinks As List(Of XsdCode.PropertyDatabaseMaterialCorrelationLink) = Database.MaterialCorrelationLink.ToList
                lLinks.AddRange(newDatabase.MaterialCorrelationLink)
                Database.MaterialCorrelationLink = lLinks.ToArray
            End If
        End If

        'Load Material Designation Links
        If newDatabase.MaterialDesignationLink IsNot Nothing Then
            If Database.MaterialDesignationLink Is Nothing Then
                Database.MaterialDesignationLink = newDatabase.MaterialDesignationLink
            Else
                Dim lLinks As List(Of XsdCode.PropertyDatabaseMaterialDesignationLink) = Database.MaterialDesignationLink.ToList
                lLinks.AddRange(newDatabase.MaterialDesignationLink)
                Database.MaterialDesignationLink = lLinks.ToArray
            End If
        End If

        ' Parent is reset on every record, including those adopted whole from the new file, so all
        ' of them refer to the merged database rather than the deserialized one.
        If Not Database.MaterialGroup Is Nothing Then
            For Each grp As XsdCode.PropertyDatabaseMaterialGroup In Database.MaterialGroup
                grp.Parent = Database
            Next
        End If
        If Not Database.MaterialInfo Is Nothing Then
            For Each mat As XsdCode.PropertyDatabaseMaterialInfo In Database.MaterialInfo
                mat.Parent = Database
            Next
        End If
        If Not Database.Correlation Is Nothing Then
            For Each corr As XsdCode.PropertyDatabaseCorrelation In Database.Correlation
                corr.Parent = Database
            Next
        End If
        If Not Database.Designation Is Nothing Then
            For Each dsg As XsdCode.PropertyDatabaseDesignation In Database.Designation
                dsg.Parent = Database
            Next
        End If
        If Not Database.MaterialCorrelationLink Is Nothing Then
            For Each link As XsdCode.PropertyDatabaseMaterialCorrelationLink In Database.MaterialCorrelationLink
                link.Parent = Database
            Next
        End If
        If Not Database.MaterialDesignationLink Is Nothing Then
            For Each link As XsdCode.PropertyDatabaseMaterialDesignationLink In Database.MaterialDesignationLink
                link.Parent = Database
            Next
        End If

        'Add new Database Location
        i = 0
        ' Each successful load adds exactly one path; with two paths present (upper bound 1) the
        ' array grows to upper bound 2 and the new path goes at index 2.
        If Database.DatabaseLocations Is Nothing Then
            ReDim Database.DatabaseLocations(0)
            i = 0
        Else
            ReDim Preserve Database.DatabaseLocations(Database.DatabaseLocations.GetUpperBound(0) + 1)
            i = Database.DatabaseLocations.GetUpperBound(0)
        End If
        Database.DatabaseLocations(i) = sXMLDatabaseFilePath

    End Sub

    ''' <summary>
    ''' Sets the units-of-measure title and index of a correlation's variables from their
    ''' UnitOfMeasure, so that their values can be converted. Building from XML, adding a
    ''' correlation at run time and applying the explorer's edits all do this.
    ''' </summary>
    Public Shared Sub ResolveUnitsOfMeasure(ByVal corr As XsdCode.PropertyDatabaseCorrelation)
        ' The title is copied straight from UnitOfMeasure, and the index comes from looking that
        ' same title up, so both stay consistent with the stored unit string.
        corr.DependentVariable.UOMobjTitle = corr.DependentVariable.UnitOfMeasure
        corr.DependentVariable.UOMobjIndex = UnitsOfMeasure.UOMAccess.FindUOMIndexFromTitle(corr.DependentVariable.UnitOfMeasure)
        ' Each independent variable gets the same title and index treatment as the dependent
        ' variable.
        For Each indVar As XsdCode.PropertyDatabaseCorrelationIndependentVariables In corr.IndependentVariables
            indVar.UOMobjTitle = indVar.UnitOfMeasure
            indVar.UOMobjIndex = UnitsOfMeasure.UOMAccess.FindUOMIndexFromTitle(indVar.UnitOfMeasure)
        Next
    End Sub

    ''' <summary>
    ''' Writes a freshly constructed, unpopulated PropertyDatabase to the given path; nothing is
    ''' returned or loaded into memory.
    ''' </summary>
    Public Shared Sub CreateEmptyDatabase(ByVal sXMLDatabaseFilePath As String, ByVal bOverwrite As Boolean)

        Dim fiDatabaseFile1 As New IO.FileInfo(sXMLDatabaseFilePath)
        Dim diDatabaseDirectory As IO.DirectoryInfo = fiDatabaseFile1.Directory
        ' The parent folder is never created; if it is missing, the method returns without writing
        ' anything.
        If Not diDatabaseDirectory.Exists Then
            Exit Sub
        End If

        Dim newDatabase As New XsdCode.PropertyDatabase
        Dim fiDatabaseFile As New IO.FileInfo(sXMLDatabaseFilePath)
        ' An existing file is written over only when bOverwrite is True; a missing file is always
        ' written.
        If fiDatabaseFile.Exists And Not bOverwrite Then
            'Keep the existing file
        Else
            newDatabase.Serialize(sXMLDatabaseFilePath)
        End If

    End Sub

#End Region

End Class
End Namespace
