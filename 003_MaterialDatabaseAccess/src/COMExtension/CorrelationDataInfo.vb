' Exposes the source and note strings of a correlation's data info to COM, both by index and by
' count. Reads and writes go to the collections the XsdCode base class already holds.
Imports MaterialDatabaseAccess.XsdCode
Imports System.Runtime.InteropServices
Imports System.Xml.Serialization
Imports PropertyDatabaseCorrelationDataInfo = MaterialDatabaseAccess.XsdCode.PropertyDatabaseCorrelationDataInfo
Namespace COMExtension
<Guid("E36CDA3F-9B7B-4411-9613-00C9DC557188"), ClassInterface(ClassInterfaceType.None), ComVisible(True), ProgId("MaterialDatabaseAccess.CorrelationDataInfo")>
Public Class CorrelationDataInfo
    Inherits PropertyDatabaseCorrelationDataInfo
    Implements ICorrelationDataInfo

  Public ReadOnly Property NoteCount() As Integer Implements ICorrelationDataInfo.NoteCount
    Get
      Return Aggregate itm1 In Me.Note Into Count()
    End Get
  End Property
  ''' <summary>
  ''' Private in the class but still callable through ICorrelationDataInfo. The index goes straight
  ''' to the base Note collection, so it is zero-based and not range-checked here.
  ''' </summary>
  Private Property Notes(Index As Integer) As String Implements ICorrelationDataInfo.Notes
    Get
      Return Me.Note(Index)
    End Get
    Set(value As String)
      Me.Note(Index) = value
    End Set
  End Property
  ''' <summary>
  ''' Same pass-through as Notes, over the base Source collection, so the count and the index refer
  ''' to the same entries.
  ''' </summary>
  Private Property Sources(Index As Integer) As String Implements ICorrelationDataInfo.Sources
    Get
      Return Me.Source(Index)
    End Get
    Set(value As String)
      Me.Source(Index) = value
    End Set
  End Property
  Public ReadOnly Property SourceCount() As Integer Implements ICorrelationDataInfo.SourceCount
    Get
      Return Aggregate itm In Me.Source Into Count()
    End Get
  End Property

End Class
End Namespace
