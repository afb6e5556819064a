' Builds a units string for one correlation constant from its functional form, its subscript label
' and the units of the dependent and independent variables. Only the power form consults the
' constant list, to read the exponent stored in the constant labelled 1. Combinations that no
' branch handles return an empty string, for example any table-interpolation constant or an
' exponential label of 2.
Imports System.Xml.Serialization

Namespace DatabaseVersioningCode
  Public Class DatabaseVersioningUtilities

    Public Shared Function sCalcConstantUnitString(FunctForm As MaterialDatabaseAccess.XsdCode.CorrelationalForm,
                                  NewDepVar As MaterialDatabaseAccess.XsdCode.PropertyDatabaseCorrelationDependentVariable,
                                  NewIndVar As MaterialDatabaseAccess.XsdCode.PropertyDatabaseCorrelationIndependentVariables,
                                  NewConstant As MaterialDatabaseAccess.XsdCode.PropertyDatabaseCorrelationConstants,
                                  ConstList As List(Of MaterialDatabaseAccess.XsdCode.PropertyDatabaseCorrelationConstants)) As String
      Dim ret As String = ""
      Select Case FunctForm
        Case XsdCode.CorrelationalForm.polynomial
          Select Case NewConstant.SubscriptLabel
            Case 0
              ret &= NewDepVar.Units
            Case Else
              ' Example: label 2 with dependent units Pa and independent units K gives
              ' [Pa][K]^(-2).
              ret &= "[" & NewDepVar.Units & "]"
              ret &= "[" & NewIndVar.Units & "]"
              ret &= "^" & "(-" & NewConstant.SubscriptLabel & ")"
          End Select
        Case XsdCode.CorrelationalForm.exponential
          Select Case NewConstant.SubscriptLabel
            Case 0
              ret &= NewDepVar.Units
            Case 1
              ret &= "[" & NewIndVar.Units & "]"
              ret &= "^" & "(-1)"
          End Select
        Case XsdCode.CorrelationalForm.logarithmic
          Select Case NewConstant.SubscriptLabel
            Case 0
              ret &= NewDepVar.Units
            ' Odd labels multiply a logarithm and carry the dependent units; even labels scale x
            ' inside it.
            Case CInt(IIf(NewConstant.SubscriptLabel Mod 2 = 1, NewConstant.SubscriptLabel, 0))
              ' The case value equals the label when the label is odd and 0 otherwise. Label 3
              ' therefore lands here, while label 4 (case value 0, no match) falls to Case Else. A
              ' negative odd label gives Mod -1 in VB and also falls through.
              ret &= NewDepVar.Units
            Case Else
              ret &= "[" & NewIndVar.Units & "]"
              ret &= "^" & "(-1)"
          End Select
        Case XsdCode.CorrelationalForm.power
          Select Case NewConstant.SubscriptLabel
            Case 0
              ' Requires a constant with label 1 in ConstList; if there is none,
              ' ElementAtOrDefault returns Nothing and reading Value throws. With exponent 1.5 and
              ' units Pa and K, the result is [Pa][K]^(-1.5).
              Dim ConstVal As Double = ConstList.Where(Function(itm) itm.SubscriptLabel = 1).Select(Function(itm) itm).ElementAtOrDefault(0).Value
              ret &= "[" & NewDepVar.Units & "]"
              ret &= "[" & NewIndVar.Units & "]"
              ret &= "^" & "(-" & ConstVal & ")"
            Case 1
              ret &= "Dimensionless"
          End Select
        Case XsdCode.CorrelationalForm.hyperbolic
          Select Case NewConstant.SubscriptLabel
            Case 0
              ret &= "Dimensionless"
            Case 1
              ret &= NewIndVar.Units
            Case 2
              ret &= "[" & NewIndVar.Units & "]" & "^2"
            Case 3
              ret &= NewDepVar.Units
          End Select


      End Select
      Return ret
    End Function


  End Class

End Namespace
