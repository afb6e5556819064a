Imports System.IO

Namespace IniFileAccess
''' <summary>
''' Reads an *.ini file such as HXS.ini: [Section] headers and Key=Value lines, with ';' or '#'
''' starting a comment line. Section and key names are matched without regard to case.
''' </summary>
Public Class IniFile

    Private ReadOnly Sections As New Dictionary(Of String, Dictionary(Of String, String))(StringComparer.OrdinalIgnoreCase)

    ''' <summary>
    ''' Loads the file at sFileName. With bMerge False the values already held are dropped first;
    ''' a missing file leaves no values.
    ''' </summary>
    Public Sub Load(ByVal sFileName As String, ByVal bMerge As Boolean)
        If Not bMerge Then Sections.Clear()
        If String.IsNullOrEmpty(sFileName) OrElse Not File.Exists(sFileName) Then Return
        Dim CurrentSection As Dictionary(Of String, String) = Nothing
        For Each sRawLine As String In File.ReadAllLines(sFileName)
            Dim sLine As String = sRawLine.Trim()
            If sLine = "" OrElse sLine.StartsWith(";") OrElse sLine.StartsWith("#") Then Continue For
            If sLine.StartsWith("[") AndAlso sLine.EndsWith("]") Then
                Dim sSection As String = sLine.Substring(1, sLine.Length - 2).Trim()
                If Not Sections.TryGetValue(sSection, CurrentSection) Then
                    CurrentSection = New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
                    Sections.Add(sSection, CurrentSection)
                End If
            ElseIf CurrentSection IsNot Nothing AndAlso sLine.Contains("=") Then
                Dim iEq As Integer = sLine.IndexOf("="c)
                CurrentSection(sLine.Substring(0, iEq).Trim()) = sLine.Substring(iEq + 1).Trim()
            End If
        Next
    End Sub

    ''' <summary>
    ''' Returns the value of sKey in sSection, or "" where either is missing.
    ''' </summary>
    Public Function GetKeyValue(ByVal sSection As String, ByVal sKey As String) As String
        Dim Section As Dictionary(Of String, String) = Nothing
        Dim sValue As String = Nothing
        If Sections.TryGetValue(sSection, Section) AndAlso Section.TryGetValue(sKey, sValue) Then Return sValue
        Return ""
    End Function

End Class
End Namespace
