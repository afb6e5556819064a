' Tests share files beside the library (HXS.ini, the units objects), so they run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Friend Module TestData
    ''' <summary>Folder of the library, where the shipped data files are copied.</summary>
    Public ReadOnly LibDir As String = Path.GetDirectoryName(GetType(PropertyDatabase).Assembly.Location)

    ''' <summary>Builds the database from the shipped master and user files, as 004 does.</summary>
    Public Function Build() As PropertyDatabase
        Dim Db As New PropertyDatabase With {.UserDatabasePath = Path.Combine(LibDir, "UserMaterials.xml")}
        Assert.True(DatabaseUtilites.BuildDatabase(Db), String.Join(vbLf, Db.DatabaseBuildLog))
        Return Db
    End Function

    Public Function TempDir() As String
        Dim d As String = Path.Combine(Path.GetTempPath(), "mda-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(d)
        Return d
    End Function
End Module
