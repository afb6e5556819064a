Imports MaterialDatabaseAccess.XsdCode
Imports System.Xml.Serialization
Imports System.Runtime.InteropServices
Namespace COMExtension
''' <summary>
''' Defines the type of correlation.
''' </summary>
<ComVisible(True)>
Public Enum CorrelationalForm
    ''' <summary>
    ''' Exponential correlational form.
    ''' </summary>
    exponential = 0
    ''' <summary>
    ''' Polynomial correlational form.
    ''' </summary>
    polynomial = 1
    ''' <summary>
    ''' Logarithmic correlational form.
    ''' </summary>
    logarithmic = 2
  ''' <summary>
  ''' Power correlational form.
  ''' </summary>
  power = 3
    ''' <summary>
    ''' Table interpolation where input can be used directly.
    ''' </summary>
    tableinterpolation = 4
    ''' <summary>
    ''' Hyperbolic.
    ''' </summary>
    hyperbolic = 5
End Enum

''' <summary>
''' Names is the default member, so a client can write mat(i) and use NameCount as the bound. The
''' GUID and DispIds form the COM contract, and changing them breaks clients bound to the registered
''' type library.
''' </summary>
<ComVisible(True), InterfaceType(ComInterfaceType.InterfaceIsIDispatch), Guid("714F32AD-169F-41C6-8B05-AFD7DC2062D2")>
Public Interface IMaterial
    ''' <summary>
    ''' Gets the unique ID of the object.
    ''' </summary>
    ''' <value>The unique ID of the object.</value>
    <DispId(1)>
    ReadOnly Property ID() As Integer
    ''' <summary>
    ''' Gets the name of the indexed element within the class.
    ''' </summary>
    ''' <param name="Index">The index of the element.</param>
    ''' <returns>The name of the indexed element.</returns>
    <DispId(2)>
    Default ReadOnly Property Names(ByVal Index As Integer) As String
    ''' <summary>
    ''' Gets the number of names.
    ''' </summary>
    ''' <returns>The number of names associated with this material.</returns>
    <DispId(3)>
    ReadOnly Property NameCount() As Integer
End Interface

''' <summary>
''' Both members are read-only, so COM clients cannot rename or renumber a group through this
''' interface.
''' </summary>
<ComVisible(True), InterfaceType(ComInterfaceType.InterfaceIsIDispatch), Guid("D8953B92-1B3B-42C2-9C2A-C48AB7F47A39")>
Public Interface IMaterialGroup
    ''' <summary>
    ''' Gets the unique ID of the object.
    ''' </summary>
    ''' <value>The unique ID of the object.</value>
    <DispId(1)>
    ReadOnly Property ID() As Integer
    ''' <summary>
    ''' Gets the name of the object.
    ''' </summary>
    ''' <value>The name of the object.</value>
    <DispId(2)>
    ReadOnly Property Name() As String

End Interface
''' <summary>
''' Provides access to material and materials list.
''' </summary>
<ComVisible(True), InterfaceType(ComInterfaceType.InterfaceIsIDispatch), Guid("2B6926C4-8967-4E30-AA47-79078E1ADEA3")>
Public Interface IMaterialDataList
    ''' <summary>
    ''' Gets the row count for the data table.
    ''' </summary>
    ''' <value>The number of rows the data table should have.</value>
    <DispId(2)>
    ReadOnly Property RowCount() As Integer

    ''' <summary>
    ''' Gets the column count for the data table.
    ''' </summary>
    ''' <value>The number of columns the data table should have.</value>
    <DispId(3)>
    ReadOnly Property ColumnCount() As Integer
    ''' <summary>
    ''' Gets the column name for the specified column index.
    ''' </summary>
    ''' <param name="Index">The index of the column to return the name of.</param>
    ''' <returns>The column names.</returns>
    ''' <remarks>Column indexing is 0 based.</remarks>
    <DispId(5)>
    ReadOnly Property ColumnName(Index As Integer) As String
    ''' <summary>
    ''' Gets the column's visibility specified on the column index.
    ''' </summary>
    ''' <param name="Index">The index of the column</param>
    ''' <returns>True if the column is visible.</returns>
    <DispId(6)>
    ReadOnly Property IsColumnVisible(Index As Integer) As Boolean

End Interface
End Namespace
