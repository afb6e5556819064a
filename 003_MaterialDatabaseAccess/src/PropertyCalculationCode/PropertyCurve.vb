' Evaluates a material property in two ways: by linear interpolation over tabulated points, or
' from a set of correlations that each cover a range. InterpolateLinear picks two points around
' the requested x and passes them to the shared two-point Interpolate. Outside the table it uses
' the two end points, so the line extrapolates. CorrelationCalc selects one correlation by range,
' handles unit conversion and optional clamping, and leaves the evaluation to PropertyCalculator.
' Both paths return RMISS when no value can be computed.
Imports MaterialDatabaseAccess.XsdCode


#Region "Namespaces"


#End Region

Namespace PropertyCalculationCode
Public Class PropertyCurve

    ''' <summary>
    ''' Sentinel returned by the interpolation and correlation paths when no value can be produced;
    ''' callers must test for it rather than treat it as data.
    ''' </summary>
    Public Const RMISS As Double = -1.0E+24
    Public Const IMISS As Integer = -32000

    Public Property CurveType As COMExtension.PhysicalProperty
    Public Property Points As New List(Of PointValuePair)
    Public Property MaterialID As Integer
    Public Property MaxX As Double
    Public Property MinX As Double

    Public Property CurveStep As Double
    Public Property Correlations As New List(Of PropertyDatabaseCorrelation)

    Public Property IndependentVariableUnits As String 'This only needs to be here because I can't store independent variable units in the points. 
    Public Property DependentVariableUnits As String 'This only needs to be here because I can't store dependent variable units in the points. 

    ''' <summary>
    ''' Evaluates the line through (x0,y0) and (x1,y1) at x, including outside the pair; e.g.
    ''' (0,10),(10,20) at x=5 gives 10*(-5)/(-10)+20*5/10 = 15.
    ''' </summary>
    Public Shared Function Interpolate(x0 As Double, y0 As Double, x1 As Double, y1 As Double, x As Double) As Double

        Dim RVal As Double = PropertyCurve.RMISS

        ' Checked before the x test, so a flat or single-point pair returns its y even when x0
        ' equals x1.
        If y0 = y1 Then
            RVal = y0
            Return RVal
        End If

        ' Distinct y values at the same x have no defined slope, so the sentinel is returned
        ' instead of dividing by zero.
        If x0 = x1 Then
            RVal = PropertyCurve.RMISS
            Return RVal
        End If

        RVal = y0 * (x - x1) / (x0 - x1) + y1 * (x - x0) / (x1 - x0)

        Return RVal

    End Function

    ''' <summary>
    ''' Any method other than Linear throws instead of returning RMISS.
    ''' </summary>
    Public Function Interpolate(dXval As Double, IntrpMthd As XsdCode.InterpolationMethod) As Double

        Dim RVal As Double = PropertyCurve.RMISS

        Select Case IntrpMthd
            Case XsdCode.InterpolationMethod.Linear
                RVal = InterpolateLinear(dXval)
            Case Else
                Throw New NotImplementedException
        End Select

        Return RVal

    End Function

    Private Function InterpolateLinear(dXval As Double)

        Dim s As PointValuePair = Nothing
        Dim x As PointValuePair = Nothing
        ' s becomes the highest point at or below dXval; an empty result means dXval lies below
        ' every point.
        Dim qrySortedPoints As List(Of PointValuePair) = (From pt As PointValuePair In Points Where pt.XValue <= dXval Order By pt.XValue Descending Select pt).ToList
        If qrySortedPoints.Count > 0 Then
            s = qrySortedPoints.Item(0)
        Else
            ' Below the table, the two lowest points define the line so the result extrapolates;
            ' one point gives a constant and no points give RMISS.
            qrySortedPoints = (From pt As PointValuePair In Points Order By pt.XValue Select pt).ToList
            If qrySortedPoints.Count < 2 Then
                If qrySortedPoints.Count = 1 Then
                    s = qrySortedPoints.Item(0)
                    x = qrySortedPoints.Item(0)
                Else
                    Return RMISS
                End If
            Else
                s = qrySortedPoints.Item(0)
                x = qrySortedPoints.Item(1)
            End If
        End If

        ' x is still unset only when s was found above, so look for the lowest point at or above
        ' dXval; a point equal to dXval becomes both s and x and yields its own y.
        If x Is Nothing Then
            Dim qrySortedPoints2 = (From pt As PointValuePair In Points Where pt.XValue >= dXval Order By pt.XValue Select pt).ToList
            If qrySortedPoints2.Count > 0 Then
                x = (From pt As PointValuePair In Points Where pt.XValue >= dXval Order By pt.XValue Select pt).ToList.Item(0)
            Else
                ' Above the table the two highest points are used; e.g. points at x 0,10,20 with y
                ' 10,20,40 and dXval 25 give 20*5/(-10)+40*15/10 = 50.
                qrySortedPoints = (From pt As PointValuePair In Points Order By pt.XValue Descending Select pt).ToList
                If qrySortedPoints.Count < 2 Then
                    If qrySortedPoints.Count = 1 Then
                        s = qrySortedPoints.Item(0)
                        x = qrySortedPoints.Item(0)
                    Else
                        Return RMISS
                    End If
                Else
                    x = qrySortedPoints.Item(0)
                    s = qrySortedPoints.Item(1)
                End If
            End If
        End If

        Dim RetVal As Double = Interpolate(s.XValue, s.YValue,
                                         x.XValue, x.YValue, dXval)


        Return RetVal
    End Function

    ''' <summary>
    ''' Takes the independent value in sIndVarUnits and returns the result in sReturnVarUnits; with
    ''' bAllowExtrapolation False the input is clamped to the chosen correlation's range.
    ''' </summary>
    Public Function CorrelationCalc(dIndependentVariable As Double, sIndVarUnits As String,
                                        sReturnVarUnits As String, Optional bAllowExtrapolation As Boolean = True)


        'The underlying PropertyCurve class will handle converting between property mapped units, because the correlations will have already been filtered for
        ' the material and property that you want.
        Dim RVal As Double
        Dim dIndVar = dIndependentVariable
        If Correlations.Count = 0 Then
            RVal = PropertyCurve.RMISS
            Return RVal
        End If
        Dim lUOMObjIndex As Integer
        ' The first correlation's first independent variable supplies the units and conversion
        ' index used for every correlation here.
        lUOMObjIndex = Me.Correlations.Item(0).IndependentVariables(0).UOMobjIndex

        'Convert to correct units if needed.
        If Not sIndVarUnits.Trim.ToLower = Correlations.Item(0).IndependentVariables(0).Units.Trim.ToLower Then
            dIndVar = UnitsOfMeasure.UOMAccess.Convert(lUOMObjIndex, sIndVarUnits, _
                                                Correlations.Item(0).IndependentVariables(0).Units, dIndVar)
        End If


        Dim CorrCalculator As New PropertyCalculator()

        'Get the matching correlation
        Dim matchingCorr = (From Corr As PropertyDatabaseCorrelation In Correlations
                            Where dIndVar >= Corr.IndependentVariables(0).LowValue AndAlso
                        dIndVar <= Corr.IndependentVariables(0).HighValue
                            Select Corr).Distinct.ToList

        'If matchingCorr is empty, our independent variable value is outside all of the ranges, so we have to extrapolate from one of the ends. Find the end point.
        If matchingCorr.Count = 0 Then
            ' No range contains the value, so choose an end: at or below the smallest LowValue
            ' uses that correlation, and anything else, including a gap between ranges, uses the
            ' one with the largest HighValue.
            Dim lowCorr = (From Corr In Correlations Order By Corr.IndependentVariables(0).LowValue Select Corr).First
            Dim HighCorr = (From Corr In Correlations Order By Corr.IndependentVariables(0).HighValue Descending Select Corr).First
            If dIndVar <= lowCorr.IndependentVariables(0).LowValue Then
                CorrCalculator.Correlation = lowCorr
            Else
                CorrCalculator.Correlation = HighCorr
            End If
        Else
            ' When ranges overlap, the first matching correlation in list order wins.
            CorrCalculator.Correlation = matchingCorr(0)
        End If

        'Interpolate (should extrapolate the correlation at the end of the linear fit.)
        RVal = dIndVar
        ' Clamping happens in the correlation's units, before the value is converted back.
        If bAllowExtrapolation = False Then
            If RVal < CorrCalculator.Correlation.IndependentVariables(0).LowValue Then RVal = CorrCalculator.Correlation.IndependentVariables(0).LowValue
            If RVal > CorrCalculator.Correlation.IndependentVariables(0).HighValue Then RVal = CorrCalculator.Correlation.IndependentVariables(0).HighValue
        End If

        ' The value is converted back to the caller's units because CalculatePointValue receives
        ' it together with sIndVarUnits.
        If (Me.Correlations.Item(0).IndependentVariables(0).Units.Trim.ToLower <> sIndVarUnits.Trim.ToLower) Then
            RVal = UnitsOfMeasure.UOMAccess.Convert(lUOMObjIndex, Me.Correlations.Item(0).IndependentVariables(0).Units, sIndVarUnits, RVal)
        End If
        Dim RetVal As Double = CorrCalculator.CalculatePointValue(RVal, sIndVarUnits, sReturnVarUnits)


        Return RetVal

    End Function

End Class

End Namespace
