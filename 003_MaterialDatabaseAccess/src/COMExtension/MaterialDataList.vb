Imports System.ComponentModel
Imports System.Runtime.InteropServices
Imports MaterialDatabaseAccess.MaterialListDataCode

Namespace COMExtension
    ''' <summary>
    ''' With ClassInterfaceType.None, COM clients see only IMaterialDataList members. Clients
    ''' register against and create by this ProgId and Guid.
    ''' </summary>
    <ComVisible(True), _
  ProgId("MaterialDatabaseAccess.MaterialDataList"), _
  Guid("5FCF2541-319D-4A65-A5C0-001764E326B0"), _
  ClassInterface(ClassInterfaceType.None)> _
    Public Class MaterialDataList
        Implements IMaterialDataList


        Public Property RowList As List(Of MaterialListDataCode.MaterialDataRow)

        Public Property ColumnList As List(Of MaterialListDataCode.MaterialDataColumn)


        ''' <summary>
        ''' Column comes before row. This is not in IMaterialDataList, so COM clients cannot reach
        ''' it. Out-of-range indexes throw.
        ''' </summary>
        Public ReadOnly Property MaterialDataItem(ByVal ColumnIndex As Integer, ByVal RowIndex As Integer) As String
            Get
                Return RowList(RowIndex).ColumnValues(ColumnIndex)
            End Get
        End Property

        Public ReadOnly Property RowCount As Integer Implements IMaterialDataList.RowCount
            Get
                Return RowList.Count
            End Get
        End Property

        Public ReadOnly Property ColumnCount As Integer Implements IMaterialDataList.ColumnCount
            Get
                Return ColumnList.Count
            End Get
        End Property

        Public ReadOnly Property ColumnName(ByVal Index As Integer) As String Implements IMaterialDataList.ColumnName
            Get
                Return ColumnList(Index).Name
            End Get
        End Property



        Public Sub New()
            RowList = New List(Of MaterialDataRow)
            ColumnList = New List(Of MaterialDataColumn)
        End Sub

        ''' <summary>
        '''   Add a column to the list of properties. Properties are the lists of material attributes to
        '''   display for each material
        ''' </summary>
        ''' <param name="sName">
        '''   Name of the column to be displayed for the user
        ''' </param>
        ''' <returns>
        '''   An indexer into each of the materials attributes being displayed based on the index of where
        '''   this column was added
        ''' </returns>
        Public Function AddColumn(ByVal sName As String) As MaterialDataColumn
            ' The index is ColumnCount before the add, so the first column gets 0.
            Dim dcx As New MaterialDatabaseAccess.MaterialListDataCode.MaterialDataColumn(Me, sName, ColumnCount)
            ColumnList.Add(dcx)
            Return dcx
        End Function

        ''' <summary>
        '''   Adds a new row to the result set where each member of the row is a property of the material
        ''' </summary>
        ''' <param name="nColumns">
        '''   Number of column attributes the material data row is expected to display or, the number of
        '''   column attributes to be added to the row
        ''' </param>
        ''' <returns> The new row added to the result set </returns>

        Public Function AddRow(ByVal nColumns As Integer) As MaterialListDataCode.MaterialDataRow
            ' The row index is likewise its position in RowList.
            Dim dlr As New MaterialListDataCode.MaterialDataRow(Me, RowCount)

            ' nColumns 3 adds three empty values at indexes 0 to 2, and zero or less adds none.
            ' The row length is not checked against ColumnCount.
            Dim mdc As Integer = nColumns - 1
            For x As Integer = 0 To mdc
                dlr.ColumnValues.Add("")
            Next
            RowList.Add(dlr)
            Return dlr
        End Function

        Public ReadOnly Property IsColumnVisible(ByVal Index As Integer) As Boolean Implements IMaterialDataList.IsColumnVisible
            Get
                Return ColumnList(Index).IsVisible
            End Get
        End Property
    End Class
End Namespace
