Imports System
Imports System.Diagnostics
Imports System.Collections
Imports System.Collections.Generic
Imports MaterialDatabaseAccess.XsdCode

Namespace ObjectCompareCode

''' <summary>
''' Compares two object graphs by reflecting over their public properties. Equals stops at the first
''' difference, and GetComparisonMessages keeps going and lists every difference with a dotted path
''' to it.
''' </summary>
Public Class ObjectComparer
    Implements IEqualityComparer(Of Object)

    ''' <summary>
    ''' When False, Equals skips any property whose trimmed name is "id" in any letter case.
    ''' </summary>
    Public Property bCompareID As Boolean = True

    ''' <summary>
    ''' When False, Equals skips any property whose trimmed name is "designation" in any letter
    ''' case; a property named "designations" is still compared.
    ''' </summary>
    Public Property bCompareDesignations As Boolean = True

    Public Overloads Function Equals(x As Object, y As Object) As Boolean Implements IEqualityComparer(Of Object).Equals
        If x Is y Then Return True 'this is the same instance (or both are null)
        If (x Is Nothing) AndAlso (y Is Nothing) Then Return True 'if both are null, they are equal
        If (x Is Nothing) OrElse (y Is Nothing) Then Return False 'if one is null, they are different

        ' The types must match exactly, so an Integer 5 and a Long 5 skip this branch and are
        ' compared through their properties instead.
        If (x.GetType() = y.GetType()) Then
            ' if these are not objects (leaves on a tree), just compare them using ==
            If x.GetType().IsValueType OrElse (x.GetType() Is GetType(String)) Then
                ' This late-bound comparison of two Object values compiles only with Option Strict
                ' Off and compares by value at run time, so two equal strings held in different
                ' instances are equal here.
                If (x <> y) Then Return False
                If (x = y) Then Return True
            End If
        End If

        ' check for different type or different number of properties
        If (x.GetType().GetProperties().Count <> y.GetType().GetProperties().Count) Then Return False

        ' go through each property of x and compare recursively
        For Each pt As Reflection.PropertyInfo In x.GetType().GetProperties()

            ' ignore the parent property to prevent infinite recursion
            If (pt.Name.Trim().ToLowerInvariant() = "parent") Then
                ' Parent points back up the tree, and following it would return to an object
                ' already being compared.
                Continue For
            End If

            'if a field is not to be compared, then skip it
            If (Not bCompareID AndAlso pt.Name.Trim().ToLowerInvariant = "id") Then
                ' The name match is trimmed and case-insensitive, so ID, Id and id are all
                ' skipped.
                Continue For
            End If
            If (Not bCompareDesignations AndAlso pt.Name.Trim().ToLowerInvariant = "designation") Then
                Continue For
            End If

            ' check for missing property
            If Not y.GetType().GetProperties().Contains(pt) Then
                Return False
            End If

            ' compare property values
            For Each pu As Reflection.PropertyInfo In y.GetType().GetProperties()

                ' check for missing property
                If Not x.GetType().GetProperties().Contains(pu) Then
                    Return False
                End If

                ' compare property values
                If (pt.Name = pu.Name) Then

                    ' ignore the parent property to prevent infinite recursion
                    If (pu.Name.Trim().ToLowerInvariant = "parent") Then
                        Continue For
                    End If

                    ' check for different number of parameters
                    If (pt.GetIndexParameters().Length <> pu.GetIndexParameters().Length) Then
                        Return False
                    End If

                    ' check for different property type
                    If pt.PropertyType IsNot pu.PropertyType Then
                        ' The types are checked before any value is read, so the DirectCast of y's
                        ' value below always meets the same declared type as x's value.
                        Return False
                    End If

                    '  if these are not objects (leaves on a tree), just compare them using ==, but only if they have no index parameters
                    If pt.PropertyType.IsValueType OrElse (pt.PropertyType Is GetType(String)) Then

                        ' compare arrays of values
                        If (pt.GetIndexParameters().Length > 0) Then
                            Dim z As Integer = iLastIndex(x, pt)

                            For index As Integer = 0 To z

                                Dim args() As Object = {index}
                                Try
                                    ' if arg(index) throws an exception, then one array is shorter than the other, and they are different
                                    If (pt.GetValue(x, args) <> pu.GetValue(y, args)) Then
                                        Return False
                                    End If
                                Catch ex As Exception
                                    Return False
                                End Try
                            Next

                        Else
                            ' compare single values
                            If (pt.GetValue(x, Nothing) <> pu.GetValue(y, Nothing)) Then
                                Return False
                            End If
                        End If
                    Else
                        ' compare arrays of members
                        If pt.GetIndexParameters().Length > 0 Then
                            ' this is an array of objects, so iterate and compare
                            For index As Integer = 0 To pt.GetIndexParameters().Length - 1

                                Dim args() As Object = {index}

                                Dim valuept As Object = pt.GetValue(x, args)
                                Dim valuepu As Object = pu.GetValue(y, args)

                                If Not Equals(valuept, valuepu) Then
                                    Return False
                                End If
                            Next
                        Else
                            ' evaluate single objects
                            Dim valuept As Object = pt.GetValue(x, Nothing)
                            Dim valuepu As Object = pu.GetValue(y, Nothing)
                            ' A null value on either side skips the array comparison and goes to
                            ' Equals, which handles nulls.
                            If TypeOf (valuept) Is Array AndAlso valuepu IsNot Nothing Then
                                ' do array comparison
                                Dim valueArray As Array = DirectCast(valuept, Array)
                                Dim parameterArray As Array = DirectCast(valuepu, Array)

                                ' check for unequal lengths
                                If (valueArray.GetUpperBound(0) <> parameterArray.GetUpperBound(0)) Then
                                    Return False
                                End If

                                ' step through elements
                                For i As Integer = 0 To valueArray.GetUpperBound(0)
                                    Dim valuePtElement As Object = valueArray(i)
                                    Dim ValuePuElement As Object = parameterArray(i)

                                    'recurse comparison
                                    If Not Equals(valuePtElement, ValuePuElement) Then
                                        Return False
                                    End If
                                Next

                            Else
                                ' recurse comparison
                                If Not Equals(valuept, valuepu) Then
                                    Return False
                                End If
                            End If
                        End If
                    End If
                End If
            Next
        Next

        ' all comparisons succeeded
        Return True
    End Function

    ''' <summary>
    ''' The hash is the number of public properties, which Equals requires to match, so objects
    ''' that Equals finds equal share it. obj must not be Nothing.
    ''' </summary>
    Public Shadows Function GetHashCode(ByVal obj As Object) As Integer Implements IEqualityComparer(Of Object).GetHashCode
        Return obj.GetType().GetProperties().Count
    End Function
    ''' <summary>
    ''' The last index to read from an indexed property of obj: Count - 1 for a collection. Other
    ''' owners give no count, so their bound is the number of index parameters.
    ''' </summary>
    Private Shared Function iLastIndex(obj As Object, pi As Reflection.PropertyInfo) As Integer
        If TypeOf obj Is ICollection Then Return DirectCast(obj, ICollection).Count - 1
        Return pi.GetIndexParameters().Length
    End Function
    ''' <summary>
    ''' Gives the label used in message paths, or "" when no usable name property is found.
    ''' </summary>
    Public Function FindObjectName(obj As Object) As String

        ' if object has a propert called Name, use it
        Dim strName As String = ""
        ' Type.GetProperty is case-sensitive, so this matches only a property spelled exactly
        ' "name"; a property spelled Name is found by the case-insensitive search below instead.
        If (Not IsNothing(obj.GetType().GetProperty("name"))) Then
            strName = CStr(obj.GetType().GetProperty("name").GetValue(obj, Nothing))
            Return strName
        End If

        ' find all properties that have Name in them
        Dim p = From pi As Reflection.PropertyInfo In obj.GetType().GetProperties()
                Where pi.Name.ToLower().Contains("name")
                Select pi

        ' if first value is not nothing, and not an array, use it
        If (Not IsNothing(p(0))) Then
            ' An array's ToString gives only its type name, so an empty name is used instead.
            If TypeOf (p(0)).GetValue(obj, Nothing) Is Array Then
                strName = ""
            Else
                strName = (p(0)).GetValue(obj, Nothing).ToString()
            End If
        End If

        Return strName
    End Function
    ''' <summary>
    ''' Each message reads "xPath = x value;yPath = y value". A top-level call with empty names
    ''' starts each path from the object's own name, and nested calls extend the path with ".Name"
    ''' and "[i]".
    ''' </summary>
    Public Function GetComparisonMessages(x As Object, y As Object, Optional xName As String = "", Optional yName As String = "") As List(Of String)

        Dim vResults As New List(Of String)

        ' Equals runs first and applies the ID and designation flags, so equal objects, the same
        ' instance or two nulls give an empty list, and messages are built only when Equals finds
        ' a difference.
        If Equals(x, y) Then Return vResults 'this is the same instance (or both are null)
        ' Only one side can be null here, since two nulls were already returned as equal above.
        If (x Is Nothing) OrElse (y Is Nothing) Then
            vResults.Add("One of the compared objects is Null. A comparison is not defined.")
            Return vResults
        End If

        If (x.GetType() = y.GetType()) Then
            ' if these are not objects (leaves on a tree), just compare them using ==
            If x.GetType().IsValueType OrElse (x.GetType() Is GetType(String)) Then
                If (x <> y) Then
                    Dim strMessage As String
                    strMessage = xName & " = " & Curlify(x.ToString) & ";"
                    strMessage = strMessage & yName & " = " & Curlify(y.ToString)
                    vResults.Add(strMessage)
                    Return vResults
                End If
            End If
        End If

        ' A path passed in by the caller is extended with this object's own name when it has one;
        ' for example, "A.B[2]" for an element named N becomes "A.B[2].N".
        If (xName <> "") Then
            ' object name is already declared - we need to add it to the list
            Dim strName As String = FindObjectName(x)
            If (strName <> "") Then
                xName = xName & "." & FindObjectName(x)
            End If

        Else
            'object name is not yet declared - this is the first call and the object has no parent
            ' just find object name and declare it
            xName = FindObjectName(x)
        End If

        If (yName <> "") Then
            ' object name is already declared - we need to add it to the list
            Dim strName As String = FindObjectName(y)
            If (strName <> "") Then
                yName = yName & "." & FindObjectName(y)
            End If
        Else
            'object name is not yet declared - this is the first call and the object has no parent
            ' just find object name and declare it
            yName = FindObjectName(y)
        End If

        ' check for different type or different number of properties
        If (x.GetType().GetProperties().Count <> y.GetType().GetProperties().Count) Then
            ' Unlike Equals, a difference in property count is only recorded, and comparison
            ' continues property by property.
            Dim strMessage As String
            strMessage = xName & " has " & x.GetType().GetProperties().Count & " properties ; " & yName & " has " & y.GetType().GetProperties().Count & " properties "
            vResults.Add(strMessage)
        End If

        ' go through each property of x and compare recursively
        For Each pt In x.GetType().GetProperties()

            ' ignore the parent property to prevent infinite recursion
            If (pt.Name.Trim().ToLowerInvariant() = "parent") Then
                Continue For
            End If

            ' check for missing property
            If Not y.GetType().GetProperties().Contains(pt) Then
                Dim strMessage As String
                ' Property names in this message are lowercased, so they may not match the
                ' declared spelling.
                strMessage = xName & " contains a property called " & pt.Name.Trim().ToLowerInvariant & "; " & yName & " does not contain a property called " & pt.Name.Trim().ToLowerInvariant
                vResults.Add(strMessage)
            Else
                ' compare property values
                For Each pu In y.GetType().GetProperties()

                    ' check for missing property
                    If Not x.GetType().GetProperties().Contains(pu) Then
                        Dim strMessage As String
                        strMessage = xName & " does not contain a property called " & pu.Name.Trim().ToLowerInvariant & "; " & yName & " contains a property called " & pu.Name.Trim().ToLowerInvariant
                        vResults.Add(strMessage)
                    Else
                        ' compare property values
                        If (pt.Name = pu.Name) Then

                            ' ignore the parent property to prevent infinite recursion
                            If (pu.Name.Trim().ToLowerInvariant = "parent") Then
                                Continue For
                            End If

                            ' check for different number of parameters
                            If (pt.GetIndexParameters().Length <> pu.GetIndexParameters().Length) Then
                                ' A different index-parameter count is recorded, and the value
                                ' comparison below still runs.
                                Dim strMessage As String
                                strMessage = xName & "." & pt.Name & " count = " & Curlify(pt.GetIndexParameters().Length.ToString) & ";"
                                strMessage = strMessage & yName & "." & pu.Name & " count = " & Curlify(pu.GetIndexParameters().Length.ToString)
                                vResults.Add(strMessage)
                            End If

                            ' check for different value type
                            If pt.PropertyType IsNot pu.PropertyType Then
                                ' A type difference is recorded as well, and the value comparison
                                ' below still runs with pt's type deciding the branch.
                                Dim strMessage As String
                                strMessage = xName & "." & pt.Name & " type is " & Curlify(pt.PropertyType.ToString) & ";"
                                strMessage = strMessage & yName & "." & pu.Name & " type is " & Curlify(pu.PropertyType.ToString)
                                vResults.Add(strMessage)
                            End If

                            '  if these are not objects (leaves on a tree), just compare them using ==, but only if they have no index parameters
                            If pt.PropertyType.IsValueType OrElse (pt.PropertyType Is GetType(String)) Then

                                ' compare arrays of values
                                Dim intMax As Integer = Math.Max(pt.GetIndexParameters().Length, pu.GetIndexParameters().Length)
                                Dim intMin As Integer = Math.Min(pt.GetIndexParameters().Length, pu.GetIndexParameters().Length)
                                If (intMax > 0) Then
                                    ' The bounds are the last element indices of x and y.
                                    Dim xLast As Integer = iLastIndex(x, pt)
                                    Dim yLast As Integer = iLastIndex(y, pu)
                                    intMax = Math.Max(xLast, yLast)
                                    intMin = Math.Min(xLast, yLast)
                                    Dim index As Integer

                                    ' this is treated as an array, so try to step through it.
                                    For index = 0 To intMin

                                        Dim args() As Object = {index}

                                        ' check for different values
                                        If (pt.GetValue(x, args) <> pu.GetValue(y, args)) Then
                                            Dim strMessage As String
                                            strMessage = xName & "." & pt.Name + "[" & index & "]" & " = " & Curlify(pt.GetValue(x, args).ToString) & ";"
                                            strMessage = strMessage & yName & "." & pu.Name + "[" & index & "]" & " = " & Curlify(pu.GetValue(y, args).ToString) & ";"
                                            vResults.Add(strMessage)
                                        End If
                                    Next

                                    ' step through the rest of the array
                                    If intMax <> intMin Then

                                        ' figure out which array has the more values remaining
                                        Dim UnpairedObject = Nothing
                                        If (intMax = xLast) Then
                                            UnpairedObject = x
                                        Else
                                            UnpairedObject = y
                                        End If

                                        ' step through unmatched array elements, one of which exists, and the other does not.
                                        For index = intMin + 1 To intMax

                                            ' let the user know about the unmatched object
                                            Dim args() As Object = {index}
                                            Dim strMessage As String = ""
                                            If UnpairedObject Is x Then
                                                strMessage = xName & "." & pt.Name + "[" & index & "]" & " = " & Curlify(pt.GetValue(x, args).ToString) & ";"
                                                strMessage = strMessage & yName & "." & pu.Name + "[" & index & "] = {does not exist}"
                                            Else
                                                strMessage = xName & "." & pt.Name + "[" & index & "] = {does not exist};"
                                                strMessage = strMessage & yName & "." & pu.Name + "[" & index & "]" & " = " & Curlify(pu.GetValue(y, args).ToString)
                                            End If
                                            vResults.Add(strMessage)
                                        Next
                                    End If

                                Else
                                    '  compare single values
                                    If (pt.GetValue(x, Nothing) <> pu.GetValue(y, Nothing)) Then
                                        Dim strMessage As String
                                        strMessage = xName & "." & pt.Name & " = " & Curlify(Convert.ToString(pt.GetValue(x, Nothing))) & ";"
                                        strMessage = strMessage & yName & "." & pu.Name & " = " & Curlify(Convert.ToString(pu.GetValue(y, Nothing)))
                                        vResults.Add(strMessage)
                                    End If
                                End If
                            Else

                                ' if this is an array of objects
                                If pt.GetIndexParameters().Length > 0 Then
                                    ' this is an array of objects, so iterate and compare
                                    For index As Integer = 0 To pt.GetIndexParameters().Length - 1

                                        Dim args() As Object = {index}

                                        Dim valuept As Object = pt.GetValue(x, args)
                                        Dim valuepu As Object = pu.GetValue(y, args)

                                        ' make recursive call
                                        If Not Equals(valuept, valuepu) Then
                                            ' The parent's path names are passed unchanged, and
                                            ' the recursive call appends each element's own name
                                            ' if it has one.
                                            vResults.AddRange(GetComparisonMessages(valuept, valuepu, xName, yName).ToArray)
                                        End If
                                    Next

                                Else
                                    ' compare single variables
                                    ' evaluate single objects
                                    Dim valuept As Object = pt.GetValue(x, Nothing)
                                    Dim valuepu As Object = pu.GetValue(y, Nothing)
                                    If TypeOf (valuept) Is Array AndAlso valuepu IsNot Nothing Then
                                        ' do array comparison
                                        Dim valueArray As Array = DirectCast(valuept, Array)
                                        Dim parameterArray As Array = DirectCast(valuepu, Array)

                                        ' check for unequal lengths
                                        If (valueArray.GetUpperBound(0) <> parameterArray.GetUpperBound(0)) Then
                                            ' One is added to each upper bound so the message
                                            ' shows element counts; bounds 4 and 2 give counts 5
                                            ' and 3.
                                            Dim strMessage As String
                                            strMessage = xName & "." & pt.Name + " array count = " & Curlify( (valueArray.GetUpperBound(0) + 1).ToString) & ";"
                                            strMessage = strMessage & yName & "." & pu.Name + " array count = " & Curlify( (parameterArray.GetUpperBound(0) + 1).ToString)
                                            vResults.Add(strMessage)
                                        End If
                                        ' These are upper bounds, not lengths: an empty array
                                        ' gives -1, so two empty arrays skip the loops. With
                                        ' bounds 4 and 2, elements 0 to 2 are paired and elements
                                        ' 3 and 4 are reported as missing on the shorter side.
                                        Dim intMax As Integer = Math.Max(valueArray.GetUpperBound(0), parameterArray.GetUpperBound(0))
                                        Dim intMin As Integer = Math.Min(valueArray.GetUpperBound(0), parameterArray.GetUpperBound(0))

                                        ' step through the paired elements
                                        If (intMax >= 0) Then
                                            For i As Integer = 0 To intMin
                                                Dim valuePtElement As Object = valueArray(i)
                                                Dim ValuePuElement As Object = parameterArray(i)

                                                'recurse comparison
                                                If Not Equals(valuePtElement, ValuePuElement) Then
                                                    Dim strPtElement As String = xName & "." & pt.Name + "[" & i & "]"
                                                    Dim strPuElement As String = yName & "." & pu.Name + "[" & i & "]"
                                                    ' Element paths carry the index, such as "A.B[3]",
                                                    ' so nested differences can be traced to the
                                                    ' element.
                                                    vResults.AddRange(GetComparisonMessages(valuePtElement, ValuePuElement, strPtElement, strPuElement).ToArray)
                                                End If
                                            Next

                                            ' if the arrays had difference lengths
                                            If intMax <> intMin Then

                                                ' step through the rest of the array
                                                ' figure out which array has the more values remaining
                                                Dim UnpairedObject As Array = Nothing
                                                ' Only the longer array's upper bound equals intMax,
                                                ' and this branch is reached only when the bounds
                                                ' differ.
                                                If (intMax = valueArray.GetUpperBound(0)) Then
                                                    UnpairedObject = valueArray
                                                Else
                                                    UnpairedObject = parameterArray
                                                End If

                                                ' step through unmatched array elements, one of which exists, and the other does not.
                                                For i As Integer = intMin + 1 To intMax

                                                    ' let the user know about the unmatched object
                                                    Dim strMessage As String = ""
                                                    If UnpairedObject Is valueArray Then
                                                        strMessage = xName & "." & pt.Name + "[" & i & "]" & " = " & Curlify(valueArray(i).ToString) & ";"
                                                        strMessage = strMessage & yName & "." & pu.Name + "[" & i & "] = {does not exist}"
                                                    Else
                                                        strMessage = xName & "." & pt.Name + "[" & i & "]  = {does not exist};"
                                                        strMessage = strMessage & yName & "." & pu.Name + "[" & i & "]" & " = " & Curlify(parameterArray(i).ToString)
                                                    End If
                                                    vResults.Add(strMessage)
                                                Next
                                            End If
                                        End If
                                    Else
                                        ' recurse comparison
                                        If Not Equals(valuept, valuepu) Then
                                            vResults.AddRange(GetComparisonMessages(valuept, valuepu, xName, yName).ToArray)
                                        End If
                                    End If

                                End If
                            End If
                        Else
                            'comparing two different properties would give a very confusing result, so don't allow it.
                        End If
                    End If
                Next
            End If
        Next

        Return vResults
    End Function


    ''' <summary>
    ''' Writes an indented property tree to the Debug output. Indexed properties and Parent are
    ''' skipped, and arrays are listed element by element.
    ''' </summary>
    Public Shared Sub RecurseProperties(ByRef o As Object, level As Integer)
        ' find out about the object itself
        For Each pi In o.GetType.GetProperties

            ' ignore all indexed properties
            If pi.GetIndexParameters.Length > 0 Then
                Continue For
            End If

            'ignore the parent property to prevent infinite recursion
            If pi.Name.Trim.ToLowerInvariant = "parent" Then
                Continue For
            End If

            ' The indent is four spaces per level, so level 2 gives 8 spaces.
            Debug.Write(New String(" "c, 4 * level))
            Debug.Write(pi.Name)
            Debug.Write(" = ")
            Dim oValue As Object = pi.GetValue(o, Nothing)
            ' find out about the property value
            If oValue Is Nothing Then
                ' <value is null>
                Debug.WriteLine("<null>")

                ' This debug dump also changes the object: a null String property becomes "" and a
                ' null String() becomes a one-element array holding "". Null properties of any
                ' other type are left as they are.
                If pi.PropertyType Is GetType(String) Then
                    ' if this is a string, set it to a null string.
                    pi.SetValue(o, "", Nothing)
                ElseIf pi.PropertyType Is GetType(String()) Then
                    ' if this is an array of strings, set it to an array of 1 null string.
                    pi.SetValue(o, New String() {""}, Nothing)
                End If

            Else
                If TypeOf (oValue) Is Array Then
                    If oValue Is Nothing Then
                        Debug.WriteLine("<Array is Nothing>")
                    Else
                        Dim ie As System.Collections.IEnumerator = CType(oValue, Array).GetEnumerator()
                        ' The element type printed is taken from the first element only, or from
                        ' the array's own type when it is empty.
                        Debug.WriteLine("<Array of " & If(ie.MoveNext(), ie.Current.GetType(), oValue.GetType().GetElementType()).ToString() & ">")
                        ' Reset is needed because the MoveNext above, used to read the element
                        ' type, already moved past the first element.
                        ie.Reset()
                        Dim index As Int64 = 0
                        While ie.MoveNext()
                            ' Elements are indented one space past their property, and each
                            ' element's own properties go two levels deeper.
                            Debug.Write(New String(" "c, (4 * level) + 1))
                            Debug.Write("<" & index & ">")
                            Debug.WriteLine(" = <" & ie.Current.ToString() & ">")
                            RecurseProperties(ie.Current, level + 2)
                            index += 1
                        End While
                    End If
                Else
                    ' <value is not null and is not an array>
                    Debug.WriteLine("<" & oValue.ToString() & ">")
                    ' Strings and other values are recursed into as well, so a String value prints
                    ' its own Length line one level deeper. A value of the object's own type, such
                    ' as a date's Date, is not, as it would recurse without end.
                    If oValue.GetType() IsNot o.GetType() Then RecurseProperties(oValue, level + 1)
                End If
            End If
        Next
    End Sub

End Class
End Namespace
