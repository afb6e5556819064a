Imports MaterialDatabaseAccess.XsdCode
Imports MaterialDatabaseAccess.DatabaseConstants
Imports MaterialDatabaseAccess.PropertyConstants
Imports MaterialDatabaseAccess.DatabaseUtilityCode
''' <summary>
''' Namespace Database User Interface Code.  This Namespace is used as the code behind for the user interface of the database
''' </summary>
''' <remarks></remarks>
Namespace DatabaseViewCode
    ''' <summary>
    ''' view of material
    ''' </summary>
    ''' <remarks></remarks>
    Public Class MaterialInfoView
        ''' <summary>
        ''' view of material group node for reference
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property Parent As MaterialGroupView

        ''' <summary>
        ''' Name of node
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property NodeName As String

        ''' <summary>
        ''' material data info reference
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property MaterialInfo As PropertyDatabaseMaterialInfo

        ''' <summary>
        ''' list of views of properties associated with given materials
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property PropertyInfoList As List(Of PropertyInfoView)


        Public Property ID As Integer

        ''' <summary>
        ''' Leaves every member unset, so BuildPropertyList cannot run until MaterialInfo and its
        ''' Parent are assigned.
        ''' </summary>
        Public Sub New()

        End Sub

        ''' <summary>
        ''' material view constructor
        ''' </summary>
        ''' <param name="MatGrpView"></param>
        ''' <param name="sNodeName"></param>
        ''' <param name="MatInfo"></param>
        ''' <remarks></remarks>
        Public Sub New(ByRef MatGrpView As MaterialGroupView, ByVal sNodeName As String, ByRef MatInfo As PropertyDatabaseMaterialInfo)
            Parent = MatGrpView
            NodeName = sNodeName
            MaterialInfo = MatInfo
            ' ID is taken once from the record here and is not refreshed if MaterialInfo is
            ' reassigned later.
            ID = MatInfo.ID
            ' Starts empty, and stays empty until BuildPropertyList runs.
            PropertyInfoList = New List(Of PropertyInfoView)
        End Sub

        ''' <summary>
        ''' code to build list of the properties associated with this material
        ''' </summary>
        ''' <remarks></remarks>
        Public Sub BuildPropertyList()
            Dim sList As New List(Of PropertyInfoView)
            ' Material-to-correlation link rows are deduplicated, so a pair listed twice still
            ' counts once.
            Dim CorrList = (From Link In MaterialInfo.Parent.MaterialCorrelationLink
                Where Link.MaterialID = MaterialInfo.ID
                Select Link.CorrelationID).Distinct
            Dim Result = (From Corr In MaterialInfo.Parent.Correlation
                          From CorrID In CorrList.ToList
                          Where Corr.ID = CorrID
                          Select Corr).Distinct
            ' Each dependent variable name appears once however many correlations describe it, so
            ' one node per property.
            Dim PropertyNames = (From Corr In Result.ToList
                                 Order By Corr.DependentVariable.Name
                                 Select Corr.DependentVariable.Name).Distinct
            For Each i In PropertyNames.ToList
                ' Each PropertyInfoView builds its own correlation list in its constructor, so
                ' this loop also builds every correlation view.
                Dim Info = New PropertyInfoView(Me, i)
                sList.Add(Info)
            Next
            ' The list is replaced, not appended to, so calling this again rebuilds it without
            ' duplicates.
            PropertyInfoList = sList
        End Sub
    End Class

    ''' <summary>
    ''' view of material property info
    ''' </summary>
    ''' <remarks></remarks>
    Public Class PropertyInfoView
        ''' <summary>
        ''' view of material info node for reference
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property Parent As MaterialInfoView
        ''' <summary>
        ''' New node name
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property NodeName As String
        ''' <summary>
        ''' material data info reference for this material
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property MaterialInfo As PropertyDatabaseMaterialInfo
        ''' <summary>
        ''' list of views of correlations associated with this property
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property CorrelationInfoList As List(Of CorrelationInfoView)

        Public Property ID As Integer
        ''' <summary>
        ''' class constructor, the correlation info list is built automatically on creating the view class
        ''' </summary>
        ''' <param name="MatInfoView"></param>
        ''' <param name="sPropertyName"></param>
        ''' <remarks></remarks>
        Public Sub New(ByRef MatInfoView As MaterialInfoView, ByVal sPropertyName As String)
            Parent = MatInfoView
            ' Parent must be assigned first because MaterialInfo is read through it.
            MaterialInfo = Parent.MaterialInfo
            NodeName = sPropertyName
            ' Every property view gets the same fixed ID, so ID cannot tell two property nodes
            ' apart.
            ID = -3200
            ' Runs last because it needs both MaterialInfo and NodeName.
            BuildCorrelationInfoList()
        End Sub

        ''' <summary>
        ''' code to build view list of correlations for this material given its set of properties
        ''' </summary>
        ''' <remarks></remarks>
        Private Sub BuildCorrelationInfoList()
            Dim CorrInfo As CorrelationInfoView
            Dim sList As New List(Of CorrelationInfoView)
            ' As in BuildPropertyList, link rows are deduplicated here, so a correlation
            ' linked twice is listed once.
            Dim CorrList = (From Link In MaterialInfo.Parent.MaterialCorrelationLink
                Where Link.MaterialID = MaterialInfo.ID
                Select Link.CorrelationID).Distinct
            ' Ordering reads the first Source entry of every correlation, so each needs DataInfo
            ' with at least one source.
            Dim Result = (From Corr In MaterialInfo.Parent.Correlation
                          From CorrID In CorrList.ToList
                Order By Corr.DataInfo.Source(0)
                Where Corr.ID = CorrID AndAlso Corr.DependentVariable.Name = NodeName
                Select Corr)
            For Each i In Result.ToList
                Dim Index = IntegerUtilities.iFindObjIndex(MaterialInfo.Parent.Correlation, i)
                ' The view holds the entry found at that index in the Correlation list.
                CorrInfo = New CorrelationInfoView(Me, MaterialInfo.Parent.Correlation(Index))
                sList.Add(CorrInfo)
            Next
            CorrelationInfoList = sList
        End Sub
    End Class

    Public Class CorrelationInfoView

        Public Property Parent As PropertyInfoView
        Public Property NodeName As String
        Public Property Correlation As PropertyDatabaseCorrelation
        Public Property ID As Integer

        ''' <summary>
        ''' Leaves Correlation unset and NodeName empty, with ID at 0.
        ''' </summary>
        Public Sub New()

        End Sub

        Public Sub New(ByRef PropInfView As PropertyInfoView, ByRef Corr As PropertyDatabaseCorrelation)
            Parent = PropInfView
            Correlation = Corr
            ID = -3200
            ' NodeName is derived once, so it does not follow later changes to Correlation.
            BuildNodeName()
        End Sub

        Private Sub BuildNodeName()
            NodeName = StringUtilities.sBuildCorrelationNodeName(Correlation)
        End Sub
    End Class
End Namespace
