Namespace PropertyCalculationCode
''' <summary>
''' used by calculation code to work with tables of data and calculated output
''' </summary>
''' <remarks></remarks>
Public Class PointValuePair
    ''' <summary>
    ''' No checks on either value. Both are 0 until set.
    ''' </summary>
    Public Property XValue As Double
    Public Property YValue As Double
End Class
End Namespace
