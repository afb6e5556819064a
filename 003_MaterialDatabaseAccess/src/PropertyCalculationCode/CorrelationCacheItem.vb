' Pairs one PropertyDatabaseCorrelation with the material ID and physical property it serves.
' Being a Structure, it is copied on assignment.
Imports Microsoft.VisualBasic
Imports MaterialDatabaseAccess.COMExtension
Imports MaterialDatabaseAccess.XsdCode
Namespace PropertyCalculationCode
    Public Structure CorrelationCacheItem
        Public Correlation As PropertyDatabaseCorrelation
        Public MaterialID As Integer
        Public PhysicalProperty As PhysicalProperty
    End Structure
End Namespace
