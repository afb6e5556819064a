Option Strict Off
Option Explicit On

Imports System
Imports System.Xml.Serialization

#Disable Warning BC42016 ' Conversion from 'Double' to 'Single' may result in a loss of precision.
#Disable Warning BC42016 ' Conversion from 'Double' to 'Single' may result in a loss of precision.
#Disable Warning BC42016 ' Conversion from 'Double' to 'Single' may result in a loss of precision.
#Disable Warning BC42105 ' Function doesn't return a value on all code paths. Are you missing a 'Return' statement?
#Disable Warning BC42105 ' Function doesn't return a value on all code paths. Are you missing a 'Return' statement?
#Disable Warning BC42105 ' Function doesn't return a value on all code paths. Are you missing a 'Return' statement?
#Disable Warning BC42105 ' Function doesn't return a value on all code paths. Are you missing a 'Return' statement?
#Disable Warning BC42105 ' Function doesn't return a value on all code paths. Are you missing a 'Return' statement?
#Disable Warning BC42105 ' Function doesn't return a value on all code paths. Are you missing a 'Return' statement?
#Disable Warning BC42105 ' Function doesn't return a value on all code paths. Are you missing a 'Return' statement?
#Disable Warning BC42105 ' Function doesn't return a value on all code paths. Are you missing a 'Return' statement?

Namespace XsdCode
'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("MaterialDatabaseCodeGeneration", "1.0.0.0"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://tempuri.org/EVVOTIXStructuralMaterial_5.xsd")>  _
Public Class PropertyDatabaseMaterialGroup
    Inherits CloneableObject
    
    Private idField As Integer
    
    Private nameField As String

    <XmlIgnore>
    Public Property Parent As PropertyDatabase

    <XmlIgnore>
    Public Property IsUserAddedGroup As Boolean

    Public Sub New()
        Name = "New Material Group"
        IsUserAddedGroup = False
    End Sub
    Public Sub New(ByRef Database As PropertyDatabase) ' constructor which takes database
        Me.New()
        Parent = Database
    End Sub
    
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
    Public Property Name() As String
        Get
            Return Me.nameField
        End Get
        Set
            Me.nameField = value
        End Set
    End Property
                
    
End Class
End Namespace
