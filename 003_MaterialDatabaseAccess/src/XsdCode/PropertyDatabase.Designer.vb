Option Explicit On

Namespace XsdCode

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("MaterialDatabaseCodeGeneration", "1.0.0.0"),  _
     System.Serializable(),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, namespace:="http://tempuri.org/EVVOTIXStructuralMaterial_5.xsd")>  _
    Public Class PropertyDatabaseMaterialInfo
        Inherits CloneableObject

        Private _Parent As PropertyDatabase

        <System.Xml.Serialization.XmlIgnore()> _
        Public Property Parent() As PropertyDatabase
            Get
                Return Me._Parent
            End Get
            Set(ByVal value As PropertyDatabase)
                Me._Parent = value
            End Set

        End Property

        Public Sub New(ByVal Parent As PropertyDatabase)
            MyClass.New()
            Me.Parent = Parent
        End Sub

        Public Sub New()
            MyBase.New

            Me.MinDimension = PropertyCalculationCode.PropertyCalculator.IMISS
            Me.MaxDimension = PropertyCalculationCode.PropertyCalculator.IMISS
            Me.Names = New String(0) {""}
            Me.NominalComposition = ""
            Me.[Class] = ""
            Me.Code = ""
            Me.CompositionInfo = New PropertyDatabaseMaterialInfoComponentInfo(0) {}
            Me.CompositionInfo(0) = New PropertyDatabaseMaterialInfoComponentInfo()
            Me.Form = ""
            Me.Grade = ""
            Me.StrengthTable = ""
            Me.Temper = ""
            Me.Type = ""
        End Sub

        Private idField As Integer

        Private materialGroupIDField() As Integer

        Private namesField() As String

        Private nominalCompositionField As String

        Private codeField As String

        Private formField As String

        Private classField As String

        Private gradeField As String

        Private typeField As String

        Private temperField As String

        Private minDimensionField As Double

        Private maxDimensionField As Double

        Private strengthTableField As String

        Private compositionInfoField() As PropertyDatabaseMaterialInfoComponentInfo

        Private externalPressureChartField As ExternalPressureTable

        '''<remarks/>
        Public Property ID() As Integer
            Get
                Return Me.idField
            End Get
            Set
                Me.idField = value
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("MaterialGroupID")> _
        Public Property MaterialGroupID() As Integer()
            Get
                Return Me.materialGroupIDField
            End Get
            Set
                Me.materialGroupIDField = value
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("Names")> _
        Public Property Names() As String()
            Get
                Return Me.namesField
            End Get
            Set
                Me.namesField = value
            End Set
        End Property

        '''<remarks/>
        Public Property NominalComposition() As String
            Get
                Return Me.nominalCompositionField
            End Get
            Set
                Me.nominalCompositionField = value
            End Set
        End Property

        '''<remarks/>
        Public Property Code() As String
            Get
                Return Me.codeField
            End Get
            Set
                Me.codeField = value
            End Set
        End Property

        '''<remarks/>
        Public Property Form() As String
            Get
                Return Me.formField
            End Get
            Set
                Me.formField = value
            End Set
        End Property

        '''<remarks/>
        Public Property [Class]() As String
            Get
                Return Me.classField
            End Get
            Set
                Me.classField = value
            End Set
        End Property

        '''<remarks/>
        Public Property Grade() As String
            Get
                Return Me.gradeField
            End Get
            Set
                Me.gradeField = value
            End Set
        End Property

        '''<remarks/>
        Public Property Type() As String
            Get
                Return Me.typeField
            End Get
            Set
                Me.typeField = value
            End Set
        End Property

        '''<remarks/>
        Public Property Temper() As String
            Get
                Return Me.temperField
            End Get
            Set
                Me.temperField = value
            End Set
        End Property

        '''<remarks/>
        Public Property MinDimension() As Double
            Get
                Return Me.minDimensionField
            End Get
            Set
                Me.minDimensionField = value
            End Set
        End Property

        '''<remarks/>
        Public Property MaxDimension() As Double
            Get
                Return Me.maxDimensionField
            End Get
            Set
                Me.maxDimensionField = value
            End Set
        End Property

        '''<remarks/>
        Public Property StrengthTable() As String
            Get
                Return Me.strengthTableField
            End Get
            Set
                Me.strengthTableField = value
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlArrayItemAttribute("ComponentInfo", IsNullable:=false)> _
        Public Property CompositionInfo() As PropertyDatabaseMaterialInfoComponentInfo()
            Get
                Return Me.compositionInfoField
            End Get
            Set
                Me.compositionInfoField = value
            End Set
        End Property

        '''<remarks/>
        Public Property ExternalPressureChart() As ExternalPressureTable
            Get
                Return Me.externalPressureChartField
            End Get
            Set
                Me.externalPressureChartField = value
            End Set
        End Property
    End Class

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("MaterialDatabaseCodeGeneration", "1.0.0.0"),  _
     System.Serializable(),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, namespace:="http://tempuri.org/EVVOTIXStructuralMaterial_5.xsd")>  _
    Public Class PropertyDatabaseDesignation
        Inherits CloneableObject


        Private _Parent As PropertyDatabase

        <System.Xml.Serialization.XmlIgnore()> _
        Public Property Parent() As PropertyDatabase
            Get
                Return Me._Parent
            End Get
            Set(ByVal value As PropertyDatabase)
                Me._Parent = value
            End Set
        End Property

        Public Sub New()
            Me.Number = ""
            Me.NominalComposition = New String(0) {""}
            Me.Country = ""
            Me.DesignationType = ""
        End Sub
        Public Sub New(ByVal ParentDatabase As PropertyDatabase)
            Me.New()
            Me.Parent = ParentDatabase
        End Sub


        Public Function isEmpty() As Boolean
            'gets an array of properties and loops through them to see if there are
            'any values in any of properties

            For Each propInfo As System.Reflection.PropertyInfo In Me.[GetType].GetProperties
                Dim Value As Object = propInfo.GetValue(Me, Nothing)
                If TypeOf Value Is String Then
                    If Not IsNothing(Value) AndAlso Not Value.ToString.Trim = "" Then
                        'not an empty string
                        Return False
                    End If
                ElseIf TypeOf Value Is Array Then
                    Dim ArrayValue As Array = DirectCast(Value, Array)
                    For i As Integer = 0 To ArrayValue.GetUpperBound(0)
                        If Not IsNothing(ArrayValue(i)) AndAlso Not ArrayValue(i).ToString.Trim = "" Then
                            'array item not nothing and not an empty string
                            Return False
                        End If
                    Next
                End If
            Next

            'no values found
            Return True
        End Function

        Private idField As Integer

        Private designationTypeField As String

        Private countryField As String

        Private numberField As String

        Private nominalCompositionField() As String


        '''<remarks/>
        Public Property ID() As Integer
            Get
                Return Me.idField
            End Get
            Set
                Me.idField = value
            End Set
        End Property

        '''<remarks/>
        Public Property DesignationType() As String
            Get
                Return Me.designationTypeField
            End Get
            Set
                Me.designationTypeField = value
            End Set
        End Property

        '''<remarks/>
        Public Property Country() As String
            Get
                Return Me.countryField
            End Get
            Set
                Me.countryField = value
            End Set
        End Property

        '''<remarks/>
        Public Property Number() As String
            Get
                Return Me.numberField
            End Get
            Set
                Me.numberField = value
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("NominalComposition")> _
        Public Property NominalComposition() As String()
            Get
                Return Me.nominalCompositionField
            End Get
            Set
                Me.nominalCompositionField = value
            End Set
        End Property
    End Class

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("MaterialDatabaseCodeGeneration", "1.0.0.0"),  _
     System.Serializable(),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, namespace:="http://tempuri.org/EVVOTIXStructuralMaterial_5.xsd"),  _
     System.Xml.Serialization.XmlRootAttribute(namespace:="http://tempuri.org/EVVOTIXStructuralMaterial_5.xsd", IsNullable:=false)>  _
    Public Class PropertyDatabase

        <System.Xml.Serialization.XmlIgnore()> Public Property DatabaseLocations As String()
        <System.Xml.Serialization.XmlIgnore()> Public Property EVVOTIXDatabasePath As String = ""
        <System.Xml.Serialization.XmlIgnore()> Public Property UserDatabasePath As String = ""

        <System.Xml.Serialization.XmlIgnore()> Public Property PropertyCurves As New List(Of PropertyCalculationCode.PropertyCurve)
        <System.Xml.Serialization.XmlIgnore()> Public Property CorrelationCacheList As List(Of PropertyCalculationCode.CorrelationCacheItem)
        <System.Xml.Serialization.XmlIgnore()> Public Property DatabaseBuildLog As List(Of String)

        Public Sub New()
            MaterialGroup = (New List(Of PropertyDatabaseMaterialGroup)).ToArray
            CorrelationCacheList = New List(Of PropertyCalculationCode.CorrelationCacheItem)
        End Sub
        Public Sub New(sXMLDatabaseFilePath As String)
            Me.New
            Me.AddXMLFileToDatabase(sXMLDatabaseFilePath)
        End Sub
        Public Sub AddXMLFileToDatabase(sXMLDatabaseFilePath As String)
            MaterialDatabaseAccess.DatabaseUtilityCode.DatabaseUtilites.AddXMLFileToDatabase(Me, sXMLDatabaseFilePath)
        End Sub
        Public Sub BuildDatabase(Optional EVVOTIXDatabaseXMLName As String = "EVVOTIXMaterialProperties.xml", Optional UserDatabaseXMLName As String = "UserMaterialProperties.xml")
            MaterialDatabaseAccess.DatabaseUtilityCode.DatabaseUtilites.BuildDatabase(Me, EVVOTIXDatabaseXMLName, UserDatabaseXMLName)
        End Sub
        Public Sub Serialize(sFileName As String)
            'Writes this class into an XML file which can be later retrieved.
            MaterialDatabaseAccess.DatabaseUtilityCode.DatabaseUtilites.SerializeDatabase(Me, sFileName)
        End Sub
        Public Shared Function Deserialize(sFileName As String) As PropertyDatabase
            'Reads in an XML File to this class.  Then you can alter some of this classes properties and repeat the analysis
            Dim Database = New PropertyDatabase()
            If Database.GetType = GetType(PropertyDatabase) Then
                'return only if type is correct
                Database = MaterialDatabaseAccess.DatabaseUtilityCode.DatabaseUtilites.DeserializeDatabase(sFileName)
            Else

            End If

            Return Database
        End Function

        Public Function SaveDatabase(bEVVOTIXEditMode As Boolean) As MaterialDatabaseAccess.DatabaseUtilityCode.DatabaseUtilites.DatabaseSaveResults
            'this save procedure is used to update the database with the latest additions/changes to the database.
            Return MaterialDatabaseAccess.DatabaseUtilityCode.DatabaseUtilites.SaveDatabase(Me, bEVVOTIXEditMode)
        End Function

        Private databaseVersionField As Double

        Private materialGroupField() As PropertyDatabaseMaterialGroup

        Private correlationField() As PropertyDatabaseCorrelation

        Private materialInfoField() As PropertyDatabaseMaterialInfo

        Private designationField() As PropertyDatabaseDesignation

        Private materialCorrelationLinkField() As PropertyDatabaseMaterialCorrelationLink

        Private materialDesignationLinkField() As PropertyDatabaseMaterialDesignationLink

        '''<remarks/>
        Public Property DatabaseVersion() As Double
            Get
                Return Me.databaseVersionField
            End Get
            Set
                Me.databaseVersionField = value
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("MaterialGroup")> _
        Public Property MaterialGroup() As PropertyDatabaseMaterialGroup()
            Get
                Return Me.materialGroupField
            End Get
            Set
                Me.materialGroupField = value
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("Correlation")> _
        Public Property Correlation() As PropertyDatabaseCorrelation()
            Get
                Return Me.correlationField
            End Get
            Set
                Me.correlationField = value
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("MaterialInfo")> _
        Public Property MaterialInfo() As PropertyDatabaseMaterialInfo()
            Get
                Return Me.materialInfoField
            End Get
            Set
                Me.materialInfoField = value
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("Designation")> _
        Public Property Designation() As PropertyDatabaseDesignation()
            Get
                Return Me.designationField
            End Get
            Set
                Me.designationField = value
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("MaterialCorrelationLink")> _
        Public Property MaterialCorrelationLink() As PropertyDatabaseMaterialCorrelationLink()
            Get
                Return Me.materialCorrelationLinkField
            End Get
            Set
                Me.materialCorrelationLinkField = value
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("MaterialDesignationLink")> _
        Public Property MaterialDesignationLink() As PropertyDatabaseMaterialDesignationLink()
            Get
                Return Me.materialDesignationLinkField
            End Get
            Set
                Me.materialDesignationLinkField = value
            End Set
        End Property
    End Class

End Namespace
