' Builds a reduced PropertyDatabase holding only materials with non-negative IDs plus the groups,
' designations, correlations and link records tied to them, then serializes it to the EVVOTIX
' path. Groups and links are matched against the selected materials, while designations and
' correlations are reached through the collected links. A blank path is filled from an ini file
' beside the executing assembly and written back onto the source database. With no qualifying
' material, CreateEmptyDatabase is called with the current path and False is returned.
Imports MaterialDatabaseAccess.XsdCode
Imports LinqCode=MaterialDatabaseAccess.LinqCode
Imports System.Linq.Enumerable

Namespace DatabaseUtilityCode
Partial Public NotInheritable Class DatabaseUtilites

#Region " Private Functions "

    Private Shared Function SaveEVVOTIXDatabase(ByVal Database As PropertyDatabase) As Boolean

        Debug.WriteLine("<" & Now & "> Getting EVVOTIX Materials")
        ' The query is deferred, so it is re-run each time Materials is enumerated by Count,
        ' ToList, the link joins and ToArray; for IDs -1, 3 and 0 it yields 0 then 3.
        Dim Materials = (From MatInfo In Database.MaterialInfo Where MatInfo.ID >= 0 Select MatInfo Order By MatInfo.ID).Distinct
        If Count(Materials) > 0 Then
            Debug.WriteLine("<" & Now & "> Finished Getting EVVOTIX Materials")
            Debug.WriteLine("<" & Now & "> Getting EVVOTIX Groups")
            ' A material can list several group IDs, and a group reached through two materials is
            ' kept once by Distinct.
            Dim Groups = (From mat In Materials.ToList From iGrp In mat.MaterialGroupID
                          From grp In Database.MaterialGroup Where grp.ID = iGrp
                          Order By grp.ID Select grp).Distinct
            Debug.WriteLine("<" & Now & "> Finished Getting EVVOTIX Groups")
            Debug.WriteLine("<" & Now & "> Getting Dsg Links")
            Dim MaterialDesignationLinks = (From link In Database.MaterialDesignationLink
                                            From mat In Materials Where link.MaterialID = mat.ID
                                            Select link).Distinct
            Debug.WriteLine("<" & Now & "> Finished Getting Dsg Links")
            Debug.WriteLine("<" & Now & "> Getting Designations")
            ' Materializing the links lets the designation join walk a fixed list instead of
            ' re-running the nested material query.
            Dim TempDsgLinks = MaterialDesignationLinks.ToList
            Dim Designations = (From link In TempDsgLinks From dsg In Database.Designation
                                Where link.DesignationID = dsg.ID
                                Select dsg).Distinct
            Debug.WriteLine("<" & Now & "> Finished Getting Designations")
            Debug.WriteLine("<" & Now & "> Getting Mat-Corr Links")
            Dim MaterialCorrelationLinks = (From Link In Database.MaterialCorrelationLink
                                            From mat In Materials Where Link.MaterialID = mat.ID
                                            Select Link).Distinct
            Debug.WriteLine("<" & Now & "> Finished Getting Mat-Corr Links")
            Debug.WriteLine("<" & Now & "> Getting Correlations")
            Dim TempMatCorrLinks = MaterialCorrelationLinks.ToList
            Dim Correlations = (From link In TempMatCorrLinks From corr In Database.Correlation
                                Where link.CorrelationID = corr.ID
                                Select corr).Distinct
            Debug.WriteLine("<" & Now & "> Finished Getting Correlations")
            Debug.WriteLine("<" & Now & "> Saving to XML")

            'Create a new XML file and serialize the object to that file.
            Dim DB = New PropertyDatabase
            DB.MaterialGroup = Groups.ToArray
            DB.MaterialInfo = Materials.ToArray
            DB.Designation = Designations.ToArray
            DB.Correlation = Correlations.ToArray
            DB.MaterialCorrelationLink = MaterialCorrelationLinks.ToArray
            DB.MaterialDesignationLink = MaterialDesignationLinks.ToArray

            Dim EntryCount As Integer
            ' Link arrays are not part of this count.
            EntryCount = Count(DB.MaterialGroup) + Count(DB.MaterialInfo) + _
                                            Count(DB.Designation) + Count(DB.Correlation)
            If EntryCount > 0 Then
                ' The ini value is stored on Database, so later calls reuse it without reading the
                ' file again.
                If Database.EVVOTIXDatabasePath.Trim = "" Then
                    Dim AssemblyPath As String = IO.Path.GetDirectoryName(Reflection.Assembly.GetExecutingAssembly.Location)
                    Dim IniFile As New IniFileAccess.IniFile
                    IniFile.Load(IO.Path.Combine(AssemblyPath, "HXS.ini"), False)
                    Database.EVVOTIXDatabasePath = IniFile.GetKeyValue("HXS", "MatDBhtriMaterials")
                End If
                DB.Serialize(Database.EVVOTIXDatabasePath)
            End If 'Count > 0

        Else

            CreateEmptyDatabase(Database.EVVOTIXDatabasePath, False)

            Return False

        End If 'Count > 0

        ' True is returned whenever materials were found, even if nothing was serialized.
        Return True

    End Function

#End Region 'Private Functions

End Class
End Namespace
