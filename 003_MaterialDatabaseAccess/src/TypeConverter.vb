' Copies data between parallel type hierarchies by reflection, matching public properties by name.
' A TypeConverter wraps that copy to turn XsdCode material, correlation and designation objects
' into their COMExtension counterparts. CopyObjectProperties creates the target with its
' parameterless constructor and handles one-dimensional arrays element by element. It recurses
' into nested properties whose runtime types differ.
Imports System.Reflection
Imports System.ComponentModel
Imports System.Globalization
Public Class TypeCopier
  ''' <summary>
  ''' A property is filled only if it is already non-Nothing on the freshly constructed target,
  ''' because a Nothing target value is skipped. A target type whose constructor leaves a nested
  ''' object or array unset keeps it unset after copying.
  ''' </summary>
  Public Shared Function CopyObjectProperties(FromObj As Object, ToObjType As Type) As Object
    Dim fromObjArray As Array
    Dim ToObjArray() As Object = Nothing
    Dim ToArrayLength As Integer = 0
    Dim ToCreatedObj As Object
    If ToObjType.IsArray Then
      If TypeOf FromObj Is Array Then
        fromObjArray = CType(FromObj, Array)
        ' Passing the length as the constructor argument makes Activator create an array of that
        ' size; a three-element source yields a three-element target array.
        ToObjArray = {fromObjArray.GetLength(0)}
        ToArrayLength = fromObjArray.GetLength(0)
      Else
        ' A non-array source for an array target yields an empty array, and the element loop never
        ' runs.
        ToObjArray = {0}
      End If
    End If
    ToCreatedObj = Activator.CreateInstance(ToObjType, ToObjArray)
    Dim ToObjElement As New List(Of Object)
    Dim FromObjElement As New List(Of Object)
    ' A single object goes through the loop below as a one-element pass.
    If ToArrayLength = 0 AndAlso Not ToObjType.IsArray Then ToArrayLength = 1
    For i = 0 To ToArrayLength - 1
      If TypeOf ToCreatedObj Is Array Then
        Dim ToElementType As Type = ToObjType.GetElementType()
        Dim ToElementArray() As Object = Nothing

        Dim ToElement As Object = Activator.CreateInstance(ToElementType, ToElementArray)
        ToObjElement.Add(ToElement)
        ' FromObj(i) is a late-bound index, so the source must be indexable by integer.
        FromObjElement.Add(FromObj(i))
      Else
        ToObjElement.Add(ToCreatedObj)
        FromObjElement.Add(FromObj)
      End If


      For Each ToPropertyInfo As PropertyInfo In ToObjElement(i).GetType.GetProperties
        ' A read-only property that shadows a writable one of the base type, such as a COM record's
        ' ID, is filled through the base property.
        If Not ToPropertyInfo.CanWrite AndAlso ToPropertyInfo.DeclaringType.BaseType IsNot Nothing Then ToPropertyInfo = If(ToPropertyInfo.DeclaringType.BaseType.GetProperty(ToPropertyInfo.Name), ToPropertyInfo)
        If ToPropertyInfo.CanWrite Then
          If ToPropertyInfo.GetIndexParameters.Length > 0 Then Continue For
          ' Where the source's own type shadows a base property of that name, its own one is read.
          Dim FromPropertyInfo As PropertyInfo = If(FromObjElement(i).GetType.GetProperty(ToPropertyInfo.Name, BindingFlags.Public Or BindingFlags.Instance Or BindingFlags.DeclaredOnly), FromObjElement(i).GetType.GetProperty(ToPropertyInfo.Name))
          If FromPropertyInfo Is Nothing Then Continue For
          Dim FromValue As Object = FromPropertyInfo.GetValue(FromObjElement(i), Nothing)
          Dim ToValue As Object = ToPropertyInfo.GetValue(ToObjElement(i), Nothing)
          If IsNothing(FromValue) OrElse IsNothing(ToValue) Then Continue For
          ' Types are compared at run time using the target's current value type, not the declared
          ' property type. Recursion then replaces that value with a new object of the same type.
          If FromValue.GetType <> ToValue.GetType And Not (FromValue.GetType.IsEnum And ToValue.GetType.IsEnum) Then
            Dim CopyResult As Object = CopyObjectProperties(FromValue, ToValue.GetType)
            ToPropertyInfo.SetValue(ToObjElement(i), CopyResult, Nothing)
          Else
            ' Same type: the source reference is assigned as is, so reference values are shared
            ' with the source, not duplicated. An enum is carried over by number into the target's
            ' enum type.
            ToPropertyInfo.SetValue(ToObjElement(i), If(FromValue.GetType.IsEnum, [Enum].ToObject(ToValue.GetType, FromValue), FromValue), Nothing)
          End If
        End If
      Next
    Next i
    ' Late-bound element assignment fills the created array with the copied elements in source
    ' order.
    If TypeOf ToCreatedObj Is Array Then
      For jIndex As Integer = 0 To ToArrayLength - 1
        ToCreatedObj(jIndex) = ToObjElement(jIndex)
      Next
    Else
      ToCreatedObj = ToObjElement(0)
    End If

    Return ToCreatedObj
  End Function

End Class
''' <summary>
''' Used to convert between composites and databases.
''' </summary>
Public Class DatabaseTypeConverter

  Inherits TypeConverter
  Public Overrides Function CanConvertFrom(context As ITypeDescriptorContext, sourceType As Type) As Boolean
    ' Only PropertyDatabaseMaterialInfo is reported as convertible, although ConvertFrom below
    ' also accepts correlation and designation objects when called directly.
    If sourceType Is GetType(XsdCode.PropertyDatabaseMaterialInfo) Then Return True
    Return MyBase.CanConvertFrom(context, sourceType)
  End Function

  Public Overrides Function ConvertFrom(context As ITypeDescriptorContext, culture As CultureInfo, value As Object) As Object
    If TypeOf value Is XsdCode.PropertyDatabaseMaterialInfo Then
      Dim MatOfInterest As XsdCode.PropertyDatabaseMaterialInfo = CType(value, XsdCode.PropertyDatabaseMaterialInfo)
      Return CType(TypeCopier.CopyObjectProperties(MatOfInterest, GetType(COMExtension.Material)), COMExtension.Material)
    ElseIf TypeOf value Is XsdCode.PropertyDatabaseCorrelation Then
      Dim CorrObj As XsdCode.PropertyDatabaseCorrelation = CType(value, XsdCode.PropertyDatabaseCorrelation)
      Return CType(TypeCopier.CopyObjectProperties(CorrObj, GetType(COMExtension.Correlation)), COMExtension.Correlation)
    ElseIf TypeOf value Is XsdCode.PropertyDatabaseDesignation Then
      Dim DsgObj As XsdCode.PropertyDatabaseDesignation = CType(value, XsdCode.PropertyDatabaseDesignation)
      Return CType(TypeCopier.CopyObjectProperties(DsgObj, GetType(COMExtension.Designation)), COMExtension.Designation)
    Else
      ' Any other value is left to the base converter.
      Return MyBase.ConvertFrom(context, culture, value)
    End If
  End Function
End Class
