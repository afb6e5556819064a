' One named component entry of a material info record, with an abbreviation, a percent and a
' tolerance, shaped for XML serialization. Copies are made through CloneableObject's
' reflection-based Clone. The Parent link back to the owning record is kept out of both the XML
' and the copy.
Imports System.Xml.Serialization
Imports System.CodeDom.Compiler


Namespace XsdCode

    <System.CodeDom.Compiler.GeneratedCodeAttribute("MaterialDatabaseCodeGeneration", "1.0.0.0"),
    System.SerializableAttribute(),
    System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="http://tempuri.org/EVVOTIXStructuralMaterial_5.xsd")>
    Public Class PropertyDatabaseMaterialInfoComponentInfo
        Inherits CloneableObject

        ''' <summary>
        ''' XmlSerializer ignores this property, so a deserialized entry has Parent Nothing until
        ''' its owner sets it; CloneableObject also skips it by name.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property Parent As PropertyDatabaseMaterialInfo

        Private nameField As String

        Private abbreviationField As String

        Private percentField As Double

        Private toleranceField As Double

        ''' <summary>
        ''' These defaults keep the strings non-Nothing and the numbers at zero for entries that are
        ''' built without XML.
        ''' </summary>
        Public Sub New()
            Abbreviation = ""
            Name = ""
            Percent = "0"
            Tolerance = 0
        End Sub

        ''' <summary>
        ''' Me.New runs first, so the defaults are in place before Parent is set.
        ''' </summary>
        Public Sub New(ByVal ParentMatInfo As PropertyDatabaseMaterialInfo)
            Me.New()
            Parent = ParentMatInfo
        End Sub

        Public Property Name() As String
            Get
                Return Me.nameField
            End Get
            Set(ByVal value As String)
                Me.nameField = value
            End Set
        End Property

        Public Property Abbreviation() As String
            Get
                Return Me.abbreviationField
            End Get
            Set(ByVal value As String)
                Me.abbreviationField = value
            End Set
        End Property

        Public Property Percent() As Double
            Get
                Return Me.percentField
            End Get
            Set(ByVal value As Double)
                Me.percentField = value
            End Set
        End Property

        Public Property Tolerance() As Double
            Get
                Return Me.toleranceField
            End Get
            Set(ByVal value As Double)
                Me.toleranceField = value
            End Set
        End Property
    End Class

End Namespace
