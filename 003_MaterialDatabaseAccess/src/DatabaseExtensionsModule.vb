Imports MaterialDatabaseAccess.PropertyConstants
Imports MaterialDatabaseAccess.DatabaseConstants
Imports MaterialDatabaseAccess.XsdCode

''' <summary>
''' defines module of helper code for strings
''' bracketing saves ambiguity if need to return properties
''' </summary>
''' <remarks></remarks>
Module DatabaseExtensionsModule
    ''' <summary>
    ''' Wraps a name in braces, so "Density" becomes "{Density}" and a bracketed name is not
    ''' mistaken for a property.
    ''' </summary>
    Public Function Curlify(ByVal s As String) As String
        Return "{" & s & "}"
    End Function
End Module
