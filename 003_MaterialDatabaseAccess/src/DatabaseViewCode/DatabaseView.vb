' Builds a display tree over a PropertyDatabase. It makes one MaterialGroupView per group whose
' name lacks the word all, and under each group one MaterialInfoView per name generated for each
' material that lists that group's ID. Construction does all the work in order. DatabaseView sets
' each group's Parent before creating its view, because the group view reaches its materials
' through MaterialGroup.Parent.MaterialInfo. When the database has no MaterialInfo,
' MaterialGroupList stays Nothing.
Imports System.ComponentModel
Imports System.Text.RegularExpressions
Imports MaterialDatabaseAccess.XsdCode
Imports MaterialDatabaseAccess.DatabaseUtilityCode

Namespace DatabaseViewCode
    Public Class DatabaseView

        Public Property Database As PropertyDatabase
        Public Property MaterialGroupList As List(Of MaterialGroupView)
        Public Property MaterialNameFormat As String

        Public Sub New(ByRef DB As PropertyDatabase, ByVal sMatNameFrmt As String, ByRef NodeBuilder As BackgroundWorker, ByVal bGenerateNameForEveryAlias As Boolean)
            Database = DB
            MaterialNameFormat = sMatNameFrmt

            If Database.MaterialInfo Is Nothing Then
                Return
            End If
            BuildMaterialGroupList(bGenerateNameForEveryAlias)

        End Sub
        Private Sub BuildMaterialGroupList(ByVal bGenerateNameForEveryAlias As Boolean)
            Dim gl As New List(Of MaterialGroupView)
            For Each grp As PropertyDatabaseMaterialGroup In Database.MaterialGroup
                ' Any group whose name contains the word "all", in any case, is left out.
                If Regex.IsMatch(grp.Name, "\ball\b", RegexOptions.IgnoreCase) = True Then
                    Continue For
                End If
                grp.Parent = Database
                gl.Add(New MaterialGroupView(Me, grp, bGenerateNameForEveryAlias))
            Next
            MaterialGroupList = gl
        End Sub
    End Class

    Public Class MaterialGroupView

        Public Property ParentDatabaseView As DatabaseView
        Public Property NodeName As String
        Public Property MaterialGroup As PropertyDatabaseMaterialGroup
        Public Property MaterialInfoList As List(Of MaterialInfoView)

        Public Property ID As Integer
        Public Sub New(ByRef ParentDbView As DatabaseView, ByRef MatGrp As PropertyDatabaseMaterialGroup, ByVal bGenerateNameForEveryAlias As Boolean)
            ParentDatabaseView = ParentDbView
            MaterialGroup = MatGrp
            ID = -3200
            ' BuildNodeName reads MaterialInfoList.Count, so it must run after BuildMatInfoList.
            BuildMatInfoList(bGenerateNameForEveryAlias)
            BuildNodeName()
        End Sub

        Private Sub BuildMatInfoList(ByVal bGenerateNameForEveryAlias As Boolean)

            Dim MatInfoViewList As New List(Of MaterialInfoView)
            ' Picks each material whose MaterialGroupID list contains this group's ID; Distinct
            ' keeps a material once even if it lists the same ID twice.
            Dim matList = From MatInfo As PropertyDatabaseMaterialInfo In MaterialGroup.Parent.MaterialInfo
                          From GrpID In MatInfo.MaterialGroupID
                          Where GrpID = MaterialGroup.ID
                          Select MatInfo
                          Distinct

            For Each MatInfo In matList.ToList
                With MatInfo
                    Dim sEVVOTIXDisplayName As String = String.Empty

                    Dim NameBuilder As New MaterialNameBuilder(ParentDatabaseView.MaterialNameFormat, bGenerateNameForEveryAlias)
                    ' The display name is computed only when the format contains its tag;
                    ' otherwise an empty string is passed on.
                    If ParentDatabaseView.MaterialNameFormat.Contains(MaterialNameBuilder.sEVVOTIXDisplayTag) Then
                        sEVVOTIXDisplayName = StringUtilities.sGetEVVOTIXMaterialDisplayName(MatInfo.Parent, MatInfo)
                    End If

                    Dim nl = GetListOfNodeNames(MatInfo, ParentDatabaseView.MaterialNameFormat, bGenerateNameForEveryAlias, sEVVOTIXDisplayName)

                    ' A material with several generated names gets one view per name, so it can
                    ' appear more than once in the same group.
                    For Each s In nl
                        Dim MatViewInfo = New MaterialInfoView(Me, s, MatInfo)
                        MatInfoViewList.Add(MatViewInfo)
                    Next

                End With
            Next
            MaterialInfoList = MatInfoViewList
        End Sub

        Public Shared Function GetListOfNodeNames(ByVal MatInfo As PropertyDatabaseMaterialInfo, ByVal sNameFrmt As String, Optional ByVal bGenerateNameForEveryAlias As Boolean = False, Optional ByVal sEVVOTIXDisplayName As String = "") As List(Of String)

            Dim NodeNames As New List(Of String)
            Dim NameBuilder As New MaterialNameBuilder(sNameFrmt, bGenerateNameForEveryAlias)

            NodeNames = NameBuilder.sGetNameList(MatInfo, sEVVOTIXDisplayName)
            ' Names are sorted ascending with the default string comparison before being returned.
            NodeNames = (From s As String In NodeNames Order By s Select s).ToList

            Return NodeNames

        End Function

        Private Sub BuildNodeName()
            ' The count is of views, not materials: three materials with two names each give
            ' "Metals (6)".
            NodeName = MaterialGroup.Name & " (" & CStr(MaterialInfoList.Count) & ")"
        End Sub

    End Class
End Namespace
