' Shared helpers that build a PropertyDatabase from XML material files, save and reload it, and
' add correlations to it. BuildDatabase loads units-of-measure data first, then finds two data
' files: the bank file named by EVVOTIXDatabaseXMLName beside the executing assembly, and a user
' file. When either file is missing, it falls back through HXS.ini, a registry key and the roaming
' application-data folder. Files found are loaded in that order, and every step is written to a
' log stored on the database. Each correlation adder gives its correlation a fresh ID, resolves
' units and replaces Database.Correlation with a new array.
Imports CorrelationalForm = MaterialDatabaseAccess.XsdCode.CorrelationalForm
Imports InterpolationMethod = MaterialDatabaseAccess.XsdCode.InterpolationMethod
Imports MaterialDatabaseAccess.COMExtension
Imports MaterialDatabaseAccess.IniFileAccess
Imports MaterialDatabaseAccess.ObjectCompareCode
Imports MaterialDatabaseAccess.PropertyCalculationCode
Imports Microsoft.Win32
Imports System.IO
Imports System.Reflection
Imports System.Xml
Imports System.Xml.Serialization
Imports MaterialDatabaseAccess.UnitsOfMeasure
Imports MaterialDatabaseAccess.XsdCode

Namespace DatabaseUtilityCode
Partial Public NotInheritable Class DatabaseUtilites

    ''' <summary>
    ''' Builds the database based on a path stored in the registry
    ''' </summary>
    Public Shared Function BuildDatabase(ByRef Database As PropertyDatabase, Optional EVVOTIXDatabaseXMLName As String = "EVVOTIXTube.bnk.xml", Optional UserDatabaseXMLName As String = "UserMaterials.xml") As Boolean
        ' Handles the AppDomain's AssemblyResolve event with LoadFromSameFolder; the runtime
        ' raises this event when it cannot locate an assembly, so the handler is in place before
        ' the loaders below run.
        Dim dom As AppDomain = AppDomain.CurrentDomain
        'This handles Assembly resolution
        AddHandler dom.AssemblyResolve, AddressOf LoadFromSameFolder

        ' Success starts True and turns False only when one of the two Try blocks catches an
        ' exception; files that cannot be found are only logged and do not count as failure.
        Dim Success As Boolean = True

        ' The log is assigned to Database.DatabaseBuildLog on both exit paths, the early return
        ' after a units failure and the normal end, so callers can read what happened even when
        ' False is returned.
        Dim DatabaseAccessLog As New List(Of String)

        ' Units-of-measure data is loaded before any file is read; if this throws, the method
        ' returns at once and no material file is searched for or loaded.
        Try
            Dim sMsg = String.Format("Loading units-of-measure data...")
            DatabaseAccessLog.Add(sMsg)
            UOMAccess.GetUOMData()
            sMsg = String.Format("Finished loading units-of-measure data...")
            DatabaseAccessLog.Add(sMsg)
        Catch ex As Exception
            Dim sMsg As String = String.Format("An exception occured while loading units-of-measure data.")
            DatabaseAccessLog.Add(sMsg)
            sMsg = ex.ToString
            DatabaseAccessLog.Add(sMsg)
            Success = False
            Database.DatabaseBuildLog = DatabaseAccessLog
            Return Success
        End Try


        Try
            Dim sMsg = String.Format("Building database object...")
            DatabaseAccessLog.Add(sMsg)
            ' FileToAddPath holds the two default candidates; FilesToAdd receives only full paths
            ' confirmed to exist, in the order they will be loaded.
            Dim FileToAddPath As New List(Of FileInfo)
            Dim FilesToAdd As New List(Of String)
            ' GetExecutingAssembly returns the assembly that contains this code, so the defaults
            ' and HXS.ini are looked up beside this library rather than beside the process
            ' executable.
            Dim ExecutingPath As String = Path.GetDirectoryName(Assembly.GetExecutingAssembly().Location)

            Dim EVVOTIXDatafile As New FileInfo(Path.Combine(ExecutingPath, EVVOTIXDatabaseXMLName))
            Dim UserDatafilePath As String = sGetUserDatabasePath(Database)
            Dim UserDatafile As New FileInfo(UserDatafilePath)

            FileToAddPath.Add(EVVOTIXDatafile)
            FileToAddPath.Add(UserDatafile)

            ' The EVVOTIX file is handled first and the user file second, and the files are
            ' loaded in that same order below.
            For Each FilePath As FileInfo In FileToAddPath
                sMsg = String.Format("Adding data from file path: '{0}'", FilePath.FullName)
                DatabaseAccessLog.Add(sMsg)
                If FilePath.Exists Then
                    FilesToAdd.Add(FilePath.FullName)
                Else
                    sMsg = String.Format("File path '{0}' does not exist - attempting to locate data using HXS.ini", FilePath.FullName)
                    DatabaseAccessLog.Add(sMsg)
                    ' HXS.ini is loaded again for each missing default, so when both files are
                    ' absent it is parsed twice.
                    Dim HXSIniFilePath As String = Path.Combine(ExecutingPath, "HXS.ini")
                    sMsg = String.Format("Parsing *.ini data from '{0}'", HXSIniFilePath)
                    DatabaseAccessLog.Add(sMsg)
                    Dim IniFile As New IniFileAccess.IniFile
                    IniFile.Load(HXSIniFilePath, False)
                    sMsg = String.Format("Finished parsing *.ini data from '{0}'", HXSIniFilePath)
                    DatabaseAccessLog.Add(sMsg)

                    ' Cases match on the full path string. If both default paths are the same
                    ' string, that file only ever takes the EVVOTIX branch.
                    Select Case FilePath.FullName
                        Case EVVOTIXDatafile.FullName
                            Dim sEVVOTIXMatPath As String
                            sEVVOTIXMatPath = IniFile.GetKeyValue("HXS", "MatDBhtriMaterials")
                            ' A blank MatDBhtriMaterials entry, or one naming a file that does not
                            ' exist, leaves the bank data unloaded; unlike the user case, there is
                            ' no registry or application-data fallback, only warning lines in the
                            ' log.
                            If Not sEVVOTIXMatPath.Trim = "" Then
                                Dim EVVOTIXMatFileInfo As New FileInfo(IniFile.GetKeyValue("HXS", "MatDBhtriMaterials"))
                                If EVVOTIXMatFileInfo.Exists Then
                                    sMsg = String.Format("The application will load the EVVOTIX material data file from '{0}'.'", EVVOTIXMatFileInfo.FullName)
                                    DatabaseAccessLog.Add(sMsg)

                                    FilesToAdd.Add(EVVOTIXMatFileInfo.FullName)
                                Else
                                    sMsg = String.Format("The HXS.ini value for MatDBhtriMaterials, '{0}', does not point to a file that exists.", EVVOTIXMatFileInfo.FullName)
                                    DatabaseAccessLog.Add(sMsg)
                                    sMsg = String.Format("WARNING: no EVVOTIX material data are loaded, indicating Xchanger Suite is not properly installed.")
                                    DatabaseAccessLog.Add(sMsg)
                                End If
                            Else
                                sMsg = String.Format("HXS.ini does not contain a MatDBhtriMaterials entry for EVVOTIX material data in '{0}'", HXSIniFilePath)
                                DatabaseAccessLog.Add(sMsg)
                                sMsg = String.Format("WARNING: no EVVOTIX material data are loaded, indicating Xchanger Suite is not properly installed.")
                                DatabaseAccessLog.Add(sMsg)
                            End If

                        Case UserDatafile.FullName
                            Dim sUserMatfilePath As String
                            sUserMatfilePath = IniFile.GetKeyValue("HXS", "MatDBuserMaterials")
                            ' A blank MatDBuserMaterials entry falls back to the default user
                            ' path. That path has already failed the existence check above, so in
                            ' practice this route ends in the registry lookup below.
                            If sUserMatfilePath.Trim = "" Then
                                sUserMatfilePath = UserDatafile.FullName
                            End If

                            Dim UserMatFileInfo As New FileInfo(sUserMatfilePath)
                            If UserMatFileInfo.Exists Then
                                sMsg = String.Format("The application will load the user material data file from '{0}'.'", UserMatFileInfo.FullName)
                                DatabaseAccessLog.Add(sMsg)
                                FilesToAdd.Add(UserMatFileInfo.FullName)
                            Else
                                sMsg = String.Format("HXS.ini does not contain a MatDBuserMaterials entry for user material data in '{0}'", HXSIniFilePath)
                                DatabaseAccessLog.Add(sMsg)
                                sMsg = String.Format("Checking the registry for location of user material data")
                                DatabaseAccessLog.Add(sMsg)
                                ' OpenSubKey with False opens the key read-only and returns
                                ' Nothing when the key does not exist. The Using block releases
                                ' the key once the lookups inside finish.
                                Using shellFolderKey As RegistryKey =
                                Registry.LocalMachine.OpenSubKey("SOFTWARE\\EVVOTIX\\Shared Files", False)

                                    If Not shellFolderKey Is Nothing Then
                                        ' The registry Path value is treated as a folder, and the
                                        ' fixed name UserMaterials.xml is appended to it.
                                        Dim RegDBfile As New FileInfo(IO.Path.Combine(CStr(shellFolderKey.GetValue("Path")), "UserMaterials.xml"))
                                        If RegDBfile.Exists Then
                                            sMsg = String.Format("The application will load the user material data file from '{0}'.'", RegDBfile.FullName)
                                            DatabaseAccessLog.Add(sMsg)
                                            FilesToAdd.Add(RegDBfile.FullName)
                                        Else
                                            ' Second fallback: UserMaterials.xml under an EVVOTIX
                                            ' folder in the roaming application-data directory. If
                                            ' this file is also absent, nothing is added and this
                                            ' branch writes no further message.
                                            Dim AppDatadir As String = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData)
                                            Dim RegDb2file As String
                                            RegDb2file = Path.Combine(AppDatadir, "EVVOTIX\UserMaterials.xml")
                                            ' The placeholders are out of argument order on
                                            ' purpose: {1} is the registry-derived file that was
                                            ' missing and {0} is the application-data path being
                                            ' tried next.
                                            sMsg = String.Format("A registry entry for the location of user material data exists, but the file '{1}' does not exist. Checking user application data path for '{0}'", RegDb2file, RegDBfile.FullName)
                                            DatabaseAccessLog.Add(sMsg)
                                            Dim RegDB2fileInfo As New FileInfo(RegDb2file)

                                            If RegDB2fileInfo.Exists Then
                                                sMsg = String.Format("The application will load the user material data file from '{0}'.'", RegDb2file)
                                                DatabaseAccessLog.Add(sMsg)

                                                FilesToAdd.Add(RegDB2fileInfo.FullName)
                                            End If
                                        End If

                                    Else
                                        ' Same application-data fallback as above, reached when
                                        ' the registry key is missing; only this branch logs that
                                        ' no user file was found.
                                        Dim AppDatadir As String = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData)
                                        Dim RegDB2file As String
                                        RegDB2file = Path.Combine(AppDatadir, "EVVOTIX\UserMaterials.xml")
                                        sMsg = String.Format("A registry entry for the location of user material data does not exist. Checking user application data path for '{0}'", RegDB2file)
                                        DatabaseAccessLog.Add(sMsg)
                                        Dim RegDB2fileInfo As New FileInfo(RegDB2file)
                                        If RegDB2fileInfo.Exists Then
                                            sMsg = String.Format("The application will load the user material data file from '{0}'.'", RegDB2fileInfo.FullName)
                                            DatabaseAccessLog.Add(sMsg)
                                            FilesToAdd.Add(RegDB2fileInfo.FullName)
                                        Else
                                            sMsg = String.Format("No user specified material data files were found.")
                                            DatabaseAccessLog.Add(sMsg)
                                        End If


                                    End If
                                End Using
                            End If
                    End Select
                End If
            Next

            ' count is reset and then read from MaterialInfo after each file, so each log line
            ' reports the running total rather than what that file added. For example, 120 after
            ' the bank file and 135 after the user file.
            Dim count As Integer = 0
            For Each sFilePath As String In FilesToAdd
                sMsg = String.Format("Loading data from file '{0}'", sFilePath)
                DatabaseAccessLog.Add(sMsg)

                ' Files load in FilesToAdd order, bank data before user data. An exception here
                ' skips the remaining files and sets Success to False, but materials already added
                ' stay in the database.
                Database.AddXMLFileToDatabase(sFilePath)
                count = 0
                If Not Database.MaterialInfo Is Nothing Then count = Database.MaterialInfo.Count
                sMsg = String.Format("Finished loading data from file '{0}'. There are {1} materials loaded.", sFilePath, count)
                DatabaseAccessLog.Add(sMsg)
            Next

            ' count ends at 0 when FilesToAdd was empty or MaterialInfo is still Nothing, because
            ' it starts at 0 and is reset to 0 before each read.
            If Not Database.MaterialInfo Is Nothing Then count = Database.MaterialInfo.Count
            sMsg = String.Format("Finished adding data from files. There are {0} materials loaded.", count)
            DatabaseAccessLog.Add(sMsg)

        Catch ex As Exception
            ' This handler covers the whole file search and loading; the partial log is still
            ' stored on the database below.
            Dim sMsg As String = String.Format("An exception occured while building the database object.")
            DatabaseAccessLog.Add(sMsg)
            sMsg = ex.ToString
            DatabaseAccessLog.Add(sMsg)
            Success = False
        End Try

        Database.DatabaseBuildLog = DatabaseAccessLog

        Return Success
    End Function


    ''' <summary>
    ''' Delegates the calculation to PropertyCalculator.BuildPropertyCurve and keeps only
    ''' non-Nothing results in Database.PropertyCurves, so a failed build returns Nothing and leaves
    ''' that list unchanged.
    ''' </summary>
    Public Shared Function BuildPropertyCurve(ByRef Database As PropertyDatabase, ByVal iMatID As Integer, ByVal iProp As PhysicalProperty, ByVal dMin As Double, ByVal dMax As Double,
                                              ByVal dStep As Double, ByVal sIndVarUnits As String, ByVal sDepVarUnits As String) As PropertyCurve

        Dim PropCurve As PropertyCurve = PropertyCalculator.BuildPropertyCurve(Database, iMatID, iProp, dMin, dMax, dStep, sIndVarUnits, sDepVarUnits)
        If PropCurve IsNot Nothing Then Database.PropertyCurves.Add(PropCurve)

        Return PropCurve
    End Function


    ''' <summary>
    ''' A missing file does not raise an error: it yields a new, empty PropertyDatabase. Otherwise
    ''' the file is opened read-only and read with an XmlSerializer for PropertyDatabase.
    ''' </summary>
    Public Shared Function DeserializeDatabase(ByVal filename As String) As PropertyDatabase
        Dim InfoFile = New FileInfo(filename)
        If Not InfoFile.Exists Then
            Return New PropertyDatabase
        End If

        Dim formatter As New XmlSerializer(GetType(PropertyDatabase))
        Dim aFile As System.IO.FileStream
        aFile = New System.IO.FileStream(filename,
                        System.IO.FileMode.Open,
                        System.IO.FileAccess.Read)
        Dim xmlStream As XmlReader = XmlReader.Create(aFile)
        Dim NewDatabase As PropertyDatabase = DirectCast(formatter.Deserialize(xmlStream), PropertyDatabase)

        ' Closing the FileStream releases the file handle once deserialization has returned.
        aFile.Close()
        Return NewDatabase
    End Function

    Public Shared Sub SerializeDatabase(ByVal Database As PropertyDatabase, ByVal filename As String)
        'This version of the command defines the serializer.
        'This version should be used when serializing many different databases.
        'Create an instance of the XmlSerializer class;
        'specify the type of object to serialize.
        Dim serializer As New XmlSerializer(GetType(PropertyDatabase))
        ' Builds a serializer for PropertyDatabase on each call and passes it to the general
        ' overload below.
        SerializeDatabase(serializer, Database, filename)
    End Sub
    ''' <summary>
    ''' Database is typed Object so that any object matching the serializer's type can be written,
    ''' and one serializer can be reused across calls. Output uses three-space indentation with each
    ''' attribute on its own line, and XmlWriter.Create replaces any existing file at filename.
    ''' </summary>
    Public Shared Sub SerializeDatabase(ByVal Serializer As XmlSerializer, ByVal Database As Object, ByVal filename As String)
        Dim XmlFileSettings As New XmlWriterSettings
        With XmlFileSettings
            .Indent = True
            .IndentChars = "   "
            .NewLineOnAttributes = True
        End With

        Dim textWriter As XmlWriter = XmlWriter.Create(filename, XmlFileSettings)
        Serializer.Serialize(textWriter, Database)
        ' Closing the writer flushes the buffered XML to the file and releases it.
        textWriter.Close()
    End Sub

    ''' <summary>
    ''' Returns the first material whose ID matches, in array order. When none matches, indexing the
    ''' empty list with (0) throws ArgumentOutOfRangeException rather than returning Nothing.
    ''' </summary>
    Public Shared Function GetMatInfo(ByVal Database As PropertyDatabase, ByVal ID As Integer) As PropertyDatabaseMaterialInfo
        Return (From PrdInfo As PropertyDatabaseMaterialInfo In Database.MaterialInfo
                Where PrdInfo.ID = ID).ToList()(0)
    End Function
    ''' <summary>
    ''' Same lookup for correlations: the first match in Database.Correlation, or
    ''' ArgumentOutOfRangeException when no correlation has the ID.
    ''' </summary>
    Public Shared Function GetCorrelation(ByVal Database As PropertyDatabase, ByVal ID As Integer) As PropertyDatabaseCorrelation
        Return (From PrdInfo As PropertyDatabaseCorrelation In Database.Correlation
                Where PrdInfo.ID = ID).ToList()(0)

    End Function
    Public Shared Function AddTableCorrelation(ByRef Database As PropertyDatabase, ByVal XValuesName As String, ByVal XValueUnits As String, ByVal XValues() As Double,
                                               ByVal YValueName As String, ByVal YValueUnits As String, ByVal YValues() As Double,
                                               ByVal Sources As String(), ByVal SourceNotes As String(), ByVal TableInterpMethod As InterpolationMethod,
                                               Optional ByVal bIsUserCorrelation As Boolean = False, Optional ByVal sPhysicalQuantityType As String = "") As PropertyDatabaseCorrelation
        ' The assignments below write into IndependentVariables(0), DependentVariable,
        ' PropertyTable and DataInfo of a freshly created correlation, so they rely on its
        ' constructor having created those parts.
        Dim NewCorrData As New PropertyDatabaseCorrelation
        Dim AllCorrelations As New List(Of PropertyDatabaseCorrelation)
        ' A database with no correlations yet (Correlation is Nothing) starts from an empty list.
        If Not Database.Correlation Is Nothing Then
            AllCorrelations = Database.Correlation.ToList
        End If

        ' The physical quantity type defaults to YValueName and becomes the dependent variable's
        ' UnitOfMeasure, which ResolveUnitsOfMeasure then works from.
        Dim sCorrelationConstantName As String = sPhysicalQuantityType
        If sCorrelationConstantName = "" Then sCorrelationConstantName = YValueName

        ' A new ID is taken before the duplicate check. If an equal correlation already exists,
        ' this object and its ID are dropped in favour of the existing one.
        NewCorrData.ID = IntegerUtilities.iGetNewCorrelationID(Database, bIsUserCorrelation)

        NewCorrData.FunctionalForm = CorrelationalForm.tableinterpolation

        NewCorrData.IndependentVariables(0).Name = XValuesName
        NewCorrData.IndependentVariables(0).UnitOfMeasure = XValuesName
        NewCorrData.IndependentVariables(0).Units = XValueUnits
        NewCorrData.DependentVariable.Name = YValueName
        NewCorrData.DependentVariable.UnitOfMeasure = sCorrelationConstantName
        NewCorrData.DependentVariable.Units = YValueUnits
        NewCorrData.Parent = Database

        NewCorrData.PropertyTable.TableInterpolationMethod = TableInterpMethod

        NewCorrData.DataInfo.Note = SourceNotes
        NewCorrData.DataInfo.Source = Sources

        Dim TableData As New List(Of PointValuePair)

        ' Points are paired by index. A shorter Y array is padded with its last value: X = {1, 2,
        ' 3} with Y = {10, 20} gives (1,10), (2,20), (3,20). Extra Y values are ignored. An empty
        ' Y array with any X value fails on YValues(-1).
        For ii As Integer = 0 To XValues.GetUpperBound(0)
            Dim NewPoint As New PointValuePair
            NewPoint.XValue = XValues(ii)
            If YValues.GetUpperBound(0) < ii Then
                NewPoint.YValue = YValues(YValues.GetUpperBound(0))
            Else
                NewPoint.YValue = YValues(ii)
            End If
            TableData.Add(NewPoint)
        Next

        ' Sorting by X puts the smallest X first and the largest last, which the Low and High
        ' assignments below rely on; LINQ ordering is stable, so points with equal X keep their
        ' input order.
        Dim DatabasePoints = From Point As PointValuePair In TableData Order By Point.XValue Select Point

        TableData = DatabasePoints.ToList

        ' An empty XValues array leaves TableData empty, and indexing it here throws.
        NewCorrData.IndependentVariables(0).LowValue = TableData(0).XValue
        NewCorrData.IndependentVariables(0).HighValue = TableData(TableData.Count - 1).XValue

        Dim CorrTable As New List(Of PropertyDatabaseCorrelationPropertyTableTableRecords)
        For Each Point As PointValuePair In TableData
            Dim NewPoint As New PropertyDatabaseCorrelationPropertyTableTableRecords
            ' Each table record stores its X in slot 0 of IndependentVariableValues, matching the
            ' single independent variable set up above.
            NewPoint.IndependentVariableValues(0) = Point.XValue
            NewPoint.DependentVariableValue = Point.YValue
            CorrTable.Add(NewPoint)
        Next

        NewCorrData.PropertyTable.TableRecords = CorrTable.ToArray
        ' Units are resolved before the comparison so that the duplicate check sees the same
        ' resolved data as stored correlations.
        ResolveUnitsOfMeasure(NewCorrData)

        ' Every new correlation gets a new ID, so the comparer must ignore IDs; otherwise a
        ' correlation with identical content would never match an existing one.
        Dim CorrelationComparer As New ObjectComparer
        CorrelationComparer.bCompareID = False
        If AllCorrelations.Contains(NewCorrData, CorrelationComparer) Then
            'If there is nothing that changed, we will retrieve the existing correlation identical to the one we tried to add
            NewCorrData = AllCorrelations.Find(Function(CorrData) CorrelationComparer.Equals(CorrData, NewCorrData))
        Else
            AllCorrelations.Add(NewCorrData)
            ' The array is replaced rather than resized, so code holding the previous
            ' Database.Correlation array does not see the addition.
            Database.Correlation = AllCorrelations.ToArray
        End If


        Return NewCorrData
    End Function

    ''' <summary>
    ''' Same flow as AddTableCorrelation, but the caller supplies the variables, data info and
    ''' constants directly. The result is either a newly stored correlation or an existing one with
    ''' equal content, compared without IDs.
    ''' </summary>
    Public Shared Function AddCorrelation(ByRef Database As PropertyDatabase, ByVal FunctionalForm As CorrelationalForm, ByVal DependantVariable As PropertyDatabaseCorrelationDependentVariable,
                                          ByVal IndependantVariable() As PropertyDatabaseCorrelationIndependentVariables, ByVal DataInfo As PropertyDatabaseCorrelationDataInfo,
                                          ByVal Constants() As PropertyDatabaseCorrelationConstants, Optional ByVal bIsUserCorrelation As Boolean = False) As PropertyDatabaseCorrelation

        Dim NewCorrData As New PropertyDatabaseCorrelation
        Dim AllCorrelations As New List(Of PropertyDatabaseCorrelation)
        If Not Database.Correlation Is Nothing Then
            AllCorrelations = Database.Correlation.ToList
        End If

        NewCorrData.ID = IntegerUtilities.iGetNewCorrelationID(Database, bIsUserCorrelation)
        NewCorrData.FunctionalForm = FunctionalForm
        NewCorrData.IndependentVariables = IndependantVariable
        NewCorrData.DataInfo = DataInfo
        NewCorrData.DependentVariable = DependantVariable
        NewCorrData.Parent = Database
        NewCorrData.Constants = Constants
        ResolveUnitsOfMeasure(NewCorrData)

        Dim CorrelationComparer As New ObjectComparer
        CorrelationComparer.bCompareID = False
        If AllCorrelations.Contains(NewCorrData, CorrelationComparer) Then
            'If there is nothing that changed, we will retrieve the existing correlation identical to the one we tried to add
            NewCorrData = AllCorrelations.Find(Function(CorrData) CorrelationComparer.Equals(CorrData, NewCorrData))
        Else
            AllCorrelations.Add(NewCorrData)
            Database.Correlation = AllCorrelations.ToArray
        End If

        Return NewCorrData
    End Function
    ''' <summary>
    ''' Clones a correlation under a new ID and marks its sources and notes as a copy. No equality
    ''' check is made, so each call appends a new correlation. Parent is taken from the source
    ''' correlation, not from Database.
    ''' </summary>
    Public Shared Function AddCorrelationCopy(ByRef Database As PropertyDatabase, ByVal CorrelationToCopy As PropertyDatabaseCorrelation, ByVal bKeepMaterialInfoLinks As Boolean, Optional ByVal bIsUserCorrelation As Boolean = False) As PropertyDatabaseCorrelation
        Dim AllCorrelations As List(Of PropertyDatabaseCorrelation) = Database.Correlation.ToList
        Dim NewCorrelation As PropertyDatabaseCorrelation = CType(CorrelationToCopy.Clone, PropertyDatabaseCorrelation)

        ' The extra source entry and note make the copy differ in content from its original.
        Dim sNewSources As List(Of String) = NewCorrelation.DataInfo.Source.ToList
        sNewSources.Add("(Copy)")

        Dim sNewNotes As List(Of String) = NewCorrelation.DataInfo.Note.ToList
        sNewNotes.Add("This correlation is a copy of an existing correlation. If you modify this correlation, please indicate the source/citation of the modified correlation by updating the Source and Notes fields.")

        NewCorrelation.DataInfo.Note = sNewNotes.ToArray
        NewCorrelation.DataInfo.Source = sNewSources.ToArray

        NewCorrelation.Parent = CorrelationToCopy.Parent
        NewCorrelation.ID = IntegerUtilities.iGetNewCorrelationID(Database, bIsUserCorrelation)

        'Now, if it is indicated that we want to keep the links to the existing materials, then we will add link information to the new database for those materials.
        If bKeepMaterialInfoLinks Then
            ' Collects the distinct material IDs linked to the source correlation, so a material
            ' linked more than once still gets a single link to the copy.
            Dim MatIDList As IEnumerable(Of Integer) = (From MatCorrLink In Database.MaterialCorrelationLink
                            Where MatCorrLink.CorrelationID = CorrelationToCopy.ID
                            Select MatCorrLink.MaterialID).Distinct
            Dim MatInfoList As List(Of Integer) = MatIDList.ToList
            For Each iID As Integer In MatInfoList
                ' One link object is created per material, given the database, the material ID and
                ' the new correlation's ID.
                Dim NewMatCorrLink = New PropertyDatabaseMaterialCorrelationLink(Database, iID, NewCorrelation.ID)
            Next

        End If

        ' The copy is appended by replacing the whole Correlation array, as in the other adders.
        AllCorrelations.Add(NewCorrelation)
        Database.Correlation = AllCorrelations.ToArray

        Return NewCorrelation
    End Function

End Class
End Namespace
