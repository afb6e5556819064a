' Holds one link between a material ID and a designation ID, plus a reference to the owning
' database that is kept out of the XML. The plain and parent-only constructors leave both IDs at
' -3200. The three-argument constructor also adds the new link to the parent's
' MaterialDesignationLink array, unless an equal link is already there.
Imports MaterialDatabaseAccess.XsdCode

Namespace XsdCode
<System.Serializable(), _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, Namespace:="http://tempuri.org/EVVOTIXStructuralMaterial_5.xsd"), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("MaterialDatabaseCodeGeneration", "1.0.0.0")>  _
Public Class PropertyDatabaseMaterialDesignationLink
    Inherits MaterialDatabaseAccess.CloneableObject
    
    ''' <summary>
    ''' Hidden from the debugger's field view, where Parent shows the same reference. Because Parent
    ''' is XmlIgnore, a deserialized link has no parent until one is assigned.
    ''' </summary>
    <System.Diagnostics.DebuggerBrowsable(System.Diagnostics.DebuggerBrowsableState.Never)> _
    Private _Parent As PropertyDatabase
    
    Private materialIDField As Integer
    
    Private designationIDField As Integer
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute> _
    Public Property [Parent]() As PropertyDatabase
        Get
            Return Me._Parent
        End Get
        Set
            Me._Parent = value
        End Set
    End Property
    
    Public Sub New()
        MyBase.New
        Me.MaterialID = -3200
        Me.DesignationID = -3200
    End Sub
    
    Public Sub New(ByVal ParentDatabase As PropertyDatabase)
        ' Chains to the parameterless constructor for the -3200 defaults and then only sets
        ' Parent. Unlike the three-argument constructor, it does not register the link with the
        ' parent.
        Me.New
        Me.Parent = ParentDatabase
    End Sub
    
    Public Sub New(ByVal ParentDatabase As PropertyDatabase, ByVal MaterialID As Integer, DesignationID As Integer)
        MyBase.New
        Me.MaterialID = MaterialID
        Me.DesignationID = DesignationID
        Me.Parent = ParentDatabase
        ' ParentDatabase must not be Nothing, because its MaterialDesignationLink is read below.
        ' The comparer, with bCompareID turned off, decides whether an equal link already exists.
        Dim MyObjCompare As New MaterialDatabaseAccess.ObjectCompareCode.ObjectComparer()        
           
        MyObjCompare.bCompareID = False
        Dim CorrList As New List(Of PropertyDatabaseMaterialDesignationLink)
        ' The array is replaced rather than grown in place: a one-element array when none exists,
        ' otherwise a copy with this link appended. When an equal link exists nothing is added,
        ' though the new object is still built with Parent set.
        If (Me.Parent.MaterialDesignationLink Is Nothing) Then
            CorrList.Add(Me)
            Me.Parent.MaterialDesignationLink = CorrList.ToArray
        ElseIf (Not Me.Parent.MaterialDesignationLink.Contains(Me, MyObjCompare)) Then
            CorrList = Me.Parent.MaterialDesignationLink.ToList
            CorrList.Add(Me)
            Me.Parent.MaterialDesignationLink = CorrList.ToArray()
        End If        
        
    End Sub
    
    '''<remarks/>    
    Public Property MaterialID() As Integer
        Get
            Return Me.materialIDField
        End Get
        Set
            Me.materialIDField = value            
        End Set
    End Property
    
    '''<remarks/>
    Public Property DesignationID() As Integer
        Get
            Return Me.designationIDField
        End Get
        Set
            Me.designationIDField = value
        End Set
    End Property
End Class
End Namespace
