' Gives COM clients a designation's country, type, number, ID and nominal composition strings by
' wrapping the generated XsdCode designation class. Each member passes through to inherited
' storage, so a Designation produced by TypeCopier carries the same values as its source.
Imports System.Runtime.InteropServices
Imports MaterialDatabaseAccess.XsdCode
Namespace COMExtension
<Guid("3EF6A851-7DE1-4E00-848F-45C12BDDB17B"), ClassInterface(ClassInterfaceType.None), ComVisible(True), ProgId("MaterialDatabaseAccess.ProductComposition")>
Public Class Designation
  Inherits PropertyDatabaseDesignation
  Implements IDesignation
  Public Shadows Property Country() As String Implements IDesignation.Country
    Get
      Return MyBase.Country
    End Get
    Set
      MyBase.Country = Value
    End Set
  End Property
  Public Shadows Property DesignationType() As String Implements IDesignation.DesignationType
    Get
      Return MyBase.DesignationType
    End Get
    Set
      MyBase.DesignationType = Value
    End Set
  End Property
  ''' <summary>
  ''' Counts the NominalComposition entries. A COM loop over NominalCompositions runs from 0 to this
  ''' count minus 1, since the index goes straight to that collection.
  ''' </summary>
  Public ReadOnly Property NominalCompositionCount() As Integer Implements IDesignation.NominalCompositionCount
        Get
            Return Aggregate itm1 As String In Me.NominalComposition Into Count()
        End Get
    End Property
  Private Property NominalCompositions(Index As Integer) As String Implements IDesignation.NominalCompositions
    Get
      Return Me.NominalComposition(Index)
    End Get
    Set
      Me.NominalComposition(Index) = Value
    End Set
  End Property
  Public Shadows Property Number() As String Implements IDesignation.Number
    Get
      Return MyBase.Number
    End Get
    Set
      MyBase.Number = Value
    End Set
  End Property
  ''' <summary>
  ''' Read-only to COM. Because it shadows a writable base ID, TypeCopier fills it through the base
  ''' property when it copies a designation.
  ''' </summary>
  Shadows ReadOnly Property ID() As Integer Implements IDesignation.ID
    Get
      Return MyBase.ID
    End Get
  End Property
End Class

<Guid("8E61C242-1EED-4247-B523-25B3D2D56C24"), InterfaceType(ComInterfaceType.InterfaceIsIDispatch), ComVisible(True)>
Public Interface IDesignation
  <DispId(1)>
  ReadOnly Property ID() As Integer
  <DispId(2)>
  Property Country() As String
  <DispId(3)>
  Property DesignationType() As String
  <DispId(4)>
  Property Number() As String
  <DispId(5)>
  Default Property NominalCompositions(Index As Integer) As String
  <DispId(6)>
  ReadOnly Property NominalCompositionCount() As Integer
End Interface
End Namespace
