' Declares the late-bound COM surface for correlation data. It pairs dispatch-only interfaces,
' whose DispId numbers fix what a scripting client reaches for each member, with two classes that
' subclass the generated XsdCode correlation types. Each member of those two classes routes to
' inherited storage. Because the classes add no fields of their own, a value set through COM is
' the same value the XsdCode base object holds. TypeCopier can also fill these classes from plain
' XsdCode objects by matching property names.
Imports MaterialDatabaseAccess.XsdCode
Imports System.Xml.Serialization
Imports System.Runtime.InteropServices
Namespace COMExtension
''' <summary>
''' Members are reached by DispId, so changing an existing number changes what late-bound callers
''' that use that number reach.
''' </summary>
<Guid("85664E85-C3AB-4894-BC62-30CA4A157A99"), ComVisible(True), InterfaceType(ComInterfaceType.InterfaceIsIDispatch)>
Public Interface ICorrelationConstant
  <DispId(1)> Property ConstantValue() As Double
  <DispId(2)> Property SubscriptLabel() As Integer
End Interface

<Guid("B685CC65-F514-44F0-A521-85D598113E90"), ComVisible(True), InterfaceType(ComInterfaceType.InterfaceIsIDispatch)>
Public Interface ICorrelationDataInfo
  ''' <summary>
  ''' Default makes Sources the default member, so a COM caller can write obj(i) to get a source
  ''' string.
  ''' </summary>
  <DispId(1)> Default Property Sources(Index As Integer) As String
  <DispId(2)> ReadOnly Property SourceCount() As Integer
  Property Notes(Index As Integer) As String
  <DispId(4)> ReadOnly Property NoteCount() As Integer
End Interface
<Guid("FF1C0023-E626-4EC8-91B5-370ECDD284F0"), ComVisible(True), InterfaceType(ComInterfaceType.InterfaceIsIDispatch)>
Public Interface ICorrelationPropertyTable
  <DispId(1)> Property TableInterpolationMethod() As InterpolationMethod
  ''' <summary>
  ''' TableRecords is the default member, and each read hands back a COM record type rather than the
  ''' stored XsdCode record.
  ''' </summary>
  <DispId(2)> Default Property TableRecords(Index As Integer) As CorrelationPropertyTableRecord
  <DispId(3)> ReadOnly Property RecordCount() As Integer
End Interface
<Guid("AD3DC595-3BA1-4DED-AC9D-4CD01D49E18E"), ComVisible(True), InterfaceType(ComInterfaceType.InterfaceIsIDispatch)>
Public Interface ICorrelationPropertyTableRecord
  <DispId(1)> Default Property IndependentVariables(Index As Integer) As Double
  <DispId(2)> ReadOnly Property IndependentVariableCount() As Integer
  <DispId(3)> Property DependentVariable() As Double
End Interface
<Guid("CF39D255-D3A9-4D8F-896F-D50DE0EB3E35"), ComVisible(True), InterfaceType(ComInterfaceType.InterfaceIsIDispatch)>
Public Interface ICorrelationIndependentVariable
  <DispId(1)> Property Name() As String
  <DispId(2)> Property Units() As String
  <DispId(3)> Property LowValue() As Double
  <DispId(4)> Property HighValue() As Double
End Interface
''' <summary>
''' ClassInterface None exposes only ICorrelationConstant to COM, and the ProgId lets clients create
''' the object by name.
''' </summary>
<Guid("CA2E8CD1-5E18-4EE3-9773-797237101D42"), ComVisible(True), ClassInterface(ClassInterfaceType.None), ProgId("MaterialDatabaseAccess.CorrConstant")>
Public Class CorrelationConstant
    Inherits PropertyDatabaseCorrelationConstants
    Implements ICorrelationConstant

    ''' <summary>
    ''' ConstantValue is the COM name for the inherited Value, so get and set both work on that one
    ''' stored number.
    ''' </summary>
    Property ConstantValue() As Double Implements ICorrelationConstant.ConstantValue
        Get
            Return Me.Value
        End Get
        Set
            Me.Value = Value
        End Set
    End Property
    ''' <summary>
    ''' Shadows hides the base SubscriptLabel only so this declaration can carry the Implements
    ''' clause. Both accessors pass through to MyBase, so there is still a single stored label.
    ''' </summary>
    Public Shadows Property SubscriptLabel() As Integer Implements ICorrelationConstant.SubscriptLabel
        Get
            Return MyBase.SubscriptLabel
        End Get
        Set
            MyBase.SubscriptLabel = Value
        End Set
    End Property

End Class

<ComVisible(True), ProgId("MaterialDatabaseAccess.CorrIndVar"), Guid("81B7583D-9442-4EDC-903C-DD15D40C5D8A"), ClassInterface(ClassInterfaceType.None)>
Public Class CorrelationIndependentVariable
    Inherits PropertyDatabaseCorrelationIndependentVariables
    Implements ICorrelationIndependentVariable

    ''' <summary>
    ''' This and the three shadowing properties below each forward to the base member of the same
    ''' name, so COM reads and writes the values the XsdCode object serializes.
    ''' </summary>
    Public Shadows Property HighValue() As Double Implements ICorrelationIndependentVariable.HighValue
        Get
            Return MyBase.HighValue
        End Get
        Set
            MyBase.HighValue = Value
        End Set
    End Property
    Public Shadows Property LowValue() As Double Implements ICorrelationIndependentVariable.LowValue
        Get
            Return MyBase.LowValue
        End Get
        Set
            MyBase.LowValue = Value
        End Set
    End Property
    Public Shadows Property Name() As String Implements ICorrelationIndependentVariable.Name
        Get
            Return MyBase.Name
        End Get
        Set
            MyBase.Name = Value
        End Set
    End Property
    Public Shadows Property Units() As String Implements ICorrelationIndependentVariable.Units
        Get
            Return MyBase.Units
        End Get
        Set
            MyBase.Units = Value
        End Set
    End Property

End Class


''' <summary>
''' FunctionalForm resolves to the COMExtension CorrelationalForm enum, because types in the
''' enclosing namespace take precedence over the imported XsdCode one.
''' </summary>
<Guid("778F0CD8-F891-4A8E-A13D-4E31C55B0B5E"), ComVisible(True), InterfaceType(ComInterfaceType.InterfaceIsIDispatch)>
Public Interface ICorrelation
  <DispId(1)>
  ReadOnly Property ID() As Integer
  <DispId(2)>
  Property FunctionalForm() As CorrelationalForm
  <DispId(3)>
  Property DataInfo() As CorrelationDataInfo
  <DispId(4)>
  Default Property IndependentVariable(Index As Integer) As CorrelationIndependentVariable
  <DispId(5)>
  Property PropertyTable() As CorrelationPropertyTable
End Interface
End Namespace
