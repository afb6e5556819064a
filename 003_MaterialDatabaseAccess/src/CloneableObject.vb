''' <summary>
''' Gives derived types a reflection-based deep copy through ICloneable. The public Clone passes the
''' instance to a private recursive Clone. That method builds a fresh object of the same runtime
''' type with its parameterless constructor, then walks the public properties. Cloneable values are
''' cloned, arrays are copied with their CloneableObject elements cloned, and other objects are
''' copied by recursion. Value types, strings and COM objects are shared as they are. Properties
''' named Parent are skipped, so the copy keeps no link back to an owner.
''' </summary>
Public MustInherit Class CloneableObject
    Implements ICloneable

    ''' <summary>
    ''' Returns Nothing for Nothing input; Activator.CreateInstance throws for a type that has no
    ''' public parameterless constructor.
    ''' </summary>
    Private Function Clone(ByVal vObj As Object) As Object

        If Not (vObj Is Nothing) Then

            ' Value types and immutable strings are handed back unchanged, since a copy would gain
            ' nothing.
            If vObj.GetType.IsValueType OrElse vObj.GetType Is Type.GetType("System.String") Then
                Return vObj
            ElseIf vObj.GetType.IsCOMObject Then
                Return vObj
            End If

            Dim CloneObj As Object
            CloneObj = Activator.CreateInstance(vObj.GetType)

            'enable the cloning for any type that supports IEnumerable and ICloneable

            If CloneObj.GetType.GetInterface("IEnumerable", True) IsNot Nothing AndAlso CloneObj.GetType.GetInterface("ICloneable", True) IsNot Nothing Then
                ' Collections that are also cloneable use their own Clone. Array properties do
                ' not come here: the loop below copies them and clones their records.
                CloneObj = CType(vObj, ICloneable).Clone
                Return CloneObj
            End If

            For Each pInfo As Reflection.PropertyInfo In CloneObj.GetType.GetProperties

                ' Parent keeps whatever the new instance's constructor gave it, so cloning a child
                ' never climbs back up to copy its owner.
                If pInfo.Name.Trim.ToLowerInvariant = "parent" Then
                    Continue For
                End If

                If pInfo.PropertyType.GetInterface("ICloneable") IsNot Nothing Then
                    If (pInfo.CanWrite) Then

                        If pInfo.GetIndexParameters.Length > 0 Then Continue For
                        Dim CloneItem As ICloneable
                        CloneItem = CType(pInfo.GetValue(vObj, Nothing), ICloneable)

                        If CloneItem IsNot Nothing Then

                            Dim Items As Array = Nothing
                            If TypeOf (CloneItem) Is Array Then
                                Items = CType(CloneItem, Array)
                            End If

                            Dim ParameterInfo() As Reflection.ParameterInfo = pInfo.GetSetMethod(True).GetParameters

                            ' Array properties named correlation, productinfo or designation hit
                            ' an empty case, so the copy keeps the value its constructor gave
                            ' them.
                            If ParameterInfo(0).ParameterType.IsArray Then
                                Select Case pInfo.Name.Trim.ToLowerInvariant
                                    Case "correlation"
                                    Case "productinfo"
                                    Case "designation"

                                    Case Else
                                        ' The array is copied, and each element that is itself a
                                        ' cloneable record is cloned, so the copy shares none.
                                        Dim ItemsCopy As Array = CType(CloneItem.Clone, Array)
                                        For iItem As Integer = 0 To Items.Length - 1
                                            If TypeOf Items.GetValue(iItem) Is CloneableObject Then ItemsCopy.SetValue(CType(Items.GetValue(iItem), CloneableObject).Clone, iItem)
                                        Next
                                        pInfo.SetValue(CloneObj, ItemsCopy, Nothing)
                                End Select
                            Else
                                pInfo.SetValue(CloneObj, CloneItem.Clone, Nothing)
                            End If
                        End If
                    End If
                Else
                    If (pInfo.CanWrite) Then
                        If pInfo.GetIndexParameters.Length > 0 Then Continue For
                        Dim CloneItem As Object
                        CloneItem = pInfo.GetValue(vObj, Nothing)

                        ' Nothing and COM values are assigned as they are. Anything else goes
                        ' through the recursive Clone, which returns value types and strings
                        ' unchanged and rebuilds other objects property by property.
                        If (CloneItem Is Nothing OrElse CloneItem.GetType().IsCOMObject()) Then
                            pInfo.SetValue(CloneObj, CloneItem, Nothing)
                        Else
                            pInfo.SetValue(CloneObj, Clone(pInfo.GetValue(vObj, Nothing)), Nothing)
                        End If
                    End If
                End If
            Next

            Return CloneObj
        Else
            Return Nothing
        End If

    End Function

    Public Function Clone() As Object Implements ICloneable.Clone
        Return Clone(Me)
    End Function

End Class
