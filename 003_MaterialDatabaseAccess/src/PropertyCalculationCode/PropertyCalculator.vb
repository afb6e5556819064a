' Evaluates material property correlations stored in a PropertyDatabase. It finds the correlation
' linked to a material whose dependent variable names a PhysicalProperty and whose first
' independent-variable range covers a given value, then evaluates that correlation's polynomial,
' exponential, logarithmic, power, table or hyperbolic form. The instance state is the Correlation
' property: FindCorrelation sets it and caches the pick on the database, while
' CalculatePointValue, CalculateCurvePoints and CalculateCurve read it. A correlation must
' therefore be found or assigned before evaluating. Curve builders step x from a minimum to a
' maximum, collect PointValuePair items and convert units around each evaluation; failed or
' undefined results come back as RMISS.
Imports CorrelationalForm = MaterialDatabaseAccess.XsdCode.CorrelationalForm
Imports InterpolationMethod = MaterialDatabaseAccess.XsdCode.InterpolationMethod
Imports MaterialDatabaseAccess.XsdCode
Imports MaterialDatabaseAccess.COMExtension
Imports MaterialDatabaseAccess.UnitsOfMeasure

Namespace PropertyCalculationCode
	Public Class PropertyCalculator

		''' <summary>
		''' Returned in place of a value whenever a correlation is missing, a form is unknown, a
		''' result is NaN or units cannot be converted, so callers must test for it rather than use
		''' it as a number.
		''' </summary>
		Public Const RMISS As Double = -1.0E+24
		''' <summary>
		''' Marks a missing integer: a unit object index equal to it means no unit conversion is
		''' attempted, and iGetEnumFromPropertyName returns it for an unrecognised name.
		''' </summary>
		Public Const IMISS As Integer = -32000

		''' <summary>
		''' The correlation evaluated by every instance method. When it is Nothing,
		''' CalculatePointValue(Double) returns RMISS and CalculateCurvePoints returns Nothing, but
		''' the unit-aware overload and the five-argument CalculateCurve dereference it directly.
		''' </summary>
		Public Property Correlation As PropertyDatabaseCorrelation

		''' <summary>
		''' Builds a curve for one material and property by re-selecting a correlation at every x,
		''' so a curve can span several correlations whose ranges join. Returns Nothing for a
		''' missing database or when no linked correlation's dependent variable name equals the
		''' property name. Example: dMin 0, dMax 100, dStep 25 gives x = 0, 25, 50, 75, 100. An x
		''' that falls in a gap between ranges gets no point, so the curve can have fewer points
		''' than steps.
		''' </summary>
		Public Shared Function BuildPropertyCurve(ByVal Database As PropertyDatabase, ByVal iMatID As Integer, ByVal iProp As PhysicalProperty, ByVal dMin As Double, ByVal dMax As Double, ByVal dStep As Double, ByVal sIndVarUnits As String, ByVal sDepVarUnits As String) As PropertyCurve
			If Database Is Nothing Then
				Return Nothing
			Else
				Dim Calc As New PropertyCalculator
				Dim Curve As New PropertyCurve
				Curve.CurveType = iProp

				Dim FoundCorr As PropertyDatabaseCorrelation
				' Joins the material-to-correlation links with the correlations, keeping each
				' correlation linked to iMatID once.
				Dim FilteredList As IEnumerable(Of PropertyDatabaseCorrelation) = (From Link As PropertyDatabaseMaterialCorrelationLink In Database.MaterialCorrelationLink From Corr As PropertyDatabaseCorrelation In Database.Correlation Where Link.MaterialID = iMatID AndAlso Corr.ID = Link.CorrelationID Select Corr Distinct)
				' Whole-name equality after trim and lowercase, so a correlation named "Metal
				' Density" is not matched here, unlike in FindCorrelation.
				Dim DepVarMatch As IEnumerable(Of PropertyDatabaseCorrelation) = From Corr As PropertyDatabaseCorrelation In FilteredList.ToList Where Corr.DependentVariable.Name.Trim.ToLower = sGetPropertyNameFromEnum(iProp).Trim.ToLower Select Corr Distinct
				Dim CorrInList As List(Of PropertyDatabaseCorrelation)

				CorrInList = DepVarMatch.ToList
				If CorrInList.Count = 0 Then Return Nothing
				Dim i As Double = dMin
				While i <= dMax
					' The loop value i is in the caller's units, but ranges are stored in
					' correlation units. So i is converted with the unit object and units of the
					' first matched correlation, and that one converted value is tested against
					' every matched correlation's range.
					Dim dConvVal As Double = UOMAccess.FindUOMFromTitle(CorrInList.Item(0).IndependentVariables(0).UOMobjTitle).Convert(sIndVarUnits, CorrInList.Item(0).IndependentVariables(0).Units, i)
					' When ranges overlap, the first covering correlation in list order wins.
					Dim LowRangeLowLimitList As IEnumerable(Of PropertyDatabaseCorrelation) = From Corr As PropertyDatabaseCorrelation In CorrInList Where dConvVal >= Corr.IndependentVariables(0).LowValue AndAlso dConvVal <= Corr.IndependentVariables(0).HighValue Select Corr
					' If no range covers the converted value, the first matched correlation in
					' list order is used below its low value and the last above its high value.
					' This extends the end correlations past their ranges.
					If LowRangeLowLimitList.ToList.Count = 0 Then
						'found no correlation with the independent variable designed to cover it
						'if below lowest lowvalue
						If DepVarMatch.ToList.Count = 0 Then
							Return Nothing
						ElseIf dConvVal < DepVarMatch.ToList.Item(0).IndependentVariables(0).LowValue Then
							FoundCorr = DepVarMatch.ToList.Item(0) 'use the one with the lowest independent variable range, it is the lowest
						ElseIf dConvVal > DepVarMatch.ToList.Item(DepVarMatch.ToList.Count - 1).IndependentVariables(0).HighValue Then
							FoundCorr = DepVarMatch.ToList.Item(DepVarMatch.ToList.Count - 1) 'use the one with the highest independent variable range, it is the highest
						Else
							'not high, low, comes in between two ranges.
							FoundCorr = Nothing
						End If
					Else
						FoundCorr = LowRangeLowLimitList.ToList.Item(0)
					End If
					If Not IsNothing(FoundCorr) Then
						' Each correlation used is recorded once in Curve.Correlations, however
						' many points it supplies.
						If Not Curve.Correlations.Contains(FoundCorr) Then
							Curve.Correlations.Add(FoundCorr)
						End If
						Calc.Correlation = FoundCorr
						Dim PtVal As New PointValuePair
						PtVal.XValue = i
						' The unconverted i and the caller's units are passed because
						' CalculatePointValue does its own conversion; XValue therefore stays in
						' sIndVarUnits.
						PtVal.YValue = Calc.CalculatePointValue(i, sIndVarUnits, sDepVarUnits)
						Curve.Points.Add(PtVal)
					End If
					i += dStep
				End While
				Curve.IndependentVariableUnits = sIndVarUnits
				Curve.DependentVariableUnits = sDepVarUnits
				Curve.MaterialID = iMatID
				Curve.CurveStep = dStep
				Curve.MaxX = dMax
				Curve.MinX = dMin

				Return Curve
			End If
		End Function
		''' <summary>
		''' Samples the current correlation over its own first independent-variable range, in its
		''' own units, with NumberOfPoints points including both ends. Example: a range of 20 to 120
		''' with 6 points gives a step of 20 and x = 20, 40, …, 120.
		''' </summary>
		Public Function CalculateCurve(ByVal NumberOfPoints As Long) As PropertyCurve
			If Correlation Is Nothing Then
				Return Nothing
			Else
				Dim Max As Double = Correlation.IndependentVariables(0).HighValue
				Dim Min As Double = Correlation.IndependentVariables(0).LowValue
				' A zero-width range such as 50 to 50 is widened to 0 to 100 so the step is not
				' zero.
				If Max = Min Then
					Min = 0
					Max = 2 * Max
				End If
				Dim Step1 As Double = (Max - Min) / (NumberOfPoints - 1)
				Dim sIndVarUnits As String = Correlation.IndependentVariables(0).Units
				Dim sDepVarUnits As String = Correlation.DependentVariable.Units
				Return CalculateCurve(Min, Max, Step1, sIndVarUnits, sDepVarUnits)
			End If
		End Function
		''' <summary>
		''' Needs Correlation to be set, because the curve type is read from its dependent variable
		''' name. "metal density" is therefore reported as Density, and an unknown name yields IMISS
		''' as the type.
		''' </summary>
		Public Function CalculateCurve(ByVal dMin As Double, ByVal dMax As Double, ByVal dStep As Double, ByVal sIndVarUnits As String, ByVal sDepVarUnits As String) As PropertyCurve
			Dim curve As New PropertyCurve
			curve.Points = CalculateCurvePoints(dMin, dMax, dStep, sIndVarUnits, sDepVarUnits)
			curve.DependentVariableUnits = sDepVarUnits
			curve.IndependentVariableUnits = sIndVarUnits
			curve.CurveStep = dStep
			curve.CurveType = iGetEnumFromPropertyName(Correlation.DependentVariable.Name)
			Return curve
		End Function
		''' <summary>
		''' Returns Nothing without a correlation and an empty list when dMin is not below dMax, and
		''' treats a non-positive step as 1. x is accumulated by repeated addition from dMin, so
		''' dMax gets a point only when the running sum lands on it.
		''' </summary>
		Public Function CalculateCurvePoints(ByVal dMin As Double, ByVal dMax As Double, ByVal dStep As Double, ByVal sIndVarUnits As String, ByVal sDepVarUnits As String) As List(Of PointValuePair)
			If Correlation Is Nothing Then
				Return Nothing
			Else
				Dim pv As New List(Of PointValuePair)
				If dMin >= dMax Then
					Return pv
				End If
				If dStep <= 0 Then
					dStep = 1
				End If

				Dim i As Double = dMin
				While (i <= dMax)

					' Logarithmic forms get no point at x <= 0. Example: dMin -1, dMax 2, step 1
					' gives points only at x = 1 and x = 2.
					If i <= 0 And Me.Correlation.FunctionalForm = CorrelationalForm.logarithmic Then
						i += dStep
						If i > dMax Then
							Exit While
						Else
							Continue While
						End If
					End If
					Dim ptVal As New PointValuePair
					ptVal.XValue = i
					ptVal.YValue = Me.CalculatePointValue(i, sIndVarUnits, sDepVarUnits)
					pv.Add(ptVal)
					i += dStep
					If i > dMax Then
						Exit While
					End If
				End While

				Return pv
			End If
		End Function
		''' <summary>
		''' Evaluates the correlation at a value already in its own independent-variable units,
		''' choosing the formula from FunctionalForm and reading coefficients by SubscriptLabel.
		''' </summary>
		Public Function CalculatePointValue(ByVal dIndependentVariable As Double) As Double
			If Correlation Is Nothing Then
				Return RMISS

			Else

				Dim Result As Double = RMISS
				Select Case Correlation.FunctionalForm
					Case CorrelationalForm.polynomial
						Result = 0
						' A lone label-0 constant is a constant property and is returned as-is for
						' every x.
						If Correlation.Constants.Count = 1 AndAlso Correlation.Constants(0).SubscriptLabel = 0 Then
							Result = Correlation.Constants(0).Value
						Else
							' Sums each value times x raised to its label. Example: labels 0, 1, 2
							' with values 2, 3, 0.5 at x = 4 give 2 + 12 + 8 = 22.
							For Each C As PropertyDatabaseCorrelationConstants In Correlation.Constants
								Result += C.Value * dIndependentVariable ^ C.SubscriptLabel
							Next
						End If
					' Computes y = A * exp(B * x), with A from label 0 and B from label 1; A 2, B
					' 0.1 at x 10 gives 2e, about 5.44. A missing label 0 leaves A at RMISS, and a
					' missing label 1 leaves B at 0.
					Case CorrelationalForm.exponential
						Dim CoefA As Double = RMISS
						Dim CoefB As Double = 0
						For Each C As PropertyDatabaseCorrelationConstants In Correlation.Constants
							Select Case C.SubscriptLabel
								Case 0
									CoefA = C.Value
								Case 1
									CoefB = C.Value
							End Select
						Next
						Result = CoefA * Math.Exp(CoefB * dIndependentVariable)
					Case CorrelationalForm.logarithmic
						If dIndependentVariable = 0 Then
							Result = RMISS
						Else
							Result = 0
							' After label 0, constants come in pairs: label 2n-1 multiplies
							' ln(label 2n times x) raised to n, for n from 1 to half the largest
							' label. Example: labels 0, 1, 2 with values 1, 2, 1 at x = e give 1 +
							' 2 * ln(e) = 3. An odd largest label such as 3 gives a bound of 1.5,
							' so n stops at 1 and label 3 is ignored.
							Dim MaxSubScriptLabel As Double = Correlation.Constants.Select(Function(itm) itm.SubscriptLabel).Max / 2
							For n As Double = 0 To MaxSubScriptLabel
								Dim SubIndex As Integer = CInt(n)
								If n = 0 Then
									Result += Correlation.Constants.Where(Function(itm) itm.SubscriptLabel = SubIndex).Select(Function(itm) itm)(0).Value
								Else
									' If the label-2n constant times x is negative, the logarithm
									' is NaN, and the NaN check below turns the result into RMISS.
									Result += Correlation.Constants.Where(Function(itm) itm.SubscriptLabel = (2 * SubIndex - 1)).Select(Function(itm) itm)(0).Value * Math.Log(Correlation.Constants.Where(Function(itm) itm.SubscriptLabel = (2 * SubIndex)).Select(Function(itm) itm)(0).Value * dIndependentVariable) ^ n
								End If
							Next
						End If
					' Computes y = A * x ^ B, with the same label 0 and label 1 defaults as the
					' exponential case.
					Case CorrelationalForm.power
						Dim CoefA As Double = RMISS
						Dim CoefB As Double = 0
						For Each C As PropertyDatabaseCorrelationConstants In Correlation.Constants
							Select Case C.SubscriptLabel
								Case 0
									CoefA = C.Value
								Case 1
									CoefB = C.Value
							End Select
						Next
						Result = CoefA * dIndependentVariable ^ CoefB
					' Interpolates piecewise on the table's first independent column. The records
					' are sorted first so the scan below can stop at the first record at or above
					' x.
					Case CorrelationalForm.tableinterpolation
						Dim TableRecords As List(Of PropertyDatabaseCorrelationPropertyTableTableRecords)
						If Correlation.PropertyTable Is Nothing Then
							Result = RMISS
						Else
							TableRecords = Correlation.PropertyTable.TableRecords.ToList
							TableRecords = TableRecords.Select(Function(Rec) Rec).OrderBy(Function(Rec) Rec.IndependentVariableValues(0)).ToList
							If TableRecords.Count = 0 Then
								Return RMISS
							End If
							Dim LowerRec As PropertyDatabaseCorrelationPropertyTableTableRecords = Nothing
							Dim UpperRec As PropertyDatabaseCorrelationPropertyTableTableRecords = Nothing
							' After the scan, LowerRec is the last record at or below x and
							' UpperRec is the first at or above it; an exact match sets both to
							' that record.
							For Each Rec As PropertyDatabaseCorrelationPropertyTableTableRecords In TableRecords
								If (Rec.IndependentVariableValues(0) <= dIndependentVariable) Then
									LowerRec = Rec
								End If
								If (Rec.IndependentVariableValues(0) >= dIndependentVariable) Then
									UpperRec = Rec
									Exit For
								End If
							Next
							'we have the correct table collection, cool it.
							If UpperRec Is Nothing Then
								' Here x is above every record, so the last two records bound it
								' and the interpolation extrapolates. With x values 100, 200, 300
								' and x = 350, records 200 and 300 are used.
								If TableRecords.Count >= 2 Then
									LowerRec = TableRecords.Item(TableRecords.Count - 2)
									UpperRec = TableRecords.Item(TableRecords.Count - 1)
								ElseIf TableRecords.Count = 1 Then
									LowerRec = TableRecords(0)
									UpperRec = TableRecords(0)
								End If
							End If
							If LowerRec Is Nothing Then
								' Here x is below every record, because the first record already
								' passed the upper test. The first two records are used, so x = 50
								' with the same table extrapolates from 100 and 200.
								If TableRecords.Count >= 2 Then
									LowerRec = TableRecords.Item(0)
									UpperRec = TableRecords.Item(1)
								ElseIf TableRecords.Count = 1 Then
									LowerRec = TableRecords(0)
									UpperRec = TableRecords(0)
								End If
							End If
							' Exact matches return the stored value without calling Interpolate.
							' Otherwise, for example x = 250 between (200, 20) and (300, 25), both
							' pairs and x are passed to PropertyCurve.Interpolate.
							If LowerRec.IndependentVariableValues(0) = dIndependentVariable Then
								Result = LowerRec.DependentVariableValue
							ElseIf UpperRec.IndependentVariableValues(0) = dIndependentVariable Then
								Result = UpperRec.DependentVariableValue
							Else
								Result = PropertyCurve.Interpolate(LowerRec.IndependentVariableValues(0), LowerRec.DependentVariableValue, UpperRec.IndependentVariableValues(0), UpperRec.DependentVariableValue, dIndependentVariable)
							End If
						End If
					Case CorrelationalForm.hyperbolic
						' Reads labels 0 to 3; a missing label defaults to 0, except label 2, the
						' divisor, which defaults to 1.
						Dim HyperCoeff(3) As Double
						For i As Integer = 0 To 3
							Dim tmp = Correlation.Constants.Where(Function(itm) itm.SubscriptLabel = i).Select(Function(itm) itm)
							If IsNothing(tmp(0)) Then
								If i = 2 Then
									HyperCoeff(i) = 1
								Else
									HyperCoeff(i) = 0
								End If
							Else
								HyperCoeff(i) = tmp(0).Value
							End If
						Next
						If HyperCoeff(2) = 0 Then
							Return RMISS
						End If
						'compute the hyperbola - try to reverse the eqn of a hyperbola to get the dependent variable.
						Dim xDouble As Double = HyperCoeff(0) + ((dIndependentVariable - HyperCoeff(1)) ^ 2 / HyperCoeff(2))
						' Computes y = sqrt(c0 + (x - c1)^2 / c2) + c3 and returns RMISS for a
						' negative radicand, which needs a negative c0 or c2. Example: c0 1, c1 0,
						' c2 4, c3 0 at x 2 gives sqrt(2), about 1.414.
						If xDouble < 0 Then
							Return RMISS
						Else
							Result = Math.Sqrt(xDouble) + HyperCoeff(3)
						End If
					Case Else
						Result = RMISS
				End Select

				' Folds a NaN from any form into RMISS; infinite results pass through unchanged.
				If Result.ToString = "NaN" Then
					Result = RMISS
				End If

				Return Result
			End If
		End Function
		''' <summary>
		''' Wraps the unit-free evaluation: it converts the input into the correlation's independent
		''' units, evaluates, then converts the result into the requested units. A blank return unit
		''' means the correlation's own units.
		''' </summary>
		Public Function CalculatePointValue(ByVal dIndependentVariable As Double, ByVal sIndVarUnits As String, ByVal sReturnVarUnits As String) As Double

			Dim VarUOM As Integer = Me.Correlation.IndependentVariables(0).UOMobjIndex
			Dim Independent As Double = RMISS
			' No conversion is done when the unit object is missing or the trimmed unit names
			' match exactly, case included.
			If VarUOM = IMISS OrElse sIndVarUnits.Trim = Me.Correlation.IndependentVariables(0).Units.Trim Then
				Independent = dIndependentVariable
			Else
				Independent = UOMAccess.Convert(VarUOM, sIndVarUnits.Trim, Me.Correlation.IndependentVariables(0).Units.Trim, dIndependentVariable)
			End If

			Dim Result As Double = Me.CalculatePointValue(Independent)

			VarUOM = Me.Correlation.DependentVariable.UOMobjIndex
			Dim DepVarBack As Double = RMISS

			' The raw result is kept when there is no unit object, the names match or the
			' requested unit is blank. With no unit object and a different unit name there is no
			' way to convert, so RMISS is returned.
			If Not (VarUOM <> IMISS AndAlso sReturnVarUnits.Trim <> Me.Correlation.DependentVariable.Units.Trim) OrElse sReturnVarUnits.Trim = "" Then
				If sReturnVarUnits.Trim = Me.Correlation.DependentVariable.Units.Trim OrElse sReturnVarUnits.Trim = "" Then
					DepVarBack = Result
				Else
					DepVarBack = RMISS
				End If
			Else
				DepVarBack = UOMAccess.Convert(VarUOM, Correlation.DependentVariable.Units, sReturnVarUnits, Result)
			End If

			Return DepVarBack
		End Function

		''' <summary>
		''' Any method other than linear is evaluated as linear, so the result is the same whichever
		''' method is passed.
		''' </summary>
		Public Shared Function InterpolateCurve(ByVal Curve As PropertyCurve, ByVal dIndependentValue As Double, Optional ByVal InterpMethod As InterpolationMethod = InterpolationMethod.linear) As Double
			Dim x As Double = dIndependentValue
			Dim y As Double = RMISS
			Select Case InterpMethod
				Case InterpolationMethod.linear
					y = Curve.Interpolate(x, InterpMethod)
				Case Else
					y = Curve.Interpolate(x, InterpolationMethod.linear)
			End Select
			Return y
		End Function

		''' <summary>
		''' Handles a MaterialPropertyDatabase by running the lookup through a PropertyDatabase
		''' reference and assigning its cache list back, so cache entries added by the lookup end up
		''' on Database. The found correlation is left in the Correlation property.
		''' </summary>
		Public Sub FindCorrelation(ByRef Database As MaterialPropertyDatabase, ByVal MatId As Integer, ByVal Prop As PhysicalProperty, ByVal dIndependentVariable As Double)
			Dim dbase As PropertyDatabase = Database
			Dim Corr As PropertyDatabaseCorrelation = FindCorrelation(dbase, MatId, Prop, dIndependentVariable)
			Database.CorrelationCacheList = dbase.CorrelationCacheList
		End Sub
		Public Function FindCorrelation(ByRef Database As PropertyDatabase, ByVal MatId As Integer, ByVal Prop As PhysicalProperty, ByVal dIndependentVariable As Double) As PropertyDatabaseCorrelation

			' Cleared first so a failed lookup leaves no earlier correlation in place.
			Correlation = Nothing
			If Database Is Nothing Then
				Return Nothing
			Else
				Dim LocalDatabase As PropertyDatabase = Database
				Dim FoundCorr As PropertyDatabaseCorrelation = Nothing
				'search for the first correlation in the cache list whose range holds the value.
				Dim CorrelationCacheItemList As IEnumerable(Of PropertyDatabaseCorrelation) = LocalDatabase.CorrelationCacheList.Where(Function(itm) itm.MaterialID = MatId AndAlso itm.PhysicalProperty = Prop AndAlso itm.Correlation IsNot Nothing AndAlso dIndependentVariable >= itm.Correlation.IndependentVariables(0).LowValue AndAlso dIndependentVariable <= itm.Correlation.IndependentVariables(0).HighValue).Select(Function(itm) itm.Correlation).Distinct
				' A cached correlation for this material and property whose range covers the value
				' is returned without searching the links.
				If CorrelationCacheItemList.Count > 0 Then
					Correlation = CorrelationCacheItemList.ToList(0)
					Return Correlation
				End If
				Dim DepVarName As String = ""
				DepVarName = sGetPropertyNameFromEnum(Prop)
				DepVarName = DepVarName.ToLower
				Dim CorrList As IEnumerable(Of PropertyDatabaseMaterialCorrelationLink) = From Link As PropertyDatabaseMaterialCorrelationLink In LocalDatabase.MaterialCorrelationLink Where Link.MaterialID = MatId Select Link Distinct
				Dim FilteredList As IEnumerable(Of PropertyDatabaseCorrelation) = (From Link As PropertyDatabaseMaterialCorrelationLink In CorrList From Corr As PropertyDatabaseCorrelation In LocalDatabase.Correlation Where Corr.ID = Link.CorrelationID Select Corr Distinct)
				' Contains, not equality: "density" also matches "Metal Density". A number outside
				' PhysicalProperty yields an empty name, which matches every correlation.
				Dim DepVarMatch As IEnumerable(Of PropertyDatabaseCorrelation) = From Corr As PropertyDatabaseCorrelation In FilteredList.ToList Where Corr.DependentVariable.Name.Trim.ToLower.Contains(DepVarName.Trim.ToLower) Select Corr Distinct
				Dim dDepMatchVal As Double = dIndependentVariable
				' Makes the same choice as BuildPropertyCurve, but compares the value in the
				' correlation's units with no conversion. A value in a gap between ranges leaves
				' FoundCorr as Nothing.
				Dim LowRangeLowLimitList As IEnumerable(Of PropertyDatabaseCorrelation) = From Corr As PropertyDatabaseCorrelation In DepVarMatch.ToList Where dDepMatchVal >= Corr.IndependentVariables(0).LowValue AndAlso dDepMatchVal <= Corr.IndependentVariables(0).HighValue Select Corr
				If LowRangeLowLimitList.ToList.Count = 0 Then
					'found no correlation with the independent variable designed to cover it
					'if below lowest lowvalue
					If DepVarMatch.ToList.Count = 0 Then
						Return Nothing
					ElseIf dDepMatchVal < DepVarMatch.ToList.Item(0).IndependentVariables(0).LowValue Then
						FoundCorr = DepVarMatch.ToList.Item(0) 'use the one with the lowest independent variable range, it is the lowest
					ElseIf dDepMatchVal > DepVarMatch.ToList.Item(DepVarMatch.ToList.Count - 1).IndependentVariables(0).HighValue Then
						FoundCorr = DepVarMatch.ToList.Item(DepVarMatch.ToList.Count - 1) 'use the one with the highest independent variable range, it is the highest
					End If
				Else
					FoundCorr = LowRangeLowLimitList.ToList.Item(0)
				End If
				' A Nothing result is still stored and offered to the cache, but cache lookups
				' skip items without a correlation.
				Correlation = FoundCorr
				Dim CacheItem As CorrelationCacheItem
				With CacheItem
					.Correlation = FoundCorr
					.MaterialID = MatId
					.PhysicalProperty = Prop
				End With
				' A value outside every range is searched again each time; its item is cached once.
				If Not Database.CorrelationCacheList.Contains(CacheItem) Then Database.CorrelationCacheList.Add(CacheItem)
				Return Correlation
			End If
		End Function

		''' <summary>
		''' Maps the enum to the display name that correlation dependent variables are matched
		''' against; unlisted values give an empty string.
		''' </summary>
		Public Shared Function sGetPropertyNameFromEnum(ByVal Prop As PhysicalProperty) As String
			Dim sProp As String = ""
			Select Case Prop
				Case PhysicalProperty.AllowableStress
					sProp = "Allowable Stress"
				Case PhysicalProperty.CoefficientOfThermalExpansion
					sProp = "Coefficient of Thermal Expansion"
				Case PhysicalProperty.Density
					sProp = "Density"
				Case PhysicalProperty.ModulusOfElasticity
					sProp = "Modulus of Elasticity"
				Case PhysicalProperty.ModulusOfRigidity
					sProp = "Modulus of Rigidity"
				Case PhysicalProperty.RuptureStrength
					sProp = "Rupture Strength"
				Case PhysicalProperty.SpecificHeatCapacity
					sProp = "Specific Heat Capacity"
				Case PhysicalProperty.TensileStrength
					sProp = "Tensile Strength"
				Case PhysicalProperty.ThermalConductivity
					sProp = "Thermal Conductivity"
				Case PhysicalProperty.ThermalDiffusivity
					sProp = "Thermal Diffusivity"
				Case PhysicalProperty.YieldStrength
					sProp = "Yield Strength"
			End Select

			Return sProp
		End Function
		''' <summary>
		''' Reverses sGetPropertyNameFromEnum, case-insensitive but not trimmed. Both "density" and
		''' "metal density" give Density, and any other name returns IMISS cast to PhysicalProperty.
		''' </summary>
		Public Shared Function iGetEnumFromPropertyName(ByVal sProp As String) As PhysicalProperty
			Dim iProp As Integer = IMISS
			Select Case sProp.ToLower
				Case "allowable stress"
					iProp = PhysicalProperty.AllowableStress
				Case "coefficient of thermal expansion"
					iProp = PhysicalProperty.CoefficientOfThermalExpansion
				Case "density", "metal density"
					iProp = PhysicalProperty.Density
				Case "modulus of elasticity"
					iProp = PhysicalProperty.ModulusOfElasticity
				Case "modulus of rigidity"
					iProp = PhysicalProperty.ModulusOfRigidity
				Case "rupture strength"
					iProp = PhysicalProperty.RuptureStrength
				Case "specific heat capacity"
					iProp = PhysicalProperty.SpecificHeatCapacity
				Case "tensile strength"
					iProp = PhysicalProperty.TensileStrength
				Case "thermal conductivity"
					iProp = PhysicalProperty.ThermalConductivity
				Case "thermal diffusivity"
					iProp = PhysicalProperty.ThermalDiffusivity
				Case "yield strength"
					iProp = PhysicalProperty.YieldStrength
			End Select

			Return iProp
		End Function

		''' <summary>
		''' Returns the upper end of the range of the correlation found for x = 0, or RMISS when
		''' none is found. The lookup also sets Correlation and may add a cache entry.
		''' </summary>
		Public Function FindCorrelationHighLimit(ByVal Database As MaterialPropertyDatabase, ByVal MatID As Integer, ByVal Prop As PhysicalProperty) As Double
			Dim dbase As PropertyDatabase = Database
			' The lookup uses x = 0, or the cached correlation of this material and property that covers 0.
			Dim Corr As PropertyDatabaseCorrelation = FindCorrelation(dbase, MatID, Prop, 0)
			If Corr Is Nothing Then Return RMISS
			' For modulus of elasticity stored as a table, the limit is instead the largest
			' independent value whose table value is positive. Example: records (20, 200), (400,
			' 180), (600, 0) give 400, even when the range's high value is 600.
			If Prop = PhysicalProperty.ModulusOfElasticity Then
				Dim TabHighVal As Double = Corr.IndependentVariables(0).HighValue
				If Corr.FunctionalForm = CorrelationalForm.tableinterpolation Then
					' Reads Correlation rather than Corr; FindCorrelation sets the property to the
					' same object it returns.
					Dim TabCur As List(Of PropertyDatabaseCorrelationPropertyTableTableRecords) = Correlation.PropertyTable.TableRecords.ToList
					Dim FilteredList1 As IEnumerable(Of PropertyDatabaseCorrelationPropertyTableTableRecords) = From Rec As PropertyDatabaseCorrelationPropertyTableTableRecords In TabCur Where Rec.DependentVariableValue > 0 Select Rec
					Dim SortedList As IEnumerable(Of PropertyDatabaseCorrelationPropertyTableTableRecords) = From Rec As PropertyDatabaseCorrelationPropertyTableTableRecords In FilteredList1 Select Rec Order By Rec.IndependentVariableValues(0) Descending
					TabCur = SortedList.ToList
					TabHighVal = TabCur(0).IndependentVariableValues(0)
				End If
				Return TabHighVal

			End If
			Return Corr.IndependentVariables(0).HighValue
		End Function
		''' <summary>
		''' Returns the lower end of the range of the correlation found for x = 0, or RMISS when
		''' none is found. It has the same side effects as FindCorrelationHighLimit.
		''' </summary>
		Public Function FindCorrelationLowLimit(ByVal Database As MaterialPropertyDatabase, ByVal MatID As Integer, ByVal Prop As PhysicalProperty) As Double
			Dim dbase As PropertyDatabase = Database
			Dim Corr As PropertyDatabaseCorrelation = FindCorrelation(dbase, MatID, Prop, 0)
			If Corr Is Nothing Then Return RMISS
			Return Corr.IndependentVariables(0).LowValue
		End Function

	End Class
End Namespace
