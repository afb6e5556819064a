' Derives material data from a property database object: where the user database file lives,
' designation and independent variable name lists, a table with one row per material, a rebuilt
' property curve, and a pruned set of material-designation links. The methods are shared and keep
' no state of their own. sGetUserDatabasePath and UpdatePropertyGrid write their results back into
' the database they receive, and RemoveDesignationLinks replaces its link array. BuildMaterialList
' names its designation columns in the same "Type (Country)" form that
' GetListOfMaterialListOptions returns. CompareAndReportProp appends large differences between two
' property values to a text report.
Imports MaterialDatabaseAccess.PropertyCalculationCode
Imports MaterialDatabaseAccess.XsdCode
Imports MaterialDatabaseAccess.MaterialListDataCode
Imports MaterialDatabaseAccess.IniFileAccess
Imports System.Math
Imports System
Imports MaterialDatabaseAccess.COMExtension

Namespace DatabaseUtilityCode
    Partial Public NotInheritable Class DatabaseUtilites

        ''' <summary>
        ''' Returns the path of the user materials database
        ''' </summary>
        Public Shared Function sGetUserDatabasePath(Database As PropertyDatabase) As String
            Dim sFileName As String
            ' The lookups run in a fixed order: the path already stored on the database, then the
            ' ini file beside the executing assembly, then the registry, and finally the bare file
            ' name. Each result is stored in Database.UserDatabasePath, so later calls return it
            ' without repeating the lookups.
            If Database.UserDatabasePath.Trim() = "" Then
                Dim sAppPath As String = IO.Path.GetDirectoryName(Reflection.Assembly.GetExecutingAssembly().Location)
                Dim Ini As New IniFile
                Ini.Load(IO.Path.Combine(sAppPath, "HXS.ini"), False)
                Database.UserDatabasePath = Ini.GetKeyValue("HXS", "MatDBuserMaterials")
            End If
            sFileName = "UserMaterials.xml"
            If Database.UserDatabasePath.Trim() = "" Then
                Try
                    ' Any exception while reading the registry is caught and ignored, and the bare
                    ' file name fallback below then applies.
                    Using RegKey As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("SOFTWARE\\EVVOTIX\\Shared Files", False)
                        If RegKey IsNot Nothing Then
                            ' CStr of a missing "Path" value gives an empty string, and combining
                            ' an empty folder with the name yields just "UserMaterials.xml".
                            Dim sPath As String = IO.Path.Combine(CStr(RegKey.GetValue("Path")), sFileName)
                            Database.UserDatabasePath = sPath
                        Else
                            Database.UserDatabasePath = sFileName
                        End If
                    End Using
                Catch ex As Exception
                End Try
            End If
            If Database.UserDatabasePath.Trim() = "" Then Database.UserDatabasePath = sFileName
            Return Database.UserDatabasePath
        End Function

        ''' <summary>
        ''' Returns the list of designation types (with country) available in the database
        ''' </summary>
        Public Shared Function GetListOfMaterialListOptions(Database As PropertyDatabase) As List(Of String)
            Dim ListOptions As New List(Of String)
            ' A database with no designations gives an empty list rather than Nothing.
            If Database.Designation Is Nothing Then
                Return ListOptions
            Else
                ' Blank designation types are skipped. The list is sorted by trimmed type, and
                ' Distinct keeps the first copy of each entry, so "ASTM (USA)" appears once
                ' however many designations share that type and country.
                Dim Options = (From Dsg As PropertyDatabaseDesignation In Database.Designation Where Dsg.DesignationType.Trim() <> "" Order By Dsg.DesignationType.Trim() Select Dsg.DesignationType.Trim() & " (" & Dsg.Country.Trim() & ")").Distinct()
                ListOptions.AddRange(Options.ToArray())
                Return ListOptions
            End If
        End Function

        ''' <summary>
        ''' Returns the names of the independent variables used by the correlations
        ''' </summary>
        Public Shared Function GetListOfAvailableIndependVariableNames(Database As PropertyDatabase) As List(Of String)
            ' Takes the first independent variable of each correlation, so every correlation needs
            ' at least one. Names appear once each, in the order first met.
            Dim Names = (From Corr As PropertyDatabaseCorrelation In Database.Correlation Select Corr.IndependentVariables(0).Name).Distinct()
            Return Names.ToList()
        End Function

        ''' <summary>
        ''' Returns the designations for a specified MaterialInfo ID
        ''' </summary>
        Private Shared Function GetDesignation(Database As PropertyDatabase, ID As Integer) As PropertyDatabaseDesignation
            ' Returns the first designation with the given ID. An ID with no match leaves the list
            ' empty, and indexing it throws.
            Return (From Dsg As PropertyDatabaseDesignation In Database.Designation Where Dsg.ID = ID Select Dsg).ToList()(0)
        End Function

        Public Shared Sub CompareAndReportProp(sCase As String, MaterialID As Integer, PropertyToCheck As PhysicalProperty, OrigVal As Double, DatabaseVal As Double)
            Dim myFile As New IO.FileInfo("C:\EVVOTIX\EVVOTIX Material Property Explorer\CompareReport.txt")
            Dim sw As IO.StreamWriter = myFile.AppendText()
            Dim dThis As Double = PropertyCalculator.RMISS
            Dim sThis As String = ""
            ' The difference is relative when the original value is nonzero and absolute when it
            ' is zero. For example, Orig 100 and Database 100.3 give 0.003, which is reported as
            ' Diff 0.3%; Orig 0 and Database 0.001 give 0.001, which is not reported.
            If OrigVal <> 0.0 Then
                dThis = Abs((DatabaseVal - OrigVal) / OrigVal)
            Else
                dThis = Abs(OrigVal - DatabaseVal)
            End If
            ' Only differences above 0.002 are written. A value of 0.2% or less still opens and
            ' closes the report file but adds no line.
            If dThis > 0.002 Then
                ' The timestamp ({4}) and the case label ({5}) come first in the line, even though
                ' they are the last format arguments but one.
                sThis = String.Format("{4}> {5}; MatID = {0}; {1}; Orig = {2}; Database = {3}; Diff = {6}%", MaterialID, PropertyToCheck.ToString(), OrigVal, DatabaseVal, Now.ToString(), sCase, dThis * 100)
                sw.WriteLine(sThis)
            End If
            sw.Close()
        End Sub

        Public Shared Sub UpdatePropertyGrid(ByRef Database As MaterialPropertyDatabase, MaterialID As Integer, PropertyToGrid As PhysicalProperty, dMin As Double, dMax As Double, dStep As Double, sIndVarUnits As String, sDepVarUnits As String)
            'Find the requested curve in the indicated database
            Dim Cur As PropertyCurve = Nothing
            ' Finds the stored curve of this material and property. When none exists, a blank
            ' PropertyCurve is compared instead, and its fields decide whether a rebuild happens.
            Dim ThisCurveList = (From Curve As PropertyCurve In Database.PropertyCurves Where Curve.MaterialID = MaterialID And Curve.CurveType = PropertyToGrid Select Curve).Distinct()
            Dim ThisCurve = ThisCurveList.ToList()
            If ThisCurve.Count > 0 Then
                Cur = ThisCurve(0)
            Else
                Cur = New PropertyCurve
            End If
            ' The curve is rebuilt only when the stored one differs in material, range, step, or
            ' either unit string. Calling again with the same settings leaves PropertyCurves
            ' untouched.
            If Cur.MaterialID <> MaterialID Or Cur.MaxX <> dMax Or Cur.MinX <> dMin Or Cur.CurveStep <> dStep Or sIndVarUnits <> Cur.IndependentVariableUnits Or sDepVarUnits <> Cur.DependentVariableUnits Then
                Dim ListOfProps As List(Of PropertyCurve)
                ' Only curves of other materials are carried over. Every stored curve for this
                ' material, including curves of other properties, is replaced by the single
                ' rebuilt curve, or by none when the material has no correlation for the property.
                ThisCurveList = (From Curve As PropertyCurve In Database.PropertyCurves Where Curve.MaterialID <> MaterialID Select Curve).Distinct()
                ListOfProps = New List(Of PropertyCurve)
                ListOfProps.AddRange(ThisCurveList.ToArray())
                ' BuildPropertyCurve can return Nothing, so the list is assigned back even when
                ' nothing was added.
                Cur = BuildPropertyCurve(Database, MaterialID, PropertyToGrid, dMin, dMax, dStep, sIndVarUnits, sDepVarUnits)
                If Cur IsNot Nothing Then ListOfProps.Add(Cur)
                Database.PropertyCurves = ListOfProps
            End If
        End Sub

        ''' <summary>
        ''' Builds the material info list used to develop the material selection data grid view
        ''' </summary>
        ''' <param name="Database">The database for which the material info needs to be built</param>
        ''' <returns>A MaterialDataList object ready to populate a data grid view with material data</returns>
        Public Shared Function BuildMaterialList(Database As MaterialPropertyDatabase) As MaterialDataList
            ' Assigning to a PropertyDatabase variable makes the call below resolve to the
            ' PropertyDatabase overload instead of calling this one again.
            Dim MyDatabase As PropertyDatabase = Database

            Return BuildMaterialList(MyDatabase)
        End Function

        ''' <summary>
        ''' Builds the material info list used to develop the material selection data grid view
        ''' </summary>
        ''' <returns>A MaterialDataList object ready to populate a data grid view with material data</returns>
        Public Shared Function BuildMaterialList(Database As PropertyDatabase) As MaterialDataList
            Dim MatList As New MaterialDataList
            Dim ColCode As MaterialDataColumn = MatList.AddColumn("Code")
            Dim ColDisplayName As MaterialDataColumn = MatList.AddColumn("Display Name")
            Dim ColAlias As MaterialDataColumn = MatList.AddColumn("Material Alias")
            Dim ColForm As MaterialDataColumn = MatList.AddColumn("Product Form")
            Dim ColGrade As MaterialDataColumn = MatList.AddColumn("Grade")
            Dim ColClass As MaterialDataColumn = MatList.AddColumn("Class")
            Dim ColType As MaterialDataColumn = MatList.AddColumn("Type")
            Dim ColTemper As MaterialDataColumn = MatList.AddColumn("Temper")
            Dim ColComposition As MaterialDataColumn = MatList.AddColumn("Composition")
            Dim Cols As New List(Of MaterialDataColumn)
            Dim ColList As New List(Of String)
            Cols.Add(ColCode)
            Cols.Add(ColDisplayName)
            Cols.Add(ColAlias)
            Cols.Add(ColForm)
            Cols.Add(ColGrade)
            Cols.Add(ColClass)
            Cols.Add(ColType)
            Cols.Add(ColTemper)
            Cols.Add(ColComposition)
            ' Nine fixed columns plus these four give thirteen columns, and each row is created
            ' with that many values.
            ColList.Add("ASME (USA)")
            ColList.Add("ASTM (USA)")
            ColList.Add("UNS (International)")
            ColList.Add("Mechanical Design Code (USA)")
            ' These designation columns follow the nine fixed columns. A designation fills one
            ' only when its "Type (Country)" equals the column name, ignoring case.
            For Each sThisDsg As String In ColList
                Dim CurrentColumn As MaterialDataColumn = MatList.AddColumn(sThisDsg)
                Cols.Add(CurrentColumn)
            Next
            If Not Database.MaterialInfo Is Nothing Then
                For Each Mat As PropertyDatabaseMaterialInfo In Database.MaterialInfo
                    Dim DsgList As List(Of PropertyDatabaseDesignation) = GetDesignationList(Database, Mat)
                    Dim CurrentRow As MaterialDataRow = MatList.AddRow(Cols.Count)
                    ' Fixed columns are filled straight from the material fields. The designation
                    ' columns are filled in the loop below.
                    CurrentRow.ColumnValues(ColCode.ColumnIndex) = CType(Mat.ID, String)
                    CurrentRow.ColumnValues(ColDisplayName.ColumnIndex) = StringUtilities.sGetEVVOTIXMaterialDisplayName(Database, Mat).Trim()
                    CurrentRow.ColumnValues(ColAlias.ColumnIndex) = StringUtilities.sGetMaterialInfoNames(Mat)
                    CurrentRow.ColumnValues(ColForm.ColumnIndex) = StringUtilities.sCheckForUnspec(Mat.Form)
                    CurrentRow.ColumnValues(ColGrade.ColumnIndex) = StringUtilities.sCheckForUnspec(Mat.Grade)
                    CurrentRow.ColumnValues(ColClass.ColumnIndex) = StringUtilities.sCheckForUnspec(Mat.Class)
                    CurrentRow.ColumnValues(ColType.ColumnIndex) = StringUtilities.sCheckForUnspec(Mat.Type)
                    CurrentRow.ColumnValues(ColTemper.ColumnIndex) = StringUtilities.sCheckForUnspec(Mat.Temper)
                    CurrentRow.ColumnValues(ColComposition.ColumnIndex) = StringUtilities.sCheckForUnspec(Mat.NominalComposition)
                    For Each ColumnName As MaterialDataColumn In Cols
                        ' Every column is marked visible. This repeats for each material but
                        ' always gives the same result.
                        ColumnName.IsVisible = True
                        Select Case ColumnName.ColumnIndex
                            ' Fixed columns were already set above, so this case does nothing.
                            Case ColCode.ColumnIndex, ColDisplayName.ColumnIndex, ColAlias.ColumnIndex, ColForm.ColumnIndex, ColGrade.ColumnIndex, ColClass.ColumnIndex, ColType.ColumnIndex, ColTemper.ColumnIndex, ColComposition.ColumnIndex
                            Case Else
                                Dim ColumnNameTest As MaterialDataColumn = ColumnName
                                ' If several designations match a column, only the first one is
                                ' shown.
                                Dim Dsgs = (From Dsg As PropertyDatabaseDesignation In DsgList Where (Dsg.DesignationType.Trim() & " (" & Dsg.Country.Trim() & ")").ToLower() = ColumnNameTest.Name.ToLower() Select Dsg).Distinct()
                                If Dsgs.Count <> 0 Then
                                    Dim ThisDsg As PropertyDatabaseDesignation = Dsgs.ToList()(0)
                                    Dim sDsg As New Text.StringBuilder("")
                                    ' The cell holds the designation number followed by its
                                    ' nominal compositions. Any part containing "unspec." is
                                    ' dropped, and mechanical design code designations show the
                                    ' number only.
                                    If Not ThisDsg.Number.ToLower().Contains("unspec.") Then
                                        sDsg.Append(ThisDsg.Number.Trim() & " ")
                                    End If
                                    If Not ThisDsg.DesignationType.ToLower().Trim() = "mechanical design code" Then
                                        Dim iLast As Integer = ThisDsg.NominalComposition.Count() - 1
                                        ' iCompStart marks where the compositions begin, so commas
                                        ' go only between compositions and never right after the
                                        ' number. For example, number "SA-240" with compositions
                                        ' {"18Cr-8Ni", "unspec.", "Low C"} gives "SA-240 18Cr-8Ni,
                                        ' Low C".
                                        Dim iCompStart As Integer = sDsg.Length
                                        For iComp As Integer = 0 To iLast
                                            Dim sComp As String = ThisDsg.NominalComposition(iComp)
                                            If sComp.Trim() <> "" AndAlso Not sComp.ToLower().Contains("unspec.") Then
                                                If sDsg.Length > iCompStart Then
                                                    sDsg.Append(", ")
                                                End If
                                                sDsg.Append(sComp.Trim())
                                            End If
                                        Next
                                    End If
                                    ' The final Trim removes the space left after a number that
                                    ' has no compositions. When every part is dropped, the cell is
                                    ' an empty string.
                                    CurrentRow.ColumnValues(ColumnName.ColumnIndex) = sDsg.ToString().Trim()
                                Else
                                    CurrentRow.ColumnValues(ColumnName.ColumnIndex) = ""
                                End If
                        End Select
                    Next
                Next
            Else
                ' A database with no material info still gets one placeholder row with code "0",
                ' so the grid is never empty.
                Dim CurrentRow As MaterialDataRow = MatList.AddRow(Cols.Count)
                CurrentRow.ColumnValues(ColCode.ColumnIndex) = "0"
                CurrentRow.ColumnValues(ColDisplayName.ColumnIndex) = "No material data were loaded."
            End If

            Return MatList
        End Function

        Public Shared Sub RemoveDesignationLinks(ByRef Database As PropertyDatabase, MatInfo As PropertyDatabaseMaterialInfo, sExceptions() As String)
            Dim listExceptions As List(Of String) = sExceptions.ToList()
            Dim DesignationsForMaterial As List(Of PropertyDatabaseDesignation) = GetDesignationList(Database, MatInfo)
            ' Collects the IDs of this material's designations whose type is not an exception.
            ' Types are compared exactly, with no trimming or case folding.
            Dim DsgIds As List(Of Integer) = (From dsg As PropertyDatabaseDesignation In DesignationsForMaterial Where Not listExceptions.Contains(dsg.DesignationType) Select dsg.ID).Distinct().ToList()

            ' And binds tighter than Or here. Links of other materials are always kept, and this
            ' material keeps only its links to excepted designations.
            Dim Keep = (From link As PropertyDatabaseMaterialDesignationLink In Database.MaterialDesignationLink Where link.MaterialID <> MatInfo.ID Or link.MaterialID = MatInfo.ID And Not DsgIds.Contains(link.DesignationID) Select link).Distinct()
            Dim AllOtherDsgLinks = (From link As PropertyDatabaseMaterialDesignationLink In Database.MaterialDesignationLink Where DsgIds.Contains(link.DesignationID) Select link).Distinct()
            ' The link array is replaced as a whole. Designation records themselves stay in the
            ' database; only their links to this material are removed.
            Database.MaterialDesignationLink = Keep.ToList().ToArray()
        End Sub

    End Class

End Namespace
