' Wraps the generated property-table and table-record types for COM. Counts come from LINQ
' aggregates over the inherited collections, and indexed access forwards to them. The
' interpolation method is converted between the COM-side and XsdCode enums by underlying number.
' Reading a record goes through TypeCopier, which builds a fresh CorrelationPropertyTableRecord
' from the stored XsdCode record.
Imports MaterialDatabaseAccess.XsdCode
Imports System.Xml.Serialization
Imports System.Runtime.InteropServices
Namespace COMExtension
<ClassInterface(ClassInterfaceType.None), ComVisible(True), ProgId("MaterialDatabaseAccess.CorrPropTab"), Guid("FF3566C4-FC4D-4841-A153-03314A73156E")>
Public Class CorrelationPropertyTable
    Inherits MaterialDatabaseAccess.XsdCode.PropertyDatabaseCorrelationPropertyTable
    Implements ICorrelationPropertyTable

  Public ReadOnly Property RecordCount() As Integer Implements ICorrelationPropertyTable.RecordCount
    Get
      Return Aggregate itm In Me.TableRecords Into Count()
    End Get
  End Property

  ''' <summary>
  ''' This property is reachable only through the COM interface. The getter converts the stored
  ''' record through TypeCopier to the COM record type, while the setter stores the value as given.
  ''' </summary>
  Private Property Records(Index As Integer) As CorrelationPropertyTableRecord Implements ICorrelationPropertyTable.TableRecords
    Get
      ' A new object is built on every read. Changing a scalar such as DependentVariable on it
      ' leaves the stored record untouched until the object is assigned back through the setter.
      ' Same-typed reference values stay shared, because TypeCopier assigns them as is.
      Return CType(TypeCopier.CopyObjectProperties(Me.TableRecords(Index), GetType(CorrelationPropertyTableRecord)), CorrelationPropertyTableRecord)
    End Get
    Set(value As CorrelationPropertyTableRecord)
      Me.TableRecords(Index) = value
    End Set
  End Property

  Public Shadows Property TableInterpolationMethod As InterpolationMethod Implements ICorrelationPropertyTable.TableInterpolationMethod
    Get
      ' Conversion is by number, so both enums must keep matching member values; a stored member
      ' with value 1 comes back as whichever COM-side member has value 1.
      Return CType(MyBase.TableInterpolationMethod, InterpolationMethod)
    End Get
    Set(value As InterpolationMethod)
      MyBase.TableInterpolationMethod = CType(value, XsdCode.InterpolationMethod)
    End Set
  End Property
End Class
<ClassInterface(ClassInterfaceType.None), ComVisible(True), ProgId("MaterialDatabaseAccess.CorrPropTabRec"), Guid("1F615225-CECC-4219-A8C6-321E71CAD14E")>
Public Class CorrelationPropertyTableRecord
    Inherits MaterialDatabaseAccess.XsdCode.PropertyDatabaseCorrelationPropertyTableTableRecords
    Implements ICorrelationPropertyTableRecord

  ''' <summary>
  ''' The index goes directly into IndependentVariableValues, zero-based and unchecked here.
  ''' </summary>
  Private Property IndependentVariable(Index As Integer) As Double Implements ICorrelationPropertyTableRecord.IndependentVariables
    Get
      Return Me.IndependentVariableValues(Index)
    End Get
    Set(value As Double)
      Me.IndependentVariableValues(Index) = value
    End Set
  End Property

  Public ReadOnly Property IndependentVariableCount() As Integer Implements ICorrelationPropertyTableRecord.IndependentVariableCount
    Get
      Return Aggregate val In Me.IndependentVariableValues Into Count()
    End Get
  End Property

  ''' <summary>
  ''' DependentVariable is the COM name for the inherited DependentVariableValue.
  ''' </summary>
  Public Shadows Property DependentVariable As Double Implements ICorrelationPropertyTableRecord.DependentVariable
    Get
      Return Me.DependentVariableValue
    End Get
    Set(value As Double)
      Me.DependentVariableValue = value
    End Set
  End Property
End Class
End Namespace
