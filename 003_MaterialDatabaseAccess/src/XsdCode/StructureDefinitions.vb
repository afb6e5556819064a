' Defines XML-serializable records for a correlation and for a link between a material and a
' correlation, both derived from CloneableObject. Each record holds a Parent reference to its
' PropertyDatabase that is kept out of the XML, so after deserialization it stays Nothing until
' code assigns it. The correlation constructors fill every sub-object, so a new correlation can be
' used at once. The three-argument link constructor registers the new link in its parent's
' MaterialCorrelationLink array and skips it when an equal link is already there.
Option Strict On
Option Explicit On
Imports System.Xml.Serialization
Imports MaterialDatabaseAccess.ObjectCompareCode
Namespace XsdCode
'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("MaterialDatabaseCodeGeneration", "1.0.0.0")> _
<System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="http://tempuri.org/EVVOTIXStructuralMaterial_5.xsd")>  _
Public Class PropertyDatabaseCorrelation
    Inherits CloneableObject

    ''' <summary>
    ''' Back-reference to the owning database. It is not serialized, so it must be set again after
    ''' loading before helpers that read Parent are called, such as the linked-material count.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Private m_Parent As PropertyDatabase

    Private idField As Integer

    Private functionalFormField As CorrelationalForm

    Private dependentVariableField As PropertyDatabaseCorrelationDependentVariable

    Private independentVariablesField() As PropertyDatabaseCorrelationIndependentVariables

    Private propertyTableField As PropertyDatabaseCorrelationPropertyTable

    Private constantsField() As PropertyDatabaseCorrelationConstants

    Private dataInfoField As PropertyDatabaseCorrelationDataInfo

    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property Parent As PropertyDatabase
        Get
            Return m_Parent
        End Get
        Set(ByVal value As PropertyDatabase)
            m_Parent = value
        End Set
    End Property


    ''' <summary>
    ''' A new correlation starts as polynomial with exactly one independent variable and one
    ''' constant, plus an empty property table, data info and dependent variable, so callers can
    ''' index element 0 without null checks.
    ''' </summary>
    Public Sub New()
        Dim lIndVar As New List(Of PropertyDatabaseCorrelationIndependentVariables), lConst As New List(Of PropertyDatabaseCorrelationConstants)
        lIndVar.Add(New PropertyDatabaseCorrelationIndependentVariables())
        Me.IndependentVariables = lIndVar.ToArray()
        Me.FunctionalForm = CorrelationalForm.polynomial
        Me.DataInfo = New PropertyDatabaseCorrelationDataInfo()
        Me.PropertyTable = New PropertyDatabaseCorrelationPropertyTable()
        Me.DependentVariable = New PropertyDatabaseCorrelationDependentVariable()
        ' An upper bound of 0 makes a one-element array, which the next line fills.
        Me.Constants = New PropertyDatabaseCorrelationConstants(0) {}
        Me.Constants(0) = New PropertyDatabaseCorrelationConstants()
    End Sub

    Public Sub New(ByRef ParentProperty As PropertyDatabase)
        ' Chains to the default constructor first so the sub-objects exist before Parent is set.
        ' The ByRef argument is only read, so the caller's variable is never changed.
        Me.New()
        Me.Parent = ParentProperty
    End Sub

    ''' <remarks/>
    Public Property ID() As Integer
        Get
            Return Me.idField
        End Get
        Set(ByVal value As Integer)
            Me.idField = value
        End Set
    End Property

    ''' <remarks/>
    Public Property FunctionalForm() As CorrelationalForm
        Get
            Return Me.functionalFormField
        End Get
        Set(ByVal value As CorrelationalForm)
            Me.functionalFormField = value
        End Set
    End Property

    ''' <remarks/>
    Public Property DependentVariable() As PropertyDatabaseCorrelationDependentVariable
        Get
            Return Me.dependentVariableField
        End Get
        Set(ByVal value As PropertyDatabaseCorrelationDependentVariable)
            Me.dependentVariableField = value
        End Set
    End Property

    ''' <remarks/>
    <System.Xml.Serialization.XmlElementAttribute("IndependentVariables")>
    Public Property IndependentVariables() As PropertyDatabaseCorrelationIndependentVariables()
        Get
            ' The XmlElement attribute writes each array item as a repeated IndependentVariables
            ' element with no wrapping array element. Constants is serialized the same way.
            Return Me.independentVariablesField
        End Get
        Set(ByVal value As PropertyDatabaseCorrelationIndependentVariables())
            Me.independentVariablesField = value
        End Set
    End Property

    ''' <remarks/>
    Public Property PropertyTable() As PropertyDatabaseCorrelationPropertyTable
        Get
            Return Me.propertyTableField
        End Get
        Set(ByVal value As PropertyDatabaseCorrelationPropertyTable)
            Me.propertyTableField = value
        End Set
    End Property

    ''' <remarks/>
    <System.Xml.Serialization.XmlElementAttribute("Constants")>
    Public Property Constants() As PropertyDatabaseCorrelationConstants()
        Get
            Return Me.constantsField
        End Get
        Set(ByVal value As PropertyDatabaseCorrelationConstants())
            Me.constantsField = value
        End Set
    End Property

    ''' <remarks/>
    Public Property DataInfo() As PropertyDatabaseCorrelationDataInfo
        Get
            Return Me.dataInfoField
        End Get
        Set(ByVal value As PropertyDatabaseCorrelationDataInfo)
            Me.dataInfoField = value
        End Set
    End Property

End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("MaterialDatabaseCodeGeneration", "1.0.0.0")> _
<System.SerializableAttribute(), System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="http://tempuri.org/EVVOTIXStructuralMaterial_5.xsd")>
Public Class PropertyDatabaseMaterialCorrelationLink
    Inherits CloneableObject

    Private materialIDField As Integer

    Private correlationIDField As Integer

    ''' <summary>
    ''' Kept out of the XML like the correlation's Parent. The three-argument constructor reads it
    ''' to reach the link array.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property Parent As PropertyDatabase

    ''' <remarks/>
    Public Sub New()
        ' Both IDs start at -3200 until the caller assigns them. This constructor does not add the
        ' link to any database.
        Me.MaterialID = -3200
        Me.CorrelationID = -3200
    End Sub

    Public Sub New(ByVal ParentDatabase As PropertyDatabase)
        ' Sets only Parent and, unlike the three-argument form, leaves the parent's link array
        ' untouched.
        Me.New()
        Me.Parent = ParentDatabase
    End Sub

    Public Sub New(ByVal ParentDatabase As PropertyDatabase, ByVal MaterialID As Integer, ByVal CorrelationID As Integer)
        ' This constructor does not chain to the default one, so the IDs come straight from the
        ' arguments. ParentDatabase must not be Nothing, because its link array is read below.
        Me.MaterialID = MaterialID
        Me.CorrelationID = CorrelationID
        Me.Parent = ParentDatabase
        'Setting bCompareID to false so that if the link with the same material ID and Correlation ID exist - just dont add this Link in the list
        'Basically to avoid duplicate entries.
        Dim ObjComp As New ObjectCompareCode.ObjectComparer()
        ObjComp.bCompareID = False
        Dim lMatInfoLinkWithDuplicatesRemoved As New List(Of PropertyDatabaseMaterialCorrelationLink)
        ' A Nothing array is replaced by a new one-element array that holds this link.
        If Me.Parent.MaterialCorrelationLink Is Nothing Then
            lMatInfoLinkWithDuplicatesRemoved.Add(Me)
            Me.Parent.MaterialCorrelationLink = lMatInfoLinkWithDuplicatesRemoved.ToArray()
        Else
            ' When Contains finds an equal link, the array is left as it was. The caller still
            ' gets this object, but the database does not hold it.
            If Not Object.ReferenceEquals(Me.Parent.MaterialCorrelationLink, Nothing) AndAlso (Me.Parent.MaterialCorrelationLink.Contains(Me, ObjComp)) Then
                'Already exists. Don't overwrite....
            Else
                ' Arrays cannot grow, so the links are copied to a list, this link is appended,
                ' and a new array is assigned back. Anything still holding the old array does not
                ' see the addition.
                lMatInfoLinkWithDuplicatesRemoved = Me.Parent.MaterialCorrelationLink.ToList
                lMatInfoLinkWithDuplicatesRemoved.Add(Me)
                Me.Parent.MaterialCorrelationLink = lMatInfoLinkWithDuplicatesRemoved.ToArray()
            End If
        End If
    End Sub

    ''' <remarks/>
    Public Property MaterialID() As Integer
        Get
            Return Me.materialIDField
        End Get
        Set(ByVal value As Integer)
            Me.materialIDField = value
        End Set
    End Property

    ''' <remarks/>
    Public Property CorrelationID() As Integer
        Get
            Return Me.correlationIDField
        End Get
        Set(ByVal value As Integer)
            Me.correlationIDField = value
        End Set
    End Property
End Class
End Namespace
