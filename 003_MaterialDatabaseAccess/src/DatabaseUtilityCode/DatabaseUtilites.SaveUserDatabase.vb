' Writes the user-defined materials of a PropertyDatabase to their own XML file. It picks
' materials by ID, then pulls in only the groups, designation links, designations, correlation
' links and correlations those materials reference, and copies them into a fresh PropertyDatabase.
' The target path comes from the database's own path, then an ini file, then a registry value,
' then the current directory. If writing there fails, it falls back to a file under the
' application data folder. The database's UserDatabasePath is updated to whichever path was used,
' and the outcome is reported as a DatabaseSaveResults value.
Imports System.Runtime.InteropServices
Imports System.Reflection
Imports System.IO
Imports MaterialDatabaseAccess.XsdCode
Imports MaterialDatabaseAccess.IniFileAccess
Imports MaterialDatabaseAccess.ReadWriteSqlDatabase
Imports MaterialDatabaseAccess.RegFreeCreateComObject
Imports Microsoft.Win32

Namespace DatabaseUtilityCode
Partial Public NotInheritable Class DatabaseUtilites

    Private Shared Function SaveUserDatabase(ByVal [Database] As PropertyDatabase) As DatabaseSaveResults
        ' The timestamped Debug.WriteLine calls trace how long each gathering step takes, and only
        ' produce output in builds where DEBUG is defined.
        Debug.WriteLine("<" & Now() & "> " & "Getting User Materials")
        ' User materials are those with ID -1000 or lower. Ordering descending puts -1000 first,
        ' then -1001, and so on.
        Dim lstAllUserMaterials = (From MatInfo In [Database].MaterialInfo Where MatInfo.ID < -999 Select MatInfo).OrderByDescending(Function(MatInfo) MatInfo.ID).Distinct

        ' Count runs the deferred query. An empty result skips to the branch that writes an empty
        ' database.
        If lstAllUserMaterials.Count > 0 Then
            Debug.WriteLine("<" & Now() & "> " & "Finished Getting User Materials")

            Debug.WriteLine("<" & Now() & "> " & "Getting User Groups")


            ' Each material can list several group IDs. Every (material, group ID) pair is crossed
            ' with every group and kept where the IDs match, so a group shared by two materials
            ' appears once after Distinct.
            Dim lstCorrespondingUsedMaterialGroupID = lstAllUserMaterials.ToList.SelectMany(Function(mat) mat.MaterialGroupID, Function(mat, iGrp) New With {mat, iGrp}).
                                                                          SelectMany(Function(o) [Database].MaterialGroup, Function(o, grp) New With {o, grp}).
                                                                          Where(Function(o) o.grp.ID = o.o.iGrp).
                                                                          Select(Function(o) o.grp).
                                                                          Distinct

            Debug.WriteLine("<" & Now() & "> " & "Finished Getting User Groups")

            Debug.WriteLine("<" & Now() & "> " & "Getting Dsg Links")

            ' Links are kept only when their MaterialID belongs to a user material. The result is
            ' still a deferred query and is evaluated by the ToList calls and by ToArray below.
            Dim lstCorrespondingDsgLinks = [Database].MaterialDesignationLink.SelectMany(Function(link) lstAllUserMaterials, Function(link, mat) New With {link, mat}).
                                                                              Where(Function(o) o.link.MaterialID = o.mat.ID).
                                                                              Select(Function(o) o.link).
                                                                              Distinct

            Debug.WriteLine("<" & Now() & "> " & "Finished Getting Dsg Links")

            Debug.WriteLine("<" & Now() & "> " & "Getting Designations")

            ' Designations are reached through the links just found, not through the materials
            ' directly.
            Dim lstCorrespondingDesignations = lstCorrespondingDsgLinks.ToList.SelectMany(Function(link) Database.Designation, Function(link, dsg) New With {link, dsg}).
                                                                               Where(Function(o) o.link.DesignationID = o.dsg.ID).
                                                                               Select(Function(o) o.dsg).
                                                                               Distinct


            Debug.WriteLine("<" & Now() & "> " & "Finished Getting Designations")

            Debug.WriteLine("<" & Now() & "> " & "Getting Mat-Corr Links")

            ' Same pattern as the designation links, applied to the material–correlation links.
            Dim lstCorrespondingMatCorrLinks = [Database].MaterialCorrelationLink.SelectMany(Function(link) lstAllUserMaterials, Function(link, mat) New With {link, mat}).
                                                                                  Where(Function(o) o.link.MaterialID = o.mat.ID).
                                                                                  Select(Function(o) o.link).
                                                                                  Distinct

            Debug.WriteLine("<" & Now() & "> " & "Finished Getting Mat-Corr Links")

            Debug.WriteLine("<" & Now() & "> " & "Getting Correlations")

            ' Correlations are matched by each link's CorrelationID, giving only correlations used
            ' by user materials.
            Dim lstCorrespondingCorrelations = lstCorrespondingMatCorrLinks.ToList.SelectMany(Function(link) Database.Correlation, Function(link, corr) New With {.Link = link, .Corr = corr}).
                                                                                   Where(Function(o) o.Link.CorrelationID = o.Corr.ID).
                                                                                   Select(Function(o) o.Corr).
                                                                                   Distinct

            Debug.WriteLine("<" & Now() & "> " & "Finished Getting Correlations")

            Debug.WriteLine("<" & Now() & "> " & "Saving to XML")

            ' The output holds only the user subset, so the saved file does not duplicate the main
            ' database's records.
            Dim outDatabase As New PropertyDatabase
            With outDatabase
                .MaterialGroup = lstCorrespondingUsedMaterialGroupID.ToArray
                .MaterialInfo = lstAllUserMaterials.ToArray
                .Designation = lstCorrespondingDesignations.ToArray
                .Correlation = lstCorrespondingCorrelations.ToArray
                .MaterialCorrelationLink = lstCorrespondingMatCorrLinks.ToArray
                .MaterialDesignationLink = lstCorrespondingDsgLinks.ToArray
            End With

            ' Link arrays are not counted. Since MaterialInfo is non-empty in this branch, the sum
            ' is at least 1.
            Dim iSize As Integer = outDatabase.MaterialGroup.Count + outDatabase.MaterialInfo.Count + outDatabase.Designation.Count + outDatabase.Correlation.Count


            If iSize > 0 Then
                ' The ini file is read from the folder of the executing assembly, not from the
                ' current directory.
                If [Database].UserDatabasePath.Trim = "" Then
                    Dim exeDirectory As String = Path.GetDirectoryName(Assembly.GetExecutingAssembly.Location)
                    Dim Ini As New MaterialDatabaseAccess.IniFileAccess.IniFile
                    Ini.Load(Path.Combine(exeDirectory, "HXS.ini"), False)

                    [Database].UserDatabasePath = Ini.GetKeyValue("HXS", "MatDBuserMaterials")
                End If


                ' If the ini lookup gave nothing either, the registry value "Path" under
                ' LocalMachine is tried.
                If [Database].UserDatabasePath.Trim = "" Then
                    Try
                        Using regkeyInstallPath As RegistryKey = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("SOFTWARE\\EVVOTIX\\Shared Files", False)
                            ' If the key or value is missing, the exception falls to the catch,
                            ' which uses UserMaterials.xml relative to the current working
                            ' directory.
                            Dim sInstallPath As String = Path.Combine(CType(regkeyInstallPath.GetValue("Path"), String), "UserMaterials.xml")
                            [Database].UserDatabasePath = sInstallPath
                        End Using
                    Catch ex As Exception
                        Dim fileUserMaterialDBPath As New FileInfo("UserMaterials.xml")

                        [Database].UserDatabasePath = fileUserMaterialDBPath.FullName
                    End Try
                End If

                ' Missing folders are created before serializing, so Serialize only has to write
                ' the file.
                Dim fileUserMatsDB As New FileInfo([Database].UserDatabasePath)

                If Not fileUserMatsDB.Directory.Exists Then
                    Try
                        fileUserMatsDB.Directory.Create()
                    Catch ex As Exception
                        Return DatabaseSaveResults.UnableToCreateDirectory
                    End Try
                End If


                Try
                    ' Any write failure, such as denied access to an install folder, triggers a
                    ' second attempt under the per-user application data folder.
                    outDatabase.Serialize([Database].UserDatabasePath)
                Catch ex As Exception
                    Try
                        Dim strAppDataPath As String
                        strAppDataPath = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData)

                        Dim sUserMaterialDBPath As String

                        sUserMaterialDBPath = Path.Combine(strAppDataPath, "EVVOTIX\UserMaterials.xml")

                        Dim fileUserMaterialDBPath As New FileInfo(sUserMaterialDBPath)

                        Dim strDirectory As String = fileUserMaterialDBPath.DirectoryName

                        If Not fileUserMaterialDBPath.Directory.Exists Then
                            Try
                                fileUserMaterialDBPath.Directory.Create()
                            Catch ex1 As Exception
                                Return DatabaseSaveResults.UnableToCreateDirectory
                            End Try
                        End If


                        ' The path is stored before serializing, so callers see the fallback
                        ' location.
                        [Database].UserDatabasePath = fileUserMaterialDBPath.FullName
                        outDatabase.Serialize([Database].UserDatabasePath)
                    Catch exx As Exception
                        ' Failure in the fallback, whether in creating its folder or in writing,
                        ' ends the save with one of these two error codes.
                        Return DatabaseSaveResults.UnableToSaveFile
                    End Try
                End Try
            End If
        Else

            Try
                ' With no user materials, an empty database is still written so that stale user
                ' materials do not remain in the file. This returns NoUserMaterialsToSave even
                ' when the write succeeds.
                CreateEmptyDatabase(sGetUserDatabasePath([Database]), True)

                Return DatabaseSaveResults.NoUserMaterialsToSave
            Catch ex As Exception
                Return DatabaseSaveResults.UnableToSaveFile
            End Try
        End If

        ' Reached only after a successful serialize, to either the first or the fallback path.
        Return DatabaseSaveResults.SuccessulSave
    End Function


End Class
End Namespace
