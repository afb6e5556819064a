Imports MaterialDatabaseAccess.PropertyCalculationCode

''' <summary>
''' Each test here calls Build or builds its own database rather than sharing one, so edits made in
''' one test cannot reach another; files are written under TempDir, except HXS.ini, which the
''' Finally block removes again.
''' </summary>
Public Class DatabaseTests

    <Fact>
    Public Sub BuildDatabase_LoadsMasterAndUserFilesWithLog()
        ' The test expects four materials in all, a group named "User Materials", a build log that
        ' reports the same count, and each loaded correlation pointing back to the database
        ' through Parent.
        Dim Db = Build()
        Assert.Equal(4, Db.MaterialInfo.Length)
        Assert.Contains(Db.MaterialGroup, Function(g) g.Name = "User Materials")
        Assert.Contains(Db.DatabaseBuildLog, Function(s) s.Contains("There are 4 materials loaded"))
        Assert.Same(Db, Db.Correlation(0).Parent)
    End Sub

    <Fact>
    Public Sub BuildDatabase_MissingFileIsLoggedAndHxsIniConsulted()
        Dim Ini As String = Path.Combine(LibDir, "HXS.ini")
        Dim Db As New PropertyDatabase With {.UserDatabasePath = Path.Combine(LibDir, "none.xml")}
        ' A missing master file is not a failure: BuildDatabase still returns True and logs first
        ' the fallback to HXS.ini and then the absent MatDBhtriMaterials key. MaterialInfo stays
        ' Nothing rather than becoming an empty array.
        Assert.True(DatabaseUtilites.BuildDatabase(Db, "Missing.xml"))
        Assert.Contains(Db.DatabaseBuildLog, Function(s) s.Contains("Missing.xml' does not exist - attempting to locate data using HXS.ini"))
        Assert.Contains(Db.DatabaseBuildLog, Function(s) s.Contains("HXS.ini does not contain a MatDBhtriMaterials entry"))
        Assert.Null(Db.MaterialInfo)
        Try
            ' The ini starts with a ";" comment line. Its first key has spaces around "=" and its
            ' second has none, so one run checks that both spellings are read.
            File.WriteAllLines(Ini, {"; test", "[HXS]", "MatDBhtriMaterials = " & Path.Combine(LibDir, "EVVOTIXTube.bnk.xml"),
                                     "MatDBuserMaterials=" & Path.Combine(LibDir, "UserMaterials.xml")})
            Db = New PropertyDatabase With {.UserDatabasePath = Path.Combine(LibDir, "none.xml")}
            DatabaseUtilites.BuildDatabase(Db, "Missing.xml")
            ' The ini now names the master and user files, so the same call that loaded nothing
            ' before finds all four materials.
            Assert.Equal(4, Db.MaterialInfo.Length)
            Dim IniFile As New IniFileAccess.IniFile
            IniFile.Load(Ini, False)
            ' An unknown key, or a known key asked for under the wrong section, answers an empty
            ' string rather than throwing.
            Assert.Equal("", IniFile.GetKeyValue("HXS", "NoSuchKey"))
            Assert.Equal("", IniFile.GetKeyValue("Other", "MatDBhtriMaterials"))
        Finally
            ' The ini is deleted in Finally because the first half of this test needs LibDir
            ' without it; a failed assert would otherwise leave it behind.
            File.Delete(Ini)
        End Try
    End Sub

    <Fact>
    Public Sub AddXMLFile_SkipsKnownIdsAndCreateEmptyDatabaseKeepsFile()
        Dim Db = Build()
        ' Loading the user file a second time adds no materials, since their IDs are already
        ' known, yet its path is still recorded: three locations after this call.
        Db.AddXMLFileToDatabase(Path.Combine(LibDir, "UserMaterials.xml"))
        Assert.Equal(4, Db.MaterialInfo.Length)
        Assert.Equal(3, Db.DatabaseLocations.Length)
        ' A path of blanks is ignored, so the location count stays at three.
        Db.AddXMLFileToDatabase("   ")
        Assert.Equal(3, Db.DatabaseLocations.Length)

        Dim sFile As String = Path.Combine(TempDir(), "empty.xml")
        ' A new empty database file deserializes with MaterialInfo as Nothing. A second call on an
        ' existing file leaves its contents alone. Even with True as the second argument, a path
        ' under a missing folder creates no folder.
        DatabaseUtilites.CreateEmptyDatabase(sFile, False)
        Assert.Null(PropertyDatabase.Deserialize(sFile).MaterialInfo)
        File.WriteAllText(sFile, "keep")
        DatabaseUtilites.CreateEmptyDatabase(sFile, False)
        Assert.Equal("keep", File.ReadAllText(sFile))
        DatabaseUtilites.CreateEmptyDatabase(Path.Combine(sFile & "-nodir", "x.xml"), True)
        Assert.False(Directory.Exists(sFile & "-nodir"))
    End Sub

    <Fact>
    Public Sub SaveDatabase_WritesUserRecordsAndInEditModeBackupAndMaster()
        Dim Dir As String = TempDir()
        Dim Db = Build()
        Db.UserDatabasePath = Path.Combine(Dir, "sub", "User.xml")
        ' The "sub" folder does not exist yet, so the save has to create it before the Deserialize
        ' below can read the file.
        Assert.Equal(DatabaseUtilites.DatabaseSaveResults.SuccessulSave, Db.SaveDatabase(False))
        Dim Saved = PropertyDatabase.Deserialize(Db.UserDatabasePath)
        ' Only the user's records are written: material -1000, designation -1, and correlations -1
        ' and 2. Correlation 2 has a positive ID but is saved because a user material links to it.
        Assert.Equal(-1000, Saved.MaterialInfo.Single().ID)
        Assert.Equal(New Integer() {-1, 2}, Saved.Correlation.Select(Function(c) c.ID).OrderBy(Function(i) i).ToArray())
        Assert.Equal(-1, Saved.Designation.Single().ID)

        Dim Master As String = Path.Combine(Dir, "Master.xml")
        File.Copy(Path.Combine(LibDir, "EVVOTIXTube.bnk.xml"), Master)
        Db.EVVOTIXDatabasePath = Master
        ' Material 3 belongs to the master file. Removing it with True and then saving with True
        ' writes one timestamped Master_Backup file beside the master, and a master that keeps
        ' only materials 1 and 2.
        DatabaseUtilites.RemoveMaterialInfo(Db, DatabaseUtilites.GetMatInfo(Db, 3), True)
        Assert.Equal(DatabaseUtilites.DatabaseSaveResults.SuccessulSave, Db.SaveDatabase(True))
        Assert.Single(Directory.GetFiles(Dir, "Master_Backup*.xml"))
        Assert.Equal(New Integer() {1, 2}, PropertyDatabase.Deserialize(Master).MaterialInfo.Select(Function(m) m.ID).ToArray())

        DatabaseUtilites.RemoveMaterialInfo(Db, DatabaseUtilites.GetMatInfo(Db, -1000), False)
        ' Once the last user material is gone, the save reports NoUserMaterialsToSave but still
        ' rewrites the user file, now with no materials.
        Assert.Equal(DatabaseUtilites.DatabaseSaveResults.NoUserMaterialsToSave, Db.SaveDatabase(False))
        Assert.Null(PropertyDatabase.Deserialize(Db.UserDatabasePath).MaterialInfo)
    End Sub

    <Fact>
    Public Sub EditRecords_GroupsMaterialsDesignationsCorrelationsAndLinks()
        Dim Db = Build()
        Dim Grp = DatabaseUtilites.AddMaterialGroup(Db, "Nickel Alloys", True)
        ' -1 is already used by the User Materials group, so the first user group added gets -2.
        ' Adding the same name again returns that same object.
        Assert.Equal(-2, Grp.ID)
        Assert.Same(Grp, DatabaseUtilites.AddMaterialGroup(Db, "Nickel Alloys"))
        Dim Steel = DatabaseUtilites.GetMatInfo(Db, 1)
        Dim Copy = DatabaseUtilites.AddMaterialInfoCopy(Db, Steel, True)
        ' The copy takes the next user ID below -1000. It keeps the original's group 1 and joins
        ' User Materials (-1). Its five designations come along, and its five correlations are
        ' duplicated under new IDs below -1, each with "(Copy)" in its source.
        Assert.Equal(-1001, Copy.ID)
        Assert.Equal(New Integer() {1, -1}, Copy.MaterialGroupID)
        Assert.Equal(5, DatabaseUtilites.GetDesignationList(Db, Copy).Count)
        Dim CopiedCorr = Db.MaterialCorrelationLink.Where(Function(l) l.MaterialID = -1001).Select(Function(l) l.CorrelationID).ToList()
        Assert.Equal(5, CopiedCorr.Count)
        Assert.All(CopiedCorr, Sub(id) Assert.True(id < -1))
        Assert.Contains("(Copy)", DatabaseUtilites.GetCorrelation(Db, CopiedCorr(0)).DataInfo.Source)
        ' Editing the copy's records leaves the original's alone.
        Dim CopiedDensity = DatabaseUtilites.GetCorrelation(Db, CopiedCorr(0))
        ' These writes go to the copied correlation and the copied composition. The asserts below
        ' prove that ranges, constants, table records and composition were copied in depth rather
        ' than shared.
        CopiedDensity.IndependentVariables(0).HighValue = 350
        CopiedDensity.Constants(0).Value = 8000
        CopiedDensity.PropertyTable.TableRecords(0).DependentVariableValue = 1
        Copy.CompositionInfo(0).Percent = 1
        Dim Density = DatabaseUtilites.GetCorrelation(Db, 1)
        Assert.Equal(500.0, Density.IndependentVariables(0).HighValue)
        Assert.Equal(7870.0, Density.Constants(0).Value)
        Assert.NotEqual(1.0, Density.PropertyTable.TableRecords(0).DependentVariableValue)
        Assert.Equal(0.18, Steel.CompositionInfo(0).Percent)

        Dim NewMat = DatabaseUtilites.AddMaterialInfo(Db, {Grp.ID}, {"Alloy 600"}, "", "Tube", "", "Ni-Cr-Fe", "", "", "", -32000, -32000, "", Nothing, ExternalPressureTable.None, True)
        ' Passing -32000 for the two integer arguments is accepted. The new material takes -1002,
        ' the next free user ID after the copy.
        Assert.Equal(-1002, NewMat.ID)
        Dim Dsg = DatabaseUtilites.AddDesignation(Db, "International", "UNS", "N06600", {"Ni-Cr-Fe"}, True)
        ' AddDesignation returns the existing record when the same system, name and code are asked
        ' for again.
        Assert.Same(Dsg, DatabaseUtilites.AddDesignation(Db, "International", "UNS", "N06600", {"Ni-Cr-Fe"}, True))
        Dim DLink As New PropertyDatabaseMaterialDesignationLink(Db, NewMat.ID, Dsg.ID)
        Dim DLink2 As New PropertyDatabaseMaterialDesignationLink(Db, NewMat.ID, Dsg.ID)
        ' A link adds itself to Db when constructed, and an identical second link adds no row, so
        ' only one link is counted.
        Assert.Equal(1, Db.MaterialDesignationLink.Count(Function(l) l.MaterialID = NewMat.ID))
        Dim Table = DatabaseUtilites.AddTableCorrelation(Db, "Temperature", "C", {300.0, 100.0, 200.0}, "Metal Density", "kg/m3", {8440.0, 8450.0},
                                                        {"src"}, {""}, InterpolationMethod.linear, True, "Density")
        ' The temperatures are given out of order as 300, 100, 200 with two densities. The test
        ' expects LowValue 100 and dependent values 8450, 8450, 8440.
        Assert.Equal(100.0, Table.IndependentVariables(0).LowValue)
        Assert.Equal(New Double() {8450, 8450, 8440}, Table.PropertyTable.TableRecords.Select(Function(r) r.DependentVariableValue).ToArray())
        ' Correlations added at run time convert their units at once, as loaded ones do.
        Assert.Equal(8440 / 16.018463373960138, New PropertyCalculator With {.Correlation = Table}.CalculatePointValue(572, "F", "lb/ft3"), 6)
        Dim Added = DatabaseUtilites.AddCorrelation(Db, CorrelationalForm.polynomial,
                                                    New PropertyDatabaseCorrelationDependentVariable With {.Name = "Density", .UnitOfMeasure = "Density", .Units = "kg/m3"},
                                                    {New PropertyDatabaseCorrelationIndependentVariables With {.Name = "Temperature", .UnitOfMeasure = "Temperature", .Units = "C", .LowValue = 20, .HighValue = 400}},
                                                    New PropertyDatabaseCorrelationDataInfo, {New PropertyDatabaseCorrelationConstants With {.SubscriptLabel = 0, .Value = 8440}}, True)
        ' The polynomial has only the constant 8440, so at 212 F (100 C) it gives the same 8440
        ' kg/m3, converted to lb/ft3 as above.
        Assert.Equal(8440 / 16.018463373960138, New PropertyCalculator With {.Correlation = Added}.CalculatePointValue(212, "F", "lb/ft3"), 6)
        Dim CLink As New PropertyDatabaseMaterialCorrelationLink(Db, NewMat.ID, Table.ID)
        DatabaseUtilites.RemoveDesignationLinks(Db, NewMat, {"ASME"})
        Assert.Empty(DatabaseUtilites.GetDesignationList(Db, NewMat))

        ' Removal with False is refused for correlation 1, group 0 and Steel, which all come from
        ' the master file, and allowed for records added here. Removing the table correlation also
        ' drops its links, and removing Grp empties NewMat's group list.
        Assert.False(DatabaseUtilites.RemoveCorrelation(Db, DatabaseUtilites.GetCorrelation(Db, 1), False))
        Assert.True(DatabaseUtilites.RemoveCorrelation(Db, Table, False))
        Assert.DoesNotContain(Db.MaterialCorrelationLink, Function(l) l.CorrelationID = Table.ID)
        Assert.False(DatabaseUtilites.RemoveMaterialGroup(Db, Db.MaterialGroup(0), False))
        Assert.True(DatabaseUtilites.RemoveMaterialGroup(Db, Grp, False))
        Assert.Empty(NewMat.MaterialGroupID)
        Assert.False(DatabaseUtilites.RemoveMaterialInfo(Db, Steel, False))
        Assert.True(DatabaseUtilites.RemoveMaterialInfo(Db, NewMat, False))
        Assert.DoesNotContain(Db.MaterialInfo, Function(m) m.ID = NewMat.ID)
    End Sub

    <Fact>
    Public Sub NewIds_FollowUserAndMasterRules()
        Dim Db = Build()
        ' Master IDs count up from the highest in use (materials 4, correlations 12, designations
        ' 13), while user IDs count down from the lowest (-1001, -2). An empty database starts at
        ' 0 for master IDs and -1 for user IDs.
        Assert.Equal(4, IntegerUtilities.iGetNewMaterialInfoID(Db))
        Assert.Equal(-1001, IntegerUtilities.iGetNewMaterialInfoID(Db, True))
        Assert.Equal(12, IntegerUtilities.iGetNewCorrelationID(Db))
        Assert.Equal(-2, IntegerUtilities.iGetNewCorrelationID(Db, True))
        Assert.Equal(13, IntegerUtilities.iGetNewDesignationID(Db))
        Assert.Equal(0, IntegerUtilities.iGetNewMaterialInfoID(New PropertyDatabase))
        Assert.Equal(-1, IntegerUtilities.iGetNewMaterialGroupID(New PropertyDatabase, True))
    End Sub

End Class
