Imports MaterialDatabaseAccess.XsdCode
Imports System.IO
Imports System.Threading


Namespace DatabaseUtilityCode
Partial Public NotInheritable Class DatabaseUtilites
    ''' <summary>
    ''' Returns the designations for the specified material info record
    ''' </summary>
    ''' <param name="Database"></param>
    ''' <param name="MatInfo"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function GetDesignationList(ByVal Database As PropertyDatabase, ByVal MatInfo As PropertyDatabaseMaterialInfo) As List(Of PropertyDatabaseDesignation)
        Dim DesignationLinks As IEnumerable(Of PropertyDatabaseMaterialDesignationLink)
        Dim DesignationIDs As IEnumerable(Of Integer)
        Dim DesignationList1 As IEnumerable(Of PropertyDatabaseDesignation)
        Dim DesignationList2 As IEnumerable(Of PropertyDatabaseDesignation)

        ' Get the links for the specified material info
        DesignationLinks = From MatLink In Database.MaterialDesignationLink Where MatLink.MaterialID = MatInfo.ID

        ' Get the list of designation IDs
        DesignationIDs = (From DsgInfoLink In DesignationLinks Select DsgInfoLink.DesignationID).Distinct

        ' Now get a list of the designations
        DesignationList1 = From DsgInfoID In DesignationIDs Select (From Dsg In Database.Designation Where Dsg.ID = DsgInfoID)(0)  ' This part makes the list of designations
        ' LINQ Order By is stable, so designations of the same type keep the order in which their
        ' IDs were first linked.
        DesignationList2 = From itm In DesignationList1 Order By itm.DesignationType Select itm  ' This part orders the designations alphabetically by designation type.

        ' ToList runs the deferred queries here. A link whose DesignationID has no matching
        ' designation throws at this point.
        Return DesignationList2.ToList
    End Function
    ''' <summary>
    ''' Returns a list of designations of the specified designation type for the specified material database
    ''' </summary>
    ''' <param name="Database"></param>
    ''' <param name="MatInfo"></param>
    ''' <param name="sDesignationType"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function GetDesignationsByType(ByVal Database As PropertyDatabase, ByVal MatInfo As PropertyDatabaseMaterialInfo, ByVal sDesignationType As String, ByVal DsgLst As List(Of PropertyDatabaseDesignation)) As List(Of PropertyDatabaseDesignation)
        Dim DesignationList As IEnumerable(Of PropertyDatabaseDesignation)
        Dim RetList As List(Of PropertyDatabaseDesignation)

        ' Passing a list that was already fetched avoids querying again. When a list is given,
        ' Database and MatInfo are ignored.
        If DsgLst Is Nothing Then
            DsgLst = DatabaseUtilites.GetDesignationList(Database, MatInfo)
        End If
        DesignationList = From Dsg In DsgLst Where Dsg.DesignationType = sDesignationType Select Dsg
        RetList = DesignationList.ToList
        Return RetList
    End Function
    ''' <summary>
    ''' Saves the database. If the database editor is in the EVVOTIX mode, a backup of the original database is made before the database is saved.
    ''' </summary>
    ''' <param name="Database"></param>
    ''' <param name="bEVVOTIXEditMode"></param>
    ''' <returns>The result of saving the user database</returns>
    ''' <remarks></remarks>
    Public Shared Function SaveDatabase(ByRef Database As PropertyDatabase,
                                        ByVal bEVVOTIXEditMode As Boolean) As DatabaseSaveResults
        Dim fiSaveTo As FileInfo
        Dim sBackupFilename As String
        Dim fiBackupTo As FileInfo
        Dim bSaveOK1 As Boolean

        If bEVVOTIXEditMode = True Then
            ' If this is the EVVOTIX edit mode Then make a backup of the original database
            If Database.EVVOTIXDatabasePath = "" Then
                ' An empty path falls back to the first database location and stays set on the
                ' Database object for later saves.
                Database.EVVOTIXDatabasePath = Database.DatabaseLocations(0)
            End If
            fiSaveTo = New FileInfo(Database.EVVOTIXDatabasePath)
            sBackupFilename = StringUtilities.sGetBackupFileName(fiSaveTo)
            fiBackupTo = New FileInfo(sBackupFilename)
            If fiBackupTo.Exists = True Then
                ' Waits one second before asking for a new backup name. The second name is not
                ' checked, and CopyTo without overwrite throws if that file also exists.
                Thread.Sleep(1000)   ' The sleep time should be long enough to allow a second unique file name to be created.
                sBackupFilename = StringUtilities.sGetBackupFileName(fiSaveTo)
            End If
            ' The backup is copied before either save, so it holds the master file as it was
            ' before this edit. If the copy throws, nothing is saved.
            fiSaveTo.CopyTo(sBackupFilename)
            bSaveOK1 = DatabaseUtilites.SaveEVVOTIXDatabase(Database)
            ' The master database is saved first. The returned result comes only from the user
            ' database save.
            Return DatabaseUtilites.SaveUserDatabase(Database)
        Else
            ' save the current user-created database file.
            Return DatabaseUtilites.SaveUserDatabase(Database)
        End If
    End Function

End Class
End Namespace
