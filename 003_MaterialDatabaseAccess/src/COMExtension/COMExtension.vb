' Exposes material and correlation records to COM clients through the IMaterial and ICorrelation
' interfaces. Because ClassInterface is None, COM sees only those interfaces, so each member a
' client needs must carry an Implements clause. Shadows properties re-declare base members so they
' can carry that clause, and they read and write the same base state. Getters for nested
' correlation data pass the base object through TypeCopier.CopyObjectProperties to return the
' COM-facing type, while setters store the incoming value on the base unchanged.
Imports System.Runtime.InteropServices
Imports MaterialDatabaseAccess.XsdCode
Imports MaterialDatabaseAccess.DatabaseUtilityCode

''' <summary>
''' this Namespace deals with exposing necessary classes without making hte class names ambiguous in the resulting code
''' </summary>
''' <remarks></remarks>
Namespace COMExtension
    ''' <summary>
    ''' class provides implementation of IMaterial
    ''' </summary>
    ''' <remarks></remarks>
    <Runtime.InteropServices.ComVisible(True)> _
    <Runtime.InteropServices.ProgId("MaterialDatabaseAccess.Material")> _
    <Runtime.InteropServices.Guid("3B27D7F1-AEE6-4F16-9661-BE91CD39EC3A")> _
    <Runtime.InteropServices.ClassInterface(ClassInterfaceType.None)> _
    Public Class Material

        Inherits PropertyDatabaseMaterialInfo
        Implements IMaterial

        ''' <summary>
        ''' A public parameterless constructor is needed for COM activation by ProgId and by
        ''' XmlSerializer, which the XmlIgnore attributes show is used on this type.
        ''' </summary>
        Public Sub New()

        End Sub

        ''' <summary>
        ''' XmlIgnore keeps this derived count out of serialized XML, since it is computed from
        ''' Names.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnore()> _
        Public ReadOnly Property NameCount As Integer Implements IMaterial.NameCount
            Get
                ' COM clients loop from 0 to NameCount - 1 and call Names(Index), so this must
                ' stay in step with the base Names collection.
                Return Names.Count
            End Get
        End Property
        ''' <summary>
        ''' Private to .NET callers, yet COM clients reach it through IMaterial.Names.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnore()> _
        Private ReadOnly Property Name(ByVal Index As Integer) As String Implements IMaterial.Names
            Get
                ' Index goes straight to Names with no range check.
                Return Names(Index)
            End Get
        End Property

        ''' <summary>
        ''' Shadows hides the base ID so this read-only copy can implement IMaterial.ID.
        ''' </summary>
        Public Shadows ReadOnly Property ID As Integer Implements IMaterial.ID
            Get
                Return MyBase.ID
            End Get
        End Property
    End Class

    <Runtime.InteropServices.Guid("0164B828-1017-4D08-858B-EDEEA599E933")> _
    <Runtime.InteropServices.ProgId("MaterialDatabaseAccess.Correlation")> _
    <Runtime.InteropServices.ClassInterface(ClassInterfaceType.None)> _
    <Runtime.InteropServices.ComVisible(True)> _
    Public Class Correlation

        Inherits PropertyDatabaseCorrelation
        Implements ICorrelation

        Public Sub New()

        End Sub

        ''' <summary>
        ''' The getter returns the base value converted to CorrelationDataInfo. The setter assigns
        ''' the COM value to the base with no conversion back.
        ''' </summary>
        Public Shadows Property DataInfo() As CorrelationDataInfo Implements ICorrelation.DataInfo
            Get
                '   Need this to convert to the Proper Type for COM.
                Return CType(TypeCopier.CopyObjectProperties(MyBase.DataInfo, GetType(CorrelationDataInfo)), CorrelationDataInfo)
            End Get
            Set(value As CorrelationDataInfo)
                MyBase.DataInfo = value
            End Set
        End Property
        ''' <summary>
        ''' The getter casts the base value to CorrelationalForm for COM. The setter assigns it back
        ''' directly.
        ''' </summary>
        Public Shadows Property FunctionalForm() As CorrelationalForm Implements ICorrelation.FunctionalForm
            Get
                Return CType(MyBase.FunctionalForm, CorrelationalForm)
            End Get
            Set(value As CorrelationalForm)
                MyBase.FunctionalForm = value
            End Set
        End Property

        ''' <summary>
        ''' Private to .NET callers, yet COM reaches it through ICorrelation.IndependentVariable.
        ''' Get converts the element at Index, and Set replaces that element.
        ''' </summary>
        Private Property Item(ByVal Index As Integer) As CorrelationIndependentVariable Implements ICorrelation.IndependentVariable
            Get
                Return CType(TypeCopier.CopyObjectProperties(IndependentVariables(Index), GetType(CorrelationIndependentVariable)), CorrelationIndependentVariable)
            End Get
            Set(value As CorrelationIndependentVariable)
                IndependentVariables(Index) = value
            End Set
        End Property

        ''' <summary>
        ''' Same pattern as DataInfo: convert on read, assign unchanged on write.
        ''' </summary>
        Public Shadows Property PropertyTable() As CorrelationPropertyTable Implements ICorrelation.PropertyTable
            Get
                Return CType(TypeCopier.CopyObjectProperties(MyBase.PropertyTable, GetType(CorrelationPropertyTable)), CorrelationPropertyTable)
            End Get
            Set(value As CorrelationPropertyTable)
                MyBase.PropertyTable = value
            End Set
        End Property

        Public Shadows ReadOnly Property ID As Integer Implements ICorrelation.ID
            Get
                Return MyBase.ID
            End Get
        End Property

    End Class
End Namespace
