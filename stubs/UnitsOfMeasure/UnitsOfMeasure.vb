' Stand-in for the maker's units-of-measure COM component (CLSID e2cbcb03-cf8d-11d1-b2b9-44455354616f),
' which UOMAccess creates through htrigui.sxs.manifest and which cannot be had. It holds only the
' members UOMAccess calls, and converts for real with the factor and offset of each unit read
' from UOM.unt.
Imports System.Globalization
Imports System.IO
Imports System.Runtime.InteropServices

''' <summary>The class the manifest names: opens a unit table.</summary>
<ComVisible(True), Guid("e2cbcb03-cf8d-11d1-b2b9-44455354616f")>
Public Class UnitConnection
    Public Function FindUOMData(ByVal sUnitFile As String, ByVal bReload As Boolean) As UnitData
        Return New UnitData(sUnitFile)
    End Function
End Class

''' <summary>The unit systems (groups) and quantities of one unit table.</summary>
Public Class UnitData
    Private ReadOnly Groups As New List(Of String)
    Private ReadOnly Quantities As New List(Of UnitQuantity)

    Public Sub New(ByVal sUnitFile As String)
        Dim Current As UnitQuantity = Nothing
        Dim bInGroups As Boolean = False
        For Each sRaw As String In File.ReadAllLines(sUnitFile)
            Dim sLine As String = sRaw.Trim()
            If sLine = "" OrElse sLine.StartsWith(";") Then Continue For
            If sLine.StartsWith("[") AndAlso sLine.EndsWith("]") Then
                Dim sTitle As String = sLine.Substring(1, sLine.Length - 2).Trim()
                bInGroups = sTitle.Equals("Groups", StringComparison.OrdinalIgnoreCase)
                If Not bInGroups Then
                    Current = New UnitQuantity(Me, sTitle, Quantities.Count)
                    Quantities.Add(Current)
                End If
            ElseIf bInGroups Then
                Groups.Add(sLine)
            ElseIf Current IsNot Nothing Then
                Dim Fields As String() = sLine.Split(New Char() {"|"c, "="c}).Select(Function(f) f.Trim()).ToArray()
                If Fields(0).Equals("display", StringComparison.OrdinalIgnoreCase) Then
                    Current.GroupDisplays.AddRange(Fields.Skip(1))
                Else
                    Current.AddUnit(Fields(0), Double.Parse(Fields(1), CultureInfo.InvariantCulture), Double.Parse(Fields(2), CultureInfo.InvariantCulture))
                End If
            End If
        Next
    End Sub

    Public Function GetUnitCount() As Integer
        Return Quantities.Count
    End Function
    Public Function GetUnit(ByVal Index As Integer) As UnitQuantity
        Return Quantities(Index)
    End Function
    Public Function GetGroupCount() As Integer
        Return Groups.Count
    End Function
    Public Function GetGroupName(ByVal Index As Integer) As String
        Return Groups(Index)
    End Function
    ''' <summary>Finds a quantity by its name, the title with "_" for each space; Nothing if none.</summary>
    Public Function FindUnitName(ByVal sName As String) As UnitQuantity
        Return Quantities.FirstOrDefault(Function(q) q.Name.Equals(sName, StringComparison.OrdinalIgnoreCase))
    End Function
End Class

''' <summary>One physical quantity with its units.</summary>
Public Class UnitQuantity
    ''' <summary>Returned by Convert when a unit is not one of this quantity's.</summary>
    Public Const InvalidValue As Double = -1.0E+24

    Private ReadOnly UnitNames As New List(Of String)
    Private ReadOnly Factors As New Dictionary(Of String, Double())
    Friend ReadOnly GroupDisplays As New List(Of String)

    Friend Sub New(ByVal Data As UnitData, ByVal sTitle As String, ByVal iId As Integer)
        Title = sTitle
        UnitId = iId
    End Sub

    Friend Sub AddUnit(ByVal sUnit As String, ByVal dFactor As Double, ByVal dOffset As Double)
        UnitNames.Add(sUnit)
        Factors(sUnit) = New Double() {dFactor, dOffset}
    End Sub

    Public ReadOnly Property Title As String
    Public ReadOnly Property UnitId As Integer
    Public ReadOnly Property Name As String
        Get
            Return Title.Replace(" ", "_")
        End Get
    End Property
    Public ReadOnly Property UnitDescription As String
        Get
            Return Title & " (" & String.Join(", ", UnitNames) & ")"
        End Get
    End Property
    Public ReadOnly Property UnitDisplay As String
        Get
            Return GetGroupDisplay(GetGroupID())
        End Get
    End Property

    ''' <summary>The group whose unit is shown: the first, the internal one.</summary>
    Public Function GetGroupID() As Integer
        Return 0
    End Function
    Public Function GetGroupDisplay(ByVal Group As Integer) As String
        Return GroupDisplays(Group)
    End Function
    Public Function GetEnumDisplayCount() As Integer
        Return UnitNames.Count
    End Function
    Public Function GetEnumDisplay(ByVal Index As Integer) As String
        Return UnitNames(Index)
    End Function

    ''' <summary>Converts dValue from one unit to another (exact, case-sensitive names).</summary>
    Public Function Convert(ByVal sFrom As String, ByVal sTo As String, ByVal dValue As Double) As Double
        Dim FromF As Double() = Nothing, ToF As Double() = Nothing
        If sFrom Is Nothing OrElse sTo Is Nothing OrElse Not Factors.TryGetValue(sFrom, FromF) OrElse Not Factors.TryGetValue(sTo, ToF) Then Return InvalidValue
        Return (dValue * FromF(0) + FromF(1) - ToF(1)) / ToF(0)
    End Function
    Public Function ConvertGroups(ByVal FromGroup As Integer, ByVal ToGroup As Integer, ByVal dValue As Double) As Double
        Return Convert(GetGroupDisplay(FromGroup), GetGroupDisplay(ToGroup), dValue)
    End Function
End Class
